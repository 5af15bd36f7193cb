''' <summary>
''' A form that shows one report: the constructor stores the report ID, report document and
''' hashtable and sets both captions, and the Load handler hands them to the embedded viewer.
''' </summary>
Public Class ReportViewerForm

    Private _ReportID As String = ""
    Private _UseReport As CrystalDecisions.CrystalReports.Engine.ReportDocument
    Private _DVList As New Hashtable

    Public Sub New(ByVal ReportID As String, ByVal UseReport As CrystalDecisions.CrystalReports.Engine.ReportDocument, ByVal DVList As Hashtable, ByVal HeaderName As String)
        InitializeComponent()

        _ReportID = ReportID
        _UseReport = UseReport
        _DVList = DVList
        Me.Text = _ReportID
        LblHeaderName.Text = HeaderName

    End Sub

    Private Sub ReportViewerForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This runs on Load, after the constructor has filled every field it reads.
        Dim dt As DataTable = ReportViewer1.InitParameterTable(_ReportID)
        ReportViewer1.InitReport(dt, _UseReport, _ReportID, _DVList)
    End Sub
End Class
