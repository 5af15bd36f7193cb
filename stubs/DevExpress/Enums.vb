' Stand-in for DevExpress (not the vendor's library): the enumerations that RenvaLin names.

Namespace DevExpress.Data
    Public Enum ColumnSortOrder
        None
    End Enum

    Public Enum SummaryItemType
        None
        Sum
    End Enum
End Namespace

Namespace DevExpress.LookAndFeel
    Public Enum LookAndFeelStyle
        Flat
    End Enum
End Namespace

Namespace DevExpress.Utils
    ''' <summary>
    ''' Only True and Default are declared here, whereas DevExpress's DefaultBoolean also has a
    ''' False member.
    ''' </summary>
    Public Enum DefaultBoolean
        [True]
        [Default]
    End Enum

    Public Enum FormatType
        None
        Numeric
    End Enum

    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum
End Namespace

Namespace DevExpress.XtraEditors
    Public Enum LabelAutoSizeMode
        [Default]
        None
    End Enum
End Namespace

Namespace DevExpress.XtraEditors.Controls
    Public Enum BorderStyles
        [Default]
        NoBorder
        Simple
        Flat
    End Enum

    Public Enum ButtonPredefines
        Combo
        Glyph
    End Enum

    Public Enum PictureSizeMode
        Clip
        Zoom
    End Enum

    Public Enum SearchMode
        AutoComplete
        OnlyInPopup
    End Enum

    Public Enum ShowDropDown
        Never
    End Enum

    Public Enum TextEditStyles
        Standard
    End Enum
End Namespace

Namespace DevExpress.XtraEditors.Mask
    Public Enum MaskType
        None
        RegEx
        Numeric
    End Enum
End Namespace

Namespace DevExpress.XtraGrid.Views.Base
    Public Enum ShowFilterPanelMode
        [Default]
        Never
    End Enum
End Namespace

Namespace DevExpress.XtraNavBar
    Public Enum NavBarDragDrop
        None
    End Enum
End Namespace
