Public Class PRP18
    Inherits System.Windows.Forms.Form

    Private Sub PRP18_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRP18.Enabled = True
    End Sub

    Private Sub PRP18_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "[PRP18] GROSS SALARY / BONUS CACULATION"
    End Sub
End Class
