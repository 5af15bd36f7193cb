Public Class TAX91
    Inherits System.Windows.Forms.Form

    Private Sub TAX91_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavTAX91.Enabled = True
    End Sub

    Private Sub TAX91_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "[TAX91] เขียน Text File สำหรับยื่นแบบ ภ.ง.ด.91 ส่งสรรพากร"
    End Sub
End Class
