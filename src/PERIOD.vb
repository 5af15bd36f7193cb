' Edits the CS_PERIOD rows for one year. LoadDetail fills DataTable1 with the rows for the year in
' TbxYEAR, and SaveData writes the whole table back by deleting and reinserting that year inside
' one transaction. The load handler must set the connection string and the PAY_TYPE lookup before
' the first load. Leaving the year box reloads the table, and so does saving. Both methods share
' sqlconn.
Imports System.Data.SqlClient
Public Class PERIOD
    Private Sub ClearControl()
        TbxUpdateUser.Text = ""
        TbxUpdateTime.Text = ""
        DataSet1.Clear()
    End Sub

    Private Sub LoadDetail()
        Try
            Dim daddet As New SqlDataAdapter
            daddet.SelectCommand = sqlconn.CreateCommand
            ' PAY_DATE is returned as dd/mm/yyyy text (style 103), which is the text form SaveData
            ' later converts back before inserting.
            daddet.SelectCommand.CommandText = " select PAY_TYPE, convert(varchar(10),PAY_DATE,103) PAY_DATE  " & vbTab & _
                                                    ", REMAIN, [MONTH], [YEAR], [USER_ID], UPDATE_TIME " & _
                                                    " from CS_PERIOD " & _
                                                    " where [YEAR] = @YEAR " & _
                                                    " order by MONTH "

            daddet.SelectCommand.Parameters.AddWithValue("@YEAR", TbxYEAR.Text.Trim)
            DataTable1.Clear()
            ' Fill opens the closed sqlconn itself and closes it again, so no explicit Open is
            ' needed here.
            daddet.Fill(DataTable1)
            If (DataTable1.Rows.Count = 0) Then
                ' A year with no stored rows gets twelve blank rows to fill in, and the update
                ' user and time stay cleared.
                For i As Integer = 1 To 12
                    Dim dt1 As DataRow = DataTable1.NewRow
                    DataTable1.Rows.Add(dt1)
                Next
            Else
                ' Audit fields are taken from the first row only, as a save stamps every row of a
                ' year together.
                TbxUpdateUser.Text = DataTable1.Rows(0).Item("USER_ID").ToString
                TbxUpdateTime.Text = DataTable1.Rows(0).Item("UPDATE_TIME").ToString
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Function ValidateSave() As Boolean
        If TbxYEAR.Text = "" Then
            MsgBox("กรุณากรอกปี ก่อนสั่งบันทึก")
            TbxYEAR.Focus()
            Return False
        End If
        Return True
    End Function
    Private Sub SaveData()
        Dim cmddel As SqlCommand
        Dim cmdins As SqlCommand
        Dim sqltrans As SqlTransaction
        Dim dt As DataRow

        Try
            sqlconn.Open()
            sqltrans = sqlconn.BeginTransaction

            cmddel = sqlconn.CreateCommand
            cmddel.Connection = sqlconn
            cmddel.Transaction = sqltrans
            cmddel.CommandText = "delete CS_PERIOD where [YEAR] = @YEAR"
            cmddel.Parameters.AddWithValue("@YEAR", TbxYEAR.Text.Trim)
            ' Removing the year first makes the save a full replace, so rows removed from the
            ' table also disappear from the database.
            cmddel.ExecuteNonQuery()

            cmdins = sqlconn.CreateCommand
            cmdins.Connection = sqlconn
            cmdins.Transaction = sqltrans
            cmdins.CommandType = CommandType.StoredProcedure
            cmdins.CommandText = "[PERIOD_PROC001]"
            cmdins.Parameters.AddWithValue("@p_YEAR", TbxYEAR.Text.Trim)
            ' Parameters are created once and only their values change per row inside the loop.
            cmdins.Parameters.Add("@p_PAY_TYPE", SqlDbType.VarChar, 255)
            cmdins.Parameters.Add("@p_PAY_DATE", SqlDbType.VarChar, 255)
            cmdins.Parameters.Add("@p_REMAIN", SqlDbType.VarChar, 255)
            cmdins.Parameters.AddWithValue("@p_USER_ID", Configuration.LoginUser)
            For Each dt In DataTable1.Rows
                ' Deleted rows are skipped because reading their items would throw.
                If dt.RowState <> DataRowState.Deleted Then
                    cmdins.Parameters("@p_PAY_TYPE").Value = dt.Item("PAY_TYPE")
                    ' An empty date is sent as NULL; otherwise the dd/mm/yyyy text is passed
                    ' through DateFunction.ThDate2DBDate.
                    cmdins.Parameters("@p_PAY_DATE").Value = IIf(dt.Item("PAY_DATE").ToString = "", DBNull.Value, DateFunction.ThDate2DBDate(dt.Item("PAY_DATE").ToString))
                    cmdins.Parameters("@p_REMAIN").Value = dt.Item("REMAIN")
                    cmdins.ExecuteNonQuery()
                End If
            Next

            ' Commit runs only after every insert succeeded; an exception skips it, so the delete
            ' is never committed alone.
            sqltrans.Commit()
            MsgBox("บันทึกข้อมูลเรียบร้อยแล้ว")

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
    End Sub

    Private Sub PERIOD_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        My.Forms.MainMenu.NavPERIOD.Enabled = True
    End Sub

    Private Sub PERIOD_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        sqlconn.ConnectionString = Configuration.GetSqlConnString
        ClearControl()
        ' Defaults the year to the current one so the first load shows this year's periods.
        TbxYEAR.Text = Date.Now.Year.ToString
        Try

            Dim Data As New DataTable()
            Data.Columns.Add("PAY_TYPE")
            Data.Columns.Add("TYPE_NAME")
            ' The PAY_TYPE codes "0" to "3" are the values stored in rows, while TYPE_NAME is what
            ' is shown.
            Data.Rows.Add(New String() {"0", "เงินเดือน"})
            Data.Rows.Add(New String() {"1", "BONUS"})
            Data.Rows.Add(New String() {"2", "เงินรางวัล"})
            Data.Rows.Add(New String() {"3", "เงินพิเศษ"})
            ResType.DataSource = Data
            ResType.DisplayMember = "TYPE_NAME"
            ResType.ValueMember = "PAY_TYPE"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        LoadDetail()
    End Sub

    Private Sub TbxYEAR_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxYEAR.Leave
        If TbxYEAR.Text <> "" Then
            ClearControl()
            LoadDetail()
        End If
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        If ValidateSave() Then
            SaveData()
            ' Reloads even when the save failed, showing what the database actually holds.
            LoadDetail()
        End If
    End Sub

    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        ClearControl()
    End Sub
End Class
