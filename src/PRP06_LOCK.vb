Public Class PRP06_LOCK
    Inherits System.Windows.Forms.Form

    Private Sub PRP06_LOCK_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRP06_LOCK.Enabled = True
    End Sub

    Private Sub PRP06_LOCK_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "[PRP06_LOCK] Payroll Lock"
    End Sub
End Class
