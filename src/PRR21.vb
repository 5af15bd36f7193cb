Imports System.Windows.Forms
Imports System.Data.SqlClient

Public Class PRR21

    ' Report_Code     PRR21
    ' Report_Name     พิมพ์ SLIP เงินโบนัส
    ' Report_Group    PRR
    ' Report_Template PRR21.rpt, PRR21_B.rpt  
    ' Report_Form     PRR21.vb
    ' Report_StoreProcedure PRR21_Main

    Private Sub PRR21_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The menu entry is enabled again on close so this report can be opened anew.
        MainMenu.NavPRR21.Enabled = True
    End Sub

    Private Sub PRR21_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim ptt As DataTable = ReportViewer1.InitParameterTable("PRR21")

        ' Change Title 
        Me.Text = "PRR21 พิมพ์ SLIP เงินโบนัส "

        ' SUB Report
        Dim sp As New Hashtable

        Dim rpt As New PRR21_Report

        ' Uses the same code as InitParameterTable above, and sp is passed empty, so no sub-report
        ' entries.
        ReportViewer1.InitReport(ptt, rpt, "PRR21", sp)

    End Sub
End Class
