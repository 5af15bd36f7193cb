' Stand-in for the CrystalDecisions.Shared namespace of SAP Crystal Reports; it is not that library.
' Plain holders for log-on, parameter and export settings, with only the members RenvaLin uses.
Imports System.Collections.ObjectModel

Namespace CrystalDecisions.Shared

    ''' <summary>Kind of connection a report's tables log on with.</summary>
    Public Enum ConnectionInfoType
        CRQE
        SQL
    End Enum

    ''' <summary>Server, database and account that a report table logs on with.</summary>
    Public Class ConnectionInfo
        Public Property ServerName As String = ""
        Public Property DatabaseName As String = ""
        Public Property UserID As String = ""
        Public Property Password As String = ""
        Public Property Type As ConnectionInfoType
        Public Property AllowCustomConnection As Boolean
    End Class

    ''' <summary>The log-on of one table: its connection.</summary>
    Public Class TableLogOnInfo
        Public Property ConnectionInfo As New ConnectionInfo
    End Class

    ''' <summary>What the generated report classes return for a parameter field of the report.</summary>
    Public Interface IParameterField
    End Interface

    ''' <summary>One value of a parameter field.</summary>
    Public Class ParameterDiscreteValue
        Public Property Value As Object
    End Class

    ''' <summary>The values given to a parameter field.</summary>
    Public Class ParameterValues
        Inherits Collection(Of ParameterDiscreteValue)
    End Class

    ''' <summary>A parameter field by name with the values the program gives it.</summary>
    Public Class ParameterField
        Public Property ParameterFieldName As String = ""
        Public ReadOnly Property CurrentValues As New ParameterValues
    End Class

    ''' <summary>The parameter fields handed to a viewer.</summary>
    Public Class ParameterFields
        Inherits Collection(Of ParameterField)
    End Class

    Public Enum ExportDestinationType
        DiskFile
    End Enum

    Public Enum ExportFormatType
        Excel
    End Enum

    ''' <summary>Where and in what form ReportDocument.Export writes.</summary>
    Public Class ExportOptions
        Public Property ExportDestinationType As ExportDestinationType
        Public Property ExportFormatType As ExportFormatType
        Public Property DestinationOptions As Object
        Public Property FormatOptions As Object
    End Class

    Public Class DiskFileDestinationOptions
        Public Property DiskFileName As String = ""
    End Class

    Public Class ExcelFormatOptions
    End Class

    ''' <summary>The request a cached report is asked for (only a parameter type here).</summary>
    Public Class RequestContext
    End Class

End Namespace
