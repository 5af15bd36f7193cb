''' <summary>
''' Shows the PRR21B report. On load, ReportViewer1 builds a parameter table for the key "PRR21B"
''' and is given a new PRR21B_Report with an empty hashtable of assigned parameters. Closing the
''' form re-enables MainMenu's NavPRR21B item.
''' </summary>
Public Class PRR21B

    Private Sub PRR21B_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        My.Forms.MainMenu.NavPRR21B.Enabled = True
    End Sub

    Private Sub PRR21B_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim pData As DataTable
        pData = ReportViewer1.InitParameterTable("PRR21B")
        Me.Text = "PRR21B พิมพ์ SLIP เงินพิเศษ "

        Dim pAssignParam As New Hashtable
        Dim crpReport As New PRR21B_Report
        Call ReportViewer1.InitReport(pData, crpReport, "PRR21B", pAssignParam)
    End Sub

End Class
