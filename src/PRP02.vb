Imports System.Data.SqlClient

''' <summary>
''' Grid entry of leave days, OT hours, OT plus amount and EXP1 for every active employee on a pay
''' date. LoadDetail fills a new DataTable and binds it to the grid. SaveData sends each of its rows
''' to PRP02_PROC001 inside one transaction, and Save reloads afterwards.
''' </summary>
Public Class PRP02
    ''' <summary>
    ''' Replaced on every load; ClearControl and SaveData work on the table the grid was last bound
    ''' to.
    ''' </summary>
    Private DataTable1 As New DataTable

    Private Sub ClearControl()
        ' Empties the rows of the bound table, so the grid goes blank and a Save right after sends
        ' no rows.
        DataTable1.Clear()
    End Sub

    ''' <summary>Every active employee with the leave, OT and deduction of the pay date's salary row (blank when none).</summary>
    Private Sub LoadDetail()
        ' There is no Open or Close here because Fill opens sqlconn itself when it is closed and
        ' closes it again afterwards.
        Try
            Dim da As New SqlDataAdapter
            da.SelectCommand = sqlconn.CreateCommand
            ' The pay-type and pay-date tests sit in the ON clause, so employees without a
            ' matching salary row still come back, with NULL in the four entry columns. Placed in
            ' WHERE, those tests would drop such employees.
            da.SelectCommand.CommandText = " SELECT E.PCODE, E.PNAME, S.LEAVE_DAY, S.OT_HOUR, S.OT_PLUS_INC, S.EXP1 " & _
                                           " FROM CS_EMPLOYEE E LEFT JOIN CS_PERIOD_SALARY S ON S.PCODE = E.PCODE " & _
                                           "   AND S.PAY_TYPE = '0' AND S.PAY_DATE = CONVERT(DATETIME, @PAY_DATE, 20) " & _
                                           " WHERE E.CANCEL_FLAG IS NULL ORDER BY E.PCODE "
            da.SelectCommand.Parameters.AddWithValue("@PAY_DATE", ThDate2DBDate(TbxPAY_DATE.Text))
            ' A fresh table per load keeps rows and columns of an earlier load out of the grid.
            DataTable1 = New DataTable
            da.Fill(DataTable1)
            GridControl1.DataSource = DataTable1
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub SaveData()
        Dim sqltrans As SqlTransaction = Nothing
        Try
            sqlconn.Open()
            ' All rows share one transaction, and Commit runs only after the last row. If any row
            ' throws, Close in Finally ends the connection with the transaction uncommitted, and
            ' SQL Server rolls back the rows already sent.
            sqltrans = sqlconn.BeginTransaction
            Dim cmd As SqlCommand = sqlconn.CreateCommand
            cmd.Transaction = sqltrans
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "[PRP02_PROC001]"
            cmd.Parameters.AddWithValue("@p_PAY_DATE", ThDate2DBDate(TbxPAY_DATE.Text))
            ' The row parameters are created once without values, and only their values change for
            ' each row.
            cmd.Parameters.Add("@p_PCODE", SqlDbType.VarChar, 255)
            cmd.Parameters.Add("@p_LEAVE_DAY", SqlDbType.VarChar, 255)
            cmd.Parameters.Add("@p_OT_HOUR", SqlDbType.VarChar, 255)
            cmd.Parameters.Add("@p_OT_PLUS_INC", SqlDbType.VarChar, 255)
            cmd.Parameters.Add("@p_EXP1", SqlDbType.VarChar, 255)
            cmd.Parameters.AddWithValue("@p_USER_ID", LoginUser)
            ' Every grid row is sent, edited or not, including employees that had no salary row on
            ' this date.
            For Each dt As DataRow In DataTable1.Rows
                cmd.Parameters("@p_PCODE").Value = dt.Item("PCODE")
                For Each f As String In New String() {"LEAVE_DAY", "OT_HOUR", "OT_PLUS_INC", "EXP1"}
                    ' A NULL cell becomes "" through ToString and then DBNull through ParamText,
                    ' so a blank cell stays NULL.
                    cmd.Parameters("@p_" & f).Value = ParamText(dt.Item(f).ToString)
                Next
                cmd.ExecuteNonQuery()
            Next
            sqltrans.Commit()
            MsgBox("บันทึกข้อมูลเรียบร้อยแล้ว")
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
    End Sub

    Private Sub PRP02_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRP02.Enabled = True
    End Sub

    Private Sub PRP02_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "[PRP02] กรอกลาหยุด ล่วงเวลา เงินหัก"
        sqlconn.ConnectionString = GetSqlConnString()
    End Sub

    Private Sub BtnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLoad.Click
        If TbxPAY_DATE.Text.Trim = "" Then
            MsgBox("กรุณากรอกวันที่จ่าย")
            TbxPAY_DATE.Focus()
        Else
            LoadDetail()
        End If
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        If TbxPAY_DATE.Text.Trim = "" Then
            MsgBox("กรุณากรอกวันที่จ่าย ก่อนสั่งบันทึก")
            TbxPAY_DATE.Focus()
        Else
            SaveData()
            LoadDetail()
        End If
    End Sub

    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        ClearControl()
    End Sub
End Class
