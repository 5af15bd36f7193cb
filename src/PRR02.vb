''' <summary>
''' Shows the PRR02 report in ReportViewer1, and re-enables its main-menu entry once the form
''' closes.
''' </summary>
Public Class PRR02

    Private Sub PRR02_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Turns the menu entry back on so this form can be reopened.
        MainMenu.NavPRR02.Enabled = True
    End Sub

    Private Sub PRR02_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable
        Dim h As Hashtable
        Dim r As PRR02_Report

        dt = ReportViewer1.InitParameterTable("PRR02")

        Me.Text = "PRR02 พิมพ์ตรวจสอบการกรอก PRD02 "
        h = New Hashtable
        r = New PRR02_Report
        ' The hashtable is handed over empty, alongside the PRR02 parameter table and report.
        ReportViewer1.InitReport(dt, r, "PRR02", h)

    End Sub
End Class
