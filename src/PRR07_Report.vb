''' <summary>
''' Typed wrapper over the embedded PRR07_Report.rpt, as the PRR07 screen creates it.
''' </summary>
Public Class PRR07_Report
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New()
    End Sub

    Public Overrides Property ResourceName() As String
        Get
            Return "PRR07_Report.rpt"
        End Get
        Set(ByVal Value As String)
            ' do nothing
        End Set
    End Property
End Class
