' Opens the PRR21A report by the same steps as PRR20. ReportViewer1 builds the parameter table for
' code PRR21A and loads a new PRR21A_Report with no sub-reports. Closing the form re-enables
' MainMenu.NavPRR21A.
Imports System.Windows.Forms
Imports System.Data.SqlClient

Public Class PRR21A

    ' Report_Code     PRR21A
    ' Report_Name     พิมพ์ SLIP เงินรางวัล
    ' Report_Group    PRR
    ' Report_Form     PRR21A.vb

    Private Sub PRR21A_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRR21A.Enabled = True
    End Sub

    Private Sub PRR21A_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim ptt As DataTable = ReportViewer1.InitParameterTable("PRR21A")

        ' Change Title 
        Me.Text = "PRR21A พิมพ์ SLIP เงินรางวัล "

        ' SUB Report
        Dim sp As New Hashtable

        Dim rpt As New PRR21A_Report

        ReportViewer1.InitReport(ptt, rpt, "PRR21A", sp)

    End Sub
End Class
