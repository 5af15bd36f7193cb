' Lets a user look up, edit and save one employee's yearly record, chosen by year and employee
' code, with wage, day and amount figures for a BOY column and for each month. The year and code
' boxes drive the form: leaving either box, or a key change in the code box, clears the fields and
' calls LoadDetail, which fills the boxes from the joined CS_SSO and employee row and enables
' Save. Saving runs ValidateSave, then SaveData sends every box to the PRD05_PROC001 stored
' procedure, and LoadDetail reads the row back. All queries share the form's sqlconn, which each
' method opens and closes itself, and InitSSOSearch rebuilds the code box's lookup statements
' whenever the year changes.
Imports System.Data.SqlClient

Partial Public Class PRD05
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets every detail box and disables Save, so Save only becomes usable again after
    ''' LoadDetail finds a row. TbxPCODE and TbxYEAR are left alone on purpose, because the callers
    ''' reload with those keys straight after clearing.
    ''' </summary>
    Private Sub ClearControl()

        TbxPNAME.Text = ""
        TbxSW_ID.Text = ""
        ' The status radio group goes back to the value 4 rather than to blank, so a cleared form
        ' still has a status selected.
        RdoSW_STATUS.EditValue = 4
        TbxBEGIN_DATE.Text = ""
        TbxEND_DATE.Text = ""
        TbxBOY_WAGE.Text = ""
        TbxBOY_DAY.Text = ""
        TbxBOY_AMT.Text = ""
        TbxJAN_WAGE.Text = ""
        TbxJAN_DAY.Text = ""
        TbxJAN_AMT.Text = ""
        TbxFEB_WAGE.Text = ""
        TbxFEB_DAY.Text = ""
        TbxFEB_AMT.Text = ""
        TbxMAR_WAGE.Text = ""
        TbxMAR_DAY.Text = ""
        TbxMAR_AMT.Text = ""
        TbxAPR_WAGE.Text = ""
        TbxAPR_DAY.Text = ""
        TbxAPR_AMT.Text = ""
        TbxMAY_WAGE.Text = ""
        TbxMAY_DAY.Text = ""
        TbxMAY_AMT.Text = ""
        TbxJUN_WAGE.Text = ""
        TbxJUN_DAY.Text = ""
        TbxJUN_AMT.Text = ""
        TbxJUL_WAGE.Text = ""
        TbxJUL_DAY.Text = ""
        TbxJUL_AMT.Text = ""
        TbxAUG_WAGE.Text = ""
        TbxAUG_DAY.Text = ""
        TbxAUG_AMT.Text = ""
        TbxSEP_WAGE.Text = ""
        TbxSEP_DAY.Text = ""
        TbxSEP_AMT.Text = ""
        TbxOCT_WAGE.Text = ""
        TbxOCT_DAY.Text = ""
        TbxOCT_AMT.Text = ""
        TbxNOV_WAGE.Text = ""
        TbxNOV_DAY.Text = ""
        TbxNOV_AMT.Text = ""
        TbxDEC_WAGE.Text = ""
        TbxDEC_DAY.Text = ""
        TbxDEC_AMT.Text = ""
        TbxUpdateUser.Text = ""
        TbxUpdateTime.Text = ""
        BtnSave.Enabled = False

    End Sub

    ''' <summary>
    ''' Reads at most one row for the trimmed year and code and copies each column into its box as
    ''' text. A NULL column comes out of ToString as an empty string, so missing figures show as
    ''' blank boxes.
    ''' </summary>
    Private Sub LoadDetail()

        Try

            sqlconn.Open()
            Dim sqlcmd As SqlCommand = sqlconn.CreateCommand
            ' Style 103 in CONVERT gives dd/mm/yyyy text, which is the form the date boxes hold.
            ' The comma join with S.PCODE = E.PCODE acts as an inner join, so a CS_SSO row with no
            ' matching employee is reported as not found.
            sqlcmd.CommandText = " select S.[YEAR], S.PCODE, S.SW_ID, convert(varchar(10),S.BEGIN_DATE,103) BEGIN_DATE, convert(varchar(10),S.END_DATE,103) END_DATE " & _
                                 "   , E.PNAME 	, BOY_WAGE, BOY_DAY, BOY_AMT, JAN_WAGE, JAN_DAY, JAN_AMT " & _
                                 " 	, FEB_WAGE, FEB_DAY, FEB_AMT, MAR_WAGE, MAR_DAY, MAR_AMT " & _
                                 " 	, APR_WAGE, APR_DAY, APR_AMT, MAY_WAGE, MAY_DAY, MAY_AMT " & _
                                 " 	, JUN_WAGE, JUN_DAY, JUN_AMT, JUL_WAGE, JUL_DAY, JUL_AMT " & _
                                 " 	, AUG_WAGE, AUG_DAY, AUG_AMT, SEP_WAGE, SEP_DAY, SEP_AMT " & _
                                 " 	, OCT_WAGE, OCT_DAY, OCT_AMT, NOV_WAGE, NOV_DAY, NOV_AMT " & _
                                 " 	, DEC_WAGE, DEC_DAY, DEC_AMT, SW_STATUS, S.[USER_ID], S.UPDATE_TIME " & _
                                 " from CS_SSO S, LORROZA_PAYROLL.DBO.CS_EMPLOYEE E " & _
                                 " where S.[YEAR] = @YEAR " & _
                                 "   and S.PCODE = @PCODE " & _
                                 "   and S.PCODE = E.PCODE "

            sqlcmd.Parameters.AddWithValue("@YEAR", TbxYEAR.Text.Trim)
            sqlcmd.Parameters.AddWithValue("@PCODE", TbxPCODE.Text.Trim)

            Dim reader As SqlDataReader = sqlcmd.ExecuteReader
            ' Only the first row is used; the reader is not closed here, and closing the
            ' connection in Finally ends it.
            If reader.Read Then
                TbxPCODE.Text = reader("PCODE").ToString
                TbxPNAME.Text = reader("PNAME").ToString
                TbxSW_ID.Text = reader("SW_ID").ToString
                ' The status is assigned as a string, while ClearControl assigns the number 4.
                RdoSW_STATUS.EditValue = reader("SW_STATUS").ToString
                TbxBEGIN_DATE.Text = reader("BEGIN_DATE").ToString
                TbxEND_DATE.Text = reader("END_DATE").ToString
                TbxBOY_WAGE.Text = reader("BOY_WAGE").ToString
                TbxBOY_DAY.Text = reader("BOY_DAY").ToString
                TbxBOY_AMT.Text = reader("BOY_AMT").ToString
                TbxJAN_WAGE.Text = reader("JAN_WAGE").ToString
                TbxJAN_DAY.Text = reader("JAN_DAY").ToString
                TbxJAN_AMT.Text = reader("JAN_AMT").ToString
                TbxFEB_WAGE.Text = reader("FEB_WAGE").ToString
                TbxFEB_DAY.Text = reader("FEB_DAY").ToString
                TbxFEB_AMT.Text = reader("FEB_AMT").ToString
                TbxMAR_WAGE.Text = reader("MAR_WAGE").ToString
                TbxMAR_DAY.Text = reader("MAR_DAY").ToString
                TbxMAR_AMT.Text = reader("MAR_AMT").ToString
                TbxAPR_WAGE.Text = reader("APR_WAGE").ToString
                TbxAPR_DAY.Text = reader("APR_DAY").ToString
                TbxAPR_AMT.Text = reader("APR_AMT").ToString
                TbxMAY_WAGE.Text = reader("MAY_WAGE").ToString
                TbxMAY_DAY.Text = reader("MAY_DAY").ToString
                TbxMAY_AMT.Text = reader("MAY_AMT").ToString
                TbxJUN_WAGE.Text = reader("JUN_WAGE").ToString
                TbxJUN_DAY.Text = reader("JUN_DAY").ToString
                TbxJUN_AMT.Text = reader("JUN_AMT").ToString
                TbxJUL_WAGE.Text = reader("JUL_WAGE").ToString
                TbxJUL_DAY.Text = reader("JUL_DAY").ToString
                TbxJUL_AMT.Text = reader("JUL_AMT").ToString
                TbxAUG_WAGE.Text = reader("AUG_WAGE").ToString
                TbxAUG_DAY.Text = reader("AUG_DAY").ToString
                TbxAUG_AMT.Text = reader("AUG_AMT").ToString
                TbxSEP_WAGE.Text = reader("SEP_WAGE").ToString
                TbxSEP_DAY.Text = reader("SEP_DAY").ToString
                TbxSEP_AMT.Text = reader("SEP_AMT").ToString
                TbxOCT_WAGE.Text = reader("OCT_WAGE").ToString
                TbxOCT_DAY.Text = reader("OCT_DAY").ToString
                TbxOCT_AMT.Text = reader("OCT_AMT").ToString
                TbxNOV_WAGE.Text = reader("NOV_WAGE").ToString
                TbxNOV_DAY.Text = reader("NOV_DAY").ToString
                TbxNOV_AMT.Text = reader("NOV_AMT").ToString
                TbxDEC_WAGE.Text = reader("DEC_WAGE").ToString
                TbxDEC_DAY.Text = reader("DEC_DAY").ToString
                TbxDEC_AMT.Text = reader("DEC_AMT").ToString
                TbxUpdateUser.Text = reader("USER_ID").ToString
                TbxUpdateTime.Text = reader("UPDATE_TIME").ToString
                ' Save is enabled only on this path, so a failed or empty lookup leaves Save
                ' disabled from the earlier ClearControl.
                BtnSave.Enabled = True
            Else
                MsgBox("ไม่พบข้อมูลที่ระบุ")
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Runs on success, on not-found and on any exception, so the shared connection is
            ' closed and ready for the next Open.
            sqlconn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Checks only that the code and year boxes are not empty. It stops at the first empty box and
    ''' moves focus there, so the user fixes one field per attempt.
    ''' </summary>
    Private Function ValidateSave() As Boolean

        If TbxPCODE.Text = "" Then
            MsgBox("กรุณากรอกรหัสพนักงาน ก่อนสั่งบันทึก")
            TbxPCODE.Focus()
            Return False
        End If

        If TbxYEAR.Text = "" Then
            MsgBox("กรุณากรอก ปี ก่อนสั่งบันทึก")
            TbxYEAR.Focus()
            Return False
        End If

        Return True

    End Function

    Private Sub SaveData()

        Try
            sqlconn.Open()
            Dim sqlcmd As SqlClient.SqlCommand = sqlconn.CreateCommand
            sqlcmd.CommandType = CommandType.StoredProcedure
            sqlcmd.CommandText = "[PRD05_PROC001]"
            sqlcmd.Parameters.AddWithValue("@p_YEAR", TbxYEAR.Text)
            sqlcmd.Parameters.AddWithValue("@p_PCODE", TbxPCODE.Text)
            sqlcmd.Parameters.AddWithValue("@p_SW_ID", GlobalFunction.ParamText(TbxSW_ID.Text))
            sqlcmd.Parameters.AddWithValue("@p_SW_STATUS", GlobalFunction.ParamText(RdoSW_STATUS.EditValue.ToString))
            sqlcmd.Parameters.AddWithValue("@p_BEGIN_DATE", GlobalFunction.ParamText(DateFunction.ThDate2DBDate(TbxBEGIN_DATE.Text)))
            sqlcmd.Parameters.AddWithValue("@p_END_DATE", GlobalFunction.ParamText(DateFunction.ThDate2DBDate(TbxEND_DATE.Text)))
            sqlcmd.Parameters.AddWithValue("@p_BOY_WAGE", GlobalFunction.ParamText(TbxBOY_WAGE.Text))
            sqlcmd.Parameters.AddWithValue("@p_BOY_DAY", GlobalFunction.ParamText(TbxBOY_DAY.Text))
            sqlcmd.Parameters.AddWithValue("@p_BOY_AMT", GlobalFunction.ParamText(TbxBOY_AMT.Text))
            sqlcmd.Parameters.AddWithValue("@p_JAN_WAGE", GlobalFunction.ParamText(TbxJAN_WAGE.Text))
            sqlcmd.Parameters.AddWithValue("@p_JAN_DAY", GlobalFunction.ParamText(TbxJAN_DAY.Text))
            sqlcmd.Parameters.AddWithValue("@p_JAN_AMT", GlobalFunction.ParamText(TbxJAN_AMT.Text))
            sqlcmd.Parameters.AddWithValue("@p_FEB_WAGE", GlobalFunction.ParamText(TbxFEB_WAGE.Text))
            sqlcmd.Parameters.AddWithValue("@p_FEB_DAY", GlobalFunction.ParamText(TbxFEB_DAY.Text))
            sqlcmd.Parameters.AddWithValue("@p_FEB_AMT", GlobalFunction.ParamText(TbxFEB_AMT.Text))
            sqlcmd.Parameters.AddWithValue("@p_MAR_WAGE", GlobalFunction.ParamText(TbxMAR_WAGE.Text))
            sqlcmd.Parameters.AddWithValue("@p_MAR_DAY", GlobalFunction.ParamText(TbxMAR_DAY.Text))
            sqlcmd.Parameters.AddWithValue("@p_MAR_AMT", GlobalFunction.ParamText(TbxMAR_AMT.Text))
            sqlcmd.Parameters.AddWithValue("@p_APR_WAGE", GlobalFunction.ParamText(TbxAPR_WAGE.Text))
            sqlcmd.Parameters.AddWithValue("@p_APR_DAY", GlobalFunction.ParamText(TbxAPR_DAY.Text))
            sqlcmd.Parameters.AddWithValue("@p_APR_AMT", GlobalFunction.ParamText(TbxAPR_AMT.Text))
            sqlcmd.Parameters.AddWithValue("@p_MAY_WAGE", GlobalFunction.ParamText(TbxMAY_WAGE.Text))
            sqlcmd.Parameters.AddWithValue("@p_MAY_DAY", GlobalFunction.ParamText(TbxMAY_DAY.Text))
            sqlcmd.Parameters.AddWithValue("@p_MAY_AMT", GlobalFunction.ParamText(TbxMAY_AMT.Text))
            sqlcmd.Parameters.AddWithValue("@p_JUN_WAGE", GlobalFunction.ParamText(TbxJUN_WAGE.Text))
            sqlcmd.Parameters.AddWithValue("@p_JUN_DAY", GlobalFunction.ParamText(TbxJUN_DAY.Text))
            sqlcmd.Parameters.AddWithValue("@p_JUN_AMT", GlobalFunction.ParamText(TbxJUN_AMT.Text))
            sqlcmd.Parameters.AddWithValue("@p_JUL_WAGE", GlobalFunction.ParamText(TbxJUL_WAGE.Text))
            sqlcmd.Parameters.AddWithValue("@p_JUL_DAY", GlobalFunction.ParamText(TbxJUL_DAY.Text))
            sqlcmd.Parameters.AddWithValue("@p_JUL_AMT", GlobalFunction.ParamText(TbxJUL_AMT.Text))
            sqlcmd.Parameters.AddWithValue("@p_AUG_WAGE", GlobalFunction.ParamText(TbxAUG_WAGE.Text))
            sqlcmd.Parameters.AddWithValue("@p_AUG_DAY", GlobalFunction.ParamText(TbxAUG_DAY.Text))
            sqlcmd.Parameters.AddWithValue("@p_AUG_AMT", GlobalFunction.ParamText(TbxAUG_AMT.Text))
            sqlcmd.Parameters.AddWithValue("@p_SEP_WAGE", GlobalFunction.ParamText(TbxSEP_WAGE.Text))
            sqlcmd.Parameters.AddWithValue("@p_SEP_DAY", GlobalFunction.ParamText(TbxSEP_DAY.Text))
            sqlcmd.Parameters.AddWithValue("@p_SEP_AMT", GlobalFunction.ParamText(TbxSEP_AMT.Text))
            sqlcmd.Parameters.AddWithValue("@p_OCT_WAGE", GlobalFunction.ParamText(TbxOCT_WAGE.Text))
            sqlcmd.Parameters.AddWithValue("@p_OCT_DAY", GlobalFunction.ParamText(TbxOCT_DAY.Text))
            sqlcmd.Parameters.AddWithValue("@p_OCT_AMT", GlobalFunction.ParamText(TbxOCT_AMT.Text))
            sqlcmd.Parameters.AddWithValue("@p_NOV_WAGE", GlobalFunction.ParamText(TbxNOV_WAGE.Text))
            sqlcmd.Parameters.AddWithValue("@p_NOV_DAY", GlobalFunction.ParamText(TbxNOV_DAY.Text))
            sqlcmd.Parameters.AddWithValue("@p_NOV_AMT", GlobalFunction.ParamText(TbxNOV_AMT.Text))
            sqlcmd.Parameters.AddWithValue("@p_DEC_WAGE", GlobalFunction.ParamText(TbxDEC_WAGE.Text))
            sqlcmd.Parameters.AddWithValue("@p_DEC_DAY", GlobalFunction.ParamText(TbxDEC_DAY.Text))
            sqlcmd.Parameters.AddWithValue("@p_DEC_AMT", GlobalFunction.ParamText(TbxDEC_AMT.Text))
            sqlcmd.Parameters.AddWithValue("@p_USER_ID", LoginUser)
            sqlcmd.ExecuteNonQuery()
            ' Reached only if ExecuteNonQuery does not throw. Any error is shown in a message box
            ' instead, and the caller still goes on to reload.
            MsgBox("บันทึกข้อมูลเรียบร้อยแล้ว")
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Builds the lookup and navigation statements for the code box, scoped to one year, and hands
    ''' them to TbxPCODE.InitControlCustom. Doubling single quotes keeps the year inside its quoted
    ''' literal: an input of 20'4 becomes 20''4.
    ''' </summary>
    Private Sub InitSSOSearch(ByVal Year As String)

        Year = Replace(Year, "'", "''")
        ' The _@KEY token is left as literal text in each statement, while the year is already
        ' filled in. For year 2024, SQLFirst becomes SELECT TOP 1 PCODE FROM CS_SSO WHERE YEAR =
        ' '2024' ORDER BY PCODE.
        Dim SQLStmt As String = "SELECT S.PCODE, E.PNAME FROM CS_SSO s, CS_EMPLOYEE E WHERE S.PCODE = E.PCODE AND S.PCODE LIKE '_@KEY' + '%' and S.YEAR = '" + Year + "' ORDER BY S.PCODE"
        Dim SQLItemCount As String = "SELECT COUNT(*) ITEM_COUNT FROM CS_SSO WHERE PCODE LIKE '_@KEY' + '%' and YEAR = '" + Year + "'"
        Dim SQLFirst As String = "SELECT TOP 1 PCODE FROM CS_SSO WHERE YEAR = '" + Year + "' ORDER BY PCODE"
        ' Next and Previous use strict > and < on PCODE, with ascending or descending order and
        ' TOP 1, to step to the neighbouring code within the same year.
        Dim SQLNext As String = "SELECT TOP 1 PCODE FROM CS_SSO WHERE PCODE > '_@KEY' and YEAR = '" + Year + "' ORDER BY PCODE"
        Dim SQLLast As String = "SELECT TOP 1 PCODE FROM CS_SSO WHERE YEAR = '" + Year + "' ORDER BY PCODE DESC"
        Dim SQLPrevious As String = "SELECT TOP 1 PCODE FROM CS_SSO WHERE PCODE < '_@KEY' and YEAR = '" + Year + "' ORDER BY PCODE DESC"
        Dim SQLCurrent As String = "SELECT PCODE FROM CS_SSO WHERE PCODE = '_@KEY' and YEAR = '" + Year + "'"
        TbxPCODE.InitControlCustom(sqlconn, "PCODE", "CS_SSO", SQLStmt, SQLItemCount, SQLFirst, SQLNext, SQLLast, SQLPrevious, SQLCurrent)

    End Sub

    Private Sub PRD05_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Turns the main menu's entry for this form back on when the window closes.
        MainMenu.NavPRD05.Enabled = True
    End Sub

    Private Sub PRD05_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The connection string must be set before InitSSOSearch passes sqlconn to the code box
        ' and before any load or save runs.
        sqlconn.ConnectionString = GetSqlConnString()
        TbxPCODE.PopUpTextBox.BackColor = Color.Azure
        ClearControl()
        ' The year defaults to the current calendar year, and the search is scoped to it before
        ' the user types a code.
        TbxYEAR.Text = Date.Now.Year.ToString
        InitSSOSearch(TbxYEAR.Text.Trim)

    End Sub

    ''' <summary>
    ''' A key change from the code box reloads the record. ClearControl runs first, so an empty code
    ''' or year leaves a blank form with Save disabled.
    ''' </summary>
    Private Sub TbxPCODE_KeyChange(ByVal key As String) Handles TbxPCODE.KeyChange

        ClearControl()
        If TbxPCODE.Text.Trim = "" Or TbxYEAR.Text = "" Then
            Exit Sub
        End If
        LoadDetail()

    End Sub

    ''' <summary>
    ''' Leaving the code box repeats the same clear-then-load step, so typed codes are picked up
    ''' even without a key change event.
    ''' </summary>
    Private Sub TbxPCODE_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxPCODE.Leave

        ClearControl()
        If TbxPCODE.Text.Trim = "" Or TbxYEAR.Text = "" Then
            Exit Sub
        End If
        LoadDetail()

    End Sub


    Private Sub TbxYEAR_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxYEAR.Leave

        ' The search statements are rebuilt before reloading, so lookups and navigation in the
        ' code box follow the new year.
        InitSSOSearch(TbxYEAR.Text.Trim)
        ClearControl()
        If TbxPCODE.Text.Trim = "" Or TbxYEAR.Text = "" Then
            Exit Sub
        End If
        LoadDetail()

    End Sub

    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        ClearControl()
        ' ClearControl keeps the code box, so it is emptied here to start a new lookup.
        TbxPCODE.Text = ""
        TbxPCODE.Focus()
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click

        If ValidateSave() = False Then
            Exit Sub
        End If
        SaveData()
        ' Reloads after saving whether or not the save succeeded, so the boxes, user and update
        ' time show what the database now holds.
        LoadDetail()

    End Sub


End Class
