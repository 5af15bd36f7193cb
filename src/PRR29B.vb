' Shows the PRR29B report in the embedded viewer when the form loads, and re-enables the matching
' main menu entry after the form closes.
Imports CrystalDecisions.CrystalReports.Engine
Public Class PRR29B

    Private Sub PRR29B_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRR29B.Enabled = True
    End Sub

    Private Sub PRR29B_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim dt As DataTable = ReportViewer1.InitParameterTable("PRR29B")
        Text = "PRR29B โบนัส,พิเศษ,รางวัล ตามแผนก "
        Dim ht As New Hashtable
        Dim report As New PRR29B_Report
        ' The report code passed here is the same one used to build the parameter table.
        ReportViewer1.InitReport(dt, report, "PRR29B", ht)

    End Sub


End Class
