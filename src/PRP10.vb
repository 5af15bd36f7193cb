Public Class PRP10
    Inherits System.Windows.Forms.Form

    Private Sub PRP10_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRP10.Enabled = True
    End Sub

    Private Sub PRP10_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "[PRP10] PROVIDENT FUND EXCEL"
    End Sub
End Class
