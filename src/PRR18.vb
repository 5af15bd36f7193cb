''' <summary>
''' Opens the PRR18 report in the embedded viewer when the form loads, and turns MainMenu's NavPRR18
''' back on when the form closes.
''' </summary>
Public Class PRR18

    Private Sub PRR18_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRR18.Enabled = True
    End Sub


    Private Sub PRR18_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Pp As Hashtable
        Dim dt As DataTable = ReportViewer1.InitParameterTable("PRR18")
        Me.Text = "PRR18 พิมพ์เพื่อสำรวจการลดหย่อนภาษี "
        Pp = New Hashtable

        ' The same "PRR18" key names both the report here and the parameter table built above, and
        ' an empty Hashtable goes in as the last argument.
        ReportViewer1.InitReport(dt, New PRR18_Report, "PRR18", Pp)
    End Sub
End Class
