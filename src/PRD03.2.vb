' Fills and clears a screen showing one employee's saving record for one year, read from the
' CS_SAVING table. LoadDetail takes the employee code and year from the two key boxes, copies the
' matching row into the form's text boxes, and sets the Save and Delete buttons. ClearControl
' blanks those same detail boxes and disables Save. ValidateSave checks that both key boxes are
' filled before a save. All queries share the form-level connection sqlconn, which each method
' opens and then closes in a Finally block.
Imports System.Data.SqlClient

Partial Public Class PRD03
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Blanks every detail box and the cancel check box but leaves TbxPCODE and TbxYEAR alone, so
    ''' the search key stays for the next lookup. It does not touch BtnDelete; only LoadDetail shows
    ''' or hides that button.
    ''' </summary>
    Private Sub ClearControl()
        TbxPNAME.Text = ""

        ChkCANCEL_FLAG.Checked = False

        TbxOUT_MONTH.Text = ""

        TbxOUT_YEAR.Text = ""

        TbxFUND_NO.Text = ""

        TbxMONTH.Text = ""

        TbxFUND_STATUS.Text = ""

        TbxFUND_DATE.Text = ""

        TbxFIVE_DATE.Text = ""

        TbxFUND_SUM.Text = ""

        TbxFUND_INT.Text = ""

        TbxPLUS_SUM.Text = ""

        TbxPLUS_INT.Text = ""

        TbxBF_FUND.Text = ""

        TbxBF_PLUS.Text = ""

        TbxJAN_FUND.Text = ""

        TbxJAN_PLUS.Text = ""

        TbxJAN_FUND_INT.Text = ""

        TbxJAN_PLUS_INT.Text = ""

        TbxFEB_FUND.Text = ""

        TbxFEB_PLUS.Text = ""

        TbxFEB_FUND_INT.Text = ""

        TbxFEB_PLUS_INT.Text = ""

        TbxMAR_FUND.Text = ""

        TbxMAR_PLUS.Text = ""

        TbxMAR_FUND_INT.Text = ""

        TbxMAR_PLUS_INT.Text = ""

        TbxAPR_FUND.Text = ""

        TbxAPR_PLUS.Text = ""

        TbxAPR_FUND_INT.Text = ""

        TbxAPR_PLUS_INT.Text = ""

        TbxMAY_FUND.Text = ""

        TbxMAY_PLUS.Text = ""

        TbxMAY_FUND_INT.Text = ""

        TbxMAY_PLUS_INT.Text = ""

        TbxJUN_FUND.Text = ""

        TbxJUN_PLUS.Text = ""

        TbxJUN_FUND_INT.Text = ""

        TbxJUN_PLUS_INT.Text = ""

        TbxJUL_FUND.Text = ""

        TbxJUL_PLUS.Text = ""

        TbxJUL_FUND_INT.Text = ""

        TbxJUL_PLUS_INT.Text = ""

        TbxAUG_FUND.Text = ""

        TbxAUG_PLUS.Text = ""

        TbxAUG_FUND_INT.Text = ""

        TbxAUG_PLUS_INT.Text = ""

        TbxSEP_FUND.Text = ""

        TbxSEP_PLUS.Text = ""

        TbxSEP_FUND_INT.Text = ""

        TbxSEP_PLUS_INT.Text = ""

        TbxOCT_FUND.Text = ""

        TbxOCT_PLUS.Text = ""

        TbxOCT_FUND_INT.Text = ""

        TbxOCT_PLUS_INT.Text = ""

        TbxNOV_FUND.Text = ""

        TbxNOV_PLUS.Text = ""

        TbxNOV_FUND_INT.Text = ""

        TbxNOV_PLUS_INT.Text = ""

        TbxDEC_FUND.Text = ""

        TbxDEC_PLUS.Text = ""

        TbxDEC_FUND_INT.Text = ""

        TbxDEC_PLUS_INT.Text = ""

        TbxUpdateUser.Text = ""

        TbxUpdateTime.Text = ""

        ' Save stays disabled until LoadDetail finds a row and enables it again.
        BtnSave.Text = "SAVE"
        BtnSave.Enabled = False
    End Sub

    ''' <summary>
    ''' Looks up one saving row by employee code and year and shows it. It first resolves a blank
    ''' year, then runs the main query. On success it enables Save and shows Delete; on no match it
    ''' disables Save and hides Delete.
    ''' </summary>
    Private Sub LoadDetail()
        Dim PCODE As String
        Dim YEAR As String

        ' Both keys are trimmed before use, so padding typed into the boxes does not affect the
        ' match.
        PCODE = TbxPCODE.Text.Trim()
        YEAR = TbxYEAR.Text.Trim

        ' A blank year means "latest year on file for this employee", which is found with
        ' MAX(year).
        If YEAR = "" Then
            Try
                sqlconn.Open()

                Dim SqlCmd4 As SqlCommand = sqlconn.CreateCommand
                ' MAX always returns one row, holding NULL when the employee has no rows.
                ' DBNull.ToString gives "", so YEAR stays blank and the main query then runs with
                ' an empty year.
                SqlCmd4.CommandText = "select max(year) LAST_YEAR from CS_SAVING where PCODE = @PCODE"
                SqlCmd4.Parameters.AddWithValue("@PCODE", PCODE)

                Dim dr4 As SqlDataReader = SqlCmd4.ExecuteReader()
                If dr4.Read() Then
                    If dr4("LAST_YEAR").ToString <> "" Then
                        YEAR = dr4("LAST_YEAR").ToString
                    End If
                End If

            Catch ex As Exception
                ' Closing here matters because the main query opens the same connection next, and
                ' SqlConnection.Open throws on a connection that is already open.
                MsgBox(ex.Message)
            Finally
                sqlconn.Close()
            End Try
        End If

        Try

            sqlconn.Open()

            Dim SqlCmd As SqlCommand = sqlconn.CreateCommand
            ' Joins the saving row to the employee table in the payroll database on PCODE to get
            ' PNAME. The two dates are turned into text with style 103 (dd/mm/yyyy), so the boxes
            ' show that layout and not the client's own date format.
            SqlCmd.CommandText = _
         " select S.[YEAR], S.CANCEL_FLAG, S.PCODE, S.FUND_TYPE, convert(varchar(10),S.FUND_DATE,103) FUND_DATE, convert(varchar(10),S.FIVE_DATE,103)FIVE_DATE  " & _
         "	, S.FUND_SUM, S.FUND_INT, S.PLUS_SUM, S.PLUS_INT, S.BF_FUND, S.BF_PLUS  " & _
         "	, S.JAN_FUND, S.JAN_PLUS, S.JAN_FUND_INT, S.JAN_PLUS_INT  " & _
         "	, S.FEB_FUND, S.FEB_PLUS, S.FEB_FUND_INT, S.FEB_PLUS_INT  " & _
         "	, S.MAR_FUND, S.MAR_PLUS, S.MAR_FUND_INT, S.MAR_PLUS_INT  " & _
         "	, S.APR_FUND, S.APR_PLUS, S.APR_FUND_INT, S.APR_PLUS_INT  " & _
         "	, S.MAY_FUND, S.MAY_PLUS, S.MAY_FUND_INT, S.MAY_PLUS_INT  " & _
         "	, S.JUN_FUND, S.JUN_PLUS, S.JUN_FUND_INT, S.JUN_PLUS_INT  " & _
         "	, S.JUL_FUND, S.JUL_PLUS, S.JUL_FUND_INT, S.JUL_PLUS_INT  " & _
         "	, S.AUG_FUND, S.AUG_PLUS, S.AUG_FUND_INT, S.AUG_PLUS_INT  " & _
         "	, S.SEP_FUND, S.SEP_PLUS, S.SEP_FUND_INT, S.SEP_PLUS_INT  " & _
         "	, S.OCT_FUND, S.OCT_PLUS, S.OCT_FUND_INT, S.OCT_PLUS_INT  " & _
         "	, S.NOV_FUND, S.NOV_PLUS, S.NOV_FUND_INT, S.NOV_PLUS_INT  " & _
         "	, S.DEC_FUND, S.DEC_PLUS, S.DEC_FUND_INT, S.DEC_PLUS_INT  " & _
         "	, S.FUND_STATUS, S.[MONTH], S.OUT_MONTH, S.OUT_YEAR, S.BANK_NO, S.FUND_NO, S.[USER_ID], S.UPDATE_TIME  " & _
         "	, E.PNAME  from CS_SAVING S, LORROZA_PAYROLL.dbo.CS_EMPLOYEE E  where S.PCODE = E.PCODE    and S.PCODE = @PCODE " & _
         "   and S.[YEAR] = @YEAR "
            SqlCmd.Parameters.AddWithValue("@PCODE", PCODE)
            SqlCmd.Parameters.AddWithValue("@YEAR", YEAR)

            Dim dr As SqlDataReader = SqlCmd.ExecuteReader()
            ' Only the first returned row is read. If several rows share the same code and year,
            ' the rest are ignored.
            If dr.Read() Then

                ' The key boxes are written back from the row, so a year found by the MAX lookup
                ' appears in TbxYEAR.
                TbxPCODE.Text = dr("PCODE").ToString
                TbxYEAR.Text = dr("YEAR").ToString

                TbxPNAME.Text = dr("PNAME").ToString

                ' Only the exact value "*" ticks the box. NULL or any other text leaves it
                ' unticked.
                ChkCANCEL_FLAG.Checked = IIf(dr("CANCEL_FLAG").ToString = "*", True, False)

                TbxOUT_MONTH.Text = dr("OUT_MONTH").ToString

                TbxOUT_YEAR.Text = dr("OUT_YEAR").ToString

                TbxFUND_NO.Text = dr("FUND_NO").ToString

                TbxMONTH.Text = dr("MONTH").ToString

                TbxFUND_STATUS.Text = dr("FUND_STATUS").ToString

                TbxFUND_DATE.Text = dr("FUND_DATE").ToString

                TbxFIVE_DATE.Text = dr("FIVE_DATE").ToString

                ' Amounts pass through ToString, so a NULL column shows as an empty box, and
                ' numbers use the current culture's formatting.
                TbxFUND_SUM.Text = dr("FUND_SUM").ToString

                TbxFUND_INT.Text = dr("FUND_INT").ToString

                TbxPLUS_SUM.Text = dr("PLUS_SUM").ToString

                TbxPLUS_INT.Text = dr("PLUS_INT").ToString

                TbxBF_FUND.Text = dr("BF_FUND").ToString

                TbxBF_PLUS.Text = dr("BF_PLUS").ToString

                TbxJAN_FUND.Text = dr("JAN_FUND").ToString

                TbxJAN_PLUS.Text = dr("JAN_PLUS").ToString

                TbxJAN_FUND_INT.Text = dr("JAN_FUND_INT").ToString

                TbxJAN_PLUS_INT.Text = dr("JAN_PLUS_INT").ToString

                TbxFEB_FUND.Text = dr("FEB_FUND").ToString

                TbxFEB_PLUS.Text = dr("FEB_PLUS").ToString

                TbxFEB_FUND_INT.Text = dr("FEB_FUND_INT").ToString

                TbxFEB_PLUS_INT.Text = dr("FEB_PLUS_INT").ToString

                TbxMAR_FUND.Text = dr("MAR_FUND").ToString

                TbxMAR_PLUS.Text = dr("MAR_PLUS").ToString

                TbxMAR_FUND_INT.Text = dr("MAR_FUND_INT").ToString

                TbxMAR_PLUS_INT.Text = dr("MAR_PLUS_INT").ToString

                TbxAPR_FUND.Text = dr("APR_FUND").ToString

                TbxAPR_PLUS.Text = dr("APR_PLUS").ToString

                TbxAPR_FUND_INT.Text = dr("APR_FUND_INT").ToString

                TbxAPR_PLUS_INT.Text = dr("APR_PLUS_INT").ToString

                TbxMAY_FUND.Text = dr("MAY_FUND").ToString

                TbxMAY_PLUS.Text = dr("MAY_PLUS").ToString

                TbxMAY_FUND_INT.Text = dr("MAY_FUND_INT").ToString

                TbxMAY_PLUS_INT.Text = dr("MAY_PLUS_INT").ToString

                TbxJUN_FUND.Text = dr("JUN_FUND").ToString

                TbxJUN_PLUS.Text = dr("JUN_PLUS").ToString

                TbxJUN_FUND_INT.Text = dr("JUN_FUND_INT").ToString

                TbxJUN_PLUS_INT.Text = dr("JUN_PLUS_INT").ToString

                TbxJUL_FUND.Text = dr("JUL_FUND").ToString

                TbxJUL_PLUS.Text = dr("JUL_PLUS").ToString

                TbxJUL_FUND_INT.Text = dr("JUL_FUND_INT").ToString

                TbxJUL_PLUS_INT.Text = dr("JUL_PLUS_INT").ToString

                TbxAUG_FUND.Text = dr("AUG_FUND").ToString

                TbxAUG_PLUS.Text = dr("AUG_PLUS").ToString

                TbxAUG_FUND_INT.Text = dr("AUG_FUND_INT").ToString

                TbxAUG_PLUS_INT.Text = dr("AUG_PLUS_INT").ToString

                TbxSEP_FUND.Text = dr("SEP_FUND").ToString

                TbxSEP_PLUS.Text = dr("SEP_PLUS").ToString

                TbxSEP_FUND_INT.Text = dr("SEP_FUND_INT").ToString

                TbxSEP_PLUS_INT.Text = dr("SEP_PLUS_INT").ToString

                TbxOCT_FUND.Text = dr("OCT_FUND").ToString

                TbxOCT_PLUS.Text = dr("OCT_PLUS").ToString

                TbxOCT_FUND_INT.Text = dr("OCT_FUND_INT").ToString

                TbxOCT_PLUS_INT.Text = dr("OCT_PLUS_INT").ToString

                TbxNOV_FUND.Text = dr("NOV_FUND").ToString

                TbxNOV_PLUS.Text = dr("NOV_PLUS").ToString

                TbxNOV_FUND_INT.Text = dr("NOV_FUND_INT").ToString

                TbxNOV_PLUS_INT.Text = dr("NOV_PLUS_INT").ToString

                TbxDEC_FUND.Text = dr("DEC_FUND").ToString

                TbxDEC_PLUS.Text = dr("DEC_PLUS").ToString

                TbxDEC_FUND_INT.Text = dr("DEC_FUND_INT").ToString

                TbxDEC_PLUS_INT.Text = dr("DEC_PLUS_INT").ToString


                ' Audit fields come from the row as stored. UPDATE_TIME is not converted, so its
                ' layout follows the client culture, unlike the two dates above.
                TbxUpdateUser.Text = dr("USER_ID").ToString
                TbxUpdateTime.Text = dr("UPDATE_TIME").ToString

                ' The Delete button's caption follows the cancel flag. A cancelled row offers
                ' "RE-USE" in place of "DELETE", so any handler that reads the caption depends on
                ' this step.
                If ChkCANCEL_FLAG.Checked Then
                    BtnDelete.Text = "RE-USE"
                Else
                    BtnDelete.Text = "DELETE"
                End If
                BtnSave.Enabled = True
                BtnDelete.Visible = True
            Else
                ' With no match the detail boxes are left unchanged here, so callers that want
                ' them empty must call ClearControl first.
                BtnSave.Enabled = False
                BtnDelete.Visible = False
                MsgBox("ไม่พบรายการที่กำหนด")
                ' Return inside Try still runs Finally, so the connection is closed on this path
                ' too.
                Return
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Checks only that both key boxes are non-empty, with the employee code checked first. Focus
    ''' moves to the first empty box, and the method returns False so the caller can stop the save.
    ''' </summary>
    Private Function ValidateSave() As Boolean

        ' The raw text is compared without trimming, so a box holding only spaces passes this
        ' check.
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


End Class
