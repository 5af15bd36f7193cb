Imports System.Data.SqlClient

Public Class PRP03D
    ' PRP03B for pay type 3 (special).
    Private Sub PRP03D_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRP03D.Enabled = True
    End Sub

    Private Sub PRP03D_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        sqlconn.ConnectionString = GetSqlConnString()
    End Sub

    Private Sub BtnProcess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnProcess.Click
        If TbxPAY_DATE.Text.Trim = "" Then
            MsgBox("กรุณาระบุงวดวันที่จ่ายเงิน")
            TbxPAY_DATE.Focus()
            Return
        End If
        If MsgBox("ต้องการคำนวณภาษีเงินพิเศษของงวดนี้ใช่หรือไม่?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Return
        Try
            sqlconn.Open()
            Dim cmd As SqlCommand = sqlconn.CreateCommand
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "[PRP03B_PROC001]"
            cmd.Parameters.AddWithValue("@p_PAY_DATE", ThDate2DBDate(TbxPAY_DATE.Text))
            cmd.Parameters.AddWithValue("@p_PAY_TYPE", "3")
            cmd.Parameters.AddWithValue("@p_USER_ID", LoginUser)
            ' The procedure's last SELECT counts the rows it wrote.
            MsgBox("ประมวลผลเรียบร้อยแล้ว " & cmd.ExecuteScalar().ToString & " รายการ")
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
    End Sub
End Class
