Imports System.Data.SqlClient

''' <summary>
''' Rolls the previous year's new salary and position forward into the year typed on the form,
''' through LEK04_PROC001. It runs only after a non-blank year and a Yes to the confirmation. The
''' year defaults to the current calendar year on load, and closing the form turns MainMenu's
''' NavLEK04 item back on.
''' </summary>
Public Class LEK04
    ''' <summary>Creates the year's CS_END_YEAR rows from the previous year's new salary and position; rows that exist stay as they are. The procedure's ROW_COUNT is the number of rows it wrote.</summary>
    Private Sub ProcessData()
        Try
            sqlconn.Open()
            Dim cmd As SqlCommand = sqlconn.CreateCommand
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "[LEK04_PROC001]"
            ' The year is passed as trimmed text, and its conversion is left to the procedure.
            cmd.Parameters.AddWithValue("@p_YEAR", TbxYEAR.Text.Trim)
            cmd.Parameters.AddWithValue("@p_USER_ID", LoginUser)
            ' ExecuteScalar keeps only the first column of the first row the procedure returns,
            ' which is the ROW_COUNT shown in the message.
            Dim count As Object = cmd.ExecuteScalar()
            MsgBox("ประมวลผลเรียบร้อยแล้ว " & count.ToString & " รายการ")
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
    End Sub

    Private Sub LEK04_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavLEK04.Enabled = True
    End Sub

    Private Sub LEK04_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        sqlconn.ConnectionString = GetSqlConnString()
        TbxYEAR.Text = Date.Now.Year.ToString
    End Sub

    Private Sub BtnProcess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnProcess.Click
        If TbxYEAR.Text.Trim = "" Then
            MsgBox("กรุณากรอก ปี ก่อนสั่งประมวลผล")
            TbxYEAR.Focus()
            Return
        End If
        ' The question names the year about to be filled, because the procedure writes all its
        ' rows in one call.
        If MsgBox("ยกยอดปีก่อนมาปี " & TbxYEAR.Text.Trim & " ใช่หรือไม่?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ProcessData()
        End If
    End Sub
End Class
