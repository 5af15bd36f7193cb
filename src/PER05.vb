''' <summary>
''' Shows the PER05 report in ReportViewer1 when the form loads, and sets the main menu's NavPER05
''' entry back to enabled when the form closes.
''' </summary>
Public Class PER05

    Private Sub PER05_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPER05.Enabled = True
    End Sub

    Private Sub PER05_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim _ParameterTable As DataTable = ReportViewer1.InitParameterTable("PER05")

        ' rename the form title

        Me.Text = "PER05 พิมพ์ พนง. (วุฒิ, วันเข้า ง/ด) "

        ' initialize parameters for this report
        Dim _Parameters As Hashtable = New Hashtable


        ' This report object, the parameter table fetched for "PER05" and the new hashtable are
        ' all passed to InitReport together.
        Dim pReport As New PER05_Report


        ' show the report

        ReportViewer1.InitReport(_ParameterTable, pReport, "PER05", _Parameters)

    End Sub
End Class
