Imports System.Data.SqlClient

''' <summary>
''' The form sets or clears the lock flag of one pay date through PRP06_LOCK_PROC001.
''' </summary>
Public Class PRP06_LOCK

    Private Sub ProcessData()
        Try
            sqlconn.Open()
            Dim cmd As SqlCommand = sqlconn.CreateCommand
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "[PRP06_LOCK_PROC001]"
            ' The pay date goes through ThDate2DBDate, like the other pay-date forms, before the
            ' procedure sees it.
            cmd.Parameters.AddWithValue("@p_PAY_DATE", ThDate2DBDate(TbxPAY_DATE.Text))
            ' LOCK stores "*", UNLOCK stores NULL.
            cmd.Parameters.AddWithValue("@p_LOCK_FLAG", If(RdoLOCK_FLAG.EditValue, DBNull.Value))
            cmd.Parameters.AddWithValue("@p_USER_ID", LoginUser)
            ' The procedure's first result column is read as the count of rows whose flag it
            ' changed.
            Dim n As Object = cmd.ExecuteScalar()
            MsgBox("ประมวลผลเรียบร้อยแล้ว " & n.ToString & " รายการ")
        Catch ex As Exception
            ' A failure shows only its message, and Finally still closes the connection.
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
    End Sub

    Private Sub PRP06_LOCK_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRP06_LOCK.Enabled = True
    End Sub

    Private Sub PRP06_LOCK_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "[PRP06_LOCK] Payroll Lock"
        sqlconn.ConnectionString = GetSqlConnString()
        ' Selecting index 0 when the form loads means the radio group always starts with its first
        ' choice, not with none.
        RdoLOCK_FLAG.SelectedIndex = 0
    End Sub

    Private Sub BtnProcess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnProcess.Click
        ' A blank pay date is refused before any confirmation is shown.
        If TbxPAY_DATE.Text.Trim = "" Then
            MsgBox("กรุณากรอกวันที่จ่าย ก่อนสั่งประมวลผล")
            TbxPAY_DATE.Focus()
        ElseIf MsgBox("ต้องการเปลี่ยนสถานะ LOCK ของงวดนี้ใช่หรือไม่?", vbYesNo) = MsgBoxResult.Yes Then
            ProcessData()
        End If
    End Sub
End Class
