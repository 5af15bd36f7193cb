''' <summary>
''' Typed wrapper over the embedded PRR38_Report.rpt, as the PRR38 screen creates it.
''' </summary>
Public Class PRR38_Report
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New()
    End Sub

    Public Overrides Property ResourceName() As String
        Get
            Return "PRR38_Report.rpt"
        End Get
        Set(ByVal Value As String)
            ' do nothing
        End Set
    End Property
End Class
