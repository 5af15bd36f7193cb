Public Class LEK04
    Inherits System.Windows.Forms.Form

    Private Sub LEK04_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavLEK04.Enabled = True
    End Sub

    Private Sub LEK04_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "[LEK04] ยกยอดปีก่อนมาปีนี้"
    End Sub
End Class
