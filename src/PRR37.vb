''' <summary>
''' Shows the PRR37 report: on load it gets the "PRR37" parameter table from ReportViewer1, then
''' hands it, a new PRR37_Report and an empty Hashtable to InitReport; closing sets
''' MainMenu.NavPRR37.Enabled to True.
''' </summary>
Public Class PRR37

    Private Sub PRR37_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRR37.Enabled = True
    End Sub

    Private Sub PRR37_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim tb As DataTable
        Dim rpt As PRR37_Report
        tb = ReportViewer1.InitParameterTable("PRR37")
        Me.Text = "PRR37 พิมพ์ใบการขึ้นเงินเดือนใหม่ "
        Dim ht As New Hashtable
        rpt = New PRR37_Report
        ReportViewer1.InitReport(tb, rpt, "PRR37", ht)

    End Sub

End Class
