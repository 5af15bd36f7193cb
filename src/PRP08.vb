Public Class PRP08
    Inherits System.Windows.Forms.Form

    Private Sub PRP08_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRP08.Enabled = True
    End Sub

    Private Sub PRP08_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "[PRP08] โอนเงินสะสมเข้าแฟ้มลดหย่อน"
    End Sub
End Class
