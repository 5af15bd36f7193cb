Public Class PRP02
    Inherits System.Windows.Forms.Form

    Private Sub PRP02_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRP02.Enabled = True
    End Sub

    Private Sub PRP02_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "[PRP02] กรอกลาหยุด ล่วงเวลา เงินหัก"
    End Sub
End Class
