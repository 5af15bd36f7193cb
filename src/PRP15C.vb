Imports System.Data.SqlClient

''' <summary>
''' The form runs the year's grade-based salary increase procedure after confirmation.
''' </summary>
Public Class PRP15C
    ''' <summary>INCREMENT = OLD_SALARY x the grade's percent (CS_GRADE) for the year's rows with a grade. The procedure's ROW_COUNT is the number of rows it wrote.</summary>
    Private Sub ProcessData()
        Try
            sqlconn.Open()
            Dim cmd As SqlCommand = sqlconn.CreateCommand
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "[PRP15C_PROC001]"
            ' The year is sent as trimmed text.
            cmd.Parameters.AddWithValue("@p_YEAR", TbxYEAR.Text.Trim)
            cmd.Parameters.AddWithValue("@p_USER_ID", LoginUser)
            ' The first column of the first result row is shown as the count.
            Dim count As Object = cmd.ExecuteScalar()
            MsgBox("ประมวลผลเรียบร้อยแล้ว " & count.ToString & " รายการ")
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
    End Sub

    Private Sub PRP15C_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Turns the main menu's entry for this form back on when the form closes.
        MainMenu.NavPRP15C.Enabled = True
    End Sub

    Private Sub PRP15C_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        sqlconn.ConnectionString = GetSqlConnString()
        ' The year box defaults to the current year.
        TbxYEAR.Text = Date.Now.Year.ToString
    End Sub

    Private Sub BtnProcess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnProcess.Click
        ' Only a blank year is refused; unlike the other year forms, the length is not checked.
        If TbxYEAR.Text.Trim = "" Then
            MsgBox("กรุณากรอก ปี ก่อนสั่งประมวลผล")
            TbxYEAR.Focus()
            Return
        End If
        ' The procedure runs only on a Yes answer.
        If MsgBox("คำนวณการขึ้นเงินเดือนตามเกรด ปี " & TbxYEAR.Text.Trim & " ใช่หรือไม่?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ProcessData()
        End If
    End Sub
End Class
