''' <summary>
''' Typed wrapper over the embedded SWR03_Report.rpt, as the SWR03 screen creates it.
''' </summary>
Public Class SWR03_Report
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New()
    End Sub

    Public Overrides Property ResourceName() As String
        Get
            Return "SWR03_Report.rpt"
        End Get
        Set(ByVal Value As String)
            ' do nothing
        End Set
    End Property
End Class
