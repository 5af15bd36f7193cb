Imports System.Data.SqlClient

''' <summary>
''' The form edits the whole CS_GRADE table as a grid and saves it by replacing every stored row.
''' </summary>
Public Class PRP15B
    ''' <summary>The grades in CS_GRADE, then blank rows for new grades (the grid adds no rows of its own).</summary>
    Private Sub LoadDetail()
        Try
            Dim da As New SqlDataAdapter
            da.SelectCommand = sqlconn.CreateCommand
            ' Grades come back sorted by GRADE.
            da.SelectCommand.CommandText = " select GRADE, INCREMENT from CS_GRADE order by GRADE "
            ' The table is cleared first, because Fill appends otherwise.
            DataTable1.Clear()
            da.Fill(DataTable1)
            ' Each load appends five empty rows with DBNull values; SaveData ignores any of them
            ' left without a grade.
            For i As Integer = 1 To 5
                DataTable1.Rows.Add(DataTable1.NewRow)
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>Replaces the table's rows with the grid's rows that have a grade, in one transaction.</summary>
    Private Sub SaveData()
        ' The delete and all inserts share one transaction, so a failure rolls back on Close and
        ' the old grades stay.
        Dim sqltrans As SqlTransaction
        Try
            sqlconn.Open()
            sqltrans = sqlconn.BeginTransaction
            Dim cmddel As SqlCommand = sqlconn.CreateCommand
            cmddel.Transaction = sqltrans
            ' Every stored grade is deleted first, so a grade cleared or deleted in the grid is
            ' gone after the save.
            cmddel.CommandText = "delete CS_GRADE"
            cmddel.ExecuteNonQuery()

            Dim cmd As SqlCommand = sqlconn.CreateCommand
            cmd.Transaction = sqltrans
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "[PRP15B_PROC001]"
            cmd.Parameters.Add("@p_GRADE", SqlDbType.VarChar, 255)
            cmd.Parameters.Add("@p_INCREMENT", SqlDbType.VarChar, 255)
            cmd.Parameters.AddWithValue("@p_USER_ID", LoginUser)
            For Each dt As DataRow In DataTable1.Rows
                ' Deleted rows and rows with a blank grade, such as the unused empty rows, are not
                ' sent.
                If dt.RowState <> DataRowState.Deleted AndAlso dt.Item("GRADE").ToString.Trim <> "" Then
                    ' The grade is trimmed, so " A" is stored as "A".
                    cmd.Parameters("@p_GRADE").Value = dt.Item("GRADE").ToString.Trim
                    cmd.Parameters("@p_INCREMENT").Value = ParamText(dt.Item("INCREMENT").ToString)
                    cmd.ExecuteNonQuery()
                End If
            Next
            ' The changes become visible only when Commit runs, after every row has been written.
            sqltrans.Commit()
            MsgBox("บันทึกข้อมูลเรียบร้อยแล้ว")
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
    End Sub

    Private Sub PRP15B_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRP15B.Enabled = True
    End Sub

    Private Sub PRP15B_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        sqlconn.ConnectionString = GetSqlConnString()
        LoadDetail()
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        ' SaveData handles its own errors, so the reload after it always runs and shows the stored
        ' grades with five new empty rows.
        SaveData()
        LoadDetail()
    End Sub

    ''' <summary>Drops the unsaved edits: the grid shows the stored grades again.</summary>
    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        LoadDetail()
    End Sub
End Class
