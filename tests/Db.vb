''' <summary>
''' The tests' way into the program: a login through the program's own LoginForm against the SQL Server
''' stand-in (RENVALIN_SERVER / RENVALIN_DB pick another server or database for a test run of its own), and plain SQL to set up
''' rows and read back what a screen wrote.
''' </summary>
Public Module Db
    Public ReadOnly Database As String = If(Environment.GetEnvironmentVariable("RENVALIN_DB"), "RENVALIN")
    Public ReadOnly Server As String = If(Environment.GetEnvironmentVariable("RENVALIN_SERVER"), "127.0.0.1")

    ''' <summary>Logs in through LoginForm as renvalin, as a user does at the program's start.</summary>
    Public Sub Login()
        If ConnectionStr <> "" Then Return
        Using f As New LoginForm, d As New Dialogs
            f.Show()
            f.TbxServer.Text = Server
            f.TbxDatabase.Text = Database
            f.TbxUser.Text = "renvalin"
            f.TbxPassword.Text = "renvalin"
            f.BtnOK.PerformClick()
            Assert.True(f.DialogResult = DialogResult.OK, d.Last)
        End Using
    End Sub

    Private Function Command(ByVal conn As SqlConnection, ByVal sql As String, ByVal values() As Object) As SqlCommand
        Dim cmd As New SqlCommand(sql, conn)
        For i = 0 To values.Length - 1
            cmd.Parameters.AddWithValue("@p" & i, If(values(i), DBNull.Value))
        Next
        Return cmd
    End Function

    ''' <summary>Runs a statement with @p0, @p1 … bound to the values; returns the rows it touched.</summary>
    Public Function Exec(ByVal sql As String, ByVal ParamArray values() As Object) As Integer
        Login()
        Using conn As New SqlConnection(GetSqlConnString())
            conn.Open()
            Return Command(conn, sql, values).ExecuteNonQuery()
        End Using
    End Function

    Public Function Table(ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
        Login()
        Using conn As New SqlConnection(GetSqlConnString())
            Dim dt As New DataTable
            Call New SqlDataAdapter(Command(conn, sql, values)).Fill(dt)
            Return dt
        End Using
    End Function

    Public Function Scalar(ByVal sql As String, ByVal ParamArray values() As Object) As Object
        Dim dt = Table(sql, values)
        Return If(dt.Rows.Count = 0, Nothing, dt.Rows(0)(0))
    End Function
End Module
