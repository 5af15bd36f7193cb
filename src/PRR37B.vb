''' <summary>
''' Shows the PRR37B report: the load handler fetches the "PRR37B" parameter table first, because
''' InitReport takes it with a new PRR37B_Report and an empty Hashtable; closing sets
''' MainMenu.NavPRR37B.Enabled to True.
''' </summary>
Public Class PRR37B

    Private Sub PRR37B_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRR37B.Enabled = True
    End Sub

    Private Sub PRR37B_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim tb As DataTable
        Dim rpt As PRR37B_Report
        tb = ReportViewer1.InitParameterTable("PRR37B")
        Me.Text = "PRR37B พิมพ์ใบขึ้น ง/ด, เงินปรับ "
        Dim ht As New Hashtable
        rpt = New PRR37B_Report
        ReportViewer1.InitReport(tb, rpt, "PRR37B", ht)
    End Sub

End Class
