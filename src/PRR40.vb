''' <summary>
''' On load, fetches the PRR40 parameter table from ReportViewer1 and passes it, a new PRR40_Report
''' and an empty Hashtable to InitReport; closing sets MainMenu.NavPRR40.Enabled to True.
''' </summary>
Public Class PRR40

    Private Sub PRR40_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRR40.Enabled = True
    End Sub

    Private Sub PRR40_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt_param As DataTable = ReportViewer1.InitParameterTable("PRR40")
        Me.Text = "PRR40 LIST ข้อมูลเงินประกันสังคม "
        Dim param As New Hashtable
        Dim rpt As New PRR40_Report
        ReportViewer1.InitReport(dt_param, rpt, "PRR40", param)
    End Sub
End Class
