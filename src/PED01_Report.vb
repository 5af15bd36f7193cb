''' <summary>
''' Exposes the embedded PED01_Report.rpt as a typed report whose read-only properties return
''' sections 0 to 11 and one parameter field by fixed position. The base ReportClass loads the
''' report named by ResourceName, and each section or parameter getter reads the loaded definition
''' on every call without storing anything. Unlike the GL reports, its list has GroupHeaderSection1
''' at index 3 and GroupFooterSection1 at index 9, bracketing TSection9 and four detail sections at
''' indices 4 to 8. It reads a single parameter.
''' </summary>
Public Class PED01_Report
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass

    ''' <summary>
    ''' Nothing beyond the base constructor.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The embedded report is chosen only by this fixed name; assigning to the property changes
    ''' nothing.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "PED01_Report.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Browsable(False) hides this and each property below from the property grid, and Hidden keeps
    ''' the designer from writing them into code.
    ''' </summary>
    <Global.System.ComponentModel.Browsable(False), _
    Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property TSection10() As Global.CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 0; the numbers in names don't match positions.
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False), _
    Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property TSection2() As Global.CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False), _
    Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property TSection7() As Global.CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False), _
    Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupHeaderSection1() As Global.CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 3; if this section is removed from the .rpt, every later property returns the
            ' section one place further on than intended.
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False), _
    Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property TSection9() As Global.CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False), _
    Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property DetailSection4() As Global.CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 5, the first of four detail sections at 5 to 8; DetailSection2 at 7 shows the
            ' names aren't in index order.
            Return Me.ReportDefinition.Sections(5)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False), _
    Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property DetailSection5() As Global.CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(6)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False), _
    Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property DetailSection2() As Global.CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(7)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False), _
    Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property DetailSection6() As Global.CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(8)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False), _
    Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupFooterSection1() As Global.CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 9, paired by name with GroupHeaderSection1 at 3.
            Return Me.ReportDefinition.Sections(9)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False), _
    Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property TSection11() As Global.CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 10; with TSection8 at 11, the report needs at least twelve sections for all
            ' properties to resolve.
            Return Me.ReportDefinition.Sections(10)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False), _
    Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property TSection8() As Global.CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(11)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False), _
    Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_PCODE() As Global.CrystalDecisions.Shared.IParameterField
        Get
            ' The only parameter read, at index 0; if another parameter is placed ahead of it in
            ' the .rpt, this returns that one instead.
            Return Me.DataDefinition.ParameterFields(0)
        End Get
    End Property
End Class
