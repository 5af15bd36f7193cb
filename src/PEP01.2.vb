' Loads, clears and checks the employee fields on this maintenance form for one employee code.
' ClearControl blanks every input except TbxPCODE and puts the buttons into add mode. LoadDetail
' looks up the code typed in TbxPCODE. If it finds a row, it fills the controls and switches to
' update mode; if not, it only resets the buttons to add mode. ValidateSave checks three required
' fields before a save. All three share the form's controls, and LoadDetail opens and closes the
' sqlconn field itself, so the connection must be closed when LoadDetail is called.
Imports System.Data.SqlClient

Partial Public Class PEP01
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets every field except TbxPCODE, so the code typed in that box remains available for a
    ''' lookup or an add.
    ''' </summary>
    Private Sub ClearControl()
        CbxCancel.Checked = False
        TbxCancelDate.Text = ""
        TbxNUMBER.Text = ""
        TbxFIRST_NAME.Text = ""
        TbxEMPLOYEE_BRANCH.Text = ""
        TbxPNAME.Text = ""
        TbxENG_TITLE.Text = ""
        TbxENG_NAME.Text = ""
        TbxBIRTHDAY.Text = ""
        RdoSEX.SelectedIndex = 0
        ' DBNull clears the lookup selection, whereas LoadDetail sets these lookups through Text
        ' instead.
        LueGCODE.EditValue = DBNull.Value
        TbxGPOSITION.Text = ""
        TbxGNAME.Text = ""
        TbxDATE_HIRE1.Text = ""
        TbxDATE_HIRE2.Text = ""
        TbxADDRESS.Text = ""
        TbxADDRESS2.Text = ""
        TbxACCT_NO.Text = ""
        TbxATM_AMT.Text = ""
        TbxENG_AMT.Text = ""
        TbxPOS_AMT.Text = ""
        TbxSALARY.Text = ""

        TbxCITIZEN_ID.Text = ""
        TbxTAX_ID.Text = ""
        TbxSW_ID.Text = ""
        TbxRELIGION.Text = ""
        LueED_CODE.EditValue = DBNull.Value
        TbxED_NAME.Text = ""
        TbxED_BRANCH.Text = ""

        TbxEMPLOYEE_TYPE.Text = ""
        TbxEMPLOYEE_CLASS.Text = ""
        TbxEMPLOYEE_BRANCH.Text = ""
        ChkOWN_FLAG.Checked = False
        ChkFOREIGN_FLAG.Checked = False
        ChkSALARY_FLAG.Checked = False
        ChkOFFICE_FLAG.Checked = False
        ChkHEAD_FLAG.Checked = False
        ChkATM_FLAG.Checked = False
        ChkMB_FLAG.Checked = False
        ChkSW_FLAG.Checked = False
        ChkFUND_FLAG.Checked = False
        TbxFUND_DATE.Text = ""

        TbxUpdateUser.Text = ""
        TbxUpdateTime.Text = ""

        ' Leaves the same add-mode button state that LoadDetail sets when no row matches.
        BtnSave.Text = "ADD"
        BtnDelete.Visible = False
    End Sub

    Private Sub LoadDetail()
        Try
            ' Opening throws if sqlconn is already open, so callers must not nest this with other
            ' code that holds the connection.
            sqlconn.Open()
            Dim sqlcmddetail As SqlCommand = sqlconn.CreateCommand
            ' The *= syntax is SQL Server's legacy left outer join, so an employee with no
            ' matching education row is still returned with a null BRANCH. Style 103 turns each
            ' date into dd/mm/yyyy text, for example 5 March 1990 becomes 05/03/1990.
            sqlcmddetail.CommandText = " select PCODE, NUMBER, FIRST_NAME, PNAME, ENG_TITLE, ENG_NAME, SEX_FLAG " & _
                                      " " & vbTab & ", GCODE, GPOSITION, GNAME, YEAR, convert(varchar(10),BIRTHDAY,103) BIRTHDAY, AGE, ADDRESS, ADDRESS2 " & _
                                      " " & vbTab & ", convert(varchar(10),DATE_HIRE1,103) DATE_HIRE1, convert(varchar(10),DATE_HIRE2,103) DATE_HIRE2, ENG_AMT, POS_AMT, ATM_AMT, SALARY, ACCT_NO " & _
                                      " " & vbTab & ", CITIZEN_ID, TAX_ID, SW_ID, EM.ED_CODE, EM.ED_NAME, ED.BRANCH, EM.CANCEL_FLAG, convert(varchar(10),EM.OUT_DATE,103) CANCEL_DATE " & _
                                      " " & vbTab & ", MB_OK_FLAG, EMPLOYEE_CLASS, EMPLOYEE_TYPE, OWN_FLAG, FOREIGN_FLAG " & _
                                      " " & vbTab & ", SALARY_FLAG, OFFICE_FLAG, HEAD_FLAG, ATM_FLAG, MB_FLAG, FUND_FLAG, SW_FLAG, CONVERT(VARCHAR(10), EM.FUND_DATE, 103) FUND_DATE " & _
                                      " " & vbTab & ", EM.USER_ID, EM.UPDATE_TIME, convert(varchar(10),FUND_DATE,103) FUND_DATE, RELIGION, EMPLOYEE_BRANCH " & _
                                      " from CS_EMPLOYEE EM, CS_EDUCATION ED " & _
                                      " where EM.ED_CODE *= ED.ED_CODE  " & _
                                      "  and PCODE = @PCODE "
            ' The trimmed code is bound as a parameter, so a typed value of " A01 " searches for
            ' "A01".
            sqlcmddetail.Parameters.AddWithValue("@PCODE", TbxPCODE.Text.Trim)
            Dim dr As SqlDataReader = sqlcmddetail.ExecuteReader
            ' Only the first returned row is read.
            If dr.Read = True Then
                ' Calling ToString on a DBNull value yields an empty string, so null columns
                ' simply blank their controls.
                TbxPCODE.Text = dr.Item("PCODE").ToString
                ' A flag counts as set only when its column holds exactly "*"; any other value,
                ' null included, leaves the box unchecked.
                CbxCancel.Checked = IIf(dr.Item("CANCEL_FLAG").ToString = "*", True, False)
                TbxCancelDate.Text = dr.Item("CANCEL_DATE").ToString
                TbxNUMBER.Text = dr.Item("NUMBER").ToString
                TbxFIRST_NAME.Text = dr.Item("FIRST_NAME").ToString
                TbxEMPLOYEE_BRANCH.Text = dr.Item("EMPLOYEE_BRANCH").ToString
                TbxPNAME.Text = dr.Item("PNAME").ToString
                TbxENG_TITLE.Text = dr.Item("ENG_TITLE").ToString
                TbxENG_NAME.Text = dr.Item("ENG_NAME").ToString
                TbxBIRTHDAY.Text = dr.Item("BIRTHDAY").ToString
                ' "*" selects the second option (index 1); anything else selects the first.
                RdoSEX.SelectedIndex = IIf(dr.Item("SEX_FLAG").ToString = "*", 1, 0)
                LueGCODE.Text = dr.Item("GCODE").ToString
                TbxGPOSITION.Text = dr.Item("GPOSITION").ToString
                TbxGNAME.Text = dr.Item("GNAME").ToString
                TbxDATE_HIRE1.Text = dr.Item("DATE_HIRE1").ToString
                TbxDATE_HIRE2.Text = dr.Item("DATE_HIRE2").ToString
                TbxADDRESS.Text = dr.Item("ADDRESS").ToString
                TbxADDRESS2.Text = dr.Item("ADDRESS2").ToString
                TbxACCT_NO.Text = dr.Item("ACCT_NO").ToString
                TbxATM_AMT.Text = dr.Item("ATM_AMT").ToString
                TbxENG_AMT.Text = dr.Item("ENG_AMT").ToString
                TbxPOS_AMT.Text = dr.Item("POS_AMT").ToString
                TbxSALARY.Text = dr.Item("SALARY").ToString

                TbxCITIZEN_ID.Text = dr.Item("CITIZEN_ID").ToString
                TbxTAX_ID.Text = dr.Item("TAX_ID").ToString
                TbxSW_ID.Text = dr.Item("SW_ID").ToString
                TbxRELIGION.Text = dr.Item("RELIGION").ToString
                LueED_CODE.Text = dr.Item("ED_CODE").ToString
                TbxED_NAME.Text = dr.Item("ED_NAME").ToString
                TbxED_BRANCH.Text = dr.Item("BRANCH").ToString
                TbxFUND_DATE.Text = dr.Item("FUND_DATE").ToString

                TbxEMPLOYEE_TYPE.Text = dr.Item("EMPLOYEE_TYPE").ToString
                TbxEMPLOYEE_CLASS.Text = dr.Item("EMPLOYEE_CLASS").ToString
                TbxEMPLOYEE_BRANCH.Text = dr.Item("EMPLOYEE_BRANCH").ToString
                ChkOWN_FLAG.Checked = IIf(dr.Item("OWN_FLAG").ToString = "*", True, False)
                ChkFOREIGN_FLAG.Checked = IIf(dr.Item("FOREIGN_FLAG").ToString = "*", True, False)
                ChkSALARY_FLAG.Checked = IIf(dr.Item("SALARY_FLAG").ToString = "*", True, False)
                ChkOFFICE_FLAG.Checked = IIf(dr.Item("OFFICE_FLAG").ToString = "*", True, False)
                ChkHEAD_FLAG.Checked = IIf(dr.Item("HEAD_FLAG").ToString = "*", True, False)
                ChkATM_FLAG.Checked = IIf(dr.Item("ATM_FLAG").ToString = "*", True, False)
                ChkMB_FLAG.Checked = IIf(dr.Item("MB_FLAG").ToString = "*", True, False)
                ChkSW_FLAG.Checked = IIf(dr.Item("SW_FLAG").ToString = "*", True, False)
                ChkFUND_FLAG.Checked = IIf(dr.Item("FUND_FLAG").ToString = "*", True, False)

                TbxUpdateUser.Text = dr.Item("USER_ID").ToString
                TbxUpdateTime.Text = dr.Item("UPDATE_TIME").ToString

                ' An existing record switches the form to update mode, and the delete button
                ' becomes RE-USE when the record is already cancelled.
                BtnSave.Text = "UPDATE"
                If CbxCancel.Checked = True Then
                    BtnDelete.Text = "RE-USE"
                Else
                    BtnDelete.Text = "DELETE"
                End If
                BtnDelete.Visible = True
            Else
                BtnSave.Text = "ADD"
                BtnDelete.Visible = False
            End If

        Catch ex As Exception
            ' The error is shown and not rethrown, so the buttons keep their previous state.
            MsgBox(ex.Message)
        Finally
            ' Runs on success and on failure alike, which leaves the connection closed for the
            ' next call to open it.
            sqlconn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Checks the employee code, then the name, then the department code, and stops at the first
    ''' empty one with a message and focus on that control.
    ''' </summary>
    Private Function ValidateSave() As Boolean
        ' This is an exact empty-string test, so a value made only of spaces passes.
        If TbxPCODE.Text = "" Then
            MsgBox("กรุณากรอกรหัสพนักงาน ก่อนสั่งบันทึก")
            TbxPCODE.Focus()
            Return False
        End If

        If TbxPNAME.Text = "" Then
            MsgBox("กรุณากรอก ชื่อ-สกุล ก่อนสั่งบันทึก")
            TbxPNAME.Focus()
            Return False
        End If

        If LueGCODE.Text = "" Then
            MsgBox("กรุณากรอก รหัสหน่วยงาน ก่อนสั่งบันทึก")
            LueGCODE.Focus()
            Return False
        End If

        ' Reached only when all three required fields hold some text.
        Return True


    End Function

End Class
