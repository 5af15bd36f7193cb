' Shows report PRR51 in ReportViewer1 when the form loads, and re-enables the main menu's NavPRR51
' entry when the form closes.
Imports System.Data.SqlClient

Public Class PRR51

    Private Sub PRR51_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRR51.Enabled = True
    End Sub

    Private Sub PRR50_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim rpt_param As DataTable
        Dim qfields As Hashtable
        ' The parameter table is fetched under the same key, PRR51, that is later passed to
        ' InitReport with the report object.
        rpt_param = ReportViewer1.InitParameterTable("PRR51")
        Me.Text = "PRR51 TOTAL ABSENT FOR BONUS PERIOD 2 "

        ' Show report
        qfields = New Hashtable

        Dim rptClass As PRR51_Report
        rptClass = New PRR51_Report

        ReportViewer1.InitReport(rpt_param, rptClass, "PRR51", qfields)
    End Sub

End Class
