Imports System.Data.SqlClient

''' <summary>
''' The form sends one pay date to PRP06_PROC001 and reports how many rows the procedure handled.
''' </summary>
Public Class PRP06

    Private Sub ProcessData()
        Try
            sqlconn.Open()
            Dim cmd As SqlCommand = sqlconn.CreateCommand
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "[PRP06_PROC001]"
            ' The typed pay date goes through ThDate2DBDate before it is sent; any exception from
            ' that call is shown by the Catch below.
            cmd.Parameters.AddWithValue("@p_PAY_DATE", ThDate2DBDate(TbxPAY_DATE.Text))
            cmd.Parameters.AddWithValue("@p_USER_ID", LoginUser)
            ' The first column of the first row of the procedure's result is the count shown to
            ' the user.
            Dim n As Object = cmd.ExecuteScalar()
            MsgBox("ประมวลผลเรียบร้อยแล้ว " & n.ToString & " รายการ")
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
    End Sub

    Private Sub PRP06_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRP06.Enabled = True
    End Sub

    Private Sub PRP06_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The title is set in code when the form loads.
        Me.Text = "[PRP06] โอนข้อมูลบุคคล->บัญชี"
        sqlconn.ConnectionString = GetSqlConnString()
    End Sub

    Private Sub BtnProcess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnProcess.Click
        ' Only a blank date is refused here; no other check of the date's form happens before
        ' ProcessData.
        If TbxPAY_DATE.Text.Trim = "" Then
            MsgBox("กรุณากรอกวันที่จ่าย ก่อนสั่งประมวลผล")
            TbxPAY_DATE.Focus()
        ElseIf MsgBox("ต้องการโอนข้อมูลบุคคลเข้างวดนี้ใช่หรือไม่?", vbYesNo) = MsgBoxResult.Yes Then
            ProcessData()
        End If
    End Sub
End Class
