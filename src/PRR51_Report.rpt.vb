' Binds the embedded PRR51_Report.rpt layout to a typed ReportClass and pairs it with a component
' that lets the Crystal Reports cache build it. PRR51_Report exposes nine sections and four
' parameter fields (BDATE, EDATE, BEGIN_DATE and BRANCH) at the same positions PRR50_Report uses,
' each read from the loaded definition when accessed. CachedPRR51_Report makes a new PRR51_Report
' with its own Site on every CreateReport call and holds its cache settings constant.
Imports System.ComponentModel

''' <summary>
''' Although the positions match PRR50_Report, each class indexes its own .rpt, so a layout change
''' in one file must be checked against this class's indexes separately.
''' </summary>
Public Class PRR51_Report
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    ''' <summary>
    ''' Must equal the embedded resource name for the base class to load the layout; the setter
    ''' drops assignments.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "PRR51_Report.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property


#Region "Report Sections"

    ''' <summary>
    ''' Kept out of the property grid and designer serialization because the value comes from the
    ''' loaded layout. Sections are indexed from 0 for TSection10 through 8 for TSection8, so the
    ''' .rpt must keep nine sections in this order, or later accessors return the wrong section.
    ''' </summary>
    <Browsable(False)> _
  <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property TSection10() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    <Browsable(False)> _
  <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property TSection2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <Browsable(False)> _
 <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property TSection7() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <Browsable(False)> _
  <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property PageHeaderSection2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    <Browsable(False)> _
  <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupHeaderSection1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

    ''' <summary>
    ''' TSection9 at index 5 lies between GroupHeaderSection1 at 4 and GroupFooterSection1 at 6.
    ''' </summary>
    <Browsable(False)> _
  <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property TSection9() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(5)
        End Get
    End Property

    <Browsable(False)> _
  <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupFooterSection1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(6)
        End Get
    End Property

    <Browsable(False)> _
  <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property TSection11() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(7)
        End Get
    End Property

    <Browsable(False)> _
  <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property TSection8() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(8)
        End Get
    End Property

#End Region

#Region "Report Parameters"

    ''' <summary>
    ''' Parameter indexes 0 to 3 are BDATE, EDATE, BEGIN_DATE and BRANCH. If the .rpt reorders them,
    ''' these properties address the wrong field, for example Parameter_BDATE returning the field
    ''' stored as EDATE.
    ''' </summary>
    <Browsable(False)> _
 <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_BDATE() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(0)
        End Get
    End Property

    <Browsable(False)> _
 <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_EDATE() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(1)
        End Get
    End Property

    <Browsable(False)> _
 <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_BEGIN_DATE() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(2)
        End Get
    End Property

    <Browsable(False)> _
 <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_BRANCH() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(3)
        End Get
    End Property

#End Region

End Class


''' <summary>
''' Component through which the cache manager makes PRR51_Report documents; the attribute only sets
''' its toolbox icon.
''' </summary>
<ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedPRR51_Report
    Inherits Component
    Implements CrystalDecisions.ReportSource.ICachedReport


    ''' <summary>
    ''' Always True; a subclass override is the only way to change it.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            ' Do nothing. The CachedReport object is always cacheable
        End Set
    End Property

    ''' <summary>
    ''' Always False; assigned values never change what is returned.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
            ' Do nothing, since this property is ignored by the CachedReport object
        End Set
    End Property

    ''' <summary>
    ''' Returns the library's DEFAULT_TIMEOUT on each read.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As TimeSpan)
            ' Do nothing. The Cached Report will use the default time out value
            ' set by the Cache Manager
        End Set
    End Property

    ''' <summary>
    ''' A fresh PRR51_Report per call, so cached documents do not share parameter values.
    ''' </summary>
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim report As PRR51_Report = New PRR51_Report()
        ' The report gets this component's Site, or Nothing if the component is unsited.
        report.Site = Me.Site
        Return report
    End Function

    ''' <summary>
    ''' With request ignored and Nothing returned, every request falls back to the cache manager's
    ''' default key.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing

        ' The default cache key is generated by the Cache Manager

        Return key
    End Function
End Class
