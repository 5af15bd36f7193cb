''' <summary>
''' Typed wrapper over the embedded PRR17A_Report.rpt, as the PRR17A screen creates it.
''' </summary>
Public Class PRR17A_Report
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New()
    End Sub

    Public Overrides Property ResourceName() As String
        Get
            Return "PRR17A_Report.rpt"
        End Get
        Set(ByVal Value As String)
            ' do nothing
        End Set
    End Property
End Class
