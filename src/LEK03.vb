Imports System.Data.SqlClient

''' <summary>
''' Shows and edits one employee's year-end row of CS_END_YEAR, keyed by employee code and year.
''' Changing or leaving the code box clears the fields. When both code and year are filled, it loads
''' the row along with the employee's name, and only a found row turns Save on. Save sends the
''' editable fields to LEK03_PROC001 and then reloads, so the stored user and time come back from
''' the database. Each database method opens sqlconn and closes it in Finally, so every call starts
''' and ends with the connection closed.
''' </summary>
Public Class LEK03

    ''' <summary>
    ''' Turning Save off here means Save can only follow a successful LoadDetail. The code and year
    ''' boxes are not touched, so the key survives the clear.
    ''' </summary>
    Private Sub ClearControl()
        TbxPNAME.Text = ""
        TbxOLD_SALARY.Text = ""
        TbxGRADE.Text = ""
        TbxINCREMENT.Text = ""
        TbxEXTRA_INCREMENT.Text = ""
        TbxNEW_SALARY.Text = ""
        TbxNEW_POSITION.Text = ""
        TbxUpdateUser.Text = ""
        TbxUpdateTime.Text = ""
        BtnSave.Enabled = False
    End Sub

    ''' <summary>The employee's CS_END_YEAR row of the year; Save is enabled only when it is found.</summary>
    Private Sub LoadDetail()
        Try
            sqlconn.Open()
            Dim cmd As SqlCommand = sqlconn.CreateCommand
            ' PNAME comes from the join to CS_EMPLOYEE. An employee code with no CS_EMPLOYEE row
            ' returns nothing here and is treated as not found.
            cmd.CommandText = " select E.PCODE, M.PNAME, OLD_SALARY, GRADE, INCREMENT, EXTRA_INCREMENT " & _
                              "      , NEW_SALARY, NEW_POSITION, E.[USER_ID], E.UPDATE_TIME " & _
                              " from CS_END_YEAR E, CS_EMPLOYEE M " & _
                              " where E.PCODE = M.PCODE and E.[YEAR] = @YEAR and E.PCODE = @PCODE "
            cmd.Parameters.AddWithValue("@PCODE", TbxPCODE.Text.Trim)
            cmd.Parameters.AddWithValue("@YEAR", TbxYEAR.Text.Trim)
            ' The reader is never closed by itself. Closing sqlconn in Finally ends it before the
            ' next command uses the connection.
            Dim rd As SqlDataReader = cmd.ExecuteReader
            ' Only the first row returned is read.
            If rd.Read Then
                TbxPNAME.Text = rd.Item("PNAME").ToString
                TbxOLD_SALARY.Text = rd.Item("OLD_SALARY").ToString
                TbxGRADE.Text = rd.Item("GRADE").ToString
                TbxINCREMENT.Text = rd.Item("INCREMENT").ToString
                TbxEXTRA_INCREMENT.Text = rd.Item("EXTRA_INCREMENT").ToString
                TbxNEW_SALARY.Text = rd.Item("NEW_SALARY").ToString
                TbxNEW_POSITION.Text = rd.Item("NEW_POSITION").ToString
                TbxUpdateUser.Text = rd.Item("USER_ID").ToString
                ' UPDATE_TIME is turned into text with ToString in the current culture's format.
                ' It is shown only and is never sent back by SaveData.
                TbxUpdateTime.Text = rd.Item("UPDATE_TIME").ToString
                BtnSave.Enabled = True
            Else
                ' Both box handlers clear the fields before calling, so in that case the fields
                ' stay blank and Save stays off.
                MsgBox("ไม่พบข้อมูลที่ระบุ")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Only blankness of code and year is checked. Whether the row exists is already settled by
    ''' Save having been enabled.
    ''' </summary>
    Private Function ValidateSave() As Boolean
        If TbxPCODE.Text.Trim = "" Then
            MsgBox("กรุณากรอกรหัสพนักงาน ก่อนสั่งบันทึก")
            TbxPCODE.Focus()
            Return False
        End If
        If TbxYEAR.Text.Trim = "" Then
            MsgBox("กรุณากรอก ปี ก่อนสั่งบันทึก")
            TbxYEAR.Focus()
            Return False
        End If
        Return True
    End Function

    Private Sub SaveData()
        Try
            sqlconn.Open()
            Dim cmd As SqlCommand = sqlconn.CreateCommand
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "[LEK03_PROC001]"
            ' Code and year go as trimmed text without ParamText, since ValidateSave has refused
            ' blanks. The five edited fields go through ParamText, so an empty box is sent as NULL
            ' rather than as empty text.
            cmd.Parameters.AddWithValue("@p_YEAR", TbxYEAR.Text.Trim)
            cmd.Parameters.AddWithValue("@p_PCODE", TbxPCODE.Text.Trim)
            cmd.Parameters.AddWithValue("@p_GRADE", ParamText(TbxGRADE.Text))
            cmd.Parameters.AddWithValue("@p_INCREMENT", ParamText(TbxINCREMENT.Text))
            cmd.Parameters.AddWithValue("@p_EXTRA_INCREMENT", ParamText(TbxEXTRA_INCREMENT.Text))
            cmd.Parameters.AddWithValue("@p_NEW_SALARY", ParamText(TbxNEW_SALARY.Text))
            cmd.Parameters.AddWithValue("@p_NEW_POSITION", ParamText(TbxNEW_POSITION.Text))
            ' LoginUser is set by the login form and records who saved.
            cmd.Parameters.AddWithValue("@p_USER_ID", LoginUser)
            cmd.ExecuteNonQuery()
            MsgBox("บันทึกข้อมูลเรียบร้อยแล้ว")
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
    End Sub

    ''' <summary>The PCODE lookup over CS_END_YEAR, with the templates of LEK01.</summary>
    Private Sub InitPCODESearch()
        ' The key marker '_@KEY' sits inside single quotes. To SQL Server it is part of a string
        ' literal, not a command parameter, and the templates go to InitControlCustom unchanged.
        Dim sqlAll, sqlAllCOUNT As String
        Dim sqlAllFirst, sqlAllLast, sqlAllNext, sqlAllPREV, sqlOneRow As String

        ' CS_END_YEAR holds a row per year, so DISTINCT keeps one line per employee. The count
        ' uses COUNT(DISTINCT) so that its number matches the list. Neither query filters by year,
        ' so codes of any year are offered.
        sqlAll = " SELECT DISTINCT S.PCODE,E.PNAME FROM " & _
                    " CS_END_YEAR S, CS_EMPLOYEE E  " & _
                    " WHERE S.PCODE = E.PCODE AND S.PCODE LIKE '_@KEY' + '%' ORDER BY S.PCODE "
        sqlAllCOUNT = " SELECT COUNT(DISTINCT S.PCODE) ITEM_COUNT FROM " & _
                " CS_END_YEAR S, CS_EMPLOYEE E  " & _
                " WHERE S.PCODE = E.PCODE AND S.PCODE LIKE '_@KEY' + '%' "
        ' First and Next take the TOP 1 code in ascending PCODE order; Last and Previous take it
        ' in descending order. Next and Previous start past the current key.
        sqlAllFirst = " SELECT TOP 1 S.PCODE FROM CS_END_YEAR S, CS_EMPLOYEE E  " & _
                    " WHERE S.PCODE = E.PCODE ORDER BY S.PCODE ASC "
        sqlAllNext = " SELECT TOP 1 S.PCODE FROM CS_END_YEAR S, CS_EMPLOYEE E  " & _
                    " WHERE S.PCODE = E.PCODE AND S.PCODE  > '_@KEY' ORDER BY PCODE ASC "
        sqlAllLast = " SELECT TOP 1 S.PCODE FROM CS_END_YEAR S, CS_EMPLOYEE E  " & _
                    " WHERE S.PCODE = E.PCODE ORDER BY S.PCODE DESC "
        sqlAllPREV = " SELECT TOP 1 S.PCODE FROM CS_END_YEAR S, CS_EMPLOYEE E  " & _
                    " WHERE S.PCODE = E.PCODE AND S.PCODE  < '_@KEY' ORDER BY S.PCODE DESC "
        sqlOneRow = " SELECT TOP 1 S.PCODE FROM CS_END_YEAR S, CS_EMPLOYEE E  " & _
                    " WHERE S.PCODE = E.PCODE AND S.PCODE = '_@KEY' "

        ' sqlconn must already have its connection string when this runs, which is why Load sets
        ' it first.
        TbxPCODE.InitControlCustom(sqlconn, "PCODE", "", _
                      sqlAll, sqlAllCOUNT, _
                      sqlAllFirst, sqlAllNext, sqlAllLast, sqlAllPREV, sqlOneRow)
    End Sub

    Private Sub LEK03_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavLEK03.Enabled = True
    End Sub

    Private Sub LEK03_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        sqlconn.ConnectionString = GetSqlConnString()
        TbxPCODE.PopUpTextBox.BackColor = Color.Azure
        ' The year defaults to the current calendar year, so only the code has to be picked.
        TbxYEAR.Text = Date.Now.Year.ToString
        InitPCODESearch()
        ' Save stays off until a row has been loaded.
        ClearControl()
    End Sub

    Private Sub TbxPCODE_KeyChange(ByVal key As String) Handles TbxPCODE.KeyChange
        ClearControl()
        ' Both the key change and leaving the box reload, so the row follows the code whether it
        ' was picked from the lookup or typed.
        If TbxPCODE.Text.Trim <> "" And TbxYEAR.Text.Trim <> "" Then LoadDetail()
    End Sub

    Private Sub TbxPCODE_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxPCODE.Leave
        ClearControl()
        If TbxPCODE.Text.Trim <> "" And TbxYEAR.Text.Trim <> "" Then LoadDetail()
    End Sub

    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        ClearControl()
        ' The year is kept, so the next employee is looked up in the same year.
        TbxPCODE.Text = ""
        TbxPCODE.Focus()
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        If ValidateSave() Then
            SaveData()
            ' The reload runs whether or not the save succeeded. After a failure, the Catch
            ' message shows first, and then the fields show what the database holds.
            LoadDetail()
        End If
    End Sub
End Class
