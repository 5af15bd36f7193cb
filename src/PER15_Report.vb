''' <summary>
''' Typed wrapper over the embedded PER15_Report.rpt, as the PER15 screen creates it.
''' </summary>
Public Class PER15_Report
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New()
    End Sub

    Public Overrides Property ResourceName() As String
        Get
            Return "PER15_Report.rpt"
        End Get
        Set(ByVal Value As String)
            ' do nothing
        End Set
    End Property
End Class
