Imports System.Data.SqlClient
Imports System.IO

''' <summary>
''' Exports one month's pay rows as pipe-separated text. The save button checks that month and year
''' are filled and proposes a file name. If the user confirms a path, it hands that path to
''' WriteFile. WriteFile joins CS_PERIOD_SALARY to CS_EMPLOYEE for the year and month and writes one
''' line per row. Load sets the shared connection string and fills in the current month and year.
''' </summary>
Public Class PRP46
    ''' <summary>Writes one line a pay row of the month (PND1): TAX_ID, or CITIZEN_ID where there is none|PNAME|PAY_DATE|TOTAL_INC|TAX.</summary>
    Friend Sub WriteFile(ByVal path As String)
        Try
            sqlconn.Open()
            Dim cmd As SqlCommand = sqlconn.CreateCommand
            ' The year filter uses the S.YEAR column, while the month is taken from PAY_DATE.
            ' Style 103 renders the date as dd/mm/yyyy, so 5 March 2024 becomes "05/03/2024".
            ' ISNULL turns missing amounts into 0 so Format always receives a number.
            cmd.CommandText = "SELECT CASE WHEN ISNULL(E.TAX_ID, '') = '' THEN E.CITIZEN_ID ELSE E.TAX_ID END AS TAX_ID, E.PNAME, " &
                              " convert(varchar(10), S.PAY_DATE, 103) AS PAY_DATE, ISNULL(S.TOTAL_INC, 0) AS TOTAL_INC, ISNULL(S.TAX, 0) AS TAX " &
                              " FROM CS_PERIOD_SALARY S, CS_EMPLOYEE E " &
                              " WHERE S.PCODE = E.PCODE AND S.YEAR = @YEAR AND MONTH(S.PAY_DATE) = @MONTH " &
                              " ORDER BY S.PCODE, S.PAY_DATE, S.PAY_TYPE"
            cmd.Parameters.AddWithValue("@YEAR", TbxYEAR.Text.Trim)
            ' The month is sent as text such as "3", and the server converts it to compare with
            ' the integer from MONTH(). Text that is not a number makes the query fail, and the
            ' error is shown by the handler.
            cmd.Parameters.AddWithValue("@MONTH", TbxMONTH.Text.Trim)
            Dim reader As SqlDataReader = cmd.ExecuteReader
            Dim count As Integer = 0
            ' The writer creates or overwrites the file as UTF-8. Lines are written while rows are
            ' read, so an error part-way leaves a file holding only the lines written so far.
            Using w As New StreamWriter(path)
                While reader.Read
                    ' Format with "0.00" turns 1234.5 into "1234.50". The decimal separator
                    ' follows the current culture.
                    w.WriteLine(reader("TAX_ID").ToString & "|" & reader("PNAME").ToString & "|" & reader("PAY_DATE").ToString & "|" &
                                Format(reader("TOTAL_INC"), "0.00") & "|" & Format(reader("TAX"), "0.00"))
                    count += 1
                End While
            End Using
            MsgBox("บันทึกข้อมูลเรียบร้อยแล้ว " & count & " รายการ")
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
    End Sub

    Private Sub PRP46_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRP46.Enabled = True
    End Sub

    Private Sub PRP46_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        sqlconn.ConnectionString = GetSqlConnString()
        TbxMONTH.Text = Date.Now.Month.ToString
        TbxYEAR.Text = Date.Now.Year.ToString
    End Sub

    Private Sub BtnSaveFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSaveFile.Click
        ' Only blank fields are refused here; the month's range is not checked.
        If TbxMONTH.Text.Trim = "" Or TbxYEAR.Text.Trim = "" Then
            MsgBox("กรุณากรอก เดือน และ ปี ก่อนสั่งบันทึก")
            TbxMONTH.Focus()
            Return
        End If
        Using dlg As New SaveFileDialog
            dlg.Filter = "Text File (*.txt)|*.txt"
            ' For example, year 2024 and month 3 give PND1_202403.txt.
            dlg.FileName = "PND1_" & TbxYEAR.Text.Trim & TbxMONTH.Text.Trim.PadLeft(2, "0"c) & ".txt"
            ' Cancelling the dialog writes nothing.
            If dlg.ShowDialog() = DialogResult.OK Then WriteFile(dlg.FileName)
        End Using
    End Sub
End Class
