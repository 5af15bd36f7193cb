' Edits the yearly record for one code: twelve months of four values each, plus a fund number and
' status, held in text boxes and sent to SQL Server through stored procedures. Changing or leaving
' the code box, or leaving the year box with a code present, clears the controls and reloads the
' detail. The Save, Delete and Re-use actions each run one procedure keyed by year and code and
' then reload. The form-level connection sqlconn is shared by all of them and is opened and closed
' inside each operation, so the operations must not overlap.
Imports System.Data.SqlClient

Partial Public Class PRD03
    Inherits System.Windows.Forms.Form

#Region "[SaveData]"
    ''' <summary>
    ''' Runs PRD03_PROC001 as a single call with 53 parameters: year and code, 48 monthly values (12
    ''' months times FUND, PLUS, FUND_INT and PLUS_INT), fund number, fund status and the login
    ''' user.
    ''' </summary>
    Private Sub SaveData()
        Try
            ' The Finally block closes the shared connection whether or not the call succeeds, so
            ' the next operation can open it again. Opening a SqlConnection that is already open
            ' throws InvalidOperationException.
            sqlconn.Open()
            Dim command As SqlCommand = sqlconn.CreateCommand()
            command.CommandType = CommandType.StoredProcedure
            command.CommandText = "[PRD03_PROC001]"

            ' Year and code are passed trimmed but otherwise as typed. The same pair identifies
            ' the row for the delete and re-use procedures.
            command.Parameters.AddWithValue("@p_YEAR", TbxYEAR.Text.Trim())
            command.Parameters.AddWithValue("@p_PCODE", TbxPCODE.Text.Trim())

            ' Each monthly value goes through GlobalFunction.ParamText, unlike the key fields. The
            ' parameter names must match the procedure's declared names, because SqlClient binds
            ' stored-procedure parameters by name. With AddWithValue, the SQL type is inferred
            ' from the .NET value passed.
            command.Parameters.AddWithValue("@p_JAN_FUND", GlobalFunction.ParamText(TbxJAN_FUND.Text))
            command.Parameters.AddWithValue("@p_JAN_PLUS", GlobalFunction.ParamText(TbxJAN_PLUS.Text))
            command.Parameters.AddWithValue("@p_JAN_FUND_INT", GlobalFunction.ParamText(TbxJAN_FUND_INT.Text))
            command.Parameters.AddWithValue("@p_JAN_PLUS_INT", GlobalFunction.ParamText(TbxJAN_PLUS_INT.Text))

            command.Parameters.AddWithValue("@p_FEB_FUND", GlobalFunction.ParamText(TbxFEB_FUND.Text))
            command.Parameters.AddWithValue("@p_FEB_PLUS", GlobalFunction.ParamText(TbxFEB_PLUS.Text))
            command.Parameters.AddWithValue("@p_FEB_FUND_INT", GlobalFunction.ParamText(TbxFEB_FUND_INT.Text))
            command.Parameters.AddWithValue("@p_FEB_PLUS_INT", GlobalFunction.ParamText(TbxFEB_PLUS_INT.Text))

            command.Parameters.AddWithValue("@p_MAR_FUND", GlobalFunction.ParamText(TbxMAR_FUND.Text))
            command.Parameters.AddWithValue("@p_MAR_PLUS", GlobalFunction.ParamText(TbxMAR_PLUS.Text))
            command.Parameters.AddWithValue("@p_MAR_FUND_INT", GlobalFunction.ParamText(TbxMAR_FUND_INT.Text))
            command.Parameters.AddWithValue("@p_MAR_PLUS_INT", GlobalFunction.ParamText(TbxMAR_PLUS_INT.Text))

            command.Parameters.AddWithValue("@p_APR_FUND", GlobalFunction.ParamText(TbxAPR_FUND.Text))
            command.Parameters.AddWithValue("@p_APR_PLUS", GlobalFunction.ParamText(TbxAPR_PLUS.Text))
            command.Parameters.AddWithValue("@p_APR_FUND_INT", GlobalFunction.ParamText(TbxAPR_FUND_INT.Text))
            command.Parameters.AddWithValue("@p_APR_PLUS_INT", GlobalFunction.ParamText(TbxAPR_PLUS_INT.Text))

            command.Parameters.AddWithValue("@p_MAY_FUND", GlobalFunction.ParamText(TbxMAY_FUND.Text))
            command.Parameters.AddWithValue("@p_MAY_PLUS", GlobalFunction.ParamText(TbxMAY_PLUS.Text))
            command.Parameters.AddWithValue("@p_MAY_FUND_INT", GlobalFunction.ParamText(TbxMAY_FUND_INT.Text))
            command.Parameters.AddWithValue("@p_MAY_PLUS_INT", GlobalFunction.ParamText(TbxMAY_PLUS_INT.Text))

            command.Parameters.AddWithValue("@p_JUN_FUND", GlobalFunction.ParamText(TbxJUN_FUND.Text))
            command.Parameters.AddWithValue("@p_JUN_PLUS", GlobalFunction.ParamText(TbxJUN_PLUS.Text))
            command.Parameters.AddWithValue("@p_JUN_FUND_INT", GlobalFunction.ParamText(TbxJUN_FUND_INT.Text))
            command.Parameters.AddWithValue("@p_JUN_PLUS_INT", GlobalFunction.ParamText(TbxJUN_PLUS_INT.Text))

            command.Parameters.AddWithValue("@p_JUL_FUND", GlobalFunction.ParamText(TbxJUL_FUND.Text))
            command.Parameters.AddWithValue("@p_JUL_PLUS", GlobalFunction.ParamText(TbxJUL_PLUS.Text))
            command.Parameters.AddWithValue("@p_JUL_FUND_INT", GlobalFunction.ParamText(TbxJUL_FUND_INT.Text))
            command.Parameters.AddWithValue("@p_JUL_PLUS_INT", GlobalFunction.ParamText(TbxJUL_PLUS_INT.Text))

            command.Parameters.AddWithValue("@p_AUG_FUND", GlobalFunction.ParamText(TbxAUG_FUND.Text))
            command.Parameters.AddWithValue("@p_AUG_PLUS", GlobalFunction.ParamText(TbxAUG_PLUS.Text))
            command.Parameters.AddWithValue("@p_AUG_FUND_INT", GlobalFunction.ParamText(TbxAUG_FUND_INT.Text))
            command.Parameters.AddWithValue("@p_AUG_PLUS_INT", GlobalFunction.ParamText(TbxAUG_PLUS_INT.Text))

            command.Parameters.AddWithValue("@p_SEP_FUND", GlobalFunction.ParamText(TbxSEP_FUND.Text))
            command.Parameters.AddWithValue("@p_SEP_PLUS", GlobalFunction.ParamText(TbxSEP_PLUS.Text))
            command.Parameters.AddWithValue("@p_SEP_FUND_INT", GlobalFunction.ParamText(TbxSEP_FUND_INT.Text))
            command.Parameters.AddWithValue("@p_SEP_PLUS_INT", GlobalFunction.ParamText(TbxSEP_PLUS_INT.Text))

            command.Parameters.AddWithValue("@p_OCT_FUND", GlobalFunction.ParamText(TbxOCT_FUND.Text))
            command.Parameters.AddWithValue("@p_OCT_PLUS", GlobalFunction.ParamText(TbxOCT_PLUS.Text))
            command.Parameters.AddWithValue("@p_OCT_FUND_INT", GlobalFunction.ParamText(TbxOCT_FUND_INT.Text))
            command.Parameters.AddWithValue("@p_OCT_PLUS_INT", GlobalFunction.ParamText(TbxOCT_PLUS_INT.Text))

            command.Parameters.AddWithValue("@p_NOV_FUND", GlobalFunction.ParamText(TbxNOV_FUND.Text))
            command.Parameters.AddWithValue("@p_NOV_PLUS", GlobalFunction.ParamText(TbxNOV_PLUS.Text))
            command.Parameters.AddWithValue("@p_NOV_FUND_INT", GlobalFunction.ParamText(TbxNOV_FUND_INT.Text))
            command.Parameters.AddWithValue("@p_NOV_PLUS_INT", GlobalFunction.ParamText(TbxNOV_PLUS_INT.Text))

            command.Parameters.AddWithValue("@p_DEC_FUND", GlobalFunction.ParamText(TbxDEC_FUND.Text))
            command.Parameters.AddWithValue("@p_DEC_PLUS", GlobalFunction.ParamText(TbxDEC_PLUS.Text))
            command.Parameters.AddWithValue("@p_DEC_FUND_INT", GlobalFunction.ParamText(TbxDEC_FUND_INT.Text))
            command.Parameters.AddWithValue("@p_DEC_PLUS_INT", GlobalFunction.ParamText(TbxDEC_PLUS_INT.Text))

            ' The fund number and status go through the same ParamText conversion as the monthly
            ' amounts.
            command.Parameters.AddWithValue("@p_FUND_NO", GlobalFunction.ParamText(TbxFUND_NO.Text))
            command.Parameters.AddWithValue("@p_FUND_STATUS", GlobalFunction.ParamText(TbxFUND_STATUS.Text))

            ' The login user comes from Configuration, not from any control on this form.
            command.Parameters.AddWithValue("@p_USER_ID", Configuration.LoginUser)

            ' ExecuteNonQuery is used because nothing is read back. The caller reloads the record
            ' afterwards to show what was stored.
            command.ExecuteNonQuery()

            ' This success message is reached only if ExecuteNonQuery did not throw.
            MsgBox("บันทึกข้อมูลเรียบร้อยแล้ว")

        Catch ex As Exception
            ' The exception is turned into a message box and not rethrown, so the caller cannot
            ' tell success from failure and carries on regardless.
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
    End Sub

#End Region

#Region "[DeleteData]"
    ''' <summary>
    ''' Calls PRD03_PROC002 with the same year, code and user key. It follows the same open,
    ''' execute, report and close pattern as SaveData.
    ''' </summary>
    Private Sub DeleteData()
        Try
            sqlconn.Open()
            Dim command As SqlCommand = sqlconn.CreateCommand()
            command.CommandType = CommandType.StoredProcedure
            command.CommandText = "[PRD03_PROC002]"

            command.Parameters.AddWithValue("@p_YEAR", TbxYEAR.Text.Trim)
            command.Parameters.AddWithValue("@p_PCODE", TbxPCODE.Text.Trim)
            command.Parameters.AddWithValue("@p_USER_ID", Configuration.LoginUser)

            command.ExecuteNonQuery()

            MsgBox("ลบข้อมูลเรียบร้อยแล้ว")
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Calls PRD03_PROC003 with the year, code and user key. BtnDelete_Click runs it instead of
    ''' DeleteData when the delete button shows RE-USE.
    ''' </summary>
    Private Sub ReUseData()
        Try
            sqlconn.Open()
            Dim command As SqlCommand = sqlconn.CreateCommand()
            command.CommandType = CommandType.StoredProcedure
            command.CommandText = "[PRD03_PROC003]"

            command.Parameters.AddWithValue("@p_YEAR", TbxYEAR.Text.Trim)
            command.Parameters.AddWithValue("@p_PCODE", TbxPCODE.Text.Trim)
            command.Parameters.AddWithValue("@p_USER_ID", Configuration.LoginUser)

            command.ExecuteNonQuery()

            MsgBox("เรียกข้อมูลกลับเรียบร้อยแล้ว")
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try

    End Sub
#End Region

#Region "[FormEvents]"
    Private Sub PRD03_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Turns the main menu entry for this form back on when the form closes.
        My.Forms.MainMenu.NavPRD03.Enabled = True
    End Sub

    Private Sub PRD03_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The connection string must be set here, before any Open call. The same connection object
        ' is then handed to the code lookup control on the next lines.
        sqlconn.ConnectionString = Configuration.GetSqlConnString()

        CType(TbxPCODE.PopUpTextBox, DevExpress.XtraEditors.BaseEdit).BackColor = Color.Azure
        ' The code box is wired to the shared connection, the "PCODE" field and a set of query
        ' templates for search, count, navigation and existence checks.
        TbxPCODE.InitControlCustom(sqlconn, "PCODE", "", SearchQueryTemplateEMPCODE, CountItemTemplateEMPCODE, GetTopQryTemplateEMPCODE, GetUpQryTemplateEMPCODE, GetLastQryTemplateEMPCODE, GetDownQryTemplateEMPCODE, IsExistQryTemplateEMPCODE)

        ClearControl()
    End Sub

    ''' <summary>
    ''' Existing values are cleared first, so a blank or whitespace-only code leaves the form empty
    ''' and skips LoadDetail.
    ''' </summary>
    Private Sub TbxPCODE_KeyChange(ByVal key As String) Handles TbxPCODE.KeyChange
        ClearControl()
        If TbxPCODE.Text.Trim = "" Then
            Exit Sub
        End If
        LoadDetail()
    End Sub

    Private Sub TbxPCODE_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxPCODE.Leave
        ' This repeats the KeyChange handling, so leaving the box after a change can run
        ' ClearControl and LoadDetail a second time.
        ClearControl()
        If TbxPCODE.Text.Trim = "" Then
            Exit Sub
        End If
        LoadDetail()
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        ' Saving happens only if ValidateSave passes. LoadDetail then runs even when SaveData
        ' reported an error, because SaveData swallows its exceptions.
        If ValidateSave() Then
            SaveData()
            LoadDetail()
        End If
    End Sub

    ''' <summary>
    ''' Empties the two key boxes directly and puts focus back on the code, ready for a fresh
    ''' lookup.
    ''' </summary>
    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        ClearControl()
        TbxPCODE.Text = ""
        TbxYEAR.Text = ""
        TbxPCODE.Focus()
    End Sub

    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        ' The button's caption picks the action. The exact string "RE-USE" means re-use, and any
        ' other caption means delete. The comparison is case-sensitive.
        If BtnDelete.Text = "RE-USE" Then
            ReUseData()
            LoadDetail()
        Else
            ' The delete runs only after a Yes answer in the Yes/No confirmation box. Answering No
            ' does nothing.
            If MessageBox.Show("ต้องการลบข้อมูลนี้ใช่หรือไม่?", "ยืนยันการลบ", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = System.Windows.Forms.DialogResult.Yes Then
                DeleteData()
                ClearControl()
                LoadDetail()
            End If
        End If
    End Sub

    Private Sub TbxYEAR_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxYEAR.Leave
        ' Reloads only when both year and code are non-empty. A blank year leaves the current
        ' display untouched.
        If TbxYEAR.Text.Trim <> "" And TbxPCODE.Text <> "" Then
            ClearControl()
            LoadDetail()
        End If

    End Sub

#End Region

End Class
