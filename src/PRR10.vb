''' <summary>
''' On load, fetches the parameter table keyed "PRR10" from ReportViewer1, sets the window caption,
''' then hands that table, a new PRR10_Report and an empty Hashtable to InitReport; closing the form
''' re-enables MainMenu.NavPRR10.
''' </summary>
Public Class PRR10

    Private Sub PRR10_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRR10.Enabled = True
    End Sub

    Private Sub PRR10_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim dt As DataTable
        dt = ReportViewer1.InitParameterTable("PRR10")
        Me.Text = "PRR10 พิมพ์ยอดจ่ายตามหน่วยงานต่างๆ "
        Dim ht As Hashtable
        ht = New Hashtable()
        Dim x As New PRR10_Report
        ReportViewer1.InitReport(dt, x, "PRR10", ht)
    End Sub

End Class
