Public Class SWR02
    Inherits System.Windows.Forms.Form

    Private Sub SWR02_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavSWR02.Enabled = True
    End Sub

    Private Sub SWR02_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "[SWR02] บันทึกข้อมูลลง Diskette ส่ง สปส."
    End Sub
End Class
