Public Class PRR05A
    Inherits System.Windows.Forms.Form

    Private Sub PRR05A_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRR05A.Enabled = True
    End Sub

    Private Sub PRR05A_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "[PRR05A] บันทึกข้อมูลลง Diskette (ATM)"
    End Sub
End Class
