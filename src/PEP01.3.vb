' Loads, saves, deletes and restores one CS_EMPLOYEE record, identified by the code in TbxPCODE,
' and binds the education and department lookup lists when the form starts. Each database method
' opens the shared sqlconn, runs one stored procedure with the trimmed code and the login user,
' shows the outcome in a message box and closes the connection in Finally. The button handlers set
' the order of calls: a save runs only after ValidateSave passes, and every save, delete or
' restore is followed by LoadDetail for the code still in TbxPCODE. Leaving a lookup copies
' columns of its selected row into the matching text boxes.
Partial Public Class PEP01
    Inherits System.Windows.Forms.Form

#Region "Save"
    '*** บันทึกข้อมูล
    Private Sub SaveData()
        ' "U" when TbxPCODE reports that the code already exists, "A" otherwise. One procedure
        ' serves both cases through @p_ACTION, and the choice is made before the connection opens.
        Dim _Action As String = IIf(TbxPCODE.IsDataExist, "U", "A")
        Try
            ' Opening inside Try sends a failed open to the same Catch message, and Finally still
            ' runs Close.
            sqlconn.Open()

            Dim sqlcmd As SqlClient.SqlCommand = sqlconn.CreateCommand()
            sqlcmd.CommandType = CommandType.StoredProcedure
            sqlcmd.CommandText = "[PEP01_PROC001]"

            sqlcmd.Parameters.AddWithValue("@p_ACTION", _Action)
            sqlcmd.Parameters.AddWithValue("@p_PCODE", TbxPCODE.Text.Trim)

            sqlcmd.Parameters.AddWithValue("@p_NUMBER", GlobalFunction.ParamText(TbxNUMBER.Text))
            sqlcmd.Parameters.AddWithValue("@p_FIRST_NAME", GlobalFunction.ParamText(TbxFIRST_NAME.Text))
            sqlcmd.Parameters.AddWithValue("@p_PNAME", GlobalFunction.ParamText(TbxPNAME.Text))
            sqlcmd.Parameters.AddWithValue("@p_ENG_TITLE", GlobalFunction.ParamText(TbxENG_TITLE.Text))
            sqlcmd.Parameters.AddWithValue("@p_ENG_NAME", GlobalFunction.ParamText(TbxENG_NAME.Text))
            ' Index 0 sends NULL and any other index sends "*", the same marker-or-null form the
            ' checkbox flags below use.
            sqlcmd.Parameters.AddWithValue("@p_SEX_FLAG", IIf(RdoSEX.SelectedIndex = 0, DBNull.Value, "*"))
            sqlcmd.Parameters.AddWithValue("@p_GCODE", GlobalFunction.ParamText(LueGCODE.Text))
            sqlcmd.Parameters.AddWithValue("@p_GPOSITION", GlobalFunction.ParamText(TbxGPOSITION.Text))
            sqlcmd.Parameters.AddWithValue("@p_GNAME", GlobalFunction.ParamText(TbxGNAME.Text))
            ' Comes from the machine clock at save time, not from any field on the form.
            sqlcmd.Parameters.AddWithValue("@p_YEAR", GlobalFunction.ParamText(Date.Now.Year.ToString))
            sqlcmd.Parameters.AddWithValue("@p_BIRTHDAY", GlobalFunction.ParamText(DateFunction.ThDate2DBDate(TbxBIRTHDAY.Text)))
            sqlcmd.Parameters.AddWithValue("@p_ADDRESS", GlobalFunction.ParamText(TbxADDRESS.Text))
            sqlcmd.Parameters.AddWithValue("@p_ADDRESS2", GlobalFunction.ParamText(TbxADDRESS2.Text))
            sqlcmd.Parameters.AddWithValue("@p_DATE_HIRE1", GlobalFunction.ParamText(DateFunction.ThDate2DBDate(TbxDATE_HIRE1.Text)))
            sqlcmd.Parameters.AddWithValue("@p_DATE_HIRE2", GlobalFunction.ParamText(DateFunction.ThDate2DBDate(TbxDATE_HIRE2.Text)))
            sqlcmd.Parameters.AddWithValue("@p_ENG_AMT", GlobalFunction.ParamText(TbxENG_AMT.Text))
            sqlcmd.Parameters.AddWithValue("@p_POS_AMT", GlobalFunction.ParamText(TbxPOS_AMT.Text))
            sqlcmd.Parameters.AddWithValue("@p_ATM_AMT", GlobalFunction.ParamText(TbxATM_AMT.Text))
            sqlcmd.Parameters.AddWithValue("@p_SALARY", GlobalFunction.ParamText(TbxSALARY.Text))
            sqlcmd.Parameters.AddWithValue("@p_ACCT_NO", GlobalFunction.ParamText(TbxACCT_NO.Text))
            sqlcmd.Parameters.AddWithValue("@p_CITIZEN_ID", GlobalFunction.ParamText(TbxCITIZEN_ID.Text))
            sqlcmd.Parameters.AddWithValue("@p_TAX_ID", GlobalFunction.ParamText(TbxTAX_ID.Text))
            sqlcmd.Parameters.AddWithValue("@p_SW_ID", GlobalFunction.ParamText(TbxSW_ID.Text))
            sqlcmd.Parameters.AddWithValue("@p_ED_CODE", GlobalFunction.ParamText(LueED_CODE.Text))
            sqlcmd.Parameters.AddWithValue("@p_ED_NAME", GlobalFunction.ParamText(TbxED_NAME.Text))
            sqlcmd.Parameters.AddWithValue("@p_EMPLOYEE_CLASS", GlobalFunction.ParamText(TbxEMPLOYEE_CLASS.Text))
            sqlcmd.Parameters.AddWithValue("@p_EMPLOYEE_TYPE", GlobalFunction.ParamText(TbxEMPLOYEE_TYPE.Text))
            ' A checked box sends "*" and an unchecked one sends DBNull, so each flag reaches the
            ' procedure as a marker or NULL, never as a boolean.
            sqlcmd.Parameters.AddWithValue("@p_OWN_FLAG", IIf(ChkOWN_FLAG.Checked, "*", DBNull.Value))
            sqlcmd.Parameters.AddWithValue("@p_FOREIGN_FLAG", IIf(ChkFOREIGN_FLAG.Checked, "*", DBNull.Value))
            sqlcmd.Parameters.AddWithValue("@p_SALARY_FLAG", IIf(ChkSALARY_FLAG.Checked, "*", DBNull.Value))
            sqlcmd.Parameters.AddWithValue("@p_OFFICE_FLAG", IIf(ChkOFFICE_FLAG.Checked, "*", DBNull.Value))
            sqlcmd.Parameters.AddWithValue("@p_HEAD_FLAG", IIf(ChkHEAD_FLAG.Checked, "*", DBNull.Value))
            sqlcmd.Parameters.AddWithValue("@p_ATM_FLAG", IIf(ChkATM_FLAG.Checked, "*", DBNull.Value))
            sqlcmd.Parameters.AddWithValue("@p_MB_FLAG", IIf(ChkMB_FLAG.Checked, "*", DBNull.Value))
            sqlcmd.Parameters.AddWithValue("@p_FUND_FLAG", IIf(ChkFUND_FLAG.Checked, "*", DBNull.Value))
            sqlcmd.Parameters.AddWithValue("@p_SW_FLAG", IIf(ChkSW_FLAG.Checked, "*", DBNull.Value))
            ' Three prefixes of the department code, e.g. a GCODE of "1234" gives "1", "12" and
            ' "123". If LueGCODE.Text has fewer than three characters, including empty, Substring
            ' throws before ExecuteNonQuery, so the Catch shows the message and nothing is saved.
            sqlcmd.Parameters.AddWithValue("@p_DEP_GCODE", GlobalFunction.ParamText(LueGCODE.Text.Substring(0, 1)))
            sqlcmd.Parameters.AddWithValue("@p_SEC_GCODE", GlobalFunction.ParamText(LueGCODE.Text.Substring(0, 2)))
            sqlcmd.Parameters.AddWithValue("@p_SUB_GCODE", GlobalFunction.ParamText(LueGCODE.Text.Substring(0, 3)))
            ' Always NULL; no control on this form feeds it.
            sqlcmd.Parameters.AddWithValue("@p_SUB_ED", DBNull.Value)
            sqlcmd.Parameters.AddWithValue("@p_FUND_DATE", GlobalFunction.ParamText(DateFunction.ThDate2DBDate(TbxFUND_DATE.Text)))
            sqlcmd.Parameters.AddWithValue("@p_RELIGION", GlobalFunction.ParamText(TbxRELIGION.Text))
            sqlcmd.Parameters.AddWithValue("@p_EMPLOYEE_BRANCH", GlobalFunction.ParamText(TbxEMPLOYEE_BRANCH.Text))
            ' The same login user value is passed by the delete and restore procedures.
            sqlcmd.Parameters.AddWithValue("@p_USER_ID", Configuration.LoginUser)

            sqlcmd.ExecuteNonQuery()
            ' Shown whenever ExecuteNonQuery returns without an exception; the count of affected
            ' rows is not checked.
            MsgBox("บันทึกข้อมูลเรียบร้อยแล้ว")
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Closing on both paths matters because sqlconn is shared, and SqlConnection.Open
            ' throws if the connection is already open when the next method runs.
            sqlconn.Close()
        End Try
    End Sub
#End Region

#Region "Delete"
    '*** ลบข้อมูล
    Private Sub DeleteData()
        Try
            sqlconn.Open()
            Dim sqlcmd As SqlClient.SqlCommand = sqlconn.CreateCommand()
            sqlcmd.CommandType = CommandType.StoredProcedure
            sqlcmd.CommandText = "[PEP01_PROC002]"

            ' Delete needs only the trimmed code and the user; the other fields on the form are
            ' ignored.
            sqlcmd.Parameters.AddWithValue("@p_PCODE", TbxPCODE.Text.Trim)
            sqlcmd.Parameters.AddWithValue("@p_USER_ID", Configuration.LoginUser)

            sqlcmd.ExecuteNonQuery()
            MsgBox("ลบข้อมูลเรียบร้อยแล้ว")
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
    End Sub
#End Region

#Region "Re-use"
    '*** เรียกข้อมูลกลับ
    Private Sub ReUseData()
        Try
            sqlconn.Open()
            Dim sqlcmd As SqlClient.SqlCommand = sqlconn.CreateCommand()
            sqlcmd.CommandType = CommandType.StoredProcedure
            ' Restore takes the same two parameters as delete but calls a different procedure.
            sqlcmd.CommandText = "[PEP01_PROC003]"

            sqlcmd.Parameters.AddWithValue("@p_PCODE", TbxPCODE.Text.Trim)
            sqlcmd.Parameters.AddWithValue("@p_USER_ID", Configuration.LoginUser)

            sqlcmd.ExecuteNonQuery()
            MsgBox("เรียกข้อมูลกลับเรียบร้อยแล้ว")
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
    End Sub
#End Region

#Region "form"
    Private Sub PEP01_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Re-enables the NavPEP01 menu item on the main menu once this form has closed.
        My.Forms.MainMenu.NavPEP01.Enabled = True
    End Sub

    Private Sub PEP01_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Must be set first, since InitControl and both adapters below use sqlconn.
        sqlconn.ConnectionString = Configuration.GetSqlConnString

        TbxPCODE.PopUpTextBox.BackColor = Color.Azure
        ' Hands the shared connection, the key column, the display columns and the table to the
        ' code control.
        TbxPCODE.InitControl(sqlconn, "PCODE", "PCODE, PNAME", "CS_EMPLOYEE")
        '******LueED_CODE
        Try
            Dim data_adapter As New SqlClient.SqlDataAdapter
            data_adapter.SelectCommand = sqlconn.CreateCommand()
            data_adapter.SelectCommand.CommandText = "select ED_CODE, ED_NAME, BRANCH from CS_EDUCATION where cancel_flag is null"
            Dim data_table As New DataTable
            ' Fill opens sqlconn when it is closed and closes it again afterwards, so no explicit
            ' Open is needed here. Only rows with a null cancel_flag are listed.
            data_adapter.Fill(data_table)
            LueED_CODE.Properties.DataSource = data_table
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        '******LueGCODE
        Try
            Dim data_adapter As New SqlClient.SqlDataAdapter
            data_adapter.SelectCommand = sqlconn.CreateCommand()
            data_adapter.SelectCommand.CommandText = " select GCODE, GNAME, GPOSITION from CS_DEPARTMENT where CANCEL_FLAG is null order by GCODE "
            Dim data_table As New DataTable
            ' Same pattern, with only non-cancelled departments, sorted by GCODE.
            data_adapter.Fill(data_table)
            LueGCODE.Properties.DataSource = data_table
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ' Runs after both lookups are bound, so the form starts empty with its lists ready.
        ClearControl()
    End Sub

#End Region

#Region "text box search"
    Private Sub TbxPCODE_KeyChange(ByVal key As String) Handles TbxPCODE.KeyChange
        ' Clearing first means a blank or changed code never leaves fields from the previous
        ' record on screen. A blank code stops after the clear.
        ClearControl()
        If TbxPCODE.Text.Trim = "" Then
            Exit Sub
        End If
        LoadDetail()
    End Sub

    Private Sub TbxPCODE_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxPCODE.Leave
        ' Repeats the key-change steps, so one edit followed by leaving the box can load the same
        ' record twice.
        ClearControl()
        If TbxPCODE.Text.Trim = "" Then
            Exit Sub
        End If
        LoadDetail()
    End Sub
#End Region

#Region "control button and others"
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        ' SaveData catches its own exceptions, so LoadDetail still runs after a failed save.
        If ValidateSave() Then
            SaveData()
            LoadDetail()
        End If
    End Sub

    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        ClearControl()

        ' After the fields are cleared, the code itself is emptied and the focus moves back to it
        ' for the next entry.
        TbxPCODE.Text = ""
        TbxPCODE.Focus()
    End Sub

    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        ' The caption decides the action. "RE-USE" restores without asking, and any other caption
        ' asks Yes/No before deleting.
        If BtnDelete.Text = "RE-USE" Then
            ReUseData()
            LoadDetail()
        Else

            If MessageBox.Show("ต้องการลบข้อมูลนี้ใช่หรือไม่?", "ยืนยันการลบ", _
                       MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                DeleteData()
                ' Clears the fields and then reloads the same code, which is still in TbxPCODE.
                ClearControl()
                LoadDetail()
            End If
        End If
    End Sub
#End Region

#Region "LOOKUP EDIT"
    Private Sub LueED_CODE_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LueED_CODE.Leave
        ' Reads columns of the row at the current ItemIndex. When GetDataSourceValue returns
        ' Nothing, for example with no row selected, the text box gets "" instead of a null. Each
        ' value is fetched twice.
        TbxED_NAME.Text = If(LueED_CODE.Properties.GetDataSourceValue("ED_NAME", LueED_CODE.ItemIndex) Is Nothing, "", LueED_CODE.Properties.GetDataSourceValue("ED_NAME", LueED_CODE.ItemIndex).ToString)
        TbxED_BRANCH.Text = If(LueED_CODE.Properties.GetDataSourceValue("BRANCH", LueED_CODE.ItemIndex) Is Nothing, "", LueED_CODE.Properties.GetDataSourceValue("BRANCH", LueED_CODE.ItemIndex).ToString)
    End Sub

    Private Sub LueGCODE_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LueGCODE.Leave
        ' Same pattern for the department row, filling position and name from GPOSITION and GNAME.
        TbxGPOSITION.Text = If(LueGCODE.Properties.GetDataSourceValue("GPOSITION", LueGCODE.ItemIndex) Is Nothing, "", LueGCODE.Properties.GetDataSourceValue("GPOSITION", LueGCODE.ItemIndex).ToString)
        TbxGNAME.Text = If(LueGCODE.Properties.GetDataSourceValue("GNAME", LueGCODE.ItemIndex) Is Nothing, "", LueGCODE.Properties.GetDataSourceValue("GNAME", LueGCODE.ItemIndex).ToString)
    End Sub
#End Region
End Class
