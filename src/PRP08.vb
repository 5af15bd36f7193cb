Imports System.Data.SqlClient

''' <summary>
''' The form runs the year's transfer of fund totals into the tax reduction table.
''' </summary>
Public Class PRP08
    ''' <summary>Copies each employee's fund total of the year from CS_SAVING into CS_TAX_REDUCT.FUND (PRP08_PROC001); the
    ''' procedure's ROW_COUNT is the number of rows it copied.</summary>
    Private Sub ProcessData()
        Try
            sqlconn.Open()
            Dim cmd As SqlCommand = sqlconn.CreateCommand
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "[PRP08_PROC001]"
            ' The year is sent as trimmed text; BtnProcess_Click has already checked that it has
            ' four characters.
            cmd.Parameters.AddWithValue("@p_YEAR", TbxYEAR.Text.Trim)
            cmd.Parameters.AddWithValue("@p_USER_ID", LoginUser)
            ' The first column of the first row carries the procedure's count.
            Dim count As Object = cmd.ExecuteScalar()
            MsgBox("ประมวลผลเรียบร้อยแล้ว " & count.ToString & " รายการ")
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
    End Sub

    Private Sub PRP08_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Turns this form's main menu entry back on once the form closes.
        MainMenu.NavPRP08.Enabled = True
    End Sub

    Private Sub PRP08_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        sqlconn.ConnectionString = GetSqlConnString()
        ' The year defaults to the current year.
        TbxYEAR.Text = Date.Now.Year.ToString
    End Sub

    Private Sub BtnProcess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnProcess.Click
        ' Only the trimmed length is tested, so any four characters pass.
        If TbxYEAR.Text.Trim.Length <> 4 Then
            MsgBox("กรุณากรอก ปี ก่อนสั่งประมวลผล")
            TbxYEAR.Focus()
            Return
        End If
        ' The procedure runs only on a Yes answer.
        If MsgBox("โอนเงินสะสมเข้าแฟ้มลดหย่อน ปี " & TbxYEAR.Text.Trim & " ใช่หรือไม่?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ProcessData()
        End If
    End Sub
End Class
