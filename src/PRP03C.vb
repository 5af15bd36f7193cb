Public Class PRP03C
    Inherits System.Windows.Forms.Form

    Private Sub PRP03C_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRP03C.Enabled = True
    End Sub

    Private Sub PRP03C_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "[PRP03C] คำนวณภาษีเงินรางวัลประจำปี"
    End Sub
End Class
