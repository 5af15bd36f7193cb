' Stand-in for DevExpress (not the vendor's library): the navigation bar of RenvaLin's main menu, drawn as
' group captions with one clickable link per item.

Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraNavBar
    Public Class NavBarItemLink
        Friend ReadOnly Item As NavBarItem

        Public Sub New(ByVal item As NavBarItem)
            Me.Item = item
        End Sub
    End Class

    Public Class NavBarLinkEventArgs
        Inherits EventArgs

        Friend ReadOnly Link As NavBarItemLink

        Public Sub New(ByVal link As NavBarItemLink)
            Me.Link = link
        End Sub
    End Class

    ''' <summary>A menu entry. A click on one of its links raises LinkClicked unless it is disabled.</summary>
    Public Class NavBarItem
        Inherits Component

        Private mCaption As String = ""
        Private mEnabled As Boolean = True
        Private mVisible As Boolean = True

        Public Event LinkClicked(ByVal sender As Object, ByVal e As NavBarLinkEventArgs)
        Friend Event Changed As EventHandler

        Public Property Name As String = ""

        Public Property Caption As String
            Get
                Return mCaption
            End Get
            Set(ByVal value As String)
                mCaption = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return mEnabled
            End Get
            Set(ByVal value As Boolean)
                mEnabled = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(ByVal value As Boolean)
                mVisible = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Friend Sub RaiseLinkClicked(ByVal link As NavBarItemLink)
            If mEnabled Then RaiseEvent LinkClicked(Me, New NavBarLinkEventArgs(link))
        End Sub
    End Class

    Public Class NavBarGroup
        Inherits Component

        Private ReadOnly mItemLinks As New NotifyingCollection(Of NavBarItemLink)()
        Private mCaption As String = ""
        Private mExpanded As Boolean

        Friend Event Changed As EventHandler

        Public Sub New()
            AddHandler mItemLinks.Changed, AddressOf OnLinksChanged
        End Sub

        Public Property Name As String = ""

        Public Property Caption As String
            Get
                Return mCaption
            End Get
            Set(ByVal value As String)
                mCaption = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Expanded As Boolean
            Get
                Return mExpanded
            End Get
            Set(ByVal value As Boolean)
                mExpanded = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public ReadOnly Property ItemLinks As NotifyingCollection(Of NavBarItemLink)
            Get
                Return mItemLinks
            End Get
        End Property

        Private Sub OnLinksChanged(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>
    ''' Nothing in this stub reads these appearance objects, so settings made on them change nothing
    ''' on screen; the DevExpress control paints group headers and links from them.
    ''' </summary>
    Public Class NavBarAppearances
        Private ReadOnly mGroupHeader As New AppearanceObject()
        Private ReadOnly mItem As New AppearanceObject()
        Private ReadOnly mItemHotTracked As New AppearanceObject()
        Private ReadOnly mItemPressed As New AppearanceObject()
        Private ReadOnly mNavigationPaneHeader As New AppearanceObject()

        Public ReadOnly Property GroupHeader As AppearanceObject
            Get
                Return mGroupHeader
            End Get
        End Property

        Public ReadOnly Property Item As AppearanceObject
            Get
                Return mItem
            End Get
        End Property

        Public ReadOnly Property ItemHotTracked As AppearanceObject
            Get
                Return mItemHotTracked
            End Get
        End Property

        Public ReadOnly Property ItemPressed As AppearanceObject
            Get
                Return mItemPressed
            End Get
        End Property

        Public ReadOnly Property NavigationPaneHeader As AppearanceObject
            Get
                Return mNavigationPaneHeader
            End Get
        End Property
    End Class

    ''' <summary>Each group is a caption (a click folds or unfolds it) followed by a link per item;
    ''' a disabled item's link is greyed and cannot be clicked, a hidden item's link is not shown.</summary>
    Public Class NavBarControl
        Inherits Panel
        Implements ISupportInitialize

        Private ReadOnly mGroups As New NotifyingCollection(Of NavBarGroup)()
        Private ReadOnly mItems As New NotifyingCollection(Of NavBarItem)()
        Private ReadOnly mAppearance As New NavBarAppearances()
        Private ReadOnly mFlow As New FlowLayoutPanel()
        Private ReadOnly mLinks As New List(Of KeyValuePair(Of LinkLabel, NavBarItemLink))()
        Private ReadOnly mWatchedGroups As New List(Of NavBarGroup)()
        Private ReadOnly mWatchedItems As New List(Of NavBarItem)()
        Private mInitializing As Boolean

        Public Sub New()
            BorderStyle = BorderStyle.FixedSingle
            mFlow.Dock = DockStyle.Fill
            mFlow.FlowDirection = FlowDirection.TopDown
            mFlow.WrapContents = False
            mFlow.AutoScroll = True
            Controls.Add(mFlow)
            AddHandler mGroups.Changed, AddressOf OnStructureChanged
        End Sub

        Public ReadOnly Property Groups As NotifyingCollection(Of NavBarGroup)
            Get
                Return mGroups
            End Get
        End Property

        Public ReadOnly Property Items As NotifyingCollection(Of NavBarItem)
            Get
                Return mItems
            End Get
        End Property

        Public ReadOnly Property Appearance As NavBarAppearances
            Get
                Return mAppearance
            End Get
        End Property

        Public Property ActiveGroup As NavBarGroup
        ''' <summary>
        ''' Stored and never read in this stub, so links cannot be dragged whatever the flags say,
        ''' unlike DevExpress, where these flags govern dragging links within and between groups.
        ''' </summary>
        Public Property DragDropFlags As NavBarDragDrop

        Private Sub OnStructureChanged(ByVal sender As Object, ByVal e As EventArgs)
            If Not mInitializing Then Rebuild()
        End Sub

        Private Sub OnItemChanged(ByVal sender As Object, ByVal e As EventArgs)
            If mInitializing Then Return
            For Each pair As KeyValuePair(Of LinkLabel, NavBarItemLink) In mLinks
                If pair.Value.Item Is sender Then ShowLink(pair.Key, pair.Value)
            Next
        End Sub

        Private Function GroupOf(ByVal link As NavBarItemLink) As NavBarGroup
            For Each g As NavBarGroup In mGroups
                If g.ItemLinks.Contains(link) Then Return g
            Next
            Return Nothing
        End Function

        Private Sub ShowLink(ByVal label As LinkLabel, ByVal link As NavBarItemLink)
            Dim group As NavBarGroup = GroupOf(link)
            label.Text = link.Item.Caption
            label.Enabled = link.Item.Enabled
            label.Visible = link.Item.Visible AndAlso group IsNot Nothing AndAlso group.Expanded
        End Sub

        Private Sub Rebuild()
            For Each g As NavBarGroup In mWatchedGroups
                RemoveHandler g.Changed, AddressOf OnStructureChanged
            Next
            For Each i As NavBarItem In mWatchedItems
                RemoveHandler i.Changed, AddressOf OnItemChanged
            Next
            mWatchedGroups.Clear()
            mWatchedItems.Clear()
            mLinks.Clear()
            mFlow.SuspendLayout()
            While mFlow.Controls.Count > 0
                Dim c As Control = mFlow.Controls(0)
                mFlow.Controls.RemoveAt(0)
                c.Dispose()
            End While
            For Each g As NavBarGroup In mGroups
                AddHandler g.Changed, AddressOf OnStructureChanged
                mWatchedGroups.Add(g)
                Dim header As New Label()
                header.Text = g.Caption
                header.AutoSize = False
                header.Height = 22
                header.Width = Math.Max(ClientSize.Width - SystemInformation.VerticalScrollBarWidth - 6, 40)
                header.TextAlign = ContentAlignment.MiddleLeft
                ' Header colours and font are fixed here and ignore Appearance.GroupHeader, unlike
                ' DevExpress, which takes them from that appearance.
                header.BackColor = SystemColors.ControlDark
                header.ForeColor = SystemColors.ControlLightLight
                header.Font = New Font(Font, FontStyle.Bold)
                header.Tag = g
                AddHandler header.Click, AddressOf OnHeaderClick
                mFlow.Controls.Add(header)
                For Each link As NavBarItemLink In g.ItemLinks
                    Dim label As New LinkLabel()
                    label.AutoSize = True
                    label.Margin = New Padding(14, 3, 3, 3)
                    label.Tag = link
                    AddHandler label.LinkClicked, AddressOf OnLinkLabelClicked
                    ShowLink(label, link)
                    mFlow.Controls.Add(label)
                    mLinks.Add(New KeyValuePair(Of LinkLabel, NavBarItemLink)(label, link))
                    If Not mWatchedItems.Contains(link.Item) Then
                        AddHandler link.Item.Changed, AddressOf OnItemChanged
                        mWatchedItems.Add(link.Item)
                    End If
                Next
            Next
            mFlow.ResumeLayout()
        End Sub

        Private Sub OnHeaderClick(ByVal sender As Object, ByVal e As EventArgs)
            Dim g As NavBarGroup = DirectCast(DirectCast(sender, Label).Tag, NavBarGroup)
            g.Expanded = Not g.Expanded
        End Sub

        Private Sub OnLinkLabelClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs)
            Dim link As NavBarItemLink = DirectCast(DirectCast(sender, LinkLabel).Tag, NavBarItemLink)
            link.Item.RaiseLinkClicked(link)
        End Sub

        Protected Overrides Sub OnSizeChanged(ByVal e As EventArgs)
            MyBase.OnSizeChanged(e)
            For Each c As Control In mFlow.Controls
                If TypeOf c Is Label AndAlso Not TypeOf c Is LinkLabel Then
                    c.Width = Math.Max(ClientSize.Width - SystemInformation.VerticalScrollBarWidth - 6, 40)
                End If
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            mInitializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            mInitializing = False
            Rebuild()
        End Sub
    End Class
End Namespace
