' Shows and edits one employee's end-of-year payroll record, picked by employee code and year. On
' load the form sets the shared connection sqlconn, sets up the code box's lookup and navigation
' queries, and blanks the fields. Changing or leaving the code box blanks the fields, then
' LoadDetail fills them from the database and enables Save only when a row is found. Save checks
' the key, sends every field to a stored procedure, then reloads. Each database method opens and
' closes the same sqlconn, so one call must finish before the next starts.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports DevExpress.XtraEditors

Partial Public Class LEK01
    Inherits System.Windows.Forms.Form

#Region "ClearControl"
    ''' <summary>
    ''' Blanks every detail field, unticks both flags and disables Save, so Save can only be used
    ''' after LoadDetail finds a record. TbxPCODE and TbxYEAR are left alone so the key survives a
    ''' clear.
    ''' </summary>
    Private Sub ClearControl()
        Me.TbxPNAME.Text = ""
        Me.TbxOLD_SALARY.Text = ""
        Me.TbxOLD_POSITION.Text = ""
        Me.TbxHOUR1.Text = ""
        Me.TbxHOUR2.Text = ""
        Me.TbxHOUR3.Text = ""
        Me.TbxHOUR4.Text = ""
        Me.TbxHOUR5.Text = ""
        Me.TbxHOUR6.Text = ""
        Me.TbxANNUAL_HOUROT.Text = ""
        Me.TbxGPOSITION.Text = ""
        Me.TbxGNAME.Text = ""
        Me.TbxANNUAL_SALARY.Text = ""
        Me.TbxANNUAL_POSITION.Text = ""
        Me.TbxANNUAL_OT.Text = ""
        Me.TbxANNUAL_MB.Text = ""
        Me.TbxANNUAL_BONUS.Text = ""
        Me.TbxANNUAL_SPECIAL.Text = ""
        Me.TbxANNUAL_YB.Text = ""
        Me.TbxANNUAL_OTHER.Text = ""
        Me.TbxANNUAL_EXTRA.Text = ""
        Me.TbxANNUAL_TOTAL.Text = ""
        Me.TbxANNUAL_TAX.Text = ""
        Me.TbxGRADE.Text = ""
        Me.TbxINCREMENT.Text = ""
        Me.TbxEXTRA_INCREMENT.Text = ""
        Me.TbxNEW_SALARY.Text = ""
        Me.TbxNEW_POSITION.Text = ""
        Me.ChkCANCEL.Checked = False
        Me.TbxOUT_DATE.Text = ""
        Me.TbxIN_DATE.Text = ""
        Me.TbxIN_YEAR.Text = ""
        Me.ChkCANCEL_IN_YEAR.Checked = False
        Me.TbxUpdateUser.Text = ""
        Me.TbxUpdateTime.Text = ""
        Me.BtnSave.Enabled = False
    End Sub
#End Region

#Region "Load Detail"
    ''' <summary>
    ''' Joins the end-year table with the employee table on PCODE and reads the row for the given
    ''' year. Errors are shown in a message box rather than thrown, and the Finally block closes
    ''' sqlconn on every path.
    ''' </summary>
    Private Sub LoadDetail()
        Try

            'Connect to Database
            sqlconn.Open()

            Dim sqlcomm As SqlCommand
            Dim sqlRd As SqlDataReader
            sqlcomm = sqlconn.CreateCommand

            'Find the employee's end-year record
            sqlcomm.CommandText = " select E.PCODE, M.PNAME, E.[YEAR], OLD_SALARY, OLD_POSITION, HOUR1, HOUR2, HOUR3, HOUR4, HOUR5, HOUR6 " & _
                                    " 	, ANNUAL_SALARY, ANNUAL_POSITION, ANNUAL_OT, ANNUAL_MB, ANNUAL_BONUS, ANNUAL_SPECIAL " & _
                                    " 	, ANNUAL_YB, ANNUAL_OTHER, ANNUAL_EXTRA, ANNUAL_TOTAL, ANNUAL_TAX " & _
                                    " 	, NEW_SALARY, NEW_POSITION, GRADE, CANCEL, convert(varchar(10),E.OUT_DATE,103) OUT_DATE " & _
                                    " 	, convert(varchar(10),E.IN_DATE,103) IN_DATE, IN_YEAR, CANCEL_IN_YEAR " & _
                                    " 	, INCREMENT, EXTRA_INCREMENT, ANNUAL_HOUROT, E.GPOSITION, E.GNAME, E.[USER_ID], E.UPDATE_TIME " & _
                                    " from CS_END_YEAR E, LORROZA_PAYROLL.dbo.CS_EMPLOYEE M " & _
                                    " where E.PCODE = M.PCODE " & _
                                    "   and E.[YEAR] = @YEAR " & _
                                    "   and E.PCODE = @PCODE "

            ' Both keys are sent trimmed and as strings, so the server converts the year text to
            ' the column's type when it compares.
            sqlcomm.Parameters.AddWithValue("@PCODE", Me.TbxPCODE.Text.Trim)
            sqlcomm.Parameters.AddWithValue("@YEAR", Me.TbxYEAR.Text.Trim)

            sqlRd = sqlcomm.ExecuteReader

            ' Only the first row is read; if more than one row matched, the rest are ignored.
            If sqlRd.Read Then
                'When found data from table
                Me.TbxPCODE.Text = sqlRd.Item("PCODE").ToString
                Me.TbxPNAME.Text = sqlRd.Item("PNAME").ToString
                Me.TbxOLD_SALARY.Text = sqlRd.Item("OLD_SALARY").ToString
                Me.TbxOLD_POSITION.Text = sqlRd.Item("OLD_POSITION").ToString
                Me.TbxHOUR1.Text = sqlRd.Item("HOUR1").ToString
                Me.TbxHOUR2.Text = sqlRd.Item("HOUR2").ToString
                Me.TbxHOUR3.Text = sqlRd.Item("HOUR3").ToString
                Me.TbxHOUR4.Text = sqlRd.Item("HOUR4").ToString
                Me.TbxHOUR5.Text = sqlRd.Item("HOUR5").ToString
                Me.TbxHOUR6.Text = sqlRd.Item("HOUR6").ToString
                Me.TbxANNUAL_HOUROT.Text = sqlRd.Item("ANNUAL_HOUROT").ToString
                Me.TbxGPOSITION.Text = sqlRd.Item("GPOSITION").ToString
                Me.TbxGNAME.Text = sqlRd.Item("GNAME").ToString
                Me.TbxANNUAL_SALARY.Text = sqlRd.Item("ANNUAL_SALARY").ToString
                Me.TbxANNUAL_POSITION.Text = sqlRd.Item("ANNUAL_POSITION").ToString
                Me.TbxANNUAL_OT.Text = sqlRd.Item("ANNUAL_OT").ToString
                Me.TbxANNUAL_MB.Text = sqlRd.Item("ANNUAL_MB").ToString
                Me.TbxANNUAL_BONUS.Text = sqlRd.Item("ANNUAL_BONUS").ToString
                Me.TbxANNUAL_SPECIAL.Text = sqlRd.Item("ANNUAL_SPECIAL").ToString
                Me.TbxANNUAL_YB.Text = sqlRd.Item("ANNUAL_YB").ToString
                Me.TbxANNUAL_OTHER.Text = sqlRd.Item("ANNUAL_OTHER").ToString
                Me.TbxANNUAL_EXTRA.Text = sqlRd.Item("ANNUAL_EXTRA").ToString
                Me.TbxANNUAL_TOTAL.Text = sqlRd.Item("ANNUAL_TOTAL").ToString
                Me.TbxANNUAL_TAX.Text = sqlRd.Item("ANNUAL_TAX").ToString
                Me.TbxGRADE.Text = sqlRd.Item("GRADE").ToString
                Me.TbxINCREMENT.Text = sqlRd.Item("INCREMENT").ToString
                Me.TbxEXTRA_INCREMENT.Text = sqlRd.Item("EXTRA_INCREMENT").ToString
                Me.TbxNEW_SALARY.Text = sqlRd.Item("NEW_SALARY").ToString
                Me.TbxNEW_POSITION.Text = sqlRd.Item("NEW_POSITION").ToString
                ' A flag counts as set only when the column holds "*". NULL becomes "" through
                ' ToString and unticks the box. SaveData writes back "*" or DBNull to match.
                Me.ChkCANCEL.Checked = IIf(sqlRd.Item("CANCEL").ToString = "*", True, False)
                ' Style 103 returns the dates as dd/mm/yyyy text. SaveData turns that text back
                ' into a database date through ThDate2DBDate.
                Me.TbxOUT_DATE.Text = sqlRd.Item("OUT_DATE").ToString
                Me.TbxIN_DATE.Text = sqlRd.Item("IN_DATE").ToString
                Me.TbxIN_YEAR.Text = sqlRd.Item("IN_YEAR").ToString
                Me.ChkCANCEL_IN_YEAR.Checked = IIf(sqlRd.Item("CANCEL_IN_YEAR").ToString = "*", True, False)

                Me.TbxUpdateUser.Text = sqlRd.Item("USER_ID").ToString
                Me.TbxUpdateTime.Text = sqlRd.Item("UPDATE_TIME").ToString

                ' This is the only place Save becomes enabled.
                Me.BtnSave.Enabled = True

            Else
                'Not found data
                MsgBox("ไม่พบข้อมูลที่ระบุ")
            End If

        Catch ex As Exception
            ' After an error, the fields keep whatever was filled before the exception and Save
            ' stays disabled, unless the exception came after the enable above.
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
    End Sub
#End Region

#Region "ValidateSave"
    ''' <summary>
    ''' Checks only that code and year are not empty. It compares the untrimmed text, so a value of
    ''' only spaces passes here, though SaveData sends it trimmed. Focus goes to the first missing
    ''' box.
    ''' </summary>
    Private Function ValidateSave() As Boolean
        If Me.TbxPCODE.Text = "" Then
            MsgBox("กรุณากรอกรหัสพนักงาน ก่อนสั่งบันทึก")
            Me.TbxPCODE.Focus()
            Return False
        End If

        If Me.TbxYEAR.Text = "" Then
            MsgBox("กรุณากรอก ปี ก่อนสั่งบันทึก")
            Me.TbxYEAR.Focus()
            Return False
        End If

        Return True
    End Function
#End Region

#Region "SaveData"
    ''' <summary>
    ''' Sends the whole form to LEK01_PROC001 in one call. Code and year go trimmed; every other
    ''' text field goes through ParamText, and the two dates also go through ThDate2DBDate first.
    ''' </summary>
    Private Sub SaveData()
        Try

            'Connect Database
            sqlconn.Open()

            Dim sqlcomm As SqlCommand
            sqlcomm = sqlconn.CreateCommand

            sqlcomm.CommandType = CommandType.StoredProcedure
            sqlcomm.CommandText = "[LEK01_PROC001]"
            sqlcomm.Parameters.AddWithValue("@p_YEAR", Me.TbxYEAR.Text.Trim)
            sqlcomm.Parameters.AddWithValue("@p_PCODE", Me.TbxPCODE.Text.Trim)
            sqlcomm.Parameters.AddWithValue("@p_OLD_SALARY", ParamText(Me.TbxOLD_SALARY.Text))
            sqlcomm.Parameters.AddWithValue("@p_OLD_POSITION", ParamText(Me.TbxOLD_POSITION.Text))
            sqlcomm.Parameters.AddWithValue("@p_HOUR1", ParamText(Me.TbxHOUR1.Text))
            sqlcomm.Parameters.AddWithValue("@p_HOUR2", ParamText(Me.TbxHOUR2.Text))
            sqlcomm.Parameters.AddWithValue("@p_HOUR3", ParamText(Me.TbxHOUR3.Text))
            sqlcomm.Parameters.AddWithValue("@p_HOUR4", ParamText(Me.TbxHOUR4.Text))
            sqlcomm.Parameters.AddWithValue("@p_HOUR5", ParamText(Me.TbxHOUR5.Text))
            sqlcomm.Parameters.AddWithValue("@p_HOUR6", ParamText(Me.TbxHOUR6.Text))
            sqlcomm.Parameters.AddWithValue("@p_ANNUAL_HOUROT", ParamText(Me.TbxANNUAL_HOUROT.Text))
            sqlcomm.Parameters.AddWithValue("@p_GPOSITION", ParamText(Me.TbxGPOSITION.Text))
            sqlcomm.Parameters.AddWithValue("@p_GNAME", ParamText(Me.TbxGNAME.Text))
            sqlcomm.Parameters.AddWithValue("@p_ANNUAL_SALARY", ParamText(Me.TbxANNUAL_SALARY.Text))
            sqlcomm.Parameters.AddWithValue("@p_ANNUAL_POSITION", ParamText(Me.TbxANNUAL_POSITION.Text))
            sqlcomm.Parameters.AddWithValue("@p_ANNUAL_OT", ParamText(Me.TbxANNUAL_OT.Text))
            sqlcomm.Parameters.AddWithValue("@p_ANNUAL_MB", ParamText(Me.TbxANNUAL_MB.Text))
            sqlcomm.Parameters.AddWithValue("@p_ANNUAL_BONUS", ParamText(Me.TbxANNUAL_BONUS.Text))
            sqlcomm.Parameters.AddWithValue("@p_ANNUAL_SPECIAL", ParamText(Me.TbxANNUAL_SPECIAL.Text))
            sqlcomm.Parameters.AddWithValue("@p_ANNUAL_YB", ParamText(Me.TbxANNUAL_YB.Text))
            sqlcomm.Parameters.AddWithValue("@p_ANNUAL_OTHER", ParamText(Me.TbxANNUAL_OTHER.Text))
            sqlcomm.Parameters.AddWithValue("@p_ANNUAL_EXTRA", ParamText(Me.TbxANNUAL_EXTRA.Text))
            sqlcomm.Parameters.AddWithValue("@p_ANNUAL_TOTAL", ParamText(Me.TbxANNUAL_TOTAL.Text))
            sqlcomm.Parameters.AddWithValue("@p_ANNUAL_TAX", ParamText(Me.TbxANNUAL_TAX.Text))
            sqlcomm.Parameters.AddWithValue("@p_GRADE", ParamText(Me.TbxGRADE.Text))
            sqlcomm.Parameters.AddWithValue("@p_INCREMENT", ParamText(Me.TbxINCREMENT.Text))
            sqlcomm.Parameters.AddWithValue("@p_EXTRA_INCREMENT", ParamText(Me.TbxEXTRA_INCREMENT.Text))
            sqlcomm.Parameters.AddWithValue("@p_NEW_SALARY", ParamText(Me.TbxNEW_SALARY.Text))
            sqlcomm.Parameters.AddWithValue("@p_NEW_POSITION", ParamText(Me.TbxNEW_POSITION.Text))
            ' IIf returns Object, so the parameter gets either the string "*" or DBNull.Value.
            ' This is the same encoding LoadDetail reads back.
            sqlcomm.Parameters.AddWithValue("@p_CANCEL", IIf(Me.ChkCANCEL.Checked = True, "*", DBNull.Value))
            sqlcomm.Parameters.AddWithValue("@p_OUT_DATE", ParamText(ThDate2DBDate(Me.TbxOUT_DATE.Text)))
            sqlcomm.Parameters.AddWithValue("@p_IN_DATE", ParamText(ThDate2DBDate(Me.TbxIN_DATE.Text)))
            sqlcomm.Parameters.AddWithValue("@p_IN_YEAR", ParamText(Me.TbxIN_YEAR.Text))
            sqlcomm.Parameters.AddWithValue("@p_CANCEL_IN_YEAR", IIf(Me.ChkCANCEL_IN_YEAR.Checked = True, "*", DBNull.Value))
            ' The saving user comes from LoginUser and shows up in TbxUpdateUser once
            ' BtnSave_Click reloads the record.
            sqlcomm.Parameters.AddWithValue("@p_USER_ID", LoginUser)

            ' The success message appears only if the procedure raises no exception; on failure
            ' only the error text is shown.
            sqlcomm.ExecuteNonQuery()
            MsgBox("บันทึกข้อมูลเรียบร้อยแล้ว")


        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
    End Sub
#End Region

#Region "Init"
    ''' <summary>
    ''' Builds the SQL templates the code box uses for its lookup list, row count,
    ''' First/Next/Last/Prev navigation and exact match, and hands them to InitControlCustom with
    ''' sqlconn.
    ''' </summary>
    Private Sub InitPCODESearch()
        Dim sqlAll, sqlAllCOUNT As String
        Dim sqlAllFirst, sqlAllLast, sqlAllNext, sqlAllPREV, sqlOneRow As String

        '##########################
        '1. SQL สำหรับการเลือกรายการ Lookup
        '##########################
        sqlAll = " SELECT DISTINCT S.PCODE,E.PNAME FROM " & _
                    " CS_END_YEAR S, CS_EMPLOYEE E  " & _
                    " WHERE S.PCODE = E.PCODE AND S.PCODE LIKE '_@KEY' + '%' ORDER BY S.PCODE "
        '-- SQL COUNT สำหรับการนับ row
        sqlAllCOUNT = " SELECT COUNT(DISTINCT S.PCODE) ITEM_COUNT FROM " & _
                " CS_END_YEAR S, CS_EMPLOYEE E  " & _
                " WHERE S.PCODE = E.PCODE AND S.PCODE LIKE '_@KEY' + '%' "

        '######################################
        '2. SQL สำหรับการเลื่อน First, Last, Next, Prev
        '######################################
        ' - สำหรับการเลือก First

        sqlAllFirst = " SELECT TOP 1 S.PCODE FROM CS_END_YEAR S, CS_EMPLOYEE E  " & _
                    " WHERE S.PCODE = E.PCODE ORDER BY S.PCODE ASC "

        ' - สำหรับการเลือก Next
        sqlAllNext = " SELECT TOP 1 S.PCODE FROM CS_END_YEAR S, CS_EMPLOYEE E  " & _
                    " WHERE S.PCODE = E.PCODE AND S.PCODE  > '_@KEY' ORDER BY PCODE ASC "

        ' - สำหรับการเลือก Last แบบเดียวกับ First แต่เรียง DESC
        sqlAllLast = " SELECT TOP 1 S.PCODE FROM CS_END_YEAR S, CS_EMPLOYEE E  " & _
                    " WHERE S.PCODE = E.PCODE ORDER BY S.PCODE DESC "

        ' - สำหรับการเลือก Prev แบบเดียวกับ Next แต่เป็น DESC
        sqlAllPREV = " SELECT TOP 1 S.PCODE FROM CS_END_YEAR S, CS_EMPLOYEE E  " & _
                    " WHERE S.PCODE = E.PCODE AND S.PCODE  < '_@KEY' ORDER BY S.PCODE DESC "

        '############################################
        ' 3. Select ข้อมูลเพียงแถวเดียว (ใช้เมื่อค้นหา)
        '############################################
        sqlOneRow = " SELECT TOP 1 S.PCODE FROM CS_END_YEAR S, CS_EMPLOYEE E  " & _
                    " WHERE S.PCODE = E.PCODE AND S.PCODE = '_@KEY' "

        'Init พร้อมกับ parameter
        Me.TbxPCODE.InitControlCustom(sqlconn, "PCODE", "", _
                      sqlAll, sqlAllCOUNT, _
                      sqlAllFirst, sqlAllNext, sqlAllLast, sqlAllPREV, sqlOneRow)

    End Sub
#End Region

#Region "Private SUBS/FUNCTIONS"

    ''' <summary>
    ''' Turns the main menu's entry for this form back on when the form closes.
    ''' </summary>
    Private Sub LEK01_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        My.Forms.MainMenu.NavLEK01.Enabled = True
    End Sub

#End Region

#Region "FORM LOAD"
    ''' <summary>
    ''' The connection string must be set before InitPCODESearch passes sqlconn to the lookup
    ''' control. ClearControl runs last so Save starts disabled.
    ''' </summary>
    Private Sub LEK01_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        sqlconn.ConnectionString = GetSqlConnString()
        Me.TbxPCODE.PopUpTextBox.BackColor = Color.Azure
        Call InitPCODESearch()
        Call ClearControl()
    End Sub
#End Region

#Region "KEY CHANGE"
    ''' <summary>
    ''' Same logic as the Leave handler: always clear, and load only when both code and year are
    ''' filled. The year is checked untrimmed, so spaces count as filled.
    ''' </summary>
    Private Sub TbxPCODE_KeyChange(ByVal key As String) Handles TbxPCODE.KeyChange
        Call ClearControl()
        If Me.TbxPCODE.Text.Trim = "" Or Me.TbxYEAR.Text = "" Then
            Exit Sub
        End If
        Call LoadDetail()
    End Sub
#End Region

#Region "KEY ENTER"
    ''' <summary>
    ''' Runs each time focus leaves the code box, even if the code did not change, so unsaved edits
    ''' in the detail fields are thrown away and the record is read again.
    ''' </summary>
    Private Sub TbxPCODE_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxPCODE.Leave
        Call ClearControl()
        If Me.TbxPCODE.Text.Trim = "" Or Me.TbxYEAR.Text = "" Then
            Exit Sub
        End If
        Call LoadDetail()
    End Sub
#End Region

#Region "BUTTON CLEAR"
    ''' <summary>
    ''' Clears the code as well as the details but keeps the year, so the next code entered loads
    ''' for the same year.
    ''' </summary>
    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        Call ClearControl()
        Me.TbxPCODE.Text = ""
        Me.TbxPCODE.Focus()
    End Sub
#End Region

#Region "BUTTON SAVE"
    ''' <summary>
    ''' Validation stops the save only when code or year is empty.
    ''' </summary>
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        If Not ValidateSave() Then
            Exit Sub
        End If

        Call SaveData()

        ' Reloads even when SaveData failed, so the form always shows what the database holds,
        ' including the new update user and time after a success.
        Call LoadDetail()

    End Sub
#End Region

End Class
