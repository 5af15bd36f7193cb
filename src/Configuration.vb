''' <summary>
''' Holds login and database settings as public module fields that all start as empty strings;
''' GetSqlConnString returns ConnectionStr unchanged.
''' </summary>
Module Configuration
    Public LoginUser As String = ""
    Public ConnectionStr As String = ""
    Public CFDataSource As String = ""
    Public CFDatabase As String = ""
    Public CFUser As String = ""
    Public CFPasswd As String = ""
    Public DBUser As String = ""
    Public DBPasswd As String = ""

    Public Function GetSqlConnString() As String
        Return ConnectionStr
    End Function
End Module
