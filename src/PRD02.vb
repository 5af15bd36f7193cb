Public Class PRD02
    Inherits System.Windows.Forms.Form

    Private Sub PRD02_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRD02.Enabled = True
    End Sub

    Private Sub PRD02_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "[PRD02] ปรับปรุงแฟ้มการจ่ายค่าแรง ปจง."
    End Sub
End Class
