''' <summary>
''' Form that hands the PRR03A report, its parameter table and an empty hashtable to the viewer on
''' load, and re-enables its main-menu entry on close.
''' </summary>
Public Class PRR03A

    Private Sub PRR03A_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Turns the menu entry back on once this form has closed.
        MainMenu.NavPRR03A.Enabled = True
    End Sub

    Private Sub PRR03A_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable = ReportViewer1.InitParameterTable("PRR03A")
        Me.Text = "PRR03A SALARY & WAGE REPORT "
        Dim ht As New Hashtable()
        Dim rptDoc As New PRR03A_Report
        ReportViewer1.InitReport(dt, rptDoc, "PRR03A", ht)
    End Sub
End Class
