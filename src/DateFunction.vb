Imports System.Globalization

Namespace Global.SharedClass
    ''' <summary>
    ''' Date text as the screens type it and as SQL Server hands it back with style 103.
    ''' </summary>
    Public Module DateFunction
        ''' <summary>
        ''' Turns dd/mm/yyyy text into yyyy-mm-dd text, which the SQL reads with style 20. The year is
        ''' kept as typed (Christian era), as the style-103 text that the screens load. Blank text
        ''' stays blank, so ParamText makes it NULL; text that is not a date throws FormatException.
        ''' </summary>
        Public Function ThDate2DBDate(ByVal ThDate As String) As String
            If ThDate Is Nothing OrElse ThDate.Trim = "" Then
                Return ""
            End If
            Dim d As Date = Date.ParseExact(ThDate.Trim, "d/M/yyyy", CultureInfo.InvariantCulture)
            Return d.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture)
        End Function
    End Module
End Namespace
