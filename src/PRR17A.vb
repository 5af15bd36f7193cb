''' <summary>
''' On load, gets the "PRR17A" parameter table from ReportViewer1, titles the window, and
''' initialises the viewer with that table, a new PRR17A_Report and an empty Hashtable; when the
''' form closes, MainMenu.NavPRR17A is enabled again.
''' </summary>
Public Class PRR17A
    Private Sub PRR17A_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRR17A.Enabled = True
    End Sub

    Private Sub PRR17A_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim dt As DataTable
        dt = ReportViewer1.InitParameterTable("PRR17A")
        Me.Text = "PRR17A พิมพ์การคำนวณภาษีงวดต้องการ "
        Dim ht As Hashtable
        ht = New Hashtable()
        Dim x As New PRR17A_Report
        ReportViewer1.InitReport(dt, x, "PRR17A", ht)
    End Sub
End Class
