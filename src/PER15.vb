''' <summary>
''' Opens the PER15 report in the embedded viewer when the form loads, and re-enables MainMenu's
''' NavPER15 entry when the form closes.
''' </summary>
Public Class PER15
    Private Sub PER15_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPER15.Enabled = True
    End Sub

    Private Sub PER15_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Pp As Hashtable
        Dim dt As DataTable = ReportViewer1.InitParameterTable("PER15")
        Me.Text = "PER15 พิมพ์ตรวจสอบการขึ้น ง/ด "
        Pp = New Hashtable

        ' Pp is never filled, so InitReport always receives an empty Hashtable here.
        ReportViewer1.InitReport(dt, New PER15_Report, "PER15", Pp)

    End Sub
End Class
