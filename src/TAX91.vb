Imports System.Data.SqlClient
Imports System.IO

''' <summary>
''' Exports the year's CS_TAX_YEAR totals as pipe-separated text, with each employee's citizen
''' number and name. The save button refuses a blank year, proposes TAX91_yyyy.txt and calls
''' WriteFile with the chosen path. Load sets the shared connection string and fills in the current
''' year.
''' </summary>
Public Class TAX91
    ''' <summary>Writes one line a CS_TAX_YEAR row of the year: CITIZEN_ID|PNAME|TOTAL_WAGE|TAX.</summary>
    Friend Sub WriteFile(ByVal path As String)
        Try
            sqlconn.Open()
            Dim cmd As SqlCommand = sqlconn.CreateCommand
            ' ISNULL turns a missing wage or tax into 0 so Format always receives a number. The
            ' inner join drops tax rows that have no matching employee. CITIZEN_ID is used whether
            ' or not a TAX_ID exists.
            cmd.CommandText = "SELECT E.CITIZEN_ID, E.PNAME, ISNULL(T.TOTAL_WAGE, 0) AS TOTAL_WAGE, ISNULL(T.TAX, 0) AS TAX " &
                              " FROM CS_TAX_YEAR T, CS_EMPLOYEE E " &
                              " WHERE T.PCODE = E.PCODE AND T.YEAR = @YEAR ORDER BY T.PCODE"
            cmd.Parameters.AddWithValue("@YEAR", TbxYEAR.Text.Trim)
            Dim reader As SqlDataReader = cmd.ExecuteReader
            Dim count As Integer = 0
            ' The file is created only after the query succeeds and is overwritten as UTF-8. Lines
            ' are written while rows are read, so an error part-way leaves a file holding only the
            ' lines written so far.
            Using w As New StreamWriter(path)
                While reader.Read
                    ' Format with "0.00" turns 360000 into "360000.00". The decimal separator
                    ' follows the current culture.
                    w.WriteLine(reader("CITIZEN_ID").ToString & "|" & reader("PNAME").ToString & "|" &
                                Format(reader("TOTAL_WAGE"), "0.00") & "|" & Format(reader("TAX"), "0.00"))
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

    Private Sub TAX91_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavTAX91.Enabled = True
    End Sub

    Private Sub TAX91_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        sqlconn.ConnectionString = GetSqlConnString()
        TbxYEAR.Text = Date.Now.Year.ToString
    End Sub

    Private Sub BtnSaveFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSaveFile.Click
        If TbxYEAR.Text.Trim = "" Then
            MsgBox("กรุณากรอก ปี ก่อนสั่งบันทึก")
            TbxYEAR.Focus()
            Return
        End If
        Using dlg As New SaveFileDialog
            dlg.Filter = "Text File (*.txt)|*.txt"
            dlg.FileName = "TAX91_" & TbxYEAR.Text.Trim & ".txt"
            ' Cancelling the dialog writes nothing.
            If dlg.ShowDialog() = DialogResult.OK Then WriteFile(dlg.FileName)
        End Using
    End Sub
End Class
