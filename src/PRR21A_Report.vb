' Wraps the PRR21A_Report.rpt layout as a typed Crystal report and pairs it with a component that
' a report cache uses to build it. PRR21A_Report names its embedded layout through ResourceName
' and exposes seventeen sections and five parameter fields purely by position, so each accessor
' depends on the order stored in the .rpt file. CachedPRR21A_Report answers the cache with fixed
' settings, and its CreateReport hands back a new PRR21A_Report that carries the component's Site.
' Nothing in either class holds state of its own beyond what the base classes keep.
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
''' Every member reads from the base class's ReportDefinition or DataDefinition on each call and
''' stores nothing itself.
''' </summary>
Public Class PRR21A_Report
    Inherits ReportClass
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' The base class uses this name to locate the embedded layout. The setter discards its value,
    ''' so the layout cannot be redirected to another .rpt at run time.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "PRR21A_Report.rpt"
        End Get
        Set(ByVal value As String)
            ' do nothing
        End Set
    End Property
    ''' <summary>
    ''' Section accessors return the section at a fixed index, from 0 for TSection10 to 16 for
    ''' TSection8. The two attributes keep these properties out of the property grid and out of
    ''' designer serialization. If sections are added or reordered in the layout, these names point
    ''' at different sections without any error.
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
    Public ReadOnly Property GroupHeaderSection1() As Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupHeaderSection2() As Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property TSection9() As Section
        Get
            Return Me.ReportDefinition.Sections(5)
        End Get
    End Property
    ''' <summary>
    ''' DetailSection8 holds index 6 and DetailSection2 follows at 7, so the numbers in the names do
    ''' not follow index order.
    ''' </summary>
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property DetailSection8() As Section
        Get
            Return Me.ReportDefinition.Sections(6)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property DetailSection2() As Section
        Get
            Return Me.ReportDefinition.Sections(7)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property DetailSection3() As Section
        Get
            Return Me.ReportDefinition.Sections(8)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property DetailSection4() As Section
        Get
            Return Me.ReportDefinition.Sections(9)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property DetailSection5() As Section
        Get
            Return Me.ReportDefinition.Sections(10)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property DetailSection6() As Section
        Get
            Return Me.ReportDefinition.Sections(11)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property DetailSection7() As Section
        Get
            Return Me.ReportDefinition.Sections(12)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupFooterSection2() As Section
        Get
            Return Me.ReportDefinition.Sections(13)
        End Get
    End Property
    ''' <summary>
    ''' The footers come in reverse order of the headers: GroupFooterSection2 at 13 closes before
    ''' GroupFooterSection1 at 14, while the headers run GroupHeaderSection1 at 3, then
    ''' GroupHeaderSection2 at 4.
    ''' </summary>
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupFooterSection1() As Section
        Get
            Return Me.ReportDefinition.Sections(14)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property TSection11() As Section
        Get
            Return Me.ReportDefinition.Sections(15)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property TSection8() As Section
        Get
            Return Me.ReportDefinition.Sections(16)
        End Get
    End Property
    ''' <summary>
    ''' Parameter fields are also looked up by position in DataDefinition.ParameterFields, PAY_DATE
    ''' at 0 through BRANCH at 4. Only the index decides which field is returned; the property name
    ''' plays no part.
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
    Public ReadOnly Property Parameter_BPCODE() As IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(1)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_EPCODE() As IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(2)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_MD_NAME() As IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(3)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_BRANCH() As IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(4)
        End Get
    End Property
End Class
''' <summary>
''' Component that a report cache consults for this report; its toolbox icon is the report.bmp
''' resource found beside the ExportOptions type.
''' </summary>
<ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp")> _
Public Class CachedPRR21A_Report
    Inherits Component
    Implements ICachedReport
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' Always reports the document as cacheable, and assignments are ignored.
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
    ''' Fixed at False so cached copies of this report do not share database logon details; the
    ''' setter ignores input.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
            ' do nothing
        End Set
    End Property
    ''' <summary>
    ''' Returns the library's default timeout and ignores assignments, so the expiry cannot be tuned
    ''' per instance.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
            ' do nothing
        End Set
    End Property
    ''' <summary>
    ''' Builds a new PRR21A_Report on every call and keeps no reference to it, so each caller gets
    ''' its own document.
    ''' </summary>
    Public Overridable Function CreateReport() As ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim oRpt As New PRR21A_Report()
        ' Update the System.ComponentModel.Component.Site property of the ReportDocument
        ' object created above.This will let the ReportDocument object use an ISite
        ' provided at runtime to set a Localization  format (CultureInfo).
        CType(oRpt, CrystalDecisions.CrystalReports.Engine.ReportDocument).Site = Me.Site
        ' When this component has no site, Me.Site is Nothing and the report is returned without
        ' one.
        Return oRpt
    End Function
    ''' <summary>
    ''' The request argument is never read, so every call returns the same Nothing key whatever
    ''' values the report's parameters hold.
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
