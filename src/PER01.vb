''' <summary>
''' Shows the PER01 report in ReportViewer1 when the form loads, and re-enables the main menu's
''' NavPER01 entry when the form closes.
''' </summary>
Public Class PER01

    Private Sub PER01_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPER01.Enabled = True
    End Sub

    Private Sub PER01_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' The same report code is passed to InitReport below, which pairs this parameter table
        ' with PER01_Report.
        Dim _ParameterTable As DataTable = ReportViewer1.InitParameterTable("PER01")

        ' rename the form title

        Me.Text = "PER01 พิมพ์ พนง. (รหัส,หน่วยงาน) "

        ' initialize parameters for this report
        Dim _Parameters As Hashtable = New Hashtable


        Dim pReport As New PER01_Report


        ' show the report

        ReportViewer1.InitReport(_ParameterTable, pReport, "PER01", _Parameters)

    End Sub
End Class
