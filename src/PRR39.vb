''' <summary>
''' On load, builds the PRR39 parameter table and a new PRR39_Report and hands both to
''' ReportViewer1; on close, re-enables NavPRR39 in MainMenu.
''' </summary>
Public Class PRR39
    Private Sub PRR39_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRR39.Enabled = True
    End Sub

    Private Sub PRR39_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ParamTable As DataTable = ReportViewer1.InitParameterTable("PRR39")
        Me.Text = "PRR39 หนังสือรับรองการหักเงินสมทบ "
        'Create report dummy, Pass controlname in dictionary
        Dim controlbox As New Hashtable

        Dim PRR39_Report As New PRR39_Report

        ' InitParameterTable has to run first because its table is passed here, and controlbox
        ' goes in empty.
        ReportViewer1.InitReport(ParamTable, PRR39_Report, "PRR39", controlbox)
    End Sub
End Class
