Imports System.Data.SqlClient
Public Class LoginForm
    ''' <summary>
    ''' The screens read the connection through GetSqlConnString and the reports log on with the CF
    ''' values, so all of them are set here, and only once the server has accepted the login.
    ''' </summary>
    Private Function ValidateLogin() As Boolean
        If TbxServer.Text.Trim = "" Then
            MsgBox("กรุณากรอก Server ก่อนเข้าสู่ระบบ")
            TbxServer.Focus()
            Return False
        End If
        If TbxDatabase.Text.Trim = "" Then
            MsgBox("กรุณากรอก Database ก่อนเข้าสู่ระบบ")
            TbxDatabase.Focus()
            Return False
        End If
        If TbxUser.Text.Trim = "" Then
            MsgBox("กรุณากรอก User ก่อนเข้าสู่ระบบ")
            TbxUser.Focus()
            Return False
        End If
        If TbxPassword.Text = "" Then
            MsgBox("กรุณากรอก Password ก่อนเข้าสู่ระบบ")
            TbxPassword.Focus()
            Return False
        End If
        Return True
    End Function

    Private Function TryLogin() As Boolean
        Dim server As String = TbxServer.Text.Trim
        Dim database As String = TbxDatabase.Text.Trim
        Dim user As String = TbxUser.Text.Trim
        Dim password As String = TbxPassword.Text
        Dim connStr As String = "Data Source=" & server & ";Initial Catalog=" & database & _
                                ";User ID=" & user & ";Password=" & password
        Dim sqlconn As New SqlConnection(connStr)
        Try
            sqlconn.Open()
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        Finally
            sqlconn.Close()
        End Try

        LoginUser = user
        ConnectionStr = connStr
        CFDataSource = server
        CFDatabase = database
        CFUser = user
        CFPasswd = password
        DBUser = user
        DBPasswd = password
        My.Forms.MainMenu.LblCurrentConnection.Text = server & " / " & database
        Return True
    End Function

    ''' <summary>
    ''' Server and database start from the settings (RenvaLin.exe.config); user and password are
    ''' always typed.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        TbxServer.Text = My.Settings.ServerName
        TbxDatabase.Text = My.Settings.DatabaseName
    End Sub

    Private Sub LoginForm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        TbxUser.Focus()
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        If ValidateLogin() AndAlso TryLogin() Then
            ' Setting DialogResult closes the dialog and ShowDialog returns it.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
