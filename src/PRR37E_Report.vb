''' <summary>
''' Typed wrapper over the embedded PRR37E_Report.rpt, as the PRR37E screen creates it.
''' </summary>
Public Class PRR37E_Report
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New()
    End Sub

    Public Overrides Property ResourceName() As String
        Get
            Return "PRR37E_Report.rpt"
        End Get
        Set(ByVal Value As String)
            ' do nothing
        End Set
    End Property
End Class
