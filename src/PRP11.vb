Public Class PRP11
    Inherits System.Windows.Forms.Form

    Private Sub PRP11_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRP11.Enabled = True
    End Sub

    Private Sub PRP11_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "[PRP11] สะสมข้อมูลปีก่อน ล้างข้อมูล"
    End Sub
End Class
