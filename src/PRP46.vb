Public Class PRP46
    Inherits System.Windows.Forms.Form

    Private Sub PRP46_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRP46.Enabled = True
    End Sub

    Private Sub PRP46_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "[PRP46] บันทึกข้อมูลภงด.1 สำหรับส่ง E-Filing"
    End Sub
End Class
