''' <summary>
''' Shows the PRR29 report: loading gives ReportViewer1 the "PRR29" parameter table and a new
''' PRR29_Report, and closing sets MainMenu.NavPRR29 enabled.
''' </summary>
Public Class PRR29

    Private Sub PRR29_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRR29.Enabled = True
    End Sub

    Private Sub PRR29_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable = ReportViewer1.InitParameterTable("PRR29")
        Me.Text = "PRR29 พิมพ์รวมโบนัส,พิเศษ,รางวัล "

        ' Passed empty, so InitReport gets no extra parameters from this form.
        Dim param As Hashtable = New Hashtable
        Dim Report As New PRR29_Report
        ReportViewer1.InitReport(dt, Report, "PRR29", param)

    End Sub
End Class
