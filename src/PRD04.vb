' Edits the stored settings in CS_MASTER. On load, the form sets the connection string, blanks the
' four text boxes and fills them from the first row read. Save stops at the first empty box;
' otherwise it writes all four values and reloads them. Each database call opens and closes the
' shared sqlconn itself.
Imports System.Data.SqlClient

Public Class PRD04

    Private Sub ClearControl()
        TbxRDID.Text = ""
        TbxSSOID.Text = ""
        TbxSWP.Text = ""
        TbxMVAMT.Text = ""
    End Sub
    Private Sub LoadDetail()
        Try
            sqlconn.Open()
            Dim cmd As SqlCommand = sqlconn.CreateCommand
            ' With no WHERE or ORDER BY, only the first row returned is shown; if the table is
            ' empty, the boxes keep their current text.
            cmd.CommandText = "SELECT [EP_NAME_ENG], [EP_NAME_THAI], [SW_ID], [SW_PERCENT], [TAX_ID], [MB_AMT], [USE_FLAG] FROM [CS_MASTER]"
            Dim reader As SqlDataReader = cmd.ExecuteReader

            If reader.Read Then
                TbxSSOID.Text = reader.Item("SW_ID").ToString
                TbxSWP.Text = reader.Item("SW_PERCENT").ToString
                TbxRDID.Text = reader.Item("TAX_ID").ToString
                TbxMVAMT.Text = reader.Item("MB_AMT").ToString
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Closing here also ends the open reader and leaves sqlconn closed for the next Open,
            ' even after an error.
            sqlconn.Close()
        End Try
    End Sub
    Private Sub SaveData()
        Try
            sqlconn.Open()
            Dim cmd As SqlCommand = sqlconn.CreateCommand
            cmd.CommandType = CommandType.Text
            ' Without a WHERE clause, every row of CS_MASTER receives these same four values.
            cmd.CommandText = " UPDATE [CS_MASTER] " &
                            " SET [SW_ID]=@SW_ID " &
                            "    , [SW_PERCENT]=@SWP " &
                            "    , [TAX_ID]=@TAXID " &
                            "    , [MB_AMT] = @MB_AMT "
            ' The values go in as trimmed strings, so any conversion to the column types happens
            ' on the server; a failed conversion appears in the message box.
            cmd.Parameters.AddWithValue("@SW_ID", TbxSSOID.Text.Trim)
            cmd.Parameters.AddWithValue("@SWP", TbxSWP.Text.Trim)
            cmd.Parameters.AddWithValue("@TAXID", TbxRDID.Text.Trim)
            cmd.Parameters.AddWithValue("@MB_AMT", TbxMVAMT.Text.Trim)

            cmd.ExecuteNonQuery()
            MsgBox("บันทึกข้อมูลเรียบร้อยแล้ว")

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try

    End Sub

    Private Sub PRD04_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Re-enables NavPRD04 on MainMenu so this form can be opened again.
        MainMenu.NavPRD04.Enabled = True
    End Sub

    Private Sub PRD04_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        sqlconn.ConnectionString = GetSqlConnString()
        ClearControl()
        LoadDetail()
    End Sub
    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        ClearControl()
    End Sub
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        ' These checks use the untrimmed text, so a box holding only spaces passes but is saved as
        ' an empty string.
        If TbxSSOID.Text = "" Then
            MessageBox.Show("Please input [SSO ID]", "Error!", MessageBoxButtons.OK)
            Return
        ElseIf TbxRDID.Text = "" Then
            MessageBox.Show("Please input [TAX ID]", "Error!", MessageBoxButtons.OK)
            Return
        ElseIf TbxSWP.Text = "" Then
            MessageBox.Show("Please input [SSO PERCENT]", "Error!", MessageBoxButtons.OK)
            Return
        ElseIf TbxMVAMT.Text = "" Then
            MessageBox.Show("Please input [เบี้ยขยัน]", "Error!", MessageBoxButtons.OK)
            Return
        Else
            SaveData()
            ' Reloading shows what the table now holds, including after a failed update.
            LoadDetail()
        End If
    End Sub

    Private Sub BtnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLoad.Click
        LoadDetail()
    End Sub

End Class
