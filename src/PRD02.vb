Imports System.Data.SqlClient

Public Class PRD02
    ''' <summary>
    ''' A name added here needs all three matches: the column, the box and the parameter. Otherwise
    ''' clearing, loading or saving fails.
    ''' </summary>
    Private ReadOnly Fields() As String = {"SALARY", "LEAVE_DAY", "OT_HOUR", "OT_INC", "OT_PLUS_INC", "MB_INC", "TOTAL_INC", "EXP1", "EXP7", "EXP9", "TAX", "NET_INC"}

    Private Function FieldBox(ByVal f As String) As DevExpress.XtraEditors.TextEdit
        ' The Controls indexer finds a control by Name among PanelControl1's direct children only.
        ' With no such control, CType gives Nothing and setting Text throws
        ' NullReferenceException.
        Return CType(PanelControl1.Controls("Tbx" & f), DevExpress.XtraEditors.TextEdit)
    End Function

    Private Sub ClearControl()
        For Each f As String In Fields
            FieldBox(f).Text = ""
        Next
        ' Save is turned on here, not off. A code and date with no stored row can therefore still
        ' have values typed in and sent to the procedure.
        BtnSave.Enabled = True
    End Sub

    ''' <summary>The employee's salary row of the pay date; a locked row cannot be saved.</summary>
    Private Sub LoadDetail()
        ' Clearing first means a date with no row shows blank boxes rather than the previous
        ' employee's figures.
        ClearControl()
        Try
            sqlconn.Open()
            Dim cmd As SqlCommand = sqlconn.CreateCommand
            cmd.CommandText = " SELECT SALARY, LEAVE_DAY, OT_HOUR, OT_INC, OT_PLUS_INC, MB_INC, TOTAL_INC, EXP1, EXP7, EXP9, TAX, NET_INC, LOCK_FLAG " & _
                              " FROM CS_PERIOD_SALARY WHERE PCODE = @PCODE AND PAY_TYPE = '0' AND PAY_DATE = CONVERT(DATETIME, @PAY_DATE, 20) "
            cmd.Parameters.AddWithValue("@PCODE", TbxPCODE.Text.Trim)
            ' ThDate2DBDate turns the dd/mm/yyyy box text into yyyy-mm-dd, which CONVERT style 20
            ' reads. Text that is not a date throws FormatException, which the Catch shows.
            cmd.Parameters.AddWithValue("@PAY_DATE", ThDate2DBDate(TbxPAY_DATE.Text))
            Dim reader As SqlDataReader = cmd.ExecuteReader
            If reader.Read Then
                For Each f As String In Fields
                    FieldBox(f).Text = reader(f).ToString
                Next
                ' A NULL LOCK_FLAG reads as an empty string, so only the exact mark "*" disables
                ' Save.
                BtnSave.Enabled = reader("LOCK_FLAG").ToString <> "*"
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
    End Sub

    Private Function ValidateInput() As Boolean
        If TbxPCODE.Text.Trim = "" Then
            MsgBox("กรุณากรอกรหัสพนักงาน ก่อนสั่งบันทึก")
            TbxPCODE.Focus()
            Return False
        ElseIf TbxPAY_DATE.Text.Trim = "" Then
            MsgBox("กรุณากรอกวันที่จ่าย ก่อนสั่งบันทึก")
            TbxPAY_DATE.Focus()
            Return False
        End If
        Return True
    End Function

    Private Sub SaveData()
        Try
            sqlconn.Open()
            Dim cmd As SqlCommand = sqlconn.CreateCommand
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "[PRD02_PROC001]"
            cmd.Parameters.AddWithValue("@p_PCODE", TbxPCODE.Text.Trim)
            cmd.Parameters.AddWithValue("@p_PAY_DATE", ThDate2DBDate(TbxPAY_DATE.Text))
            For Each f As String In Fields
                ' Parameter names are built from the same list, so they follow the Fields order.
                ' An empty box goes as NULL through ParamText.
                cmd.Parameters.AddWithValue("@p_" & f, ParamText(FieldBox(f).Text))
            Next
            cmd.Parameters.AddWithValue("@p_USER_ID", LoginUser)
            cmd.ExecuteNonQuery()
            MsgBox("บันทึกข้อมูลเรียบร้อยแล้ว")
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
    End Sub

    Private Sub PRD02_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRD02.Enabled = True
    End Sub

    Private Sub PRD02_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "[PRD02] ปรับปรุงแฟ้มการจ่ายค่าแรง ปจง."
        sqlconn.ConnectionString = GetSqlConnString()
        TbxPCODE.PopUpTextBox.BackColor = Color.Azure
        TbxPCODE.InitControl(sqlconn, "PCODE", "PCODE, PNAME", "CS_EMPLOYEE")
    End Sub

    Private Sub BtnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLoad.Click
        If ValidateInput() Then LoadDetail()
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        If ValidateInput() Then
            SaveData()
            ' The reload shows what the procedure stored, along with the current lock state.
            LoadDetail()
        End If
    End Sub

    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        ' Only the amount boxes are cleared. Code and pay date stay, and Save is turned back on.
        ClearControl()
    End Sub
End Class
