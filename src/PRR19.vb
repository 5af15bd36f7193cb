''' <summary>
''' Shows the PRR19 report: loading gives ReportViewer1 the "PRR19" parameter table and a new
''' PRR19_Report, and closing sets MainMenu.NavPRR19 enabled.
''' </summary>
Public Class PRR19

    Private Sub PRR19_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRR19.Enabled = True
    End Sub

    Private Sub PRR19_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable = ReportViewer1.InitParameterTable("PRR19")
        Me.Text = "PRR19 พิมพ์ใบคำนวณภาษีปลายปี "

        ' Passed empty, so InitReport gets no extra parameters from this form.
        Dim param As Hashtable = New Hashtable
        Dim Report As New PRR19_Report
        ReportViewer1.InitReport(dt, Report, "PRR19", param)

    End Sub
End Class
