' Reloads the form's detail when the year box loses focus and both boxes hold text.
Imports SharedClass

Partial Public Class LEK01
    Inherits System.Windows.Forms.Form

    Private Sub TbxYEAR_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TbxYEAR.Leave
        ' Only the code text is trimmed, so a year of spaces still passes.
        If TbxPCODE.Text.Trim <> "" And TbxYEAR.Text <> "" Then
            ClearControl()
            LoadDetail()
        End If
    End Sub

End Class
