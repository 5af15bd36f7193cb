''' <summary>
''' Typed wrapper over the embedded PRR10_Report.rpt, as the PRR10 screen creates it.
''' </summary>
Public Class PRR10_Report
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New()
    End Sub

    Public Overrides Property ResourceName() As String
        Get
            Return "PRR10_Report.rpt"
        End Get
        Set(ByVal Value As String)
            ' do nothing
        End Set
    End Property
End Class
