Imports System.Data.SqlClient
Imports System.Globalization
Imports System.IO

''' <summary>
''' Exports one month's provident fund amounts for a year as pipe-separated text. The save button
''' checks the month is 1 to 12 and the year has four characters. It proposes PRR11D_yyyy_mm.txt and
''' calls WriteFile. WriteFile turns the month into a prefix from Months, which picks that month's
''' FUND and PLUS columns of CS_SAVING. Amount formats both values.
''' </summary>
Public Class PRR11D
    ''' <summary>
    ''' Index 0 is January. Each entry becomes part of a column name, so the order and spelling must
    ''' match the columns of CS_SAVING.
    ''' </summary>
    Private ReadOnly Months() As String = {"JAN", "FEB", "MAR", "APR", "MAY", "JUN", "JUL", "AUG", "SEP", "OCT", "NOV", "DEC"}

    ''' <summary>An amount with two decimals; a blank amount is 0.00.</summary>
    Private Function Amount(ByVal value As Object) As String
        ' DBNull becomes 0. The invariant culture keeps "." as the decimal point on any machine,
        ' so 1250.5 gives "1250.50".
        Return If(IsDBNull(value), 0D, CDec(value)).ToString("0.00", CultureInfo.InvariantCulture)
    End Function

    ''' <summary>Writes the month's provident fund file: one line an employee of CS_SAVING for the year: FUND_NO, PCODE,
    ''' PNAME, the month's FUND and PLUS.</summary>
    Friend Sub WriteFile(ByVal path As String)
        ' Month "3" gives index 2, "MAR", and selects MAR_FUND and MAR_PLUS. This runs outside the
        ' Try, so BtnSave_Click's check is what keeps CInt and the index valid.
        Dim m As String = Months(CInt(TbxMONTH.Text.Trim) - 1)
        Dim lines As New List(Of String)
        Dim count As Integer = 0
        Try
            sqlconn.Open()
            Dim cmd As SqlCommand = sqlconn.CreateCommand
            ' The aliases FUND and PLUS let the loop read the same names for every month.
            cmd.CommandText = "select S.FUND_NO, S.PCODE, E.PNAME, S." & m & "_FUND FUND, S." & m & "_PLUS PLUS " & _
                              " from CS_SAVING S, CS_EMPLOYEE E where S.PCODE = E.PCODE and S.[YEAR] = @YEAR order by S.PCODE"
            cmd.Parameters.AddWithValue("@YEAR", TbxYEAR.Text.Trim)
            Using reader As SqlDataReader = cmd.ExecuteReader
                While reader.Read
                    lines.Add(String.Join("|", reader("FUND_NO").ToString, reader("PCODE").ToString, reader("PNAME").ToString, _
                                          Amount(reader("FUND")), Amount(reader("PLUS"))))
                    count += 1
                End While
            End Using
            ' The file is written only after all rows have been read, and it overwrites any
            ' existing file.
            File.WriteAllLines(path, lines)
            MsgBox("บันทึกข้อมูลเรียบร้อยแล้ว " & count & " รายการ")
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
    End Sub

    Private Sub PRR11D_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRR11D.Enabled = True
    End Sub

    Private Sub PRR11D_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        sqlconn.ConnectionString = GetSqlConnString()
        TbxMONTH.Text = Date.Now.Month.ToString
        TbxYEAR.Text = Date.Now.Year.ToString
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        ' IsNumeric stops text such as "abc" before the range test. That keeps the later CInt and
        ' array index in range.
        If Not IsNumeric(TbxMONTH.Text.Trim) OrElse Val(TbxMONTH.Text) < 1 OrElse Val(TbxMONTH.Text) > 12 Then
            MsgBox("กรุณากรอก เดือน (1-12) ก่อนสั่งบันทึก")
            TbxMONTH.Focus()
            Return
        End If
        ' Only the length is checked, so "2024" passes and "24" is refused.
        If TbxYEAR.Text.Trim.Length <> 4 Then
            MsgBox("กรุณากรอก ปี ก่อนสั่งบันทึก")
            TbxYEAR.Focus()
            Return
        End If
        SaveFileDialog1.Filter = "Text File (*.txt)|*.txt"
        ' For example, year 2024 and month 3 give PRR11D_2024_03.txt.
        SaveFileDialog1.FileName = "PRR11D_" & TbxYEAR.Text.Trim & "_" & TbxMONTH.Text.Trim.PadLeft(2, "0"c) & ".txt"
        If SaveFileDialog1.ShowDialog = DialogResult.OK Then
            WriteFile(SaveFileDialog1.FileName)
        End If
    End Sub
End Class
