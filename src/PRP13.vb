Public Class PRP13
    Inherits System.Windows.Forms.Form

    Private Sub PRP13_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRP13.Enabled = True
    End Sub

    Private Sub PRP13_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "[PRP13] ประมวลผลเงินประกันสังคม ปจด."
    End Sub
End Class
