''' <summary>
''' Opens the PRR04A report in ReportViewer1. Load gets the parameter table for the key "PRR04A",
''' sets the caption, and passes that table, a new PRR04A_Report and an empty Hashtable to
''' InitReport. Closing turns both menu entries back on.
''' </summary>
Public Class PRR04A

    Private Sub PRR04A_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Both menu links open this screen; either may have been the one disabled.
        MainMenu.NavPRR04A.Enabled = True
        MainMenu.NavPRR04A_HALF.Enabled = True
    End Sub

    Private Sub PRR04A_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable
        Dim h As Hashtable
        Dim r As PRR04A_Report

        dt = ReportViewer1.InitParameterTable("PRR04A")

        Me.Text = "[PRR04A] พิมพ์ใบจ่ายค่าแรงประจำงวด"
        h = New Hashtable
        r = New PRR04A_Report
        ReportViewer1.InitReport(dt, r, "PRR04A", h)
    End Sub
End Class
