' Opens the PRR20 report. On load, it gets a parameter table from ReportViewer1 for code PRR20,
' sets the title, and passes that table, a new PRR20_Report and an empty sub-report Hashtable to
' InitReport. On close, it re-enables MainMenu.NavPRR20.
Imports System.Windows.Forms
Imports System.Data.SqlClient

Public Class PRR20

    ' Report_Code     PRR20
    ' Report_Name     รายงานผู้ได้รับเงินโบนัส
    ' Report_Group    PRR
    ' Report_Template PRR20.rpt  
    ' Report_Form     PRR20.vb
    ' Report_StoreProcedure PRR20_Main

    Private Sub PRR20_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRR20.Enabled = True
    End Sub

    Private Sub PRR20_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim ptt As DataTable = ReportViewer1.InitParameterTable("PRR20")

        ' Change Title 
        Me.Text = "PRR20 รายงานผู้ได้รับเงินโบนัส "

        ' SUB Report
        Dim sp As New Hashtable

        Dim rpt As New PRR20_Report

        ReportViewer1.InitReport(ptt, rpt, "PRR20", sp)

    End Sub
End Class
