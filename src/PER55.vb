''' <summary>
''' Loading passes the "PER55" parameter table and a new PER55_Report to the viewer, and closing the
''' form turns MainMenu's NavPER55 entry back on.
''' </summary>
Public Class PER55

    Private Sub PER55_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPER55.Enabled = True
    End Sub

    Private Sub PER55_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Pp As Hashtable
        ' The table has to exist before InitReport is called, because it is passed to InitReport
        ' as the first argument.
        Dim dt As DataTable = ReportViewer1.InitParameterTable("PER55")
        Me.Text = "PER55 Annual Salary Increment Report "
        Pp = New Hashtable

        ReportViewer1.InitReport(dt, New PER55_Report, "PER55", Pp)

    End Sub
End Class
