Imports System.Data.SqlClient

''' <summary>
''' Base form for the bonus tax runs. A pay date and pay type go to PRP03B_PROC001 after a Yes, and
''' the returned count is shown. Subclasses call FixPayType from their constructors to preset and
''' hide the type. They also override EnableLink, so the shared closing handler turns on their own
''' menu item.
''' </summary>
Public Class PRP03B
    ' Tax of the bonus rows of a pay date and pay type (PRP03B_PROC001, see the schema). PRP03C and PRP03D are
    ' this screen with the pay type fixed.
    Protected Sub FixPayType(ByVal payType As String, ByVal caption As String)
        ' When a subclass constructor calls this, the base constructor has already built the
        ' controls, so the boxes and labels exist.
        TbxPAY_TYPE.Text = payType
        TbxPAY_TYPE.Visible = False
        LabelControl2.Visible = False
        GroupControl1.Text = caption
        Me.Text = caption
    End Sub

    ''' <summary>
    ''' Each subclass overrides this; the base version serves PRP03B when it is opened by itself.
    ''' </summary>
    Protected Overridable Sub EnableLink()
        MainMenu.NavPRP03B.Enabled = True
    End Sub

    Private Sub PRP03B_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Virtual dispatch picks the override of the actual form, so PRP03C and PRP03D re-enable
        ' their own items.
        EnableLink()
    End Sub

    Private Sub PRP03B_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        sqlconn.ConnectionString = GetSqlConnString()
    End Sub

    Private Sub BtnProcess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnProcess.Click
        If TbxPAY_DATE.Text.Trim = "" Then
            MsgBox("กรุณาระบุงวดวันที่จ่ายเงิน")
            TbxPAY_DATE.Focus()
            Return
        End If
        ' Only blankness is checked here. Any other typed text goes to the procedure as typed.
        If TbxPAY_TYPE.Text.Trim = "" Then
            MsgBox("กรุณาระบุประเภท 1, 2 หรือ 3")
            TbxPAY_TYPE.Focus()
            Return
        End If
        If MsgBox("ต้องการคำนวณภาษีของงวดนี้ใช่หรือไม่?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Return
        Try
            sqlconn.Open()
            Dim cmd As SqlCommand = sqlconn.CreateCommand
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "[PRP03B_PROC001]"
            cmd.Parameters.AddWithValue("@p_PAY_DATE", ThDate2DBDate(TbxPAY_DATE.Text))
            ' For PRP03C and PRP03D this is the hidden preset value.
            cmd.Parameters.AddWithValue("@p_PAY_TYPE", TbxPAY_TYPE.Text.Trim)
            cmd.Parameters.AddWithValue("@p_USER_ID", LoginUser)
            ' The procedure's last SELECT counts the rows it wrote.
            MsgBox("ประมวลผลเรียบร้อยแล้ว " & cmd.ExecuteScalar().ToString & " รายการ")
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
    End Sub
End Class
