Public Class PRP15
    Inherits System.Windows.Forms.Form

    Private Sub PRP15_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRP15.Enabled = True
    End Sub

    Private Sub PRP15_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "[PRP15] กรอกการขึ้น ง/ด"
    End Sub
End Class
