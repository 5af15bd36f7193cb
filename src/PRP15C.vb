Public Class PRP15C
    Inherits System.Windows.Forms.Form

    Private Sub PRP15C_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRP15C.Enabled = True
    End Sub

    Private Sub PRP15C_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "[PRP15C] โปรแกรมปรับปรุงการขึ้นเงินเดือน"
    End Sub
End Class
