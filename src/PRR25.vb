' Loads the PRR25 report into the embedded viewer when the form opens, and turns the main menu's
' PRR25 entry back on when the form closes.
Imports CrystalDecisions.CrystalReports.Engine
Public Class PRR25

    Private Sub PRR25_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRR25.Enabled = True

    End Sub

    Private Sub PRR25_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim dt As DataTable = ReportViewer1.InitParameterTable("PRR25")
        Text = "PRR25 พิมพ์ SLIP เงินพิเศษ "
        Dim ht As New Hashtable
        Dim report As New PRR25_Report
        ' This call takes the parameter table built above, so that table must be created first.
        ReportViewer1.InitReport(dt, report, "PRR25", ht)

    End Sub
End Class
