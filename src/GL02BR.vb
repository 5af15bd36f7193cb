' When the form loads, it puts the GL02BR report into ReportViewer1, and when the form closes it
' re-enables the NavGL02BR item on MainMenu.
Imports System.Collections
Imports System.Data

Public Class GL02BR

    Private Sub GL02BR_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavGL02BR.Enabled = True
    End Sub

    Private Sub GL02BR_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable
        Dim para As Hashtable
        Dim rpt As GL02BR_Report

        ' The table built here for the "GL02BR" key is handed to InitReport below, so this call
        ' has to come first.
        dt = ReportViewer1.InitParameterTable("GL02BR")

        Me.Text = "GL02BR บัญชีเงินเดือน GL เวลโกรว์"

        ' No entries are added, so InitReport gets an empty parameter Hashtable.
        para = New Hashtable

        rpt = New GL02BR_Report

        ReportViewer1.InitReport(dt, rpt, "GL02BR", para)
    End Sub

End Class
