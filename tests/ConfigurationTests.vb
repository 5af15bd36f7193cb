''' <summary>
''' Checks that GetSqlConnString reads ConnectionStr when it is called, so a later assignment shows
''' up, and puts the old value back.
''' </summary>
Public Class ConfigurationTests
    <Fact>
    Public Sub GetSqlConnStringSeesLaterAssignments()
        Dim saved = ConnectionStr
        Try
            ConnectionStr = "Data Source=127.0.0.1;Initial Catalog=RENVALIN"
            Assert.Equal("Data Source=127.0.0.1;Initial Catalog=RENVALIN", GetSqlConnString())
        Finally
            ConnectionStr = saved
        End Try
    End Sub
End Class
