' Hosts the PRR46 report in ReportViewer1 and re-enables its single main-menu item when the form
' closes.
Imports DevExpress.XtraEditors
Public Class PRR46

    Private Sub PRR46_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim param As DataTable = Me.ReportViewer1.InitParameterTable("PRR46")
        Me.Text = "PRR46 พิมพ์รายงาน ภงด.1, ภงด.1ก "
        Dim HT As New Hashtable
        Dim Report As New PRR46_Report()
        ' The hashtable passed here is empty, so InitReport gets no extra values beyond the
        ' parameter table and the report.
        Me.ReportViewer1.InitReport(param, Report, "PRR46", HT)
    End Sub

    Private Sub PRR46_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRR46.Enabled = True
    End Sub
End Class
