Public Class PRP03A
    Inherits System.Windows.Forms.Form

    Private Sub PRP03A_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRP03A.Enabled = True
    End Sub

    Private Sub PRP03A_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "[PRP03A] คำนวณค่าแรง ภาษี ประจำงวด"
    End Sub
End Class
