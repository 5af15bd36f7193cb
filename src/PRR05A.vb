Imports System.Data.SqlClient
Imports System.IO

''' <summary>
''' Exports net pay for one pay date and branch as pipe-separated text, limited to employees whose
''' ATM_FLAG is set. Load sets the shared connection string and fills in "0" as the branch. The
''' button checks the pay date, asks for a path and calls WriteFile. WriteFile collects every line
''' before writing the file.
''' </summary>
Public Class PRR05A

    ''' <summary>Writes the pay date's net pay of the branch's ATM employees, one line a row:
    ''' PCODE|PNAME|ACCT_NO|NET_INC.</summary>
    Friend Sub WriteFile(ByVal path As String)
        Try
            sqlconn.Open()
            Dim cmd As SqlCommand = sqlconn.CreateCommand
            ' Style 20 reads the pay date parameter as ODBC canonical text (yyyy-mm-dd hh:mi:ss).
            ' The equality test matches only rows whose PAY_DATE has exactly that value. Any
            ' non-null ATM_FLAG counts, including a blank one. The inner join drops salary rows
            ' that have no matching employee.
            cmd.CommandText = " SELECT S.PCODE, E.PNAME, E.ACCT_NO, S.NET_INC " & _
                              " FROM CS_PERIOD_SALARY S JOIN CS_EMPLOYEE E ON S.PCODE = E.PCODE " & _
                              " WHERE S.PAY_DATE = CONVERT(DATETIME, @PAY_DATE, 20) AND E.ATM_FLAG IS NOT NULL " & _
                              "   AND E.EMPLOYEE_BRANCH = @BRANCH ORDER BY S.PCODE, S.PAY_TYPE "
            cmd.Parameters.AddWithValue("@PAY_DATE", ThDate2DBDate(TbxPAY_DATE.Text))
            cmd.Parameters.AddWithValue("@BRANCH", TbxBRANCH.Text.Trim)
            ' Lines are held in memory and written only after the loop finishes. A failure while
            ' reading therefore leaves any existing file at that path unchanged.
            Dim lines As New List(Of String)
            Dim reader As SqlDataReader = cmd.ExecuteReader
            While reader.Read
                ' Each field is trimmed. A null NET_INC becomes empty text, which Val turns into
                ' 0, giving "0.00". A net pay of 15000.5 becomes "15000.50".
                lines.Add(reader("PCODE").ToString.Trim & "|" & reader("PNAME").ToString.Trim & "|" & reader("ACCT_NO").ToString.Trim & "|" & _
                          Format(Val(reader("NET_INC").ToString), "0.00"))
            End While
            ' The file is overwritten; if no rows match, it is written with no lines.
            File.WriteAllLines(path, lines.ToArray)
            MsgBox("บันทึกข้อมูลเรียบร้อยแล้ว " & lines.Count & " รายการ")
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
    End Sub

    Private Sub PRR05A_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRR05A.Enabled = True
    End Sub

    Private Sub PRR05A_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "[PRR05A] บันทึกข้อมูลลง Diskette (ATM)"
        sqlconn.ConnectionString = GetSqlConnString()
        ' The branch is compared as text, so "0" matches only an EMPLOYEE_BRANCH of "0".
        TbxBRANCH.Text = "0"
    End Sub

    Private Sub BtnSaveFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSaveFile.Click
        If TbxPAY_DATE.Text.Trim = "" Then
            MsgBox("กรุณากรอกวันที่จ่าย")
            TbxPAY_DATE.Focus()
            Return
        End If
        SaveFileDialog1.Filter = "Text File (*.txt)|*.txt"
        ' Cancelling the dialog writes nothing.
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            WriteFile(SaveFileDialog1.FileName)
        End If
    End Sub
End Class
