' When the form loads, it puts the GL01HO report into ReportViewer1, and when the form closes it
' re-enables the NavGL01HO item on MainMenu.
Imports DevExpress.XtraEditors
Imports System.Collections
Imports System.Data

Public Class GL01HO

    Private Sub GL01HO_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavGL01HO.Enabled = True
    End Sub

    Private Sub GL01HO_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable
        Dim para As Hashtable
        Dim rpt As GL01HO_Report

        dt = ReportViewer1.InitParameterTable("GL01HO")

        Me.Text = "GL01HO บัญชีเงินเดือน GL สำโรง"

        para = New Hashtable

        rpt = New GL01HO_Report

        ' The parameter table and the report are both registered under the key "GL01HO". The para
        ' Hashtable is left empty, so no extra values reach InitReport.
        ReportViewer1.InitReport(dt, rpt, "GL01HO", para)
    End Sub
End Class
