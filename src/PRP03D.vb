Public Class PRP03D
    Inherits System.Windows.Forms.Form

    Private Sub PRP03D_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRP03D.Enabled = True
    End Sub

    Private Sub PRP03D_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "[PRP03D] คำนวณภาษีเงินพิเศษประจำปี"
    End Sub
End Class
