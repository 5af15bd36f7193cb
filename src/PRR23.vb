''' <summary>
''' Displays the PRR23 report. ReportViewer1 first builds the parameter table for "PRR23".
''' InitReport then receives that table, a new PRR23_Report and an empty Hashtable. When the form
''' closes, MainMenu's NavPRR23 item is enabled again.
''' </summary>
Public Class PRR23

    Private Sub PRR23_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        My.Forms.MainMenu.NavPRR23.Enabled = True
    End Sub

    Private Sub PRR23_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim pData As DataTable
        pData = ReportViewer1.InitParameterTable("PRR23")
        Me.Text = "PRR23 รายงานผู้ได้รับเงินพิเศษ "

        Dim pAssignParam As New Hashtable
        Dim crpReport As New PRR23_Report
        Call ReportViewer1.InitReport(pData, crpReport, "PRR23", pAssignParam)
    End Sub

End Class
