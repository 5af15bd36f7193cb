Public Class PRP07
    Inherits System.Windows.Forms.Form

    Private Sub PRP07_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRP07.Enabled = True
    End Sub

    Private Sub PRP07_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "[PRP07] กำหนดอัตราเงินโบนัสเงินรางวัล"
    End Sub
End Class
