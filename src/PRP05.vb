Imports System.Data.SqlClient

''' <summary>
''' The form runs the monthly provident fund procedure for one month and year, asking for
''' confirmation before it runs.
''' </summary>
Public Class PRP05
    ''' <summary>Fills the month's provident fund of the pay-type-0 rows, and the company's same part, into each member's CS_SAVING
    ''' row of the year (PRP05_PROC001); the procedure's ROW_COUNT is the number of rows it filled.</summary>
    Private Sub ProcessData()
        Try
            ' The connection opens here and Finally closes it, so it is closed again whether the
            ' procedure succeeds or throws.
            sqlconn.Open()
            Dim cmd As SqlCommand = sqlconn.CreateCommand
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "[PRP05_PROC001]"
            ' Year and month go to the procedure as trimmed text, so a month typed as "3" arrives
            ' as "3", not "03".
            cmd.Parameters.AddWithValue("@p_YEAR", TbxYEAR.Text.Trim)
            cmd.Parameters.AddWithValue("@p_MONTH", TbxMONTH.Text.Trim)
            cmd.Parameters.AddWithValue("@p_USER_ID", LoginUser)
            ' ExecuteScalar returns the first column of the first row, which here is the
            ' procedure's row count for the message.
            Dim count As Object = cmd.ExecuteScalar()
            MsgBox("ประมวลผลเรียบร้อยแล้ว " & count.ToString & " รายการ")
        Catch ex As Exception
            ' Any failure, from opening the connection or from the procedure, ends as a message
            ' box and nothing more.
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
    End Sub

    Private Sub PRP05_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Turns the main menu's entry for this form back on once the form closes.
        MainMenu.NavPRP05.Enabled = True
    End Sub

    Private Sub PRP05_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        sqlconn.ConnectionString = GetSqlConnString()
        ' The month defaults to today's month with no leading zero, and the year below to today's
        ' four-digit year.
        TbxMONTH.Text = Date.Now.Month.ToString
        TbxYEAR.Text = Date.Now.Year.ToString
    End Sub

    Private Sub BtnProcess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnProcess.Click
        ' IsNumeric stops text like "abc" before Val is reached, because OrElse short-circuits;
        ' "0" and "13" fail the 1 to 12 range.
        If Not IsNumeric(TbxMONTH.Text.Trim) OrElse Val(TbxMONTH.Text) < 1 OrElse Val(TbxMONTH.Text) > 12 Then
            MsgBox("กรุณากรอก เดือน (1-12) ก่อนสั่งประมวลผล")
            TbxMONTH.Focus()
            Return
        End If
        ' Only the trimmed length is checked, so any four characters pass as a year.
        If TbxYEAR.Text.Trim.Length <> 4 Then
            MsgBox("กรุณากรอก ปี ก่อนสั่งประมวลผล")
            TbxYEAR.Focus()
            Return
        End If
        ' Only a Yes answer runs the procedure; No leaves the database untouched.
        If MsgBox("เก็บข้อมูลเงินสะสม เดือน " & TbxMONTH.Text.Trim & "/" & TbxYEAR.Text.Trim & " ใช่หรือไม่?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ProcessData()
        End If
    End Sub
End Class
