Public Class PRR11D
    Inherits System.Windows.Forms.Form

    Private Sub PRR11D_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRR11D.Enabled = True
    End Sub

    Private Sub PRR11D_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "[PRR11D] เก็บข้อมูลลง Diskette ส่งภัทรฯ"
    End Sub
End Class
