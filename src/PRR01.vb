''' <summary>
''' On Load, gets a parameter table from ReportViewer1, sets the title and passes a new PRR01_Report
''' with an empty parameter Hashtable to InitReport. Closing the form re-enables its menu entry.
''' </summary>
Public Class PRR01
    Private Sub PRR01_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRR01.Enabled = True
    End Sub
    Private Sub PRR01_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable = Me.ReportViewer1.InitParameterTable("PRR01")
        Me.Text = "PRR01 พิมพ์รายละเอียดการลดหย่อน "

        Dim Parameters As Hashtable
        Parameters = New Hashtable

        Dim rpt As New PRR01_Report
        Me.ReportViewer1.InitReport(dt, rpt, "PRR01", Parameters)
    End Sub
End Class
