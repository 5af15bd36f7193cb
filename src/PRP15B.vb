Public Class PRP15B
    Inherits System.Windows.Forms.Form

    Private Sub PRP15B_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRP15B.Enabled = True
    End Sub

    Private Sub PRP15B_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "[PRP15B] แก้ไขตารางเกรด"
    End Sub
End Class
