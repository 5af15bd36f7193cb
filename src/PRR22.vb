''' <summary>
''' Opens the PRR22 report. The load handler sets the caption, gets ReportViewer1's parameter table
''' for "PRR22", and hands it to InitReport with a fresh PRR22_Report and no preassigned parameters.
''' Closing the form turns NavPRR22 back on.
''' </summary>
Public Class PRR22

    Private Sub PRR22_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        My.Forms.MainMenu.NavPRR22.Enabled = True
    End Sub

    Private Sub PRR22_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim pData As DataTable
        pData = ReportViewer1.InitParameterTable("PRR22")
        Me.Text = "PRR22 รายงานผู้ได้รับเงินรางวัล "

        Dim pAssignParam As New Hashtable
        Dim crpReport As New PRR22_Report
        Call ReportViewer1.InitReport(pData, crpReport, "PRR22", pAssignParam)
    End Sub

End Class
