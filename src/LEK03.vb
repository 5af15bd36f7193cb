Public Class LEK03
    Inherits System.Windows.Forms.Form

    Private Sub LEK03_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavLEK03.Enabled = True
    End Sub

    Private Sub LEK03_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "[LEK03] กรอก, แก้ไข การขึ้นเงินเดือน"
    End Sub
End Class
