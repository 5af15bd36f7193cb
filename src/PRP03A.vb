Imports System.Data.SqlClient

''' <summary>
''' Runs the period wage and tax calculation of PRP03A_PROC001 for a pay date, with an optional fund
''' percentage. Before asking for confirmation, it checks that the date is a salary date in
''' CS_PERIOD. The check and the run each open and close sqlconn on their own.
''' </summary>
Public Class PRP03A

    ''' <summary>True when the pay date is a salary (pay type 0) date of CS_PERIOD.</summary>
    Private Function IsSalaryPayDate() As Boolean
        ' Finally runs after either Return, so the connection is closed before ProcessData opens
        ' it again.
        Try
            sqlconn.Open()
            Dim cmd As SqlCommand = sqlconn.CreateCommand
            cmd.CommandText = "SELECT COUNT(*) FROM CS_PERIOD WHERE PAY_DATE = CONVERT(DATETIME, @PAY_DATE, 20) AND PAY_TYPE = '0'"
            cmd.Parameters.AddWithValue("@PAY_DATE", ThDate2DBDate(TbxPAY_DATE.Text))
            ' COUNT(*) always returns one row, so ExecuteScalar gives a number, which is zero when
            ' the date is not a salary date.
            Return CInt(cmd.ExecuteScalar()) > 0
        Catch ex As Exception
            MsgBox(ex.Message)
            ' An error also counts as not found, so the caller shows its not-found message right
            ' after this one.
            Return False
        Finally
            sqlconn.Close()
        End Try
    End Function

    Private Sub ProcessData()
        Try
            sqlconn.Open()
            Dim cmd As SqlCommand = sqlconn.CreateCommand
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "[PRP03A_PROC001]"
            cmd.Parameters.AddWithValue("@p_PAY_DATE", ThDate2DBDate(TbxPAY_DATE.Text))
            ' A blank percentage is sent as NULL.
            cmd.Parameters.AddWithValue("@p_FUND_PERCENT", ParamText(TbxFUND_PERCENT.Text))
            cmd.Parameters.AddWithValue("@p_USER_ID", LoginUser)
            Dim n As Object = cmd.ExecuteScalar()
            MsgBox("ประมวลผลเรียบร้อยแล้ว " & n.ToString & " รายการ")
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
    End Sub

    Private Sub PRP03A_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRP03A.Enabled = True
    End Sub

    Private Sub PRP03A_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "[PRP03A] คำนวณค่าแรง ภาษี ประจำงวด"
        sqlconn.ConnectionString = GetSqlConnString()
    End Sub

    Private Sub BtnProcess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnProcess.Click
        If TbxPAY_DATE.Text.Trim = "" Then
            MsgBox("กรุณากรอกวันที่จ่าย ก่อนสั่งประมวลผล")
            TbxPAY_DATE.Focus()
        ElseIf Not IsSalaryPayDate() Then
            MsgBox("ไม่พบวันที่จ่ายเงินเดือนนี้ในงวดประจำปี")
        ElseIf MsgBox("ต้องการคำนวณค่าแรงงวดนี้ใช่หรือไม่?", vbYesNo) = MsgBoxResult.Yes Then
            ProcessData()
        End If
    End Sub
End Class
