' Holds the data logic of a form that shows and edits one employee's tax deduction details for one
' year. LoadDetail reads the employee code and year the user typed. When the year is blank, it
' first looks up that employee's latest year. It then fills every field from one joined query and
' sets BtnSave to ADD or UPDATE. ClearControl blanks the detail fields but not the code and year,
' and ValidateSave requires both of those before saving. Each query opens and closes the shared
' sqlconn connection.
Imports DevExpress.LookAndFeel
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices

Partial Public Class PRP01
    Inherits System.Windows.Forms.Form

#Region "Private Methods"
    ''' <summary>
    ''' Leaves TbxPCODE and TbxYEAR as typed, so a search key survives the reset, and sets the
    ''' button back to the neutral SAVE caption.
    ''' </summary>
    Private Sub ClearControl()
        Me.TbxPNAME.Text = ""
        Me.TbxNUMBER.Text = ""
        Me.TbxGPOSITION.Text = ""
        Me.TbxGCODE.Text = ""
        Me.TbxGNAME.Text = ""
        Me.TbxTAX_ID.Text = ""
        Me.TbxM_ID.Text = ""
        Me.TbxM_TAXCODE.Text = ""

        ' Radio groups go back to their first item, not to an empty selection.
        Me.RdoM_FNAME.SelectedIndex = 0

        Me.TbxM_MNAME.Text = ""
        Me.TbxM_LNAME.Text = ""
        Me.TbxM_YEAR.Text = ""
        Me.TbxM_AMPHUR.Text = ""
        Me.TbxM_PROVINCE.Text = ""
        Me.TbxMA_AMPHUR.Text = ""
        Me.TbxMA_PROVINCE.Text = ""
        Me.TbxPIN_FATHER.Text = ""
        Me.TbxPIN_MOTHER.Text = ""
        Me.TbxPIN_FATHER_M.Text = ""
        Me.TbxPIN_MOTHER_M.Text = ""
        Me.ChkCANCEL_FLAG.Checked = False

        Me.TbxCANCEL_DATE.Text = ""
        Me.TbxPIN_FATHER2.Text = ""
        Me.TbxPIN_MOTHER2.Text = ""
        Me.TbxPIN_FATHER_M2.Text = ""
        Me.TbxPIN_MOTHER_M2.Text = ""

        Me.TbxHEALTH_AMT.Text = ""
        Me.TbxSPORT_AMT.Text = ""

        Me.RdoMSTATUS.SelectedIndex = 0
        Me.RdoMFLAG.SelectedIndex = 0

        Me.TbxED_CHD.Text = ""
        Me.TbxND_CHD.Text = ""

        Me.TbxINSUR_I.Text = ""
        Me.TbxINSUR_M.Text = ""

        Me.TbxDONATION.Text = ""
        Me.TbxLOAN.Text = ""
        Me.TbxFUND.Text = ""
        Me.TbxSW_AMT.Text = ""

        Me.TbxUpdateUser.Text = ""
        Me.TbxUpdateTime.Text = ""

        Me.BtnSave.Text = "SAVE"
    End Sub
    ''' <summary>
    ''' Runs up to two queries in order: one resolves a missing year, and the second loads the
    ''' record for that year.
    ''' </summary>
    Private Sub LoadDetail()
        Dim pcode As String = Me.TbxPCODE.Text.Trim
        Dim year As String = Me.TbxYEAR.Text.Trim

        ' If the employee has no CS_TAX_REDUCT rows, max(year) returns NULL and ToString gives "".
        ' The year stays blank and the main query still runs.
        If year = "" Then
            ' ถ้าไม่ระบุ ปี ให้ query ปีล่าสุด ของพนักงานคนนี้
            Try
                sqlconn.Open()
                Dim sqlcmd As SqlCommand = sqlconn.CreateCommand()
                sqlcmd.CommandText = "select max(year) LAST_YEAR from CS_TAX_REDUCT where PCODE = @PCODE"
                sqlcmd.Parameters.AddWithValue("@PCODE", pcode)
                Dim reader As SqlDataReader = sqlcmd.ExecuteReader()
                If reader.Read Then
                    If reader("LAST_YEAR").ToString <> "" Then
                        year = reader("LAST_YEAR").ToString
                    End If
                End If

            Catch ex As Exception
                MsgBox(ex.Message)
            Finally
                ' Closing in Finally lets the second Open succeed even when the lookup failed;
                ' after an error the load goes on with the year unresolved.
                sqlconn.Close()
            End Try
        End If

        Try
            sqlconn.Open()
            Dim sqlcmd As SqlCommand = sqlconn.CreateCommand()
            ' The employee table drives the query. The year filter sits inside the subquery, so an
            ' employee with no row for that year still returns one row with NULL T columns, and
            ' ISNULL echoes the requested year. T2 is matched on PCODE alone, and CANCEL_DATE
            ' comes back as dd/mm/yyyy text (style 103).
            sqlcmd.CommandText = " select E.PCODE, ISNULL(T.[YEAR], @YEAR) [YEAR], T.MSTATUS, T.MFLAG, T.ED_CHD, T.ND_CHD, T.INSUR_I, T.INSUR_M " & _
            " " & vbTab & ", T.DONATION, T.LOAN, T.FUND, T.SW_AMT, T.OTHER2, T.[USER_ID], T.UPDATE_TIME " & _
            " " & vbTab & ", T2.PCODE, T2.M_ID, T2.M_TAXCODE, T2.M_FNAME, T2.M_MNAME, T2.M_LNAME, T2.M_YEAR " & _
            " " & vbTab & ", T2.M_AMPHUR, T2.M_PROVINCE, T2.MA_AMPHUR, T2.MA_PROVINCE, T2.PIN_FATHER, T2.PIN_MOTHER, T2.PIN_FATHER_M, T2.PIN_MOTHER_M " & _
            " " & vbTab & ", T2.CANCEL_FLAG, convert(varchar(10),T2.CANCEL_DATE,103) CANCEL_DATE, T2.PIN_FATHER2, T2.PIN_MOTHER2, T2.PIN_FATHER_M2, T2.PIN_MOTHER_M2 " & _
            " " & vbTab & ", T2.HEALTH_AMT, T2.SPORT_AMT " & _
            " " & vbTab & ", E.PNAME, E.NUMBER, E.GPOSITION, E.GCODE, E.GNAME, E.TAX_ID, T.PCODE TAX_PCODE " & _
            " FROM LORROZA_PAYROLL.dbo.CS_EMPLOYEE E LEFT JOIN (SELECT * FROM RENVALIN.DBO.CS_TAX_REDUCT WHERE [YEAR] = @YEAR) T ON E.PCODE = T.PCODE " & _
            " " & vbTab & vbTab & vbTab & vbTab & "LEFT JOIN CS_TAX_REDUCT2 T2 ON E.PCODE = T2.PCODE " & _
            " WHERE E.PCODE = @PCODE "
            sqlcmd.Parameters.AddWithValue("@PCODE", pcode)
            ' For example, PCODE 001 with a blank year whose latest stored year is 2023 queries
            ' 2023, and TbxYEAR shows 2023 afterwards.
            sqlcmd.Parameters.AddWithValue("@YEAR", year)

            Dim reader As SqlDataReader = sqlcmd.ExecuteReader()
            ' If no employee matches, no field is overwritten, so values from an earlier load stay
            ' on screen while the button switches to ADD.
            If reader.Read Then
                Me.TbxPCODE.Text = reader("PCODE").ToString

                Me.TbxYEAR.Text = reader("YEAR").ToString
                Me.TbxPNAME.Text = reader("PNAME").ToString
                Me.TbxNUMBER.Text = reader("NUMBER").ToString
                Me.TbxGPOSITION.Text = reader("GPOSITION").ToString
                Me.TbxGCODE.Text = reader("GCODE").ToString
                Me.TbxGNAME.Text = reader("GNAME").ToString

                Me.TbxTAX_ID.Text = reader("TAX_ID").ToString
                Me.TbxM_ID.Text = reader("M_ID").ToString
                Me.TbxM_TAXCODE.Text = reader("M_TAXCODE").ToString

                ' EditValue takes the stored text, and the radio group selects the item whose
                ' value equals it.
                Me.RdoM_FNAME.EditValue = reader("M_FNAME").ToString

                Me.TbxM_MNAME.Text = reader("M_MNAME").ToString
                Me.TbxM_LNAME.Text = reader("M_LNAME").ToString
                Me.TbxM_YEAR.Text = reader("M_YEAR").ToString
                Me.TbxM_AMPHUR.Text = reader("M_AMPHUR").ToString
                Me.TbxM_PROVINCE.Text = reader("M_PROVINCE").ToString
                Me.TbxMA_AMPHUR.Text = reader("MA_AMPHUR").ToString
                Me.TbxMA_PROVINCE.Text = reader("MA_PROVINCE").ToString
                Me.TbxPIN_FATHER.Text = reader("PIN_FATHER").ToString
                Me.TbxPIN_MOTHER.Text = reader("PIN_MOTHER").ToString
                Me.TbxPIN_FATHER_M.Text = reader("PIN_FATHER_M").ToString
                Me.TbxPIN_MOTHER_M.Text = reader("PIN_MOTHER_M").ToString

                ' Only the exact value "*" checks the box; NULL, empty or any other text leaves it
                ' unchecked.
                Me.ChkCANCEL_FLAG.Checked = CBool(IIf(reader("CANCEL_FLAG").ToString = "*", True, False))

                Me.TbxCANCEL_DATE.Text = reader("CANCEL_DATE").ToString
                Me.TbxPIN_FATHER2.Text = reader("PIN_FATHER2").ToString
                Me.TbxPIN_MOTHER2.Text = reader("PIN_MOTHER2").ToString
                Me.TbxPIN_FATHER_M2.Text = reader("PIN_FATHER_M2").ToString
                Me.TbxPIN_MOTHER_M2.Text = reader("PIN_MOTHER_M2").ToString

                Me.TbxHEALTH_AMT.Text = reader("HEALTH_AMT").ToString
                Me.TbxSPORT_AMT.Text = reader("SPORT_AMT").ToString


                Me.RdoMSTATUS.EditValue = reader("MSTATUS").ToString
                Me.RdoMFLAG.EditValue = reader("MFLAG").ToString

                Me.TbxED_CHD.Text = reader("ED_CHD").ToString
                Me.TbxND_CHD.Text = reader("ND_CHD").ToString

                Me.TbxINSUR_I.Text = reader("INSUR_I").ToString
                Me.TbxINSUR_M.Text = reader("INSUR_M").ToString

                Me.TbxDONATION.Text = reader("DONATION").ToString
                Me.TbxLOAN.Text = reader("LOAN").ToString
                Me.TbxFUND.Text = reader("FUND").ToString
                Me.TbxSW_AMT.Text = reader("SW_AMT").ToString

                Me.TbxUpdateUser.Text = reader("USER_ID").ToString
                Me.TbxUpdateTime.Text = reader("UPDATE_TIME").ToString

                ' Reached whenever the employee exists; the mode depends on whether a tax record was
                ' found for the year.
                If IsDBNull(reader("TAX_PCODE")) Then
                    ' TAX_PCODE is NULL only when the year-filtered subquery found no row, so
                    ' saving must insert rather than update.
                    Me.BtnSave.Text = "ADD"
                Else
                    Me.BtnSave.Text = "UPDATE"
                End If
            Else
                Me.BtnSave.Text = "ADD"
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Checks PCODE before YEAR and stops at the first empty one, so only one message appears and
    ''' focus moves to that box.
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


End Class
