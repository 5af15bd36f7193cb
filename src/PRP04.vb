Imports System.Data.SqlClient

''' <summary>
''' Grid correction of the period wage rows of a pay date after calculation. LoadDetail loads every
''' pay-type-0 CS_PERIOD_SALARY row of the date. A column-changing handler keeps locked rows as
''' stored. SaveData sends the Amounts columns of each row to PRP04_PROC001 in one transaction, and
''' Save reloads.
''' </summary>
Public Class PRP04
    ''' <summary>
    ''' WithEvents makes the Handles clause follow the field. When LoadDetail assigns a new table,
    ''' the ColumnChanging handler moves to it.
    ''' </summary>
    Private WithEvents DataTable1 As New DataTable
    ''' <summary>
    ''' Only these columns are sent. NET_INC, PNAME and LOCK_FLAG are loaded for display and for the
    ''' lock test.
    ''' </summary>
    Private ReadOnly Amounts() As String = {"OT_INC", "OT_PLUS_INC", "MB_INC", "TOTAL_INC", "EXP1", "EXP7", "EXP9", "TAX"}

    Private Sub ClearControl()
        DataTable1.Clear()
    End Sub

    Private Sub LoadDetail()
        Try
            Dim da As New SqlDataAdapter
            da.SelectCommand = sqlconn.CreateCommand
            ' Rows start from CS_PERIOD_SALARY, so only employees with a row for the date appear.
            ' The LEFT JOIN keeps a row whose code has no CS_EMPLOYEE record, with a blank name.
            da.SelectCommand.CommandText = " SELECT S.PCODE, E.PNAME, S.OT_INC, S.OT_PLUS_INC, S.MB_INC, S.TOTAL_INC, S.EXP1, S.EXP7, " & _
                                           "   S.EXP9, S.TAX, S.NET_INC, S.LOCK_FLAG " & _
                                           " FROM CS_PERIOD_SALARY S LEFT JOIN CS_EMPLOYEE E ON S.PCODE = E.PCODE " & _
                                           " WHERE S.PAY_TYPE = '0' AND S.PAY_DATE = CONVERT(DATETIME, @PAY_DATE, 20) ORDER BY S.PCODE "
            da.SelectCommand.Parameters.AddWithValue("@PAY_DATE", ThDate2DBDate(TbxPAY_DATE.Text))
            DataTable1 = New DataTable
            ' Fill opens and closes sqlconn itself.
            da.Fill(DataTable1)
            GridControl1.DataSource = DataTable1
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>A locked row is read-only: an edit of it keeps the stored value.</summary>
    Private Sub DataTable1_ColumnChanging(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs) Handles DataTable1.ColumnChanging
        ' Detached rows are skipped because they have no current value to read back. Example: a
        ' row with LOCK_FLAG "*" and TAX 100 gets 150 typed; ProposedValue is set back to 100, so
        ' the cell keeps 100. A NULL flag reads as "" and the edit stands. The test covers
        ' LOCK_FLAG too, so a locked row cannot be unlocked in the grid.
        If e.Row.RowState <> DataRowState.Detached AndAlso e.Row("LOCK_FLAG").ToString = "*" Then e.ProposedValue = e.Row(e.Column)
    End Sub

    Private Sub SaveData()
        Dim sqltrans As SqlTransaction = Nothing
        Try
            sqlconn.Open()
            ' Commit follows the last row. If any row throws, Close in Finally leaves the
            ' transaction uncommitted, and SQL Server rolls back the rows already sent.
            sqltrans = sqlconn.BeginTransaction
            Dim cmd As SqlCommand = sqlconn.CreateCommand
            cmd.Transaction = sqltrans
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "[PRP04_PROC001]"
            cmd.Parameters.AddWithValue("@p_PAY_DATE", ThDate2DBDate(TbxPAY_DATE.Text))
            cmd.Parameters.Add("@p_PCODE", SqlDbType.VarChar, 255)
            For Each f As String In Amounts
                cmd.Parameters.Add("@p_" & f, SqlDbType.VarChar, 255)
            Next
            cmd.Parameters.AddWithValue("@p_USER_ID", LoginUser)
            ' The procedure recomputes NET_INC of each row and leaves locked rows alone.
            For Each dt As DataRow In DataTable1.Rows
                ' Every loaded row is sent, locked ones included.
                cmd.Parameters("@p_PCODE").Value = dt.Item("PCODE")
                For Each f As String In Amounts
                    ' A NULL cell turns into "" and then DBNull, so an empty amount goes as NULL.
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

    Private Sub PRP04_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRP04.Enabled = True
    End Sub

    Private Sub PRP04_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "[PRP04] แก้ไขข้อมูลค่าแรง หลังคำนวณ"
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
            ' The reload shows the NET_INC values recomputed by the procedure.
            LoadDetail()
        End If
    End Sub

    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        ClearControl()
    End Sub
End Class
