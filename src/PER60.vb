''' <summary>
''' Shows the PER60 report in ReportViewer1, and re-enables its main-menu entry when the form
''' closes.
''' </summary>
Public Class PER60

    Private Sub PER60_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' Re-enabling the entry lets the menu open this form again.
        MainMenu.NavPER60.Enabled = True

    End Sub

    Private Sub PER60_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable
        Dim h As Hashtable
        Dim r As PER60_Report

        dt = ReportViewer1.InitParameterTable("PER60")

        Me.Text = "PER60 รายละเอียดการหักลดหย่อนภาษีประจำปี "
        h = New Hashtable
        r = New PER60_Report
        ' Receives the parameter table built above, a new report object and an empty hashtable.
        ReportViewer1.InitReport(dt, r, "PER60", h)

    End Sub

End Class
