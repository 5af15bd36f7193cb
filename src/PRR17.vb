''' <summary>
''' On load, asks ReportViewer1 for the "PRR17" parameter table, sets the caption, and passes the
''' table with a fresh PRR17_Report and an empty Hashtable to InitReport; the same key names both
''' calls, and closing re-enables MainMenu.NavPRR17.
''' </summary>
Public Class PRR17
    Private Sub PRR17_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRR17.Enabled = True
    End Sub

    Private Sub PRR17_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim dt As DataTable
        dt = ReportViewer1.InitParameterTable("PRR17")
        Me.Text = "PRR17 พิมพ์รายได้พนักงานประจำปี "
        Dim ht As Hashtable
        ht = New Hashtable()
        Dim x As New PRR17_Report
        ReportViewer1.InitReport(dt, x, "PRR17", ht)
    End Sub

End Class
