Public Class PRP47

    Private Sub PRP47_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' "PRR47_2" keys both the parameters and InitReport; the report reads the year's totals of CS_TAX_YEAR.
        Dim param As DataTable = Me.ReportViewer1.InitParameterTable("PRR47_2")
        Me.Text = "PRP47 โปรแกรมพิมพ์ใบหักภาษี ณ ที่จ่าย "
        Dim HT As New Hashtable
        Dim Report As New PRR47_2_Report()
        Me.ReportViewer1.InitReport(param, Report, "PRR47_2", HT)
    End Sub

    Private Sub PRP47_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRP47.Enabled = True
    End Sub
End Class
