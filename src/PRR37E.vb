''' <summary>
''' Shows the PRR37E report: on load it sets a Thai window title, gets the "PRR37E" parameter table,
''' then passes it, a new PRR37E_Report and an empty Hashtable to InitReport; closing enables
''' MainMenu.NavPRR37E.
''' </summary>
Public Class PRR37E

    Private Sub PRR37E_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRR37E.Enabled = True
    End Sub

    Private Sub PRR37E_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim tb As DataTable
        Dim rpt As PRR37E_Report
        tb = ReportViewer1.InitParameterTable("PRR37E")
        Me.Text = "PRR37E พิมพ์ใบขึ้น ง/ด, ตำแหน่ง, ปรับ "
        Dim ht As New Hashtable
        rpt = New PRR37E_Report
        ReportViewer1.InitReport(tb, rpt, "PRR37E", ht)
    End Sub

End Class
