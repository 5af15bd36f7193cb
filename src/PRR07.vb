''' <summary>
''' Shows the PRR07 report in ReportViewer1, with its parameter table keyed by the code "PRR07", and
''' turns the NavPRR07 menu item back on when the form closes.
''' </summary>
Public Class PRR07

    Private Sub PRR07_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRR07.Enabled = True
    End Sub

    Private Sub PRR07_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The parameter table is built first because InitReport takes it as its first argument.
        Dim dt As DataTable = ReportViewer1.InitParameterTable("PRR07")
        Me.Text = "PRR07 พิมพ์เงินสะสมสมทบผู้เข้า "

        Dim tblSubReports As New Hashtable
        Dim report = New PRR07_Report
        ReportViewer1.InitReport(dt, report, "PRR07", tblSubReports)

    End Sub
End Class
