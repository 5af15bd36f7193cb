Imports System.Data.SqlClient

''' <summary>
''' Shows and saves one bonus rate per year, the CS_BONUS_RATE row with PAY_TYPE '3'. Load sets the
''' shared connection string, fills in the current year and reads that year's row. Leaving the year
''' box reads the row again. Save sends the year, rate and login user to PRP16_PROC001 and then
''' reloads, so the user and time shown come from the table. Each database method opens the shared
''' sqlconn and closes it in Finally.
''' </summary>
Public Class PRP16
    ' The year's rate of pay type 3 (special) in CS_BONUS_RATE, in months of salary; PRP18 uses them.
    Private Sub ClearControl()
        ' The year box is left alone, so a year with no row shows blanks under the year the user
        ' typed.
        TbxRATE.Text = ""
        TbxUpdateUser.Text = ""
        TbxUpdateTime.Text = ""
    End Sub

    Private Sub LoadDetail()
        ' Clearing first matters because no matching row means the loop never runs, and the
        ' previous year's values would otherwise stay on screen.
        ClearControl()
        Try
            sqlconn.Open()
            Dim cmd As SqlCommand = sqlconn.CreateCommand
            cmd.CommandText = "SELECT RATE, [USER_ID], UPDATE_TIME FROM CS_BONUS_RATE WHERE [YEAR] = @YEAR AND PAY_TYPE = '3'"
            cmd.Parameters.AddWithValue("@YEAR", TbxYEAR.Text.Trim)
            Dim reader As SqlDataReader = cmd.ExecuteReader
            ' If several rows match, each overwrites the boxes and the last one read is what is
            ' shown.
            While reader.Read
                TbxRATE.Text = reader.Item("RATE").ToString
                TbxUpdateUser.Text = reader.Item("USER_ID").ToString
                TbxUpdateTime.Text = reader.Item("UPDATE_TIME").ToString
            End While
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Closing in Finally also runs after an error. Without it, the next Open on the shared
            ' connection would throw because it is still open.
            sqlconn.Close()
        End Try
    End Sub

    Private Sub SaveData()
        Try
            sqlconn.Open()
            Dim cmd As SqlCommand = sqlconn.CreateCommand
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "[PRP16_PROC001]"
            cmd.Parameters.AddWithValue("@p_YEAR", TbxYEAR.Text.Trim)
            cmd.Parameters.AddWithValue("@p_RATE", ParamText(TbxRATE.Text))
            ' The procedure records LoginUser as the user who made the change.
            cmd.Parameters.AddWithValue("@p_USER_ID", LoginUser)
            cmd.ExecuteNonQuery()
            MsgBox("บันทึกข้อมูลเรียบร้อยแล้ว")
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
    End Sub

    Private Sub PRP16_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRP16.Enabled = True
    End Sub

    Private Sub PRP16_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        sqlconn.ConnectionString = GetSqlConnString()
        TbxYEAR.Text = Date.Now.Year.ToString
        LoadDetail()
    End Sub

    Private Sub TbxYEAR_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxYEAR.Leave
        ' With an empty year, no query runs and the values already shown stay.
        If TbxYEAR.Text <> "" Then LoadDetail()
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        If TbxYEAR.Text = "" Then
            MsgBox("กรุณากรอกปี ก่อนสั่งบันทึก")
            TbxYEAR.Focus()
            Return
        End If
        ' SaveData catches its own errors, so the reload runs even after a failed save and shows
        ' what the table actually holds.
        SaveData()
        LoadDetail()
    End Sub

    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        ' Only the screen is emptied; nothing is deleted from CS_BONUS_RATE.
        ClearControl()
    End Sub
End Class
