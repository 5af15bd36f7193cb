' Builds a per-branch payroll summary for one pay date and shows it in a grid or exports it to an
' Excel file. Both buttons first check that a pay date and a branch are entered, then call
' loadData. loadData runs one grouped query into DataTable1 and adds a grand total row and
' subtotal rows for GCODE 2000 and 2001. The shared flag loadFailed tells the export path whether
' that load worked. sqlconn gets its connection string in the form's Load handler, so loadData
' relies on the form having loaded.
Imports System.Data.SqlClient

Public Class GLDATA

    ''' <summary>
    ''' Set to False when loadData starts and to True if the query or the row building throws; the
    ''' export checks it right after calling loadData.
    ''' </summary>
    Private loadFailed As Boolean = False


    ''' <summary>
    ''' Empties the pay date and code range boxes and the bound data; the branch box keeps its text.
    ''' </summary>
    Private Sub ClearControl()
        TbxGCodeFrom.Text = ""
        TbxGCodeTo.Text = ""
        TbxPayDate.Text = ""

        DataSet1.Clear()
    End Sub

    Private Sub loadData()

        loadFailed = False
        Try
            sqlconn.Open()

            Dim Myda1 As SqlDataAdapter
            Dim SqlCmd As SqlCommand


            SqlCmd = sqlconn.CreateCommand
            ' The inner query sums the salary columns per branch, code, department name and PNAME,
            ' and keeps only PAY_TYPE '0'. When the department name equals the literal in the
            ' CASE, it shows PNAME instead. The outer query regroups by branch, code and shown
            ' name, so that department is split by PNAME. EXP7 and EXP9 come out as FUND and SSO.
            SqlCmd.CommandText = " SELECT BRANCH, GCODE, GNAME, " & _
                                 "  SUM(ISNULL(OT_INC,0)) OT_INC," & _
                                 " SUM(ISNULL(OT_PLUS_INC,0)) OT_PLUS_INC" & _
                                 ", SUM(ISNULL(TOTAL_INC,0)) TOTAL_INC " & _
                                 " , SUM(ISNULL(FUND,0)) FUND, SUM(ISNULL(SSO,0)) SSO " & _
                                 " FROM  	(SELECT E.EMPLOYEE_BRANCH BRANCH, S.GCODE  		, CASE WHEN (D.GNAME = 'ฝ่ายธุรกิจ') THEN E.PNAME ELSE D.GNAME END GNAME " & _
                                 " 	, SUM(ISNULL(S.OT_INC,0)) OT_INC, SUM(ISNULL(S.OT_PLUS_INC,0)) OT_PLUS_INC " & _
                                 " 	, SUM(ISNULL(S.TOTAL_INC,0)) TOTAL_INC " & _
                                 " 	, SUM(ISNULL(S.EXP7,0)) FUND, SUM(ISNULL(S.EXP9,0)) SSO " & _
                                 " 	FROM CS_PERIOD_SALARY S LEFT JOIN [CS_PAYROLL].[dbo].[CS_EMPLOYEE] E ON  S.PCODE = E.PCODE LEFT JOIN [CS_PAYROLL].[dbo].[CS_DEPARTMENT] D ON S.GCODE = D.GCODE " & _
                                 " 	WHERE (S.PAY_DATE = CONVERT(DATETIME,@PAY_DATE,20)) " & _
                                 " 	AND   S.PAY_TYPE = '0' " & _
                                 " 	AND   E.EMPLOYEE_BRANCH = @BRANCH " & _
                                 " 	AND (@BEGIN_GCODE = '0' OR S.GCODE >= @BEGIN_GCODE) " & _
                                 " 	AND (@END_GCODE = '0' OR S.GCODE <= @END_GCODE) " & _
                                 " 	GROUP BY E.EMPLOYEE_BRANCH, S.GCODE, D.GNAME, E.PNAME) A " & _
                                 " GROUP BY BRANCH, GCODE, GNAME " & _
                                 " ORDER BY BRANCH, GCODE, GNAME "


            ' CONVERT with style 20 parses @PAY_DATE, so ThDate2DBDate must return text in that
            ' canonical form.
            SqlCmd.Parameters.AddWithValue("@PAY_DATE", ThDate2DBDate(TbxPayDate.Text.Trim))
            SqlCmd.Parameters.AddWithValue("@BRANCH", TbxBranch.Text.Trim)
            ' An empty bound becomes '0', which the WHERE clause reads as no limit; From 2000 with
            ' an empty To selects every code from 2000 upward.
            SqlCmd.Parameters.AddWithValue("@BEGIN_GCODE", IIf(TbxGCodeFrom.Text.Trim = "", "0", TbxGCodeFrom.Text.Trim))
            SqlCmd.Parameters.AddWithValue("@END_GCODE", IIf(TbxGCodeTo.Text.Trim = "", "0", TbxGCodeTo.Text.Trim))


            Myda1 = New SqlDataAdapter
            Myda1.SelectCommand = SqlCmd
            DataTable1.Clear()
            Myda1.Fill(DataTable1)


            ' The total row is summed before the subtotal rows exist, so it counts each fetched
            ' row once and never a subtotal. Val reads each cell's text, so a null cell adds 0.
            Dim rowTOTAL As DataRow = DataTable1.NewRow
            rowTOTAL.Item("OT_INC") = 0.00
            rowTOTAL.Item("OT_PLUS_INC") = 0.00
            rowTOTAL.Item("TOTAL_INC") = 0.00
            rowTOTAL.Item("FUND") = 0.00
            rowTOTAL.Item("SSO") = 0.00
            rowTOTAL.Item("GNAME") = "TOTAL"


            For Each r As DataRow In DataTable1.Rows
                rowTOTAL.Item("OT_INC") += Val(r.Item("OT_INC").ToString)
                rowTOTAL.Item("OT_PLUS_INC") += Val(r.Item("OT_PLUS_INC").ToString)
                rowTOTAL.Item("TOTAL_INC") += Val(r.Item("TOTAL_INC").ToString)
                rowTOTAL.Item("FUND") += Val(r.Item("FUND").ToString)
                rowTOTAL.Item("SSO") += Val(r.Item("SSO").ToString)

            Next

            ' Appended last, so it sits below every data row, and the later subtotal inserts land
            ' above it.
            DataTable1.Rows.Add(rowTOTAL)

            Dim rowGCODE_2000 As DataRow = DataTable1.NewRow
            Dim rowGCODE_2001 As DataRow = DataTable1.NewRow

            Dim Index_GCODE_2000 = -1
            Dim Index_GCODE_2001 = -1

            rowGCODE_2000.Item("OT_INC") = 0.00
            rowGCODE_2000.Item("OT_PLUS_INC") = 0.00
            rowGCODE_2000.Item("TOTAL_INC") = 0.00
            rowGCODE_2000.Item("FUND") = 0.00
            rowGCODE_2000.Item("SSO") = 0.00


            rowGCODE_2001.Item("OT_INC") = 0.00
            rowGCODE_2001.Item("OT_PLUS_INC") = 0.00
            rowGCODE_2001.Item("TOTAL_INC") = 0.00
            rowGCODE_2001.Item("FUND") = 0.00
            rowGCODE_2001.Item("SSO") = 0.00

            rowGCODE_2000.Item("GCODE") = "2000"
            rowGCODE_2000.Item("GNAME") = "ฝ่ายธุรกิจ"
            ' Rows(0) always exists here because the total row was just added; if the query
            ' returned nothing, Rows(0) is that total row and the branch stays null.
            rowGCODE_2000.Item("BRANCH") = DataTable1.Rows(0)("BRANCH")


            rowGCODE_2001.Item("GCODE") = "2001"
            rowGCODE_2001.Item("GNAME") = "ฝ่ายธุรกิจ"
            rowGCODE_2001.Item("BRANCH") = DataTable1.Rows(0)("BRANCH")

            ' The total row is scanned too, but its GCODE is null and matches neither code. Each
            ' match overwrites the index, so it ends at the last row of that code; the ORDER BY
            ' keeps rows of one code together.
            For Each r As DataRow In DataTable1.Rows


                If r.Item("GCODE").ToString = "2000" Then

                    rowGCODE_2000.Item("OT_INC") += Val(r.Item("OT_INC").ToString)
                    rowGCODE_2000.Item("OT_PLUS_INC") += Val(r.Item("OT_PLUS_INC").ToString)
                    rowGCODE_2000.Item("TOTAL_INC") += Val(r.Item("TOTAL_INC").ToString)
                    rowGCODE_2000.Item("FUND") += Val(r.Item("FUND").ToString)
                    rowGCODE_2000.Item("SSO") += Val(r.Item("SSO").ToString)

                    Index_GCODE_2000 = DataTable1.Rows.IndexOf(r)

                End If

                If r.Item("GCODE").ToString = "2001" Then

                    rowGCODE_2001.Item("OT_INC") += Val(r.Item("OT_INC").ToString)
                    rowGCODE_2001.Item("OT_PLUS_INC") += Val(r.Item("OT_PLUS_INC").ToString)
                    rowGCODE_2001.Item("TOTAL_INC") += Val(r.Item("TOTAL_INC").ToString)
                    rowGCODE_2001.Item("FUND") += Val(r.Item("FUND").ToString)
                    rowGCODE_2001.Item("SSO") += Val(r.Item("SSO").ToString)

                    Index_GCODE_2001 = DataTable1.Rows.IndexOf(r)

                End If


            Next

            ' The 2000 subtotal goes just below the last row with GCODE 2000. Inserting it shifts
            ' every later row down by one, so the 2001 index moves too when it lies below. For
            ' example, with 2000 last at index 3 and 2001 last at index 5, the 2000 subtotal lands
            ' at 4 and the 2001 subtotal at 7. If no row has a given code, its index stays -1 and
            ' that subtotal is not inserted.
            If Index_GCODE_2000 >= 0 Then DataTable1.Rows.InsertAt(rowGCODE_2000, Index_GCODE_2000 + 1)
            If Index_GCODE_2000 >= 0 AndAlso Index_GCODE_2001 > Index_GCODE_2000 Then Index_GCODE_2001 += 1
            If Index_GCODE_2001 >= 0 Then DataTable1.Rows.InsertAt(rowGCODE_2001, Index_GCODE_2001 + 1)

        Catch ex As Exception
            loadFailed = True
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try

    End Sub


    Private Sub GLDATA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Set once here; loadData opens and closes sqlconn on every call.
        sqlconn.ConnectionString = GetSqlConnString


        ClearControl()


    End Sub

    Private Sub GLDATA_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

        ' Turns the main menu entry for this form back on once the form closes.
        MainMenu.NavGLDATA.Enabled = True

    End Sub

    Private Sub btnToExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnToExcel.Click

        ' Only an exactly empty box is rejected; a box holding only spaces passes this check, and
        ' loadData later trims it to empty.
        If TbxPayDate.Text = "" Then
            MessageBox.Show("กรุณาระบุงวดวันที่จ่ายเงิน")
            TbxPayDate.Focus()
            Exit Sub
        End If


        If TbxBranch.Text = "" Then
            MessageBox.Show("กรุณาสาขา")
            TbxBranch.Focus()
            Exit Sub
        End If


        ' The dialog appears before any loading, so cancelling leaves the grid as it was.
        SaveFileDialog1.Filter = "Excel File (*.xls)|*.xls"

        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

            ' The grid is reloaded from the current inputs so the file matches them. A load error
            ' shows a message and stops the export.
            loadData()
            If loadFailed Then Exit Sub

            Try

                ' Columns are fitted to their content and auto width is turned off so the fitted
                ' widths carry into the file; the Finally block turns auto width back on whether
                ' or not the export works.
                Me.GridView1.BestFitColumns()
                Me.GridView1.OptionsView.ColumnAutoWidth = False
                Me.GridView1.ExportToXls(SaveFileDialog1.FileName, True)
                MsgBox("Export complete")

            Catch ex As Exception
                MsgBox(ex.Message)
            Finally
                Me.GridView1.OptionsView.ColumnAutoWidth = True
            End Try


        End If

    End Sub

    ''' <summary>
    ''' Same checks as the export, then it fills the grid without writing a file.
    ''' </summary>
    Private Sub BtnViewData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnViewData.Click

        If TbxPayDate.Text = "" Then
            MessageBox.Show("กรุณาระบุงวดวันที่จ่ายเงิน")
            TbxPayDate.Focus()
            Exit Sub
        End If


        If TbxBranch.Text = "" Then
            MessageBox.Show("กรุณาสาขา")
            TbxBranch.Focus()
            Exit Sub
        End If

        loadData()

    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click

        ClearControl()

    End Sub
End Class
