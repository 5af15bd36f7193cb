''' <summary>
''' Hosts the PRR06 report in ReportViewer1: loading builds the parameter table and report object,
''' and closing turns the main menu's NavPRR06 item back on.
''' </summary>
Public Class PRR06

    Private Sub PRR06_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRR06.Enabled = True
    End Sub

    Private Sub PRR06_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable = ReportViewer1.InitParameterTable("PRR06")
        Me.Text = "PRR06 พิมพ์เงินสะสมสมทบประจำเดือน "

        ' No subreports are registered, so this table reaches InitReport empty.
        Dim tblSubReports As New Hashtable
        Dim report = New PRR06_Report
        ReportViewer1.InitReport(dt, report, "PRR06", tblSubReports)

    End Sub
End Class
