''' <summary>
''' On load, builds the SWR03 parameter table through ReportViewer1, then hands it, a new
''' SWR03_Report and an empty Hashtable to InitReport; closing the form sets
''' MainMenu.NavSWR03.Enabled to True.
''' </summary>
Public Class SWR03

    Private Sub SWR03_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavSWR03.Enabled = True
    End Sub

    Private Sub SWR03_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt_param As DataTable = ReportViewer1.InitParameterTable("SWR03")
        Me.Text = "SWR03 พิมพ์ตรวจสอบข้อมูล สปส. "
        Dim param As New Hashtable
        Dim rpt As New SWR03_Report
        ReportViewer1.InitReport(dt_param, rpt, "SWR03", param)
    End Sub
End Class
