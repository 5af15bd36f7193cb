' Wraps the PRR22_Report.rpt layout as a typed Crystal report together with a component that a
' report cache uses to create it. PRR22_Report exposes six sections, with no group or detail
' section accessors, and two parameter fields, PAY_DATE and THA_ENG, each by fixed index.
' CachedPRR22_Report returns constant cache settings and builds a new PRR22_Report carrying its
' own Site.
Option Explicit On
Option Strict On


Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports System
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.Drawing.Design
Imports System.Drawing
''' <summary>
''' Each accessor forwards to the base class's definitions when read; the class keeps no state of
''' its own.
''' </summary>
Public Class PRR22_Report
    Inherits ReportClass
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' Selects the embedded layout the base class loads; the empty setter leaves the name fixed.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "PRR22_Report.rpt"
        End Get
        Set(ByVal value As String)
            ' do nothing
        End Set
    End Property
    ''' <summary>
    ''' Sections are read by position, 0 for TSection10 to 5 for TSection8, hidden from the property
    ''' grid and from designer serialization. Reordering the layout's sections changes what each
    ''' name returns.
    ''' </summary>
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property TSection10() As Section
        Get
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property TSection2() As Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property TSection7() As Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property TSection9() As Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property TSection11() As Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property TSection8() As Section
        Get
            Return Me.ReportDefinition.Sections(5)
        End Get
    End Property
    ''' <summary>
    ''' PAY_DATE uses slot 0 and THA_ENG slot 1 of DataDefinition.ParameterFields; the slot, not the
    ''' name, picks the field.
    ''' </summary>
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_PAY_DATE() As IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(0)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_THA_ENG() As IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(1)
        End Get
    End Property
End Class
''' <summary>
''' Cache component for PRR22_Report, shown in the toolbox with the report.bmp resource beside
''' ExportOptions.
''' </summary>
<ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp")> _
Public Class CachedPRR22_Report
    Inherits Component
    Implements ICachedReport
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' Constant True; assignments are ignored.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
            ' do nothing
        End Set
    End Property
    ''' <summary>
    ''' Constant False so logon details are not shared between cached copies; writes are ignored.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
            ' do nothing
        End Set
    End Property
    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
            ' do nothing
        End Set
    End Property
    ''' <summary>
    ''' Returns a new PRR22_Report on every call, handing over this component's Site, which is
    ''' Nothing when the component is not sited.
    ''' </summary>
    Public Overridable Function CreateReport() As ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim oRpt As New PRR22_Report()
        ' Update the System.ComponentModel.Component.Site property of the ReportDocument
        ' object created above.This will let the ReportDocument object use an ISite
        ' provided at runtime to set a Localization  format (CultureInfo).
        CType(oRpt, CrystalDecisions.CrystalReports.Engine.ReportDocument).Site = Me.Site
        Return oRpt
    End Function
    ''' <summary>
    ''' The request goes unread, so the key is Nothing on every call.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As String
        ' The default key is used (ReportName). For reports with parameter fields
        ' (店舗id, 日付, etc), add a key containing the influential 
        ' parameter fields. This will insure that the correct report
        ' is returned when the parameters are changed by the user.
        ' Default Key:
        key = Nothing
        Return key
    End Function
End Class
