Imports System.Data.SqlClient

Public Class PRP09
    ' The rows of a bonus pay date and pay type (made by PRP18): TOTAL_INC is edited in the grid; PRP03B taxes them.
    Private Sub ClearControl()
        ' Empties every table of DataSet1, so the grid starts empty until Load is pressed.
        DataSet1.Clear()
    End Sub

    Private Sub LoadDetail()
        Try
            ' The adapter opens and closes the connection itself when Fill finds it closed, so
            ' this method has no Open or Close.
            Dim daddet As New SqlDataAdapter
            daddet.SelectCommand = sqlconn.CreateCommand
            ' The LEFT JOIN keeps pay rows whose PCODE has no employee row, with an empty PNAME;
            ' style 20 of CONVERT reads the date as yyyy-mm-dd hh:mi:ss text.
            daddet.SelectCommand.CommandText = " select S.PCODE, E.PNAME, S.SALARY, S.TOTAL_INC " & _
                                               " from CS_PERIOD_SALARY S LEFT JOIN CS_EMPLOYEE E ON S.PCODE = E.PCODE " & _
                                               " where S.PAY_DATE = CONVERT(DATETIME, @PAY_DATE, 20) and S.PAY_TYPE = @PAY_TYPE " & _
                                               " order by S.PCODE "
            daddet.SelectCommand.Parameters.AddWithValue("@PAY_DATE", ThDate2DBDate(TbxPAY_DATE.Text))
            daddet.SelectCommand.Parameters.AddWithValue("@PAY_TYPE", TbxPAY_TYPE.Text.Trim)
            ' Fill adds to the rows already in the table, so the table is cleared first to drop
            ' the rows of an earlier key.
            DataTable1.Clear()
            daddet.Fill(DataTable1)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Both keys only have to be non-blank; the pay type's text is not compared with 1, 2 or 3.
    ''' </summary>
    Private Function ValidateKeys() As Boolean
        If TbxPAY_DATE.Text.Trim = "" Then
            MsgBox("กรุณาระบุงวดวันที่จ่ายเงิน")
            TbxPAY_DATE.Focus()
            Return False
        End If
        If TbxPAY_TYPE.Text.Trim = "" Then
            MsgBox("กรุณาระบุประเภท 1, 2 หรือ 3")
            TbxPAY_TYPE.Focus()
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Each grid row is sent through PRP09_PROC001 as a separate call, so when a call fails, the
    ''' rows before it stay saved and the rest are not sent.
    ''' </summary>
    Private Sub SaveData()
        Try
            sqlconn.Open()
            Dim cmd As SqlCommand = sqlconn.CreateCommand
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "[PRP09_PROC001]"
            cmd.Parameters.AddWithValue("@p_PAY_DATE", ThDate2DBDate(TbxPAY_DATE.Text))
            cmd.Parameters.AddWithValue("@p_PAY_TYPE", TbxPAY_TYPE.Text.Trim)
            ' PCODE and TOTAL_INC are declared once as varchar parameters and reused; only their
            ' values change for each row.
            cmd.Parameters.Add("@p_PCODE", SqlDbType.VarChar, 255)
            cmd.Parameters.Add("@p_TOTAL_INC", SqlDbType.VarChar, 255)
            cmd.Parameters.AddWithValue("@p_USER_ID", LoginUser)
            For Each dt As DataRow In DataTable1.Rows
                ' The PCODE as loaded identifies the row; only TOTAL_INC is taken from the grid's
                ' edits.
                cmd.Parameters("@p_PCODE").Value = dt.Item("PCODE")
                ' A DBNull TOTAL_INC gives "" through ToString before ParamText sees it.
                cmd.Parameters("@p_TOTAL_INC").Value = ParamText(dt.Item("TOTAL_INC").ToString)
                cmd.ExecuteNonQuery()
            Next
            MsgBox("บันทึกข้อมูลเรียบร้อยแล้ว")
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
    End Sub

    Private Sub PRP09_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRP09.Enabled = True
    End Sub

    Private Sub PRP09_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        sqlconn.ConnectionString = GetSqlConnString()
        ' The grid starts empty; rows come only from BtnLoad_Click.
        ClearControl()
    End Sub

    Private Sub BtnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLoad.Click
        ' Invalid keys stop the load, so the grid keeps its current rows.
        If ValidateKeys() Then LoadDetail()
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        If ValidateKeys() Then
            SaveData()
            ' The reload shows what the procedure stored for the same keys.
            LoadDetail()
        End If
    End Sub

    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        ' Clears only the grid, not the key boxes.
        ClearControl()
    End Sub
End Class
