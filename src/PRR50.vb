''' <summary>
''' Shows report PRR50 in ReportViewer1 on load by building its parameter table and passing it, a
''' new PRR50_Report and an empty query-field hashtable to InitReport; closing the form re-enables
''' MainMenu.NavPRR50.
''' </summary>
Public Class PRR50
    Private Sub PRR50_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRR50.Enabled = True
    End Sub

    Private Sub PRR50_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim rpt_param As DataTable
        Dim qfields As Hashtable
        rpt_param = ReportViewer1.InitParameterTable("PRR50")
        Me.Text = "PRR50 TOTAL ABSENT FOR BONUS PERIOD "

        ' Show report
        qfields = New Hashtable

        Dim rptClass As PRR50_Report
        rptClass = New PRR50_Report

        ReportViewer1.InitReport(rpt_param, rptClass, "PRR50", qfields)

    End Sub
End Class
