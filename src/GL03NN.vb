' When the form loads, it puts the GL03NN report into ReportViewer1, and when the form closes it
' re-enables the NavGL03NN item on MainMenu.
Imports System.Collections
Imports System.Data

Public Class GL03NN

    Private Sub GL03NN_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavGL03NN.Enabled = True
    End Sub

    Private Sub GL03NN_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable
        Dim para As Hashtable
        Dim rpt As GL03NN_Report

        ' InitReport below uses this table, and both calls share the "GL03NN" key.
        dt = ReportViewer1.InitParameterTable("GL03NN")

        Me.Text = "GL03NN บัญชีเงินเดือน GL นวนคร"

        para = New Hashtable

        rpt = New GL03NN_Report

        ' The para Hashtable is passed in empty, so only dt supplies parameter data to the report.
        ReportViewer1.InitReport(dt, rpt, "GL03NN", para)
    End Sub
End Class
