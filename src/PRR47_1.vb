' Shows report PRR47_1 in ReportViewer1 when the form loads, and re-enables the main menu's
' NavPRR47_1 entry when the form closes.
Imports System.Data.SqlClient

Public Class PRR47_1

    Private Sub PRR47_1_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing the form turns its menu entry back on so it can be opened again.
        MainMenu.NavPRR47_1.Enabled = True
    End Sub

    Private Sub PRR47_1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim rpt_param As DataTable
        Dim qfields As Hashtable
        rpt_param = ReportViewer1.InitParameterTable("PRR47_1")
        Me.Text = "PRR47_1 หนังสือรับรองการหักภาษี ณ ที่จ่าย "

        ' Show report
        qfields = New Hashtable

        Dim rptClass As PRR47_1_Report
        rptClass = New PRR47_1_Report

        ' The empty qfields hashtable passes no extra query fields alongside the parameter table.
        ReportViewer1.InitReport(rpt_param, rptClass, "PRR47_1", qfields)
    End Sub

End Class
