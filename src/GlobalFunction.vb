Namespace Global.SharedClass
    Public Module GlobalFunction
        ''' <summary>
        ''' The value of a stored-procedure parameter for a text field: blank text becomes
        ''' DBNull.Value (NULL), any other text is sent trimmed.
        ''' </summary>
        Public Function ParamText(ByVal Text As String) As Object
            If Text Is Nothing OrElse Text.Trim = "" Then
                Return DBNull.Value
            End If
            Return Text.Trim
        End Function
    End Module
End Namespace
