' Loads the PRR24 report into the embedded viewer when the form opens, and re-enables the main
' menu's PRR24 entry when the form closes.
Imports CrystalDecisions.CrystalReports.Engine
Public Class PRR24

    Private Sub PRR24_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRR24.Enabled = True
    End Sub

    Private Sub PRR24_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim dt As DataTable = ReportViewer1.InitParameterTable("PRR24")
        Text = "PRR24 พิมพ์ SLIP เงินรางวัล "
        Dim ht As New Hashtable
        Dim report As New PRR24_Report
        ' The hashtable is passed in empty.
        ReportViewer1.InitReport(dt, report, "PRR24", ht)

    End Sub


End Class
