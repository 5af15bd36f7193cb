''' <summary>
''' Shows the PRR03 report in ReportViewer1, and re-enables its main-menu entry when the form
''' closes.
''' </summary>
Public Class PRR03

    Private Sub PRR03_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Restores the menu entry so the user can open this form again.
        MainMenu.NavPRR03.Enabled = True
    End Sub

    Private Sub PRR03_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable
        Dim h As Hashtable
        Dim r As PRR03_Report

        dt = ReportViewer1.InitParameterTable("PRR03")

        Me.Text = "PRR03 พิมพ์รายงานค่าแรงประจำงวด "
        h = New Hashtable
        r = New PRR03_Report
        ' The parameter table must exist first, since InitReport takes it with the report and an
        ' empty hashtable.
        ReportViewer1.InitReport(dt, r, "PRR03", h)

    End Sub
End Class
