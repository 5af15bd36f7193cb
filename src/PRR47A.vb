Public Class PRR47A
    Inherits System.Windows.Forms.Form

    Private Sub PRR47A_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRR47A.Enabled = True
    End Sub

    Private Sub PRR47A_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "[PRR47A] ประมวลผลการหักภาษี ณ ที่จ่าย"
    End Sub
End Class
