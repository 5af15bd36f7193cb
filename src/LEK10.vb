Public Class LEK10
    Inherits System.Windows.Forms.Form

    Private Sub LEK10_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavLEK10.Enabled = True
    End Sub

    Private Sub LEK10_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "[LEK10] โอนข้อมูลการขึ้น งด. บุคคล->บช."
    End Sub
End Class
