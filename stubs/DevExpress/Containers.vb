' Stand-in for DevExpress (not the vendor's library): the panels, group boxes, split container and
' tab control that RenvaLin's screens lay their controls out in.

Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors
    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize

        ''' <summary>
        ''' Appearance and LookAndFeel are held but never applied to the panel in this stub, unlike
        ''' DevExpress, where they set its colors, font and skin.
        ''' </summary>
        Private ReadOnly mAppearance As New AppearanceObject()
        Private ReadOnly mLookAndFeel As New UserLookAndFeel()
        Private mBorderStyle As BorderStyles

        Public Sub New()
            MyBase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Return mAppearance
            End Get
        End Property

        Public ReadOnly Property LookAndFeel As UserLookAndFeel
            Get
                Return mLookAndFeel
            End Get
        End Property

        Public Shadows Property BorderStyle As BorderStyles
            Get
                Return mBorderStyle
            End Get
            Set(ByVal value As BorderStyles)
                mBorderStyle = value
                MyBase.BorderStyle = ToBorderStyle(value, System.Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property

        ''' <summary>
        ''' BeginInit and EndInit of this panel do nothing in this stub, while in DevExpress they
        ''' hold back the control's updates until the designer has set all its properties.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class GroupControl
        Inherits GroupBox
        Implements ISupportInitialize

        Private ReadOnly mAppearance As New AppearanceObject()
        Private ReadOnly mAppearanceCaption As New AppearanceObject()

        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Return mAppearance
            End Get
        End Property

        Public ReadOnly Property AppearanceCaption As AppearanceObject
            Get
                Return mAppearanceCaption
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>One side of a SplitContainerControl.</summary>
    Public Class SplitGroupPanel
        Inherits Panel

        Private mMinSize As Integer

        Public Property MinSize As Integer
            Get
                Return mMinSize
            End Get
            Set(ByVal value As Integer)
                mMinSize = value
                Dim split As SplitContainer = If(Parent Is Nothing, Nothing, TryCast(Parent.Parent, SplitContainer))
                Dim owner As SplitContainerControl = If(split Is Nothing, Nothing, TryCast(split.Parent, SplitContainerControl))
                If owner IsNot Nothing Then owner.ApplySplitter()
            End Set
        End Property
    End Class

    ''' <summary>Two panels side by side (Horizontal) or one over the other, Panel1 keeping SplitterPosition.</summary>
    Public Class SplitContainerControl
        Inherits Panel
        Implements ISupportInitialize

        Private ReadOnly mSplit As New SplitContainer()
        Private ReadOnly mPanel1 As New SplitGroupPanel()
        Private ReadOnly mPanel2 As New SplitGroupPanel()
        Private mHorizontal As Boolean = True
        Private mPosition As Integer = 100

        Public Sub New()
            mSplit.Dock = DockStyle.Fill
            mSplit.FixedPanel = FixedPanel.Panel1
            mSplit.Orientation = Orientation.Vertical
            mPanel1.Dock = DockStyle.Fill
            mPanel2.Dock = DockStyle.Fill
            mSplit.Panel1.Controls.Add(mPanel1)
            mSplit.Panel2.Controls.Add(mPanel2)
            Controls.Add(mSplit)
        End Sub

        Public ReadOnly Property Panel1 As SplitGroupPanel
            Get
                Return mPanel1
            End Get
        End Property

        Public ReadOnly Property Panel2 As SplitGroupPanel
            Get
                Return mPanel2
            End Get
        End Property

        Public Property Horizontal As Boolean
            Get
                Return mHorizontal
            End Get
            Set(ByVal value As Boolean)
                mHorizontal = value
                mSplit.Orientation = If(value, Orientation.Vertical, Orientation.Horizontal)
                ApplySplitter()
            End Set
        End Property

        Public Property SplitterPosition As Integer
            Get
                Return mPosition
            End Get
            Set(ByVal value As Integer)
                mPosition = value
                ApplySplitter()
            End Set
        End Property

        Friend Sub ApplySplitter()
            Dim room As Integer = If(mHorizontal, mSplit.Width, mSplit.Height) - mSplit.SplitterWidth
            If room <= 0 Then Return
            Try
                ' Only Panel1's MinSize reaches the split container here; a MinSize set on Panel2
                ' is stored but does not limit that panel, unlike DevExpress, which keeps the
                ' second panel at least that size too.
                If mPanel1.MinSize > 0 AndAlso mPanel1.MinSize < room Then mSplit.Panel1MinSize = mPanel1.MinSize
                mSplit.SplitterDistance = Math.Max(0, Math.Min(mPosition, room - mSplit.Panel2MinSize))
            Catch ex As InvalidOperationException
            Catch ex As ArgumentException
            End Try
        End Sub

        Protected Overrides Sub OnSizeChanged(ByVal e As EventArgs)
            MyBase.OnSizeChanged(e)
            ApplySplitter()
        End Sub

        ' The panels hold their layout while the designer fills them and get their real size before they let
        ' it go, so Mono takes their controls' anchors from the designer's sizes, not from a first, smaller panel.
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            mPanel1.SuspendLayout()
            mPanel2.SuspendLayout()
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            mSplit.Size = ClientSize
            ApplySplitter()
            mPanel1.ResumeLayout()
            mPanel2.ResumeLayout()
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraTab
    Public Class PageAppearance
        ''' <summary>
        ''' The header appearance is held but not applied to the tab headers in this stub.
        ''' </summary>
        Private ReadOnly mHeader As New AppearanceObject()

        Public ReadOnly Property Header As AppearanceObject
            Get
                Return mHeader
            End Get
        End Property
    End Class

    Public Class XtraTabPage
        Inherits TabPage
    End Class

    Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize

        Private ReadOnly mAppearancePage As New PageAppearance()
        Private mPending As XtraTabPage

        Public ReadOnly Property AppearancePage As PageAppearance
            Get
                Return mAppearancePage
            End Get
        End Property

        ''' <summary>
        ''' HeaderAutoFill is only stored in this stub; DevExpress stretches the tab headers across
        ''' the control's width when it is True.
        ''' </summary>
        Public Property HeaderAutoFill As DefaultBoolean = DefaultBoolean.Default

        ''' <summary>Selecting a page not yet added selects it once it is added.</summary>
        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(ByVal value As XtraTabPage)
                If value IsNot Nothing AndAlso TabPages.Contains(value) Then
                    SelectedTab = value
                    mPending = Nothing
                Else
                    mPending = value
                End If
            End Set
        End Property

        Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If mPending IsNot Nothing AndAlso e.Control Is mPending Then
                Dim page As XtraTabPage = mPending
                mPending = Nothing
                SelectedTab = page
            End If
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
