''' <summary>
''' On load, builds the PRR38 parameter table and a new PRR38_Report and initialises ReportViewer1
''' with them; closing the form turns NavPRR38 on MainMenu back on.
''' </summary>
Public Class PRR38
    Private Sub PRR38_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Runs on every close, however the form was closed, so the menu entry is always
        ' re-enabled.
        MainMenu.NavPRR38.Enabled = True
    End Sub
    Private Sub PRR38_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ParamTable As DataTable = ReportViewer1.InitParameterTable("PRR38")
        Me.Text = "PRR38 พิมพ์รายการแสดงการส่งเงินสมทบ "
        'Create report dummy, Pass controlname in dictionary
        Dim controlbox As New Hashtable

        Dim PRR38_Report As New PRR38_Report

        ReportViewer1.InitReport(ParamTable, PRR38_Report, "PRR38", controlbox)
    End Sub
End Class
