''' <summary>
''' Typed wrapper over the embedded PRR37_Report.rpt, as the PRR37 screen creates it.
''' </summary>
Public Class PRR37_Report
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New()
    End Sub

    Public Overrides Property ResourceName() As String
        Get
            Return "PRR37_Report.rpt"
        End Get
        Set(ByVal Value As String)
            ' do nothing
        End Set
    End Property
End Class
