' Handles the events of an edit form whose record is keyed by the PCODE and YEAR boxes, and saves
' that record through one stored procedure. Changing or leaving a key box clears the controls and
' reloads through LoadDetail. Saving runs ValidateSave, then SaveData, then LoadDetail. SaveData
' and the PCODE lookup share sqlconn, whose connection string is set on Load before the lookup is
' initialised.
Imports System.Data.SqlClient
Imports System.Math
Partial Public Class PRP01
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens sqlconn only for this call and closes it in Finally, so the connection is released
    ''' whether the procedure succeeds, fails, or Open itself throws. Any error is shown in a
    ''' message box and swallowed, so callers cannot tell success from failure.
    ''' </summary>
    Private Sub SaveData()
        '========================================Save Updating
        Try
            '=================OPEN DB
            sqlconn.Open()

            '==================
            Dim sqlcomm As SqlCommand = sqlconn.CreateCommand
            ' Parameters are bound by name, so the names below must match those of PRP01_PROC001.
            ' YEAR and PCODE are only trimmed, while most other fields pass through ParamText.
            sqlcomm.CommandType = CommandType.StoredProcedure
            sqlcomm.CommandText = "[PRP01_PROC001]"

            '=====================================Create Updating Parameter
            sqlcomm.Parameters.AddWithValue("@p_YEAR", TbxYEAR.Text.Trim)
            sqlcomm.Parameters.AddWithValue("@p_PCODE", TbxPCODE.Text.Trim)
            sqlcomm.Parameters.AddWithValue("@p_M_ID", ParamText(TbxM_ID.Text))
            sqlcomm.Parameters.AddWithValue("@p_M_TAXCODE", ParamText(TbxM_TAXCODE.Text))
            sqlcomm.Parameters.AddWithValue("@p_M_FNAME", ParamText(CStr(RdoM_FNAME.EditValue)))
            sqlcomm.Parameters.AddWithValue("@p_M_MNAME", ParamText(TbxM_MNAME.Text))
            sqlcomm.Parameters.AddWithValue("@p_M_LNAME", ParamText(TbxM_LNAME.Text))
            sqlcomm.Parameters.AddWithValue("@p_M_YEAR", ParamText(TbxM_YEAR.Text))
            sqlcomm.Parameters.AddWithValue("@p_M_AMPHUR", ParamText(TbxM_AMPHUR.Text))
            sqlcomm.Parameters.AddWithValue("@p_M_PROVINCE", ParamText(TbxM_PROVINCE.Text))

            sqlcomm.Parameters.AddWithValue("@p_MA_AMPHUR", ParamText(TbxMA_AMPHUR.Text))
            sqlcomm.Parameters.AddWithValue("@p_MA_PROVINCE", ParamText(TbxMA_PROVINCE.Text))
            sqlcomm.Parameters.AddWithValue("@p_PIN_FATHER", ParamText(TbxPIN_FATHER.Text))
            sqlcomm.Parameters.AddWithValue("@p_PIN_MOTHER", ParamText(TbxPIN_MOTHER.Text))
            sqlcomm.Parameters.AddWithValue("@p_PIN_FATHER_M", ParamText(TbxPIN_FATHER_M.Text))
            sqlcomm.Parameters.AddWithValue("@p_PIN_MOTHER_M", ParamText(TbxPIN_MOTHER_M.Text))
            ' The cancel flag is sent as "*" when checked and as DBNull otherwise. IIf returns
            ' Object, so AddWithValue infers the SQL type from whichever value is chosen.
            sqlcomm.Parameters.AddWithValue("@p_CANCEL_FLAG", IIf(ChkCANCEL_FLAG.Checked = True, "*", DBNull.Value))
            sqlcomm.Parameters.AddWithValue("@p_PIN_FATHER2", ParamText(TbxPIN_FATHER2.Text))
            sqlcomm.Parameters.AddWithValue("@p_PIN_MOTHER2", ParamText(TbxPIN_MOTHER2.Text))
            sqlcomm.Parameters.AddWithValue("@p_PIN_FATHER_M2", ParamText(TbxPIN_FATHER_M2.Text))
            sqlcomm.Parameters.AddWithValue("@p_PIN_MOTHER_M2", ParamText(TbxPIN_MOTHER_M2.Text))

            sqlcomm.Parameters.AddWithValue("@p_HEALTH_AMT", ParamText(TbxHEALTH_AMT.Text))
            sqlcomm.Parameters.AddWithValue("@p_SPORT_AMT", ParamText(TbxSPORT_AMT.Text))

            sqlcomm.Parameters.AddWithValue("@p_MSTATUS", ParamText(CStr(RdoMSTATUS.EditValue)))
            sqlcomm.Parameters.AddWithValue("@p_MFLAG", ParamText(CStr(RdoMFLAG.EditValue)))
            sqlcomm.Parameters.AddWithValue("@p_ED_CHD", ParamText(TbxED_CHD.Text))
            sqlcomm.Parameters.AddWithValue("@p_ND_CHD", ParamText(TbxND_CHD.Text))
            sqlcomm.Parameters.AddWithValue("@p_INSUR_I", ParamText(TbxINSUR_I.Text))
            sqlcomm.Parameters.AddWithValue("@p_INSUR_M", ParamText(TbxINSUR_M.Text))
            sqlcomm.Parameters.AddWithValue("@p_DONATION", ParamText(TbxDONATION.Text))
            sqlcomm.Parameters.AddWithValue("@p_LOAN", ParamText(TbxLOAN.Text))
            sqlcomm.Parameters.AddWithValue("@p_FUND", ParamText(TbxFUND.Text))
            sqlcomm.Parameters.AddWithValue("@p_SW_AMT", ParamText(TbxSW_AMT.Text))
            sqlcomm.Parameters.AddWithValue("@p_USER_ID", LoginUser)

            '=================EXECUTE
            sqlcomm.ExecuteNonQuery()
            MsgBox("บันทึกข้อมูลเรียบร้อยแล้ว")
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            '=================CLOSE DB
            sqlconn.Close()
        End Try
    End Sub 'SaveData
    ''' <summary>
    ''' Re-enables this form's main menu entry once the form closes.
    ''' </summary>
    Private Sub PRP01_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRP01.Enabled = True
    End Sub
    ''' <summary>
    ''' The connection string must be set before InitControl, which is handed sqlconn for the PCODE
    ''' lookup over CS_EMPLOYEE. ClearControl then starts the form empty.
    ''' </summary>
    Private Sub PRP01_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        sqlconn.ConnectionString = GetSqlConnString()
        TbxPCODE.PopUpTextBox.BackColor = Color.Azure
        TbxPCODE.InitControl(sqlconn, "PCODE", "PCODE, PNAME", "CS_EMPLOYEE")
        Me.ClearControl()
    End Sub
    ''' <summary>
    ''' Controls are cleared before the empty check, so erasing PCODE blanks the details instead of
    ''' leaving the previous record on screen.
    ''' </summary>
    Private Sub TbxPCODE_KeyChange(ByVal key As String) Handles TbxPCODE.KeyChange
        ClearControl()
        If TbxPCODE.Text.Trim = "" Then Exit Sub
        LoadDetail()
    End Sub
    Private Sub TbxPCODE_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxPCODE.Leave
        ClearControl()
        If TbxPCODE.Text.Trim = "" Then Exit Sub
        LoadDetail()
    End Sub
    ''' <summary>
    ''' Unlike the PCODE handlers, an empty YEAR exits before clearing, so the fields on screen stay
    ''' as they were.
    ''' </summary>
    Private Sub TbxYEAR_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxYEAR.Leave
        If TbxYEAR.Text.Trim = "" Then Exit Sub
        ClearControl()
        LoadDetail()
    End Sub
    ''' <summary>
    ''' LoadDetail runs after SaveData even when the save fails, because SaveData catches its own
    ''' errors.
    ''' </summary>
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        If ValidateSave() = True Then
            SaveData()
            LoadDetail()
        End If
    End Sub
    ''' <summary>
    ''' Empties both key boxes as well and returns focus to PCODE for the next lookup.
    ''' </summary>
    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        ClearControl()
        TbxPCODE.Text = ""
        TbxYEAR.Text = ""
        TbxPCODE.Focus()
    End Sub
    ''' <summary>
    ''' Entering the radio group passes focus straight to TbxM_MNAME, so tabbing moves past it.
    ''' </summary>
    Private Sub RdoM_FNAME_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RdoM_FNAME.Enter
        TbxM_MNAME.Focus()
    End Sub
    ''' <summary>
    ''' Likewise, entering the cancel check box hands focus to BtnSave.
    ''' </summary>
    Private Sub ChkCANCEL_FLAG_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkCANCEL_FLAG.Enter
        BtnSave.Focus()
    End Sub
End Class
