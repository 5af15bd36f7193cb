''' <summary>
''' Typed wrapper over the embedded PER06_Report.rpt, as the PER06 screen creates it.
''' </summary>
Public Class PER06_Report
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New()
    End Sub

    Public Overrides Property ResourceName() As String
        Get
            Return "PER06_Report.rpt"
        End Get
        Set(ByVal Value As String)
            ' do nothing
        End Set
    End Property
End Class
