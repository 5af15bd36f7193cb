' Maintains one employee record, keyed by the code in TbxPCODE. Loading the form fills lookup
' lists for education, department and machine code. Each key change or leave clears the controls,
' then reloads the details and fund number. Save, delete, re-use and fund-number creation each
' open the shared sqlconn, run one stored procedure with the form values and LoginUser, and report
' success or the exception text in a message box. They close the connection in Finally and reload
' the record afterwards, so the screen reflects what the database now holds.
Partial Public Class PED01
    Inherits System.Windows.Forms.Form

    Private Sub SaveData()
        ' One procedure serves both cases: the flag is "U" when TbxPCODE reports the code already
        ' exists, otherwise "A".
        Dim action As String = IIf(TbxPCODE.IsDataExist, "U", "A")
        Try
            ' sqlconn is a form-level field shared by every method here, so it is opened per call
            ' and closed in Finally; a failed call therefore does not leave it open for the next
            ' one.
            sqlconn.Open()
            Dim sqlcomm As System.Data.SqlClient.SqlCommand = sqlconn.CreateCommand
            sqlcomm.CommandType = CommandType.StoredProcedure
            sqlcomm.CommandText = "[PED01_PROC001]"

            sqlcomm.Parameters.AddWithValue("@p_ACTION", action)
            ' Only the key is passed trimmed and raw; almost every other text field goes through
            ' ParamText.
            sqlcomm.Parameters.AddWithValue("@p_PCODE", TbxPCODE.Text.Trim)
            sqlcomm.Parameters.AddWithValue("@p_NUMBER", ParamText(TbxNUMBER.Text))
            sqlcomm.Parameters.AddWithValue("@p_FIRST_NAME", ParamText(TbxFIRST_NAME.Text))
            sqlcomm.Parameters.AddWithValue("@p_PNAME", ParamText(TbxPNAME.Text))
            sqlcomm.Parameters.AddWithValue("@p_ENG_TITLE", ParamText(TbxENG_TITLE.Text))
            sqlcomm.Parameters.AddWithValue("@p_ENG_NAME", ParamText(TbxENG_NAME.Text))
            ' This flag is the reverse of the checkbox flags below: the first radio option sends
            ' DBNull, any other option sends "*".
            sqlcomm.Parameters.AddWithValue("@p_SEX_FLAG", IIf(RdoSEX.SelectedIndex = 0, DBNull.Value, "*"))
            sqlcomm.Parameters.AddWithValue("@p_GCODE", ParamText(LueGCODE.Text))
            sqlcomm.Parameters.AddWithValue("@p_GPOSITION", ParamText(TbxGPOSITION.Text))
            sqlcomm.Parameters.AddWithValue("@p_GNAME", ParamText(TbxGNAME.Text))
            ' The year comes from the machine clock at save time, not from any field on the form.
            sqlcomm.Parameters.AddWithValue("@p_YEAR", ParamText(Date.Now.Year.ToString))
            ' Typed dates are converted with DateFunction.ThDate2DBDate before ParamText, so the
            ' procedure receives the converted text.
            sqlcomm.Parameters.AddWithValue("@p_BIRTHDAY", ParamText(DateFunction.ThDate2DBDate(TbxBIRTHDAY.Text)))
            sqlcomm.Parameters.AddWithValue("@p_ADDRESS", ParamText(TbxADDRESS.Text))
            sqlcomm.Parameters.AddWithValue("@p_ADDRESS2", ParamText(TbxADDRESS2.Text))
            sqlcomm.Parameters.AddWithValue("@p_DATE_HIRE1", ParamText(DateFunction.ThDate2DBDate(TbxDATE_HIRE1.Text)))
            sqlcomm.Parameters.AddWithValue("@p_DATE_HIRE2", ParamText(DateFunction.ThDate2DBDate(TbxDATE_HIRE2.Text)))
            sqlcomm.Parameters.AddWithValue("@p_ENG_AMT", ParamText(TbxENG_AMT.Text))
            sqlcomm.Parameters.AddWithValue("@p_POS_AMT", ParamText(TbxPOS_AMT.Text))
            sqlcomm.Parameters.AddWithValue("@p_ATM_AMT", ParamText(TbxATM_AMT.Text))
            sqlcomm.Parameters.AddWithValue("@p_SALARY", ParamText(TbxSALARY.Text))
            sqlcomm.Parameters.AddWithValue("@p_ACCT_NO", ParamText(TbxACCT_NO.Text))
            sqlcomm.Parameters.AddWithValue("@p_CITIZEN_ID", ParamText(TbxCITIZEN_ID.Text))
            sqlcomm.Parameters.AddWithValue("@p_TAX_ID", ParamText(TbxTAX_ID.Text))
            sqlcomm.Parameters.AddWithValue("@p_SW_ID", ParamText(TbxSW_ID.Text))
            sqlcomm.Parameters.AddWithValue("@p_ED_CODE", ParamText(LueED_CODE.Text))
            sqlcomm.Parameters.AddWithValue("@p_ED_NAME", ParamText(TbxED_NAME.Text))
            sqlcomm.Parameters.AddWithValue("@p_EMPLOYEE_CLASS", ParamText(TbxEMPLOYEE_CLASS.Text))
            sqlcomm.Parameters.AddWithValue("@p_EMPLOYEE_TYPE", ParamText(TbxEMPLOYEE_TYPE.Text))
            ' Checkbox flags follow one rule: "*" when checked, DBNull when not.
            sqlcomm.Parameters.AddWithValue("@p_OWN_FLAG", IIf(ChkOWN_FLAG.Checked, "*", DBNull.Value))
            sqlcomm.Parameters.AddWithValue("@p_FOREIGN_FLAG", IIf(ChkFOREIGN_FLAG.Checked, "*", DBNull.Value))
            sqlcomm.Parameters.AddWithValue("@p_SALARY_FLAG", IIf(ChkSALARY_FLAG.Checked, "*", DBNull.Value))
            sqlcomm.Parameters.AddWithValue("@p_OFFICE_FLAG", IIf(ChkOFFICE_FLAG.Checked, "*", DBNull.Value))
            sqlcomm.Parameters.AddWithValue("@p_HEAD_FLAG", IIf(ChkHEAD_FLAG.Checked, "*", DBNull.Value))
            sqlcomm.Parameters.AddWithValue("@p_ATM_FLAG", IIf(ChkATM_FLAG.Checked, "*", DBNull.Value))
            sqlcomm.Parameters.AddWithValue("@p_MB_FLAG", IIf(ChkMB_FLAG.Checked, "*", DBNull.Value))
            sqlcomm.Parameters.AddWithValue("@p_FUND_FLAG", IIf(ChkFUND_FLAG.Checked, "*", DBNull.Value))
            sqlcomm.Parameters.AddWithValue("@p_SW_FLAG", IIf(ChkSW_FLAG.Checked, "*", DBNull.Value))
            ' The three group levels are prefixes of the department code, e.g. "ABC12" gives "A",
            ' "AB" and "ABC". A code shorter than three characters makes Substring throw; the
            ' Catch then shows the message and nothing is saved.
            sqlcomm.Parameters.AddWithValue("@p_DEP_GCODE", ParamText(LueGCODE.Text.Substring(0, 1)))
            sqlcomm.Parameters.AddWithValue("@p_SEC_GCODE", ParamText(LueGCODE.Text.Substring(0, 2)))
            sqlcomm.Parameters.AddWithValue("@p_SUB_GCODE", ParamText(LueGCODE.Text.Substring(0, 3)))
            ' @p_SUB_ED is always sent as DBNull; no control supplies it.
            sqlcomm.Parameters.AddWithValue("@p_SUB_ED", DBNull.Value)
            sqlcomm.Parameters.AddWithValue("@p_FUND_DATE", ParamText(DateFunction.ThDate2DBDate(TbxFUND_DATE.Text)))
            sqlcomm.Parameters.AddWithValue("@p_RELIGION", ParamText(TbxRELIGION.Text))
            sqlcomm.Parameters.AddWithValue("@p_EMPLOYEE_BRANCH", ParamText(TbxEMPLOYEE_BRANCH.Text))
            ' The cancel state and its date are sent on every save, so unchecking the box sends
            ' DBNull for the flag.
            sqlcomm.Parameters.AddWithValue("@p_CANCEL_FLAG", IIf(CbxCancel.Checked, "*", DBNull.Value))
            sqlcomm.Parameters.AddWithValue("@p_OUT_DATE", ParamText(DateFunction.ThDate2DBDate(TbxCancelDate.Text)))
            sqlcomm.Parameters.AddWithValue("@p_MC_CODE", ParamText(LueMC_CODE.Text))

            ' The photo parameter is typed explicitly as Image rather than inferred by
            ' AddWithValue from the stream value.
            sqlcomm.Parameters.Add("@P_PHOTO", SqlDbType.Image)
            sqlcomm.Parameters("@P_PHOTO").Value = ImageBox1.GetImageStream

            sqlcomm.Parameters.AddWithValue("@p_USER_ID", LoginUser)
            ' The success message is reached only when ExecuteNonQuery does not throw; any
            ' database error jumps to the Catch instead.
            sqlcomm.ExecuteNonQuery()
            MsgBox("บันทึกข้อมูลเรียบร้อยแล้ว")

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
    End Sub

    Private Sub DeleteData()
        Try
            sqlconn.Open()
            Dim sqlcomm As System.Data.SqlClient.SqlCommand
            sqlcomm = sqlconn.CreateCommand
            sqlcomm.CommandType = CommandType.StoredProcedure
            sqlcomm.CommandText = "[PED01_PROC002]"
            ' Deletion needs only the trimmed key and the user; the procedure works from those two
            ' values alone.
            sqlcomm.Parameters.AddWithValue("@p_PCODE", TbxPCODE.Text.Trim)
            sqlcomm.Parameters.AddWithValue("@p_USER_ID", LoginUser)
            sqlcomm.ExecuteNonQuery()
            MsgBox("ลบข้อมูลเรียบร้อยแล้ว")
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
    End Sub

    Private Sub ReUseData()
        Try
            sqlconn.Open()
            Dim sqlcomm As System.Data.SqlClient.SqlCommand
            sqlcomm = sqlconn.CreateCommand
            sqlcomm.CommandType = CommandType.StoredProcedure
            sqlcomm.CommandText = "[PED01_PROC003]"
            ' Same shape as DeleteData, but calls the re-use procedure, which BtnDelete_Click runs
            ' when its caption reads "RE-USE".
            sqlcomm.Parameters.AddWithValue("@p_PCODE", TbxPCODE.Text.Trim)
            sqlcomm.Parameters.AddWithValue("@p_USER_ID", LoginUser)
            sqlcomm.ExecuteNonQuery()
            MsgBox("เรียกข้อมูลกลับเรียบร้อยแล้ว")
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
    End Sub

    Private Sub PED01_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Re-enables the main menu's entry for this form when the form closes.
        My.Forms.MainMenu.NavPED01.Enabled = True
    End Sub

    Private Sub PED01_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The connection string must be set before InitControl and the lookup queries below use
        ' sqlconn.
        sqlconn.ConnectionString = GetSqlConnString()

        ' Pictures handled by ImageBox1 are limited to 480 by 640 and kept as JPEG, which is what
        ' SaveData streams into @P_PHOTO.
        ImageBox1.LimitImageSize = New Size(480, 640)
        ImageBox1.ImageFormat = System.Drawing.Imaging.ImageFormat.Jpeg

        TbxPCODE.PopUpTextBox.BackColor = Color.Azure
        ' The key box is given the connection, key column, displayed columns and table it looks
        ' employees up in.
        TbxPCODE.InitControl(sqlconn, "PCODE", "PCODE, PNAME", "CS_EMPLOYEE")

        ' Each lookup load has its own Try, so a failing query only leaves that one list empty.
        ' Fill opens and closes the closed connection itself.
        Try
            Dim adapter As New Data.SqlClient.SqlDataAdapter
            adapter.SelectCommand = sqlconn.CreateCommand
            adapter.SelectCommand.CommandText = "select ED_CODE, ED_NAME, BRANCH from CS_EDUCATION where cancel_flag is null"
            Dim dt As New Data.DataTable
            adapter.Fill(dt)
            LueED_CODE.Properties.DataSource = dt

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Try
            Dim adapter As New Data.SqlClient.SqlDataAdapter
            adapter.SelectCommand = sqlconn.CreateCommand
            adapter.SelectCommand.CommandText = " select GCODE, GNAME, GPOSITION from CS_DEPARTMENT where CANCEL_FLAG is null order by GCODE "
            Dim dt As New Data.DataTable
            adapter.Fill(dt)
            LueGCODE.Properties.DataSource = dt

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ReportViewerMini1.InitReport(New PED01_Report)

        Try
            Dim adapter As New Data.SqlClient.SqlDataAdapter
            adapter.SelectCommand = sqlconn.CreateCommand
            adapter.SelectCommand.CommandText = " select MC_CODE, MC_NAME from CS_MACHINE_CODE where CANCEL_FLAG is null order by MC_CODE "
            Dim dt As New Data.DataTable
            adapter.Fill(dt)

            ' A blank first row with an empty MC_CODE lets the user pick no machine code. Both
            ' display and value are MC_CODE, so the box's text is the code itself.
            Dim dr As Data.DataRow = dt.NewRow
            dr("MC_CODE") = ""
            dr("MC_NAME") = "ว่าง"
            dt.Rows.InsertAt(dr, 0)

            LueMC_CODE.Properties.DataSource = dt
            LueMC_CODE.Properties.DisplayMember = "MC_CODE"
            LueMC_CODE.Properties.ValueMember = "MC_CODE"

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ' Starts with empty controls; nothing is loaded until a key is entered.
        ClearControl()
    End Sub

    Private Sub TbxPCODE_KeyChange(ByVal key As String) Handles TbxPCODE.KeyChange
        ' Clearing first means a blank or unknown key leaves no stale values from the previous
        ' employee.
        ClearControl()
        If TbxPCODE.Text.Trim = "" Then Return
        LoadDetail()
        GetFundNo()

    End Sub

    Private Sub TbxPCODE_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxPCODE.Leave
        ClearControl()
        If TbxPCODE.Text.Trim = "" Then Return
        LoadDetail()
        GetFundNo()
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        ' Nothing is written unless ValidateSave passes. SaveData catches its own errors, so the
        ' reload below runs even after a failed save, showing the stored state.
        If ValidateSave() Then
            SaveData()
            LoadDetail()
            GetFundNo()
        End If
    End Sub

    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        ClearControl()
        TbxPCODE.Text = ""
        TbxPCODE.Focus()
    End Sub

    Private Sub BtnDelete_Click(sender As System.Object, e As System.EventArgs) Handles BtnDelete.Click
        ' The delete button doubles as re-use: the caption "RE-USE" runs ReUseData without
        ' confirmation; any other caption asks before deleting.
        If BtnDelete.Text = "RE-USE" Then
            ReUseData()
            LoadDetail()
            GetFundNo()
        Else
            If MessageBox.Show("ต้องการลบข้อมูลนี้ใช่หรือไม่?", "ยืนยันการลบ", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then

                DeleteData()
                ' The key stays in TbxPCODE after ClearControl, so the reload shows what remains
                ' for that code after deletion.
                ClearControl()
                LoadDetail()
                GetFundNo()

            End If
        End If
    End Sub

    Private Sub LueED_CODE_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LueED_CODE.Leave
        ' Copies the name and branch of the chosen education row. When no row is selected,
        ' GetDataSourceValue gives Nothing, which becomes an empty string instead of throwing on
        ' ToString.
        TbxED_NAME.Text = If(LueED_CODE.Properties.GetDataSourceValue("ED_NAME", LueED_CODE.ItemIndex) Is Nothing, "", LueED_CODE.Properties.GetDataSourceValue("ED_NAME", LueED_CODE.ItemIndex).ToString)
        TbxED_BRANCH.Text = If(LueED_CODE.Properties.GetDataSourceValue("BRANCH", LueED_CODE.ItemIndex) Is Nothing, "", LueED_CODE.Properties.GetDataSourceValue("BRANCH", LueED_CODE.ItemIndex).ToString)
    End Sub

    Private Sub LueGCODE_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LueGCODE.Leave
        ' Same pattern for the department: position and name come from the selected row, and both
        ' are sent with the department code on save.
        TbxGPOSITION.Text = If(LueGCODE.Properties.GetDataSourceValue("GPOSITION", LueGCODE.ItemIndex) Is Nothing, "", LueGCODE.Properties.GetDataSourceValue("GPOSITION", LueGCODE.ItemIndex).ToString)
        TbxGNAME.Text = If(LueGCODE.Properties.GetDataSourceValue("GNAME", LueGCODE.ItemIndex) Is Nothing, "", LueGCODE.Properties.GetDataSourceValue("GNAME", LueGCODE.ItemIndex).ToString)
    End Sub

    Private Sub BtnCreateFundNo_Click(sender As System.Object, e As System.EventArgs) Handles BtnCreateFundNo.Click
        ' The procedure needs a fund date, so the click stops early and focuses the date box when
        ' it is blank.
        If TbxFUND_DATE.Text.Trim = "" Then
            MsgBox("กรุณากรอกวันที่เข้ากองทุนก่อน")
            TbxFUND_DATE.Focus()
            Return
        End If

        Try
            sqlconn.Open()
            Dim sqlcomm As System.Data.SqlClient.SqlCommand = sqlconn.CreateCommand
            sqlcomm.CommandType = CommandType.StoredProcedure
            sqlcomm.CommandText = "[CS_CREATE_FUND_NO]"
            sqlcomm.Parameters.AddWithValue("@p_PCODE", TbxPCODE.Text.Trim)
            sqlcomm.Parameters.AddWithValue("@p_FUND_DATE", DateFunction.ThDate2DBDate(TbxFUND_DATE.Text.Trim))
            sqlcomm.Parameters.AddWithValue("@p_USER_ID", LoginUser)
            sqlcomm.ExecuteNonQuery()
            MsgBox("นำเข้ากองทุนเรียบร้อยแล้ว")
            ' The button is hidden only after the procedure succeeds; on an error it stays visible
            ' for another try.
            BtnCreateFundNo.Visible = False

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
    End Sub

    Private Sub btnViewReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewReport.Click

        If TbxPCODE.Text.Trim = "" Then
            MsgBox("กรุณากรอก [รหัสพนักงาน] ก่อนสั่งพิมพ์รายงาน")
            TbxPCODE.Focus()
            Return
        End If

        ' The viewer is cleared before the PCODE parameter for this run is added.
        ReportViewerMini1.ClearReport()

        Try
            Me.Cursor = Cursors.WaitCursor
            ReportViewerMini1.AddParameterWithValue("PCODE", TbxPCODE.Text.Trim)
            ReportViewerMini1.ViewReport()
        Catch ex As Exception
            ' The cursor is reset here and again in Finally, so it returns to normal whether or
            ' not ViewReport throws.
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try

        ' Switches to the report tab even if viewing failed.
        XtraTabControl1.SelectedTabPage = XtraTabPage2

    End Sub

    Private Sub TbxSALARY_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles TbxSALARY.EditValueChanged

    End Sub

End Class
