Public Class PRP16
    Inherits System.Windows.Forms.Form

    Private Sub PRP16_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRP16.Enabled = True
    End Sub

    Private Sub PRP16_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "[PRP16] กำหนดอัตรเงินพิเศษประจำปี "
    End Sub
End Class
