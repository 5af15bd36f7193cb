Imports System.Data.SqlClient
Imports System.Globalization
Imports System.IO

''' <summary>
''' The form exports one year's provident fund rows to a CSV file chosen by the user.
''' </summary>
Public Class PRP10
    ''' <summary>
    ''' The array's order sets the column order: each name gives two columns, for example JAN gives
    ''' S.JAN_FUND and S.JAN_PLUS.
    ''' </summary>
    Private ReadOnly Months() As String = {"JAN", "FEB", "MAR", "APR", "MAY", "JUN", "JUL", "AUG", "SEP", "OCT", "NOV", "DEC"}

    ''' <summary>An amount with two decimals; a blank amount is 0.00.</summary>
    Private Function Amount(ByVal value As Object) As String
        ' DBNull becomes 0.00, and other values become two decimals in the invariant culture, so
        ' 1234.5 is written as "1234.50", with a "." point and no group separators to clash with
        ' the commas.
        Return If(IsDBNull(value), 0D, CDec(value)).ToString("0.00", CultureInfo.InvariantCulture)
    End Function

    ''' <summary>Writes the year's provident fund rows of CS_SAVING as comma-separated text that Excel opens: PCODE, PNAME,
    ''' FUND_NO, each month's FUND and PLUS, FUND_SUM and PLUS_SUM.</summary>
    Friend Sub WriteFile(ByVal path As String)
        ' Lines are held in memory, and the file is written only after every row is read, so a
        ' read failure leaves no file.
        Dim lines As New List(Of String)
        Dim count As Integer = 0
        Try
            sqlconn.Open()
            Dim cmd As SqlCommand = sqlconn.CreateCommand
            ' The select gives 3 + 24 + 2 = 29 columns; the inner join drops CS_SAVING rows that
            ' have no employee.
            cmd.CommandText = "select S.PCODE, E.PNAME, S.FUND_NO, " & _
                              String.Join(", ", Months.Select(Function(x) "S." & x & "_FUND, S." & x & "_PLUS")) & _
                              ", S.FUND_SUM, S.PLUS_SUM from CS_SAVING S, CS_EMPLOYEE E " & _
                              " where S.PCODE = E.PCODE and S.[YEAR] = @YEAR order by S.PCODE"
            cmd.Parameters.AddWithValue("@YEAR", TbxYEAR.Text.Trim)
            Using reader As SqlDataReader = cmd.ExecuteReader
                While reader.Read
                    Dim fields As New List(Of String)
                    For i As Integer = 0 To reader.FieldCount - 1
                        ' The first three columns, PCODE, PNAME and FUND_NO, are written as text,
                        ' and every later column is written as an amount.
                        fields.Add(If(i < 3, reader(i).ToString, Amount(reader(i))))
                    Next
                    lines.Add(String.Join(",", fields))
                    count += 1
                End While
            End Using
            ' With a byte order mark Excel reads the Thai names as UTF-8.
            File.WriteAllLines(path, lines, System.Text.Encoding.UTF8)
            ' The count equals the number of lines written, because the file has no header line;
            ' WriteAllLines replaces a file that already exists at the path.
            MsgBox("บันทึกข้อมูลเรียบร้อยแล้ว " & count & " รายการ")
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' The connection is closed whether the export succeeds or fails.
            sqlconn.Close()
        End Try
    End Sub

    Private Sub PRP10_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRP10.Enabled = True
    End Sub

    Private Sub PRP10_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        sqlconn.ConnectionString = GetSqlConnString()
        TbxYEAR.Text = Date.Now.Year.ToString
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        ' Only the trimmed length of the year is checked.
        If TbxYEAR.Text.Trim.Length <> 4 Then
            MsgBox("กรุณากรอก ปี ก่อนสั่งบันทึก")
            TbxYEAR.Focus()
            Return
        End If
        SaveFileDialog1.Filter = "Excel File (*.csv)|*.csv"
        ' The suggested file name carries the trimmed year.
        SaveFileDialog1.FileName = "PRP10_" & TbxYEAR.Text.Trim & ".csv"
        If SaveFileDialog1.ShowDialog = DialogResult.OK Then
            ' WriteFile runs only when the dialog returns OK.
            WriteFile(SaveFileDialog1.FileName)
        End If
    End Sub
End Class
