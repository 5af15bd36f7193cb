' Manages one employee record on a Windows form through a shared SQL Server connection named
' sqlconn. LoadDetail reads the row keyed by the code in TbxPCODE into the form's controls and
' sets the buttons for update or add mode. ClearControl resets the same controls back to add mode.
' GetFundNo calls a stored procedure to fill the fund number and date for that code. ValidateSave
' checks the required fields before a save. Both database methods open sqlconn themselves and
' close it in Finally, so it must be closed when either is called.
Imports System.Data.SqlClient

Partial Public Class PED01
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Puts the form in add mode: fields are emptied, lookups set to DBNull so nothing is selected,
    ''' and the delete and fund-number buttons are hidden until LoadDetail finds an existing row.
    ''' </summary>
    Private Sub ClearControl()
        Me.CbxCancel.Checked = False
        Me.TbxCancelDate.Text = ""
        Me.TbxNUMBER.Text = ""
        Me.TbxFIRST_NAME.Text = ""
        Me.TbxEMPLOYEE_BRANCH.Text = ""
        Me.TbxPNAME.Text = ""
        Me.TbxENG_TITLE.Text = ""
        Me.TbxENG_NAME.Text = ""
        Me.TbxBIRTHDAY.Text = ""
        Me.RdoSEX.SelectedIndex = 0
        Me.LueGCODE.EditValue = DBNull.Value
        Me.TbxGPOSITION.Text = ""
        Me.TbxGNAME.Text = ""
        Me.TbxDATE_HIRE1.Text = ""
        Me.TbxDATE_HIRE2.Text = ""
        Me.TbxADDRESS.Text = ""
        Me.TbxADDRESS2.Text = ""
        Me.TbxACCT_NO.Text = ""
        Me.TbxATM_AMT.Text = ""
        Me.TbxENG_AMT.Text = ""
        Me.TbxPOS_AMT.Text = ""
        Me.TbxSALARY.Text = ""
        Me.TbxCITIZEN_ID.Text = ""
        Me.TbxTAX_ID.Text = ""
        Me.TbxSW_ID.Text = ""
        Me.TbxRELIGION.Text = ""
        Me.LueED_CODE.EditValue = DBNull.Value
        Me.TbxED_NAME.Text = ""
        Me.TbxED_BRANCH.Text = ""
        Me.LueMC_CODE.EditValue = DBNull.Value
        Me.TbxEMPLOYEE_TYPE.Text = ""
        Me.TbxEMPLOYEE_CLASS.Text = ""
        ' This later assignment wins, so a cleared form shows the branch as "0", not empty.
        Me.TbxEMPLOYEE_BRANCH.Text = "0"
        Me.ChkOWN_FLAG.Checked = False
        Me.ChkFOREIGN_FLAG.Checked = False
        Me.ChkSALARY_FLAG.Checked = False
        Me.ChkOFFICE_FLAG.Checked = False
        Me.ChkHEAD_FLAG.Checked = False
        Me.ChkATM_FLAG.Checked = False
        Me.ChkMB_FLAG.Checked = False
        Me.ChkSW_FLAG.Checked = False
        Me.ChkFUND_FLAG.Checked = False
        Me.TbxFUND_DATE.Text = ""
        ' Removes the photo so an earlier employee's picture is not left on screen.
        Me.ImageBox1.Image = Nothing
        Me.TbxUpdateUser.Text = ""
        Me.TbxUpdateTime.Text = ""
        Me.BtnSave.Text = "ADD"
        Me.BtnDelete.Visible = False
        Me.BtnCreateFundNo.Visible = False

    End Sub

    ''' <summary>
    ''' Fills the form from the first matching employee row and sets Save to UPDATE, or to ADD when
    ''' no row matches; in the ADD case the other controls keep what they held, so callers wanting a
    ''' blank form run ClearControl first.
    ''' </summary>
    Private Sub LoadDetail()
        Try
            sqlconn.Open()

            Dim cmd As SqlCommand = sqlconn.CreateCommand

            ' Style 103 formats the dates as dd/mm/yyyy text, so they go straight into text boxes.
            ' The *= join keeps employees who have no matching education row; their BRANCH then
            ' comes back as DBNull.
            cmd.CommandText = " select PCODE, NUMBER, FIRST_NAME, PNAME, ENG_TITLE, ENG_NAME, SEX_FLAG " & _
                            " " & vbTab & ", GCODE, GPOSITION, GNAME, YEAR, convert(varchar(10),BIRTHDAY,103) BIRTHDAY, AGE, ADDRESS, ADDRESS2 " & _
                            " " & vbTab & ", convert(varchar(10),DATE_HIRE1,103) DATE_HIRE1, convert(varchar(10),DATE_HIRE2,103) DATE_HIRE2, ENG_AMT, POS_AMT, ATM_AMT, SALARY, ACCT_NO " & _
                            " " & vbTab & ", CITIZEN_ID, TAX_ID, SW_ID, EM.ED_CODE, EM.ED_NAME, ED.BRANCH, EM.CANCEL_FLAG, convert(varchar(10),EM.OUT_DATE,103) CANCEL_DATE " & _
                            " " & vbTab & ", MB_OK_FLAG, EMPLOYEE_CLASS, EMPLOYEE_TYPE, OWN_FLAG, FOREIGN_FLAG " & _
                            " " & vbTab & ", SALARY_FLAG, OFFICE_FLAG, HEAD_FLAG, ATM_FLAG, MB_FLAG, FUND_FLAG, SW_FLAG " & _
                            " " & vbTab & ", EM.USER_ID, EM.UPDATE_TIME, EM.PHOTO, convert(varchar(10),FUND_DATE,103) FUND_DATE, RELIGION, EMPLOYEE_BRANCH, EM.MC_CODE " & _
                            " from CS_EMPLOYEE EM, CS_EDUCATION ED " & _
                            " where EM.ED_CODE *= ED.ED_CODE " & _
                            "   and PCODE = @PCODE "
            ' The code is trimmed, so surrounding spaces typed in the box still match the stored
            ' key.
            cmd.Parameters.AddWithValue("@PCODE", Me.TbxPCODE.Text.Trim)

            Dim dr As SqlDataReader = cmd.ExecuteReader

            ' Any further rows with the same code are ignored.
            If dr.Read = True Then                    'If Found Row
                Me.TbxPCODE.Text = dr("PCODE").ToString
                ' Every flag column uses "*" for set; any other value, including DBNull (whose
                ' ToString is empty), reads as unset.
                Me.CbxCancel.Checked = IIf(dr("CANCEL_FLAG").ToString = "*", True, False)
                Me.TbxCancelDate.Text = dr("CANCEL_DATE").ToString
                Me.TbxNUMBER.Text = dr("NUMBER").ToString
                Me.TbxFIRST_NAME.Text = dr("FIRST_NAME").ToString
                Me.TbxEMPLOYEE_BRANCH.Text = dr("EMPLOYEE_BRANCH").ToString
                Me.TbxPNAME.Text = dr("PNAME").ToString
                Me.TbxENG_TITLE.Text = dr("ENG_TITLE").ToString
                Me.TbxENG_NAME.Text = dr("ENG_NAME").ToString
                Me.TbxBIRTHDAY.Text = dr("BIRTHDAY").ToString
                ' SEX_FLAG "*" selects the second radio option, anything else the first, the same
                ' as the default in ClearControl.
                Me.RdoSEX.SelectedIndex = IIf(dr("SEX_FLAG").ToString = "*", 1, 0)
                Me.LueGCODE.Text = dr("GCODE").ToString
                Me.TbxGPOSITION.Text = dr("GPOSITION").ToString
                Me.TbxGNAME.Text = dr("GNAME").ToString
                Me.TbxDATE_HIRE1.Text = dr("DATE_HIRE1").ToString
                Me.TbxDATE_HIRE2.Text = dr("DATE_HIRE2").ToString
                Me.TbxADDRESS.Text = dr("ADDRESS").ToString
                Me.TbxADDRESS2.Text = dr("ADDRESS2").ToString
                Me.TbxACCT_NO.Text = dr("ACCT_NO").ToString
                Me.TbxATM_AMT.Text = dr("ATM_AMT").ToString
                Me.TbxENG_AMT.Text = dr("ENG_AMT").ToString
                Me.TbxPOS_AMT.Text = dr("POS_AMT").ToString
                Me.TbxSALARY.Text = dr("SALARY").ToString
                Me.TbxCITIZEN_ID.Text = dr("CITIZEN_ID").ToString
                Me.TbxTAX_ID.Text = dr("TAX_ID").ToString
                Me.TbxSW_ID.Text = dr("SW_ID").ToString
                Me.TbxRELIGION.Text = dr("RELIGION").ToString
                Me.LueED_CODE.Text = dr("ED_CODE").ToString
                Me.TbxED_NAME.Text = dr("ED_NAME").ToString
                Me.TbxED_BRANCH.Text = dr("BRANCH").ToString
                Me.LueMC_CODE.EditValue = dr("MC_CODE").ToString
                Me.TbxEMPLOYEE_TYPE.Text = dr("EMPLOYEE_TYPE").ToString
                Me.TbxEMPLOYEE_CLASS.Text = dr("EMPLOYEE_CLASS").ToString
                Me.TbxEMPLOYEE_BRANCH.Text = dr("EMPLOYEE_BRANCH").ToString
                Me.ChkOWN_FLAG.Checked = IIf(dr("OWN_FLAG").ToString = "*", True, False)
                Me.ChkFOREIGN_FLAG.Checked = IIf(dr("FOREIGN_FLAG").ToString = "*", True, False)
                Me.ChkSALARY_FLAG.Checked = IIf(dr("SALARY_FLAG").ToString = "*", True, False)
                Me.ChkOFFICE_FLAG.Checked = IIf(dr("OFFICE_FLAG").ToString = "*", True, False)
                Me.ChkHEAD_FLAG.Checked = IIf(dr("HEAD_FLAG").ToString = "*", True, False)
                Me.ChkATM_FLAG.Checked = IIf(dr("ATM_FLAG").ToString = "*", True, False)
                Me.ChkMB_FLAG.Checked = IIf(dr("MB_FLAG").ToString = "*", True, False)
                Me.ChkSW_FLAG.Checked = IIf(dr("SW_FLAG").ToString = "*", True, False)
                Me.ChkFUND_FLAG.Checked = IIf(dr("FUND_FLAG").ToString = "*", True, False)
                Me.TbxFUND_DATE.Text = dr("FUND_DATE").ToString

                ' With FUND_DATE null, ToString gives "", so a record that has no fund date yet
                ' shows the button to create a fund number. This method only ever shows the
                ' button; ClearControl is what hides it.
                If dr("FUND_DATE").ToString = "" Then
                    Me.BtnCreateFundNo.Visible = True
                End If

                Me.ImageBox1.LoadImageFromStream(dr("PHOTO"))

                Me.TbxUpdateUser.Text = dr("USER_ID").ToString
                Me.TbxUpdateTime.Text = dr("UPDATE_TIME").ToString
                Me.BtnSave.Text = "UPDATE"
                ' A cancelled record's delete button is relabelled RE-USE, so the same button acts
                ' as delete or restore depending on CANCEL_FLAG.
                Me.BtnDelete.Text = IIf(Me.CbxCancel.Checked, "RE-USE", "DELETE")
                Me.BtnDelete.Visible = True
            Else
                Me.BtnSave.Text = "ADD"
            End If

        Catch ex As Exception
            ' Any failure, such as a connection or conversion error, is shown to the user and not
            ' rethrown, so the caller continues with a partly filled form.
            MsgBox(ex.Message)
        Finally
            ' Runs on success and on failure, so the shared connection is closed again for the
            ' next method that opens it.
            sqlconn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Asks the GET_FUND_NO procedure for the current code and shows the first row's FUND_NO and
    ''' FUND_DATE; if no row comes back, both boxes are left unchanged.
    ''' </summary>
    Private Sub GetFundNo()
        Try
            sqlconn.Open()

            Dim cmd As SqlCommand = sqlconn.CreateCommand
            ' StoredProcedure makes CommandText the procedure's name, with @PCODE passed as its
            ' parameter.
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "[GET_FUND_NO]"
            cmd.Parameters.AddWithValue("@PCODE", Me.TbxPCODE.Text.Trim)

            Dim dr As SqlDataReader = cmd.ExecuteReader

            If dr.Read = True Then                    'If Found Row
                Me.TbxFundNo.Text = dr("FUND_NO").ToString
                Me.TbxFUND_DATE.Text = dr("FUND_DATE").ToString
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Checks the employee code, the name and the group code, in that order. It stops at the first
    ''' empty one, shows a message, moves focus there and returns False, so the user fixes one field
    ''' at a time. Only exact empty strings fail, so text made only of spaces passes.
    ''' </summary>
    Private Function ValidateSave() As Boolean

        If Me.TbxPCODE.Text = "" Then
            MsgBox("กรุณากรอกรหัสพนักงาน ก่อนสั่งบันทึก")
            Me.TbxPCODE.Focus()
            Return False
        End If

        If Me.TbxPNAME.Text = "" Then
            MsgBox("กรุณากรอก ชื่อ-สกุล ก่อนสั่งบันทึก")
            Me.TbxPNAME.Focus()
            Return False
        End If

        If Me.LueGCODE.Text = "" Then
            MsgBox("กรุณากรอก รหัสหน่วยงาน ก่อนสั่งบันทึก")
            Me.LueGCODE.Focus()
            Return False
        End If

        ' All three required fields hold text, so the caller may go on to save.
        Return True

    End Function

End Class
