Public Class PRR04A
    Inherits System.Windows.Forms.Form

    Private Sub PRR04A_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRR04A.Enabled = True
        MainMenu.NavPRR04A_HALF.Enabled = True
    End Sub

    Private Sub PRR04A_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "[PRR04A] พิมพ์ใบจ่ายค่าแรงประจำงวด"
    End Sub
End Class
