' On load, fetches the PER06 parameter table, builds a PER06_Report and passes both to
' ReportViewer1.InitReport; on close, re-enables the main menu's NavPER06 entry.
Imports DevExpress.XtraEditors
Public Class PER06

    Private Sub PER06_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPER06.Enabled = True
    End Sub

    Private Sub PER06_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Its result becomes the first argument to InitReport, keyed by the same PER06 code.
        Dim _ParameterTable As DataTable = ReportViewer1.InitParameterTable("PER06")

        ' rename the form title

        Me.Text = "PER06 พิมพ์ พนง. (อายุ, วุฒิ, อายุงาน) "

        ' initialize parameters for this report
        Dim _Parameters As Hashtable = New Hashtable


        Dim pReport As New PER06_Report


        ' show the report

        ReportViewer1.InitReport(_ParameterTable, pReport, "PER06", _Parameters)

    End Sub
End Class
