''' <summary>
''' Opens the PRR11 report through ReportViewer1 on load and turns the NavPRR11 main menu item back
''' on when closed.
''' </summary>
Public Class PRR11

    Private Sub PRR11_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRR11.Enabled = True
    End Sub

    Private Sub PRR11_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable = ReportViewer1.InitParameterTable("PRR11")
        Me.Text = "PRR11 พิมพ์รายงานส่งภัทรฯ "

        Dim tblSubReports As New Hashtable
        Dim report = New PRR11_Report
        ' The same "PRR11" code keys both InitParameterTable and InitReport, and the subreport
        ' table stays empty.
        ReportViewer1.InitReport(dt, report, "PRR11", tblSubReports)

    End Sub
End Class
