Imports System.Data.SqlClient

''' <summary>
''' The form edits each employee's grade and increments for one year and saves every row in one
''' transaction.
''' </summary>
Public Class PRP15
    ' The year the grid shows: leaving the year box reloads only when it names another year, so that
    ' entering the grid (which leaves the year box) keeps the edits.
    Private LoadedYear As String = ""

    Private Sub ClearControl()
        ' Clears every table of DataSet1; BtnClear_Click also resets LoadedYear.
        DataSet1.Clear()
    End Sub

    ''' <summary>The year's CS_END_YEAR rows with the employee's name, by PCODE.</summary>
    Private Sub LoadDetail()
        Try
            ' The adapter opens and closes the closed connection itself around Fill.
            Dim da As New SqlDataAdapter
            da.SelectCommand = sqlconn.CreateCommand
            ' The comma join lists only CS_END_YEAR rows that have a matching employee row.
            da.SelectCommand.CommandText = " select E.PCODE, M.PNAME, E.OLD_SALARY, E.GRADE, E.INCREMENT, E.EXTRA_INCREMENT " & _
                                           " from CS_END_YEAR E, CS_EMPLOYEE M " & _
                                           " where E.PCODE = M.PCODE and E.[YEAR] = @YEAR " & _
                                           " order by E.PCODE "
            da.SelectCommand.Parameters.AddWithValue("@YEAR", TbxYEAR.Text.Trim)
            ' The table is cleared before Fill, because Fill otherwise appends to the rows of the
            ' previous year.
            DataTable1.Clear()
            da.Fill(DataTable1)
            ' LoadedYear changes only after a successful Fill, so a failed load leaves it
            ' unchanged and a later leave of the year box tries the load again.
            LoadedYear = TbxYEAR.Text.Trim
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The only rule before saving is a non-blank year.
    ''' </summary>
    Private Function ValidateSave() As Boolean
        If TbxYEAR.Text.Trim = "" Then
            MsgBox("กรุณากรอกปี ก่อนสั่งบันทึก")
            TbxYEAR.Focus()
            Return False
        End If
        Return True
    End Function

    ''' <summary>Every grid row through PRP15_PROC001, in one transaction.</summary>
    Private Sub SaveData()
        ' All rows are written in one transaction: if any call throws, Commit is skipped and Close
        ' in Finally rolls back the rows already sent.
        Dim sqltrans As SqlTransaction
        Try
            sqlconn.Open()
            sqltrans = sqlconn.BeginTransaction
            Dim cmd As SqlCommand = sqlconn.CreateCommand
            ' Each command on a connection with an open transaction must carry that transaction,
            ' or SqlClient refuses to run it.
            cmd.Transaction = sqltrans
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "[PRP15_PROC001]"
            cmd.Parameters.AddWithValue("@p_YEAR", TbxYEAR.Text.Trim)
            ' The row parameters are declared once, and each row only sets their values.
            cmd.Parameters.Add("@p_PCODE", SqlDbType.VarChar, 255)
            cmd.Parameters.Add("@p_GRADE", SqlDbType.VarChar, 255)
            cmd.Parameters.Add("@p_INCREMENT", SqlDbType.VarChar, 255)
            cmd.Parameters.Add("@p_EXTRA_INCREMENT", SqlDbType.VarChar, 255)
            cmd.Parameters.AddWithValue("@p_USER_ID", LoginUser)
            For Each dt As DataRow In DataTable1.Rows
                ' Rows deleted in the grid are skipped, because their current values can't be
                ' read; no delete is sent for them.
                If dt.RowState <> DataRowState.Deleted Then
                    cmd.Parameters("@p_PCODE").Value = dt.Item("PCODE")
                    ' GRADE and the two increments go through ParamText; OLD_SALARY and PNAME are
                    ' only shown and never sent.
                    cmd.Parameters("@p_GRADE").Value = ParamText(dt.Item("GRADE").ToString)
                    cmd.Parameters("@p_INCREMENT").Value = ParamText(dt.Item("INCREMENT").ToString)
                    cmd.Parameters("@p_EXTRA_INCREMENT").Value = ParamText(dt.Item("EXTRA_INCREMENT").ToString)
                    cmd.ExecuteNonQuery()
                End If
            Next
            ' Commit runs only after every row has succeeded.
            sqltrans.Commit()
            MsgBox("บันทึกข้อมูลเรียบร้อยแล้ว")
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
    End Sub

    Private Sub PRP15_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRP15.Enabled = True
    End Sub

    Private Sub PRP15_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        sqlconn.ConnectionString = GetSqlConnString()
        TbxYEAR.Text = Date.Now.Year.ToString
        ' The current year's rows are shown when the form opens, and LoadedYear is set to that
        ' year.
        LoadDetail()
    End Sub

    Private Sub TbxYEAR_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxYEAR.Leave
        If TbxYEAR.Text.Trim <> "" AndAlso TbxYEAR.Text.Trim <> LoadedYear Then LoadDetail()
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        If ValidateSave() Then
            SaveData()
            ' The reload shows the stored values after the save.
            LoadDetail()
        End If
    End Sub

    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        ClearControl()
        ' Resetting LoadedYear makes the next leave of the year box reload, even for the same
        ' year.
        LoadedYear = ""
    End Sub
End Class
