''' <summary>
''' Typed wrapper over the embedded PRR11C_Report.rpt, as the PRR11C screen creates it.
''' </summary>
Public Class PRR11C_Report
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New()
    End Sub

    Public Overrides Property ResourceName() As String
        Get
            Return "PRR11C_Report.rpt"
        End Get
        Set(ByVal Value As String)
            ' do nothing
        End Set
    End Property
End Class
