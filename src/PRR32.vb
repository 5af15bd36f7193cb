' Hosts the PRR32 report in ReportViewer1 and re-enables both PRR32 main-menu items when the form
' closes.
Imports DevExpress.XtraEditors
Public Class PRR32

    Private Sub PRR32_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRR32.Enabled = True
        MainMenu.NavPRR32_2.Enabled = True

    End Sub

    Private Sub PRR32_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim param As DataTable = Me.ReportViewer1.InitParameterTable("PRR32")
        Me.Text = "PRR32 พิมพ์รายละเอียดเงินสะสม "
        Dim HT As New Hashtable
        Dim Report As New PRR32_Report()
        ' InitReport gets the parameter table, a new report and an empty hashtable, and its key
        ' must match the one given to InitParameterTable.
        Me.ReportViewer1.InitReport(param, Report, "PRR32", HT)
    End Sub
End Class
