Public Class PRP05
    Inherits System.Windows.Forms.Form

    Private Sub PRP05_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRP05.Enabled = True
    End Sub

    Private Sub PRP05_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "[PRP05] เก็บข้อมูลเข้าแฟ้มสะสม"
    End Sub
End Class
