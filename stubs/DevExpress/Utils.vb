' Stand-in for DevExpress (not the vendor's library): appearance, tool-tip and look-and-feel holders.
' These only style the vendor's controls, so they keep what is set and nothing more.

Namespace DevExpress.Utils
    Public Class AppearanceOptions
        Public Property UseFont As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseBackColor As Boolean
        Public Property UseBorderColor As Boolean
        Public Property UseTextOptions As Boolean
        Public Property UseImage As Boolean
    End Class

    Public Class TextOptions
        Public Property HAlignment As HorzAlignment
    End Class

    Public Class AppearanceObject
        Private ReadOnly mOptions As New AppearanceOptions()
        Private ReadOnly mTextOptions As New TextOptions()

        Public Property Font As Font
        ''' <summary>
        ''' Setting a color or font here leaves the matching Options.UseXxx flag unchanged, whereas
        ''' DevExpress turns that flag on when the property is assigned.
        ''' </summary>
        Public Property ForeColor As Color
        Public Property BackColor As Color
        Public Property BackColor2 As Color
        Public Property BorderColor As Color
        Public Property GradientMode As System.Drawing.Drawing2D.LinearGradientMode
        Public Property Image As Image

        Public ReadOnly Property Options As AppearanceOptions
            Get
                Return mOptions
            End Get
        End Property

        Public ReadOnly Property TextOptions As TextOptions
            Get
                Return mTextOptions
            End Get
        End Property
    End Class

    Public Class SerializableAppearanceObject
        Inherits AppearanceObject
    End Class

    Public Class KeyShortcut
        ''' <summary>
        ''' The key is dropped in this stub, whereas the DevExpress KeyShortcut keeps it and exposes
        ''' it through its Key property.
        ''' </summary>
        Public Sub New(ByVal key As Keys)
        End Sub
    End Class

    Public Class ToolTipItem
        Private ReadOnly mAppearance As New AppearanceObject()

        Public Property Image As Image

        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Return mAppearance
            End Get
        End Property
    End Class

    Public Class SuperToolTip
        Private ReadOnly mAppearance As New AppearanceObject()
        Private ReadOnly mItems As New List(Of ToolTipItem)()

        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Return mAppearance
            End Get
        End Property

        Public ReadOnly Property Items As List(Of ToolTipItem)
            Get
                Return mItems
            End Get
        End Property
    End Class

    ''' <summary>A column's display format: applied to the grid cells when FormatType is not None.</summary>
    Public Class FormatInfo
        Public Property FormatString As String = ""
        Public Property FormatType As FormatType
    End Class
End Namespace

Namespace DevExpress.LookAndFeel
    Public Class UserLookAndFeel
        Public Property SkinName As String = ""
        Public Property Style As LookAndFeelStyle
        Public Property UseDefaultLookAndFeel As Boolean = True
    End Class

    Public Class DefaultLookAndFeel
        Inherits System.ComponentModel.Component

        Private ReadOnly mLookAndFeel As New UserLookAndFeel()

        Public ReadOnly Property LookAndFeel As UserLookAndFeel
            Get
                Return mLookAndFeel
            End Get
        End Property
    End Class
End Namespace
