' Hosts a Crystal report viewer for one report document at a time. Callers set the document with
' InitReport and add discrete parameter values, which collect in a shared ParameterFields set.
' ViewReport then points every report table at the configured SQL Server database and binds the
' parameters and the document to the viewer. ViewReport and ForcePaperSize both dereference the
' held document, so InitReport must come first.
Imports CrystalDecisions.ReportSource
Public Class ReportViewerMini


    Dim ActiveReport As CrystalDecisions.CrystalReports.Engine.ReportDocument

    ''' <summary>
    ''' The previous report is disposed before the new one is held. Passing the same document again
    ''' keeps it without disposing it.
    ''' </summary>
    Public Sub InitReport(ByVal Report As CrystalDecisions.CrystalReports.Engine.ReportDocument)

        If Not ActiveReport Is Nothing AndAlso Not ActiveReport Is Report Then
            ActiveReport.Dispose()
        End If

        ActiveReport = Report

    End Sub

    ''' <summary>
    ''' Parameters persist across ViewReport calls and keep growing until ClearReport replaces the
    ''' set; adding the same name twice adds two fields.
    ''' </summary>
    Dim pfs As New CrystalDecisions.Shared.ParameterFields()

    Public Sub AddParameterWithValue(ByVal ParamName As String, ByVal Value As Object)
        Dim param As New CrystalDecisions.Shared.ParameterField()
        Dim pVal As New CrystalDecisions.Shared.ParameterDiscreteValue()

        param.ParameterFieldName = ParamName
        pVal.Value = Value
        param.CurrentValues.Add(pVal)

        pfs.Add(param)
    End Sub

    Public Sub ViewReport()
        ' PrepareReportConnection builds a new ConnectionInfo from Configuration on each call, so
        ' current settings are read every time a report is viewed.
        SetDBLogonForReport(PrepareReportConnection, ActiveReport)

        ' Checks the report's database against the logon just applied, before the viewer receives
        ' the report.
        ActiveReport.VerifyDatabase()

        CrystalReportViewer1.ParameterFieldInfo = pfs
        CrystalReportViewer1.ReportSource = ActiveReport
    End Sub

    Public Sub ClearReport()
        pfs = New CrystalDecisions.Shared.ParameterFields()
    End Sub

    Private Sub SetDBLogonForReport(ByVal myConnectionInfo As CrystalDecisions.Shared.ConnectionInfo, _
              ByVal myReportDocument As CrystalDecisions.CrystalReports.Engine.ReportDocument)
        Dim myTables As CrystalDecisions.CrystalReports.Engine.Tables = myReportDocument.Database.Tables
        For Each myTable As CrystalDecisions.CrystalReports.Engine.Table In myTables
            Dim myTableLogonInfo As CrystalDecisions.Shared.TableLogOnInfo = myTable.LogOnInfo

            myTableLogonInfo.ConnectionInfo = myConnectionInfo
            myTable.ApplyLogOnInfo(myTableLogonInfo)
            ' A table whose name contains "proc" in any case gets its location qualified, e.g.
            ' location "procA" in database "Sales" becomes "Sales.dbo.procA"; a location already
            ' starting "Sales.dbo." is left as is, so repeated calls don't prefix it twice.
            If myTable.Name.IndexOf("proc", StringComparison.OrdinalIgnoreCase) > -1 AndAlso _
               Not myTable.Location.StartsWith(myConnectionInfo.DatabaseName + ".dbo.", StringComparison.OrdinalIgnoreCase) Then
                myTable.Location = myConnectionInfo.DatabaseName + ".dbo." + myTable.Location
            End If
            ' The server and database names are also set on the table's own LogOnInfo after any
            ' location change.
            myTable.LogOnInfo.ConnectionInfo.ServerName = myConnectionInfo.ServerName

            myTable.LogOnInfo.ConnectionInfo.DatabaseName = myConnectionInfo.DatabaseName

        Next
    End Sub

    Private Function PrepareReportConnection() As CrystalDecisions.Shared.ConnectionInfo

        Dim connInfo As New CrystalDecisions.Shared.ConnectionInfo
        connInfo.AllowCustomConnection = True
        connInfo.ServerName = Configuration.CFDataSource
        connInfo.DatabaseName = Configuration.CFDatabase
        connInfo.UserID = Configuration.CFUser
        connInfo.Password = Configuration.CFPasswd
        connInfo.Type = CrystalDecisions.Shared.ConnectionInfoType.SQL
        Return connInfo

    End Function

    
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        sqlconn.ConnectionString = Configuration.GetSqlConnString()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

#Region "Control"
#Region "Printer Setting"

#End Region

    ''' <summary>
    ''' Performs the same binding as ViewReport, but without the VerifyDatabase call.
    ''' </summary>
    Private Sub BtnView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim msg As String = ""
        Me.Cursor = Cursors.WaitCursor

        SetDBLogonForReport(PrepareReportConnection, ActiveReport)

        CrystalReportViewer1.ParameterFieldInfo = pfs
        CrystalReportViewer1.ReportSource = ActiveReport

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        pfs = New CrystalDecisions.Shared.ParameterFields()
    End Sub

    Public Sub ForcePaperSize(ByVal PaparSize As String)
        Dim p As New System.Drawing.Printing.PrintDocument
        Dim i As Integer
        Dim PaperKind As Integer
        ' Searches the default printer's paper sizes for an exact, case-sensitive name match, and
        ' the first match wins.
        For i = 0 To p.PrinterSettings.PaperSizes.Count - 1
            If p.PrinterSettings.PaperSizes(i).PaperName = PaparSize Then
                ' The kind is read by reflection from the non-public instance field "kind".
                PaperKind = CInt(p.PrinterSettings.PaperSizes(i).GetType.GetField("kind", _
                   System.Reflection.BindingFlags.Instance Or _
                   System.Reflection.BindingFlags.NonPublic).GetValue(p.PrinterSettings.PaperSizes(i)))
                Exit For
            End If
        Next

        ' If no size matched, PaperKind is still 0 when it is assigned here.
        ActiveReport.PrintOptions.PaperSize = PaperKind

    End Sub
#End Region


End Class
