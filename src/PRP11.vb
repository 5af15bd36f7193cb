Imports System.Data.SqlClient

Public Class PRP11
    ''' <summary>Year-end: the year's pay rows are totalled into CS_TAX_YEAR as PRR47A does, then deleted; the procedure's ROW_COUNT is the number of employees whose totals of the year are kept.</summary>
    Private Sub ProcessData()
        Try
            sqlconn.Open()
            Dim cmd As SqlCommand = sqlconn.CreateCommand
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "[PRP11_PROC001]"
            cmd.Parameters.AddWithValue("@p_YEAR", TbxYEAR.Text.Trim)
            cmd.Parameters.AddWithValue("@p_USER_ID", LoginUser)
            Dim count As Object = cmd.ExecuteScalar()
            MsgBox("ประมวลผลเรียบร้อยแล้ว " & count.ToString & " รายการ")
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
    End Sub

    Private Sub PRP11_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRP11.Enabled = True
    End Sub

    Private Sub PRP11_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        sqlconn.ConnectionString = GetSqlConnString()
        TbxYEAR.Text = Date.Now.Year.ToString
    End Sub

    Private Sub BtnProcess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnProcess.Click
        If TbxYEAR.Text.Trim = "" Then
            MsgBox("กรุณากรอก ปี ก่อนสั่งประมวลผล")
            TbxYEAR.Focus()
            Return
        End If
        ' The year's pay rows are deleted once totalled, so No is the default answer.
        If MsgBox("สะสมข้อมูลปี " & TbxYEAR.Text.Trim & " และล้างข้อมูลเงินเดือนของปีนี้ ใช่หรือไม่?", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
            ProcessData()
        End If
    End Sub
End Class
