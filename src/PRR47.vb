' Hosts the PRR47 report in ReportViewer1 and re-enables its single main-menu item when the form
' closes.
Imports DevExpress.XtraEditors
Public Class PRR47

    Private Sub PRR47_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim param As DataTable = Me.ReportViewer1.InitParameterTable("PRR47")
        Me.Text = "PRR47 หนังสือรับรองการหักภาษี ณ ที่จ่าย "
        Dim HT As New Hashtable
        Dim Report As New PRR47_Report()
        ' The same report code is used for InitParameterTable and InitReport, so both must change
        ' together.
        Me.ReportViewer1.InitReport(param, Report, "PRR47", HT)
    End Sub

    Private Sub PRR47_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRR47.Enabled = True
    End Sub
End Class
