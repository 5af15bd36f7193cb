Public Class PRP03B
    Inherits System.Windows.Forms.Form

    Private Sub PRP03B_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRP03B.Enabled = True
    End Sub

    Private Sub PRP03B_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "[PRP03B] คำนวณภาษี เงินโบนัส เงินรางวัน เงินพิเศษ"
    End Sub
End Class
