Public Class PRR05
#Region "บอกว่า Report ไหน กำลังแสดงอยู่"
    Private Sub PRR05_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Turns the PRR05 menu entry back on when this form closes, so the report can be opened
        ' again.
        MainMenu.NavPRR05.Enabled = True 'enable ปุ่ม Report ในเมนู กลับมาเมื่อปิด form
    End Sub
#End Region

#Region "Load Report"
    Private Sub PRR05_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim h1 As Hashtable = New Hashtable ' สำหรับเลือกว่าจะเอา Subtitle ของหัว report ตรงไหน
        Dim dt As DataTable = ReportViewer1.InitParameterTable("PRR05") ' รับ Parameter Table ของ Report ชื่อ PRR05 จาก ReportViewer1
        Me.Text = "PRR05 พิมพ์รายงานการนำเงินเข้า ATM " 'Text ของ form เป็น ชื่อ Report
        Dim report As PRR05_Report = New PRR05_Report
        ' h1 is passed with no entries added.
        ReportViewer1.InitReport(dt, report, "PRR05", h1)
    End Sub
#End Region

End Class
