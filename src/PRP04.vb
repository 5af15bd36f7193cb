Public Class PRP04
    Inherits System.Windows.Forms.Form

    Private Sub PRP04_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRP04.Enabled = True
    End Sub

    Private Sub PRP04_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "[PRP04] แก้ไขข้อมูลค่าแรง หลังคำนวณ"
    End Sub
End Class
