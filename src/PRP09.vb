Public Class PRP09
    Inherits System.Windows.Forms.Form

    Private Sub PRP09_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRP09.Enabled = True
    End Sub

    Private Sub PRP09_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "[PRP09] กรอกแก้ไขข้อมูลเงินโบนัส/เงินรางวัล/เงินพิเศษ"
    End Sub
End Class
