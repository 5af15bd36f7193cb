' Stand-in for the CrystalDecisions.CrystalReports.Engine namespace of SAP Crystal Reports; it is not that
' library. The .rpt layouts are not available, so a report here renders nothing: it keeps its name, the
' log-on its table was given and the parameter values the program computed, and shows or exports those.
Imports System.ComponentModel
Imports System.IO
Imports CrystalDecisions.Shared

Namespace CrystalDecisions.CrystalReports.Engine

    ''' <summary>A report: its one data-source table, log-on, parameters and export settings.</summary>
    Public Class ReportDocument
        Inherits Component

        Private _database As Database
        Private ReadOnly _reportDefinition As New ReportDefinition
        Private ReadOnly _dataDefinition As New DataDefinition
        Private ReadOnly _exportOptions As New ExportOptions
        Private ReadOnly _printOptions As New PrintOptions
        ' The parameter fields a viewer handed over together with this report.
        Friend Parameters As ParameterFields

        Public ReadOnly Property Database As Database
            Get
                If _database Is Nothing Then _database = New Database(ReportName())
                Return _database
            End Get
        End Property

        Public ReadOnly Property ReportDefinition As ReportDefinition
            Get
                Return _reportDefinition
            End Get
        End Property

        Public ReadOnly Property DataDefinition As DataDefinition
            Get
                Return _dataDefinition
            End Get
        End Property

        Public ReadOnly Property ExportOptions As ExportOptions
            Get
                Return _exportOptions
            End Get
        End Property

        Public ReadOnly Property PrintOptions As PrintOptions
            Get
                Return _printOptions
            End Get
        End Property

        ''' <summary>The report's name without extension; the name of its data-source table.</summary>
        Friend Function ReportName() As String
            Return Path.GetFileNameWithoutExtension(SourceName())
        End Function

        Friend Overridable Function SourceName() As String
            Return Me.GetType().Name
        End Function

        ''' <summary>Checks that every table has been given a server and a database to log on to.</summary>
        Public Sub VerifyDatabase()
            For Each t As Table In Database.Tables
                Dim ci As ConnectionInfo = t.LogOnInfo.ConnectionInfo
                If ci Is Nothing OrElse String.IsNullOrEmpty(ci.ServerName) OrElse String.IsNullOrEmpty(ci.DatabaseName) Then
                    Throw New InvalidOperationException("Log-on information for table " & t.Name & " is missing the server or the database.")
                End If
            Next
        End Sub

        ''' <summary>What the stand-in shows for this report: name, log-on of each table, parameters.</summary>
        Friend Function Describe() As List(Of String)
            Dim lines As New List(Of String)
            lines.Add("Report: " & SourceName())
            For Each t As Table In Database.Tables
                Dim ci As ConnectionInfo = t.LogOnInfo.ConnectionInfo
                lines.Add("Table " & t.Name & ": server " & ci.ServerName & ", database " & ci.DatabaseName)
            Next
            If Parameters IsNot Nothing Then
                For Each f As ParameterField In Parameters
                    Dim values As New List(Of String)
                    For Each v As ParameterDiscreteValue In f.CurrentValues
                        values.Add(If(v.Value Is Nothing, "", v.Value.ToString()))
                    Next
                    lines.Add("Parameter " & f.ParameterFieldName & " = " & String.Join(", ", values))
                Next
            End If
            Return lines
        End Function

        ''' <summary>Writes the report's content as text to the disk file its export options name.</summary>
        Public Sub Export()
            Dim dest As DiskFileDestinationOptions = TryCast(_exportOptions.DestinationOptions, DiskFileDestinationOptions)
            If _exportOptions.ExportDestinationType <> ExportDestinationType.DiskFile OrElse dest Is Nothing _
               OrElse String.IsNullOrEmpty(dest.DiskFileName) Then
                Throw New InvalidOperationException("Export needs a disk file name in the export options.")
            End If
            File.WriteAllLines(dest.DiskFileName, Describe())
        End Sub
    End Class

    ''' <summary>Base of the report classes generated for each .rpt file.</summary>
    Public Class ReportClass
        Inherits ReportDocument

        Private _resourceName As String

        Public Sub New()
            MyBase.New()
        End Sub

        Public Overridable Property ResourceName As String
            Get
                Return _resourceName
            End Get
            Set(ByVal value As String)
                _resourceName = value
            End Set
        End Property

        Friend Overrides Function SourceName() As String
            If String.IsNullOrEmpty(ResourceName) Then Return MyBase.SourceName()
            Return ResourceName
        End Function
    End Class

    Public Class PrintOptions
        ' A System.Drawing.Printing.PaperKind number.
        Public Property PaperSize As Integer
    End Class

    ''' <summary>A report's data source: one table, named after the report.</summary>
    Public Class Database
        Private ReadOnly _tables As New Tables

        Friend Sub New(ByVal tableName As String)
            _tables.Add(New Table(tableName))
        End Sub

        Public ReadOnly Property Tables As Tables
            Get
                Return _tables
            End Get
        End Property
    End Class

    Public Class Tables
        Implements IEnumerable(Of Table)

        Private ReadOnly _list As New List(Of Table)

        Friend Sub Add(ByVal t As Table)
            _list.Add(t)
        End Sub

        Public Function GetEnumerator() As IEnumerator(Of Table) Implements IEnumerable(Of Table).GetEnumerator
            Return _list.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _list.GetEnumerator()
        End Function
    End Class

    ''' <summary>A data-source table: its name, location and the log-on applied to it.</summary>
    Public Class Table
        Private ReadOnly _name As String
        Private _logOnInfo As New TableLogOnInfo

        Friend Sub New(ByVal name As String)
            _name = name
            Location = name
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return _name
            End Get
        End Property

        Public Property Location As String

        Public ReadOnly Property LogOnInfo As TableLogOnInfo
            Get
                Return _logOnInfo
            End Get
        End Property

        Public Sub ApplyLogOnInfo(ByVal logOnInfo As TableLogOnInfo)
            If logOnInfo Is Nothing Then Throw New ArgumentNullException("logOnInfo")
            _logOnInfo = logOnInfo
        End Sub
    End Class

    ''' <summary>A section of the report layout (the layouts are not available, so it holds nothing).</summary>
    Public Class Section
        Friend Sub New()
        End Sub
    End Class

    ''' <summary>The report's sections by position, made when first asked for.</summary>
    Public Class Sections
        Private ReadOnly _items As New Dictionary(Of Integer, Section)

        Friend Sub New()
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As Section
            Get
                If index < 0 Then Throw New ArgumentOutOfRangeException("index")
                Dim s As Section = Nothing
                If Not _items.TryGetValue(index, s) Then
                    s = New Section
                    _items(index) = s
                End If
                Return s
            End Get
        End Property
    End Class

    Public Class ReportDefinition
        Private ReadOnly _sections As New Sections

        Friend Sub New()
        End Sub

        Public ReadOnly Property Sections As Sections
            Get
                Return _sections
            End Get
        End Property
    End Class

    ''' <summary>A parameter field as the report layout defines it (the layouts are not available).</summary>
    Public Class ParameterFieldDefinition
        Implements IParameterField

        Friend Sub New()
        End Sub
    End Class

    ''' <summary>The report's parameter field definitions by position, made when first asked for.</summary>
    Public Class ParameterFieldDefinitions
        Private ReadOnly _items As New Dictionary(Of Integer, ParameterFieldDefinition)

        Friend Sub New()
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As ParameterFieldDefinition
            Get
                If index < 0 Then Throw New ArgumentOutOfRangeException("index")
                Dim p As ParameterFieldDefinition = Nothing
                If Not _items.TryGetValue(index, p) Then
                    p = New ParameterFieldDefinition
                    _items(index) = p
                End If
                Return p
            End Get
        End Property
    End Class

    Public Class DataDefinition
        Private ReadOnly _parameterFields As New ParameterFieldDefinitions

        Friend Sub New()
        End Sub

        Public ReadOnly Property ParameterFields As ParameterFieldDefinitions
            Get
                Return _parameterFields
            End Get
        End Property
    End Class

End Namespace
