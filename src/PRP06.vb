Public Class PRP06
    Inherits System.Windows.Forms.Form

    Private Sub PRP06_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRP06.Enabled = True
    End Sub

    Private Sub PRP06_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "[PRP06] โอนข้อมูลบุคคล->บัญชี"
    End Sub
End Class
