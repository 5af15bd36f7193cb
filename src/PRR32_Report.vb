''' <summary>
''' Typed wrapper over the embedded PRR32_Report.rpt, as the PRR32 screen creates it.
''' </summary>
Public Class PRR32_Report
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New()
    End Sub

    Public Overrides Property ResourceName() As String
        Get
            Return "PRR32_Report.rpt"
        End Get
        Set(ByVal Value As String)
            ' do nothing
        End Set
    End Property
End Class
