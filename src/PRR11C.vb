''' <summary>
''' On load, fetches the PRR11C parameter table and passes it with a new PRR11C_Report to
''' ReportViewer1; on close, re-enables the NavPRR11C entry on MainMenu.
''' </summary>
Public Class PRR11C
    Private Sub PRR11C_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRR11C.Enabled = True
    End Sub

    Private Sub PRR11C_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ParamTable As DataTable = ReportViewer1.InitParameterTable("PRR11C")
        Me.Text = "PRR11C พิมพ์รายงานส่งภัทรฯ "
        'Create report dummy, Pass controlname in dictionary
        Dim controlbox As New Hashtable

        Dim PRR11C_Report As New PRR11C_Report

        ' The hashtable is still empty here, so InitReport receives no control names along with
        ' the parameter table.
        ReportViewer1.InitReport(ParamTable, PRR11C_Report, "PRR11C", controlbox)
    End Sub

End Class
