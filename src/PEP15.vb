Public Class PEP15
    Inherits System.Windows.Forms.Form

    Private Sub PEP15_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPEP15.Enabled = True
    End Sub

    Private Sub PEP15_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "[PEP15] ประมวลผลการขึ้น ง/ด"
    End Sub
End Class
