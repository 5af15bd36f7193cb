''' <summary>
''' Loading gets the PRR41 parameter table from ReportViewer1 first, since InitReport takes it along
''' with a new PRR41_Report and an empty Hashtable; closing sets MainMenu.NavPRR41.Enabled to True.
''' </summary>
Public Class PRR41

    Private Sub PRR41_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRR41.Enabled = True
    End Sub

    Private Sub PRR41_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt_param As DataTable = ReportViewer1.InitParameterTable("PRR41")
        Me.Text = "PRR41 หนังสือรับรองการหัก(คนลาออก) "
        Dim param As New Hashtable
        Dim rpt As New PRR41_Report
        ReportViewer1.InitReport(dt_param, rpt, "PRR41", param)
    End Sub
End Class
