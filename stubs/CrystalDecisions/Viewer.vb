' Stand-in for CrystalDecisions.Windows.Forms.CrystalReportViewer of SAP Crystal Reports; it is not that
' control. It renders no layout: it lists the report's name, the server and database its tables were
' logged on to, and each parameter field's name and values as the program computed them.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Namespace CrystalDecisions.Windows.Forms

    Public Class CrystalReportViewer
        Inherits Global.System.Windows.Forms.UserControl

        Private ReadOnly _list As New Global.System.Windows.Forms.ListBox
        Private _reportSource As Object
        Private _parameterFieldInfo As ParameterFields

        Public Sub New()
            _list.Dock = Global.System.Windows.Forms.DockStyle.Fill
            _list.IntegralHeight = False
            _list.HorizontalScrollbar = True
            ' Lines drawn a little taller than the font, so Mono does not clip the underscores of the names.
            _list.DrawMode = Global.System.Windows.Forms.DrawMode.OwnerDrawFixed
            _list.ItemHeight = _list.Font.Height + 4
            AddHandler _list.DrawItem, AddressOf DrawLine
            Controls.Add(_list)
        End Sub

        Private Sub DrawLine(ByVal sender As Object, ByVal e As Global.System.Windows.Forms.DrawItemEventArgs)
            e.DrawBackground()
            If e.Index < 0 Then Return
            Using b As New Global.System.Drawing.SolidBrush(e.ForeColor)
                e.Graphics.DrawString(_list.Items(e.Index).ToString(), e.Font, b, e.Bounds.X, e.Bounds.Y + 1)
            End Using
        End Sub

        Public Property ActiveViewIndex As Integer
        Public Property DisplayGroupTree As Boolean = True
        Public Property ShowRefreshButton As Boolean = True
        Public Property SelectionFormula As String = ""
        Public Property ViewTimeSelectionFormula As String = ""

        ''' <summary>The parameter fields handed to the report when it is shown.</summary>
        Public Property ParameterFieldInfo As ParameterFields
            Get
                Return _parameterFieldInfo
            End Get
            Set(ByVal value As ParameterFields)
                _parameterFieldInfo = value
                ShowReport()
            End Set
        End Property

        ''' <summary>The report to show (a ReportDocument).</summary>
        Public Property ReportSource As Object
            Get
                Return _reportSource
            End Get
            Set(ByVal value As Object)
                _reportSource = value
                ShowReport()
            End Set
        End Property

        Private Sub ShowReport()
            _list.Items.Clear()
            Dim report As ReportDocument = TryCast(_reportSource, ReportDocument)
            If report Is Nothing Then Return
            report.Parameters = _parameterFieldInfo
            For Each line As String In report.Describe()
                _list.Items.Add(line)
            Next
        End Sub
    End Class

End Namespace
