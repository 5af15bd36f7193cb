Public Class PRP47
    Inherits System.Windows.Forms.Form

    Private Sub PRP47_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRP47.Enabled = True
    End Sub

    Private Sub PRP47_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "[PRP47] โปรแกรมพิมพ์ใบหักภาษี ณ ที่จ่าย"
    End Sub
End Class
