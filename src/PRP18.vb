Imports System.Data.SqlClient

''' <summary>
''' Runs the bonus calculation for one pay date and pay type through PRP18_PROC001. Before the call
''' it checks that both fields are filled and asks the user to confirm. The message then shows the
''' single value the procedure returns. Load only sets the shared connection string, so no query
''' runs until the button is pressed.
''' </summary>
Public Class PRP18
    ' Gross bonus: every active employee's row of the pay date and type, SALARY x the year's CS_BONUS_RATE (PRP07, PRP16).
    Private Sub PRP18_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRP18.Enabled = True
    End Sub

    Private Sub PRP18_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        sqlconn.ConnectionString = GetSqlConnString()
    End Sub

    Private Sub BtnProcess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnProcess.Click
        If TbxPAY_DATE.Text.Trim = "" Then
            MsgBox("กรุณาระบุงวดวันที่จ่ายเงิน")
            TbxPAY_DATE.Focus()
            Return
        End If
        ' Only blankness is checked, so any non-blank text in the type box is passed to the
        ' procedure.
        If TbxPAY_TYPE.Text.Trim = "" Then
            MsgBox("กรุณาระบุประเภท 1, 2 หรือ 3")
            TbxPAY_TYPE.Focus()
            Return
        End If
        ' Any answer other than Yes returns before the connection is opened, so nothing is
        ' written.
        If MsgBox("ต้องการคำนวณเงินโบนัสของงวดนี้ใช่หรือไม่?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Return
        Try
            ' If the procedure returns no result set, ExecuteScalar gives Nothing. The ToString
            ' call then throws, and the error is shown by the handler below.
            sqlconn.Open()
            Dim cmd As SqlCommand = sqlconn.CreateCommand
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "[PRP18_PROC001]"
            cmd.Parameters.AddWithValue("@p_PAY_DATE", ThDate2DBDate(TbxPAY_DATE.Text))
            cmd.Parameters.AddWithValue("@p_PAY_TYPE", TbxPAY_TYPE.Text.Trim)
            cmd.Parameters.AddWithValue("@p_USER_ID", LoginUser)
            ' The procedure's last SELECT counts the rows it wrote.
            MsgBox("ประมวลผลเรียบร้อยแล้ว " & cmd.ExecuteScalar().ToString & " รายการ")
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Closed here whether or not the call succeeded, so the shared connection can be
            ' opened again.
            sqlconn.Close()
        End Try
    End Sub
End Class
