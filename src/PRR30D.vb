''' <summary>
''' Shows the PRR30D report: loading gives ReportViewer1 the "PRR30D" parameter table and a new
''' PRR30D_Report, and closing sets MainMenu.NavPRR30D enabled.
''' </summary>
Public Class PRR30D

    Private Sub PRR30D_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRR30D.Enabled = True
    End Sub

    Private Sub PRR30D_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable = ReportViewer1.InitParameterTable("PRR30D")
        Me.Text = "PRR30D พิมพ์หนังสือรับรองฯ (1/1/49) "

        ' Passed empty, so InitReport gets no extra parameters from this form.
        Dim param As Hashtable = New Hashtable
        Dim Report As New PRR30D_Report
        ReportViewer1.InitReport(dt, Report, "PRR30D", param)

    End Sub
End Class
