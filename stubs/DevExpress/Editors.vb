' Stand-in for DevExpress (not the vendor's library): the XtraEditors controls that RenvaLin's screens
' use, each over the plain System.Windows.Forms control it resembles.

Imports System.IO
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    Friend Module EditHelper
        ''' <summary>Enter moves to the next control when the editor asks for it.</summary>
        Friend Sub MoveNextOnEnter(ByVal edit As Control, ByVal enabled As Boolean, ByVal e As KeyEventArgs)
            If Not enabled OrElse e.Handled OrElse e.KeyCode <> Keys.Enter OrElse e.Modifiers <> Keys.None Then Return
            Dim form As Form = edit.FindForm()
            If form Is Nothing Then Return
            form.SelectNextControl(edit, True, True, True, True)
            e.Handled = True
            e.SuppressKeyPress = True
        End Sub

        ''' <summary>
        ''' Every style other than NoBorder and Default draws as a single line in this stub, so
        ''' Style3D, HotFlat and the others look alike, unlike DevExpress, which draws each style
        ''' its own way.
        ''' </summary>
        Friend Function ToBorderStyle(ByVal style As BorderStyles, ByVal normal As BorderStyle) As BorderStyle
            Select Case style
                Case BorderStyles.NoBorder
                    Return BorderStyle.None
                Case BorderStyles.Default
                    Return normal
                Case Else
                    Return BorderStyle.FixedSingle
            End Select
        End Function
    End Module

    Public Class LabelControl
        Inherits Label

        ''' <summary>
        ''' Appearance is held but not applied in this stub, as with SimpleButton's, unlike
        ''' DevExpress, where it sets the control's colors and font.
        ''' </summary>
        Private ReadOnly mAppearance As New AppearanceObject()
        Private mAutoSizeMode As LabelAutoSizeMode

        Public Sub New()
            AutoSize = True
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Return mAppearance
            End Get
        End Property

        ''' <summary>None keeps the size the screen gives; otherwise the label fits its text.</summary>
        Public Shadows Property AutoSizeMode As LabelAutoSizeMode
            Get
                Return mAutoSizeMode
            End Get
            Set(ByVal value As LabelAutoSizeMode)
                mAutoSizeMode = value
                ' Vertical makes the label fit its text on one line here, as Default and
                ' Horizontal do, while DevExpress's Vertical mode wraps the text within the
                ' label's width and grows its height.
                AutoSize = (value <> LabelAutoSizeMode.None)
            End Set
        End Property
    End Class

    ''' <summary>A push button. It draws its caption itself, unclipped: Mono's button leaves out a caption
    ''' whose font (Thai falls back to a tall one) is higher than the button's inner area.</summary>
    Public Class SimpleButton
        Inherits Button

        Private ReadOnly mAppearance As New AppearanceObject()
        Private mButtonStyle As BorderStyles
        Private mText As String = ""

        Public Overrides Property Text As String
            Get
                Return mText
            End Get
            Set(ByVal value As String)
                mText = If(value, "")
                MyBase.Text = ""
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If mText = "" Then Return
            Using format As New StringFormat()
                format.Alignment = StringAlignment.Center
                format.LineAlignment = StringAlignment.Center
                format.FormatFlags = StringFormatFlags.NoWrap Or StringFormatFlags.NoClip
                format.HotkeyPrefix = Drawing.Text.HotkeyPrefix.Hide
                Using brush As New SolidBrush(If(Enabled, ForeColor, SystemColors.GrayText))
                    e.Graphics.DrawString(mText, Font, brush, New RectangleF(0, 0, ClientSize.Width, ClientSize.Height), format)
                End Using
            End Using
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Return mAppearance
            End Get
        End Property

        Public Property ButtonStyle As BorderStyles
            Get
                Return mButtonStyle
            End Get
            Set(ByVal value As BorderStyles)
                mButtonStyle = value
                FlatStyle = If(value = BorderStyles.Flat, FlatStyle.Flat, FlatStyle.Standard)
            End Set
        End Property
    End Class

    ''' <summary>The common base of the text editors.</summary>
    Public Class BaseEdit
        Inherits TextBox
    End Class

    ''' <summary>A text box with the vendor's Properties (mask, read-only, max length), EditValue and
    ''' EditValueChanged. A masked text that does not fit the mask is put back on leaving the box.</summary>
    Public Class TextEdit
        Inherits BaseEdit

        Private ReadOnly mProperties As RepositoryItemTextEdit
        Private mTextOnEnter As String = ""

        Public Event EditValueChanged As EventHandler

        Public Sub New()
            mProperties = CreateProperties()
            AddHandler mProperties.Changed, AddressOf OnPropertiesChanged
        End Sub

        Protected Overridable Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemTextEdit()
        End Function

        Public ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return mProperties
            End Get
        End Property

        Public Property EnterMoveNextControl As Boolean

        Public Property EditValue As Object
            Get
                ' EditValue reads back as the box's text in this stub, so a number that was set
                ' comes back as a string and DBNull as an empty string, unlike DevExpress, which
                ' returns the object that was set until the user edits it.
                Return Text
            End Get
            Set(ByVal value As Object)
                Text = If(value Is Nothing OrElse TypeOf value Is DBNull, "", Convert.ToString(value))
            End Set
        End Property

        Protected Overridable Sub OnPropertiesChanged(ByVal sender As Object, ByVal e As EventArgs)
            [ReadOnly] = mProperties.ReadOnly
            If mProperties.MaxLength > 0 Then MaxLength = mProperties.MaxLength
            CharacterCasing = mProperties.CharacterCasing
            PasswordChar = mProperties.PasswordChar
            MyBase.BorderStyle = ToBorderStyle(mProperties.BorderStyle, BorderStyle.Fixed3D)
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnEnter(ByVal e As EventArgs)
            mTextOnEnter = If(mProperties.Mask.Accepts(Text), Text, "")
            MyBase.OnEnter(e)
        End Sub

        Protected Overrides Sub OnLeave(ByVal e As EventArgs)
            If Not mProperties.Mask.Accepts(Text) Then Text = mTextOnEnter
            MyBase.OnLeave(e)
        End Sub

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            If Not mProperties.Mask.AcceptsChar(e.KeyChar) Then e.Handled = True
            MyBase.OnKeyPress(e)
        End Sub

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            MoveNextOnEnter(Me, EnterMoveNextControl, e)
        End Sub
    End Class

    ''' <summary>A panel whose contents a PopupContainerEdit shows under itself when it drops down.</summary>
    Public Class PopupContainerControl
        Inherits PanelControl
    End Class

    ''' <summary>A TextEdit with a drop button (or F4 / Alt+Down) that shows its PopupControl in a
    ''' borderless window under the box and raises Popup.</summary>
    Public Class PopupContainerEdit
        Inherits TextEdit

        Private ReadOnly mButton As New SimpleButton()
        Private mPopupForm As Form
        Private mPopupSize As Size

        Public Event Popup As EventHandler

        Public Sub New()
            mButton.Text = "..."
            mButton.TabStop = False
            mButton.Cursor = Cursors.Default
            AddHandler mButton.Click, AddressOf OnButtonClick
        End Sub

        ''' <summary>The drop button sits over the right end of the box, in the box's parent
        ''' (Mono does not draw a button placed inside a text box).</summary>
        Private Sub PlaceButton()
            If mButton.Parent IsNot Parent Then
                If mButton.Parent IsNot Nothing Then mButton.Parent.Controls.Remove(mButton)
                If Parent IsNot Nothing Then Parent.Controls.Add(mButton)
            End If
            If Parent Is Nothing Then Return
            mButton.SetBounds(Right - Height, Top, Height, Height)
            mButton.Visible = Visible
            mButton.Enabled = Enabled
            mButton.BringToFront()
        End Sub

        Protected Overrides Sub OnParentChanged(ByVal e As EventArgs)
            MyBase.OnParentChanged(e)
            PlaceButton()
        End Sub

        Protected Overrides Sub OnLocationChanged(ByVal e As EventArgs)
            MyBase.OnLocationChanged(e)
            PlaceButton()
        End Sub

        Protected Overrides Sub OnSizeChanged(ByVal e As EventArgs)
            MyBase.OnSizeChanged(e)
            PlaceButton()
        End Sub

        Protected Overrides Sub OnVisibleChanged(ByVal e As EventArgs)
            MyBase.OnVisibleChanged(e)
            PlaceButton()
        End Sub

        Protected Overrides Sub OnEnabledChanged(ByVal e As EventArgs)
            MyBase.OnEnabledChanged(e)
            PlaceButton()
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemPopupContainerEdit()
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemPopupContainerEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemPopupContainerEdit)
            End Get
        End Property

        Protected Overrides Sub OnPropertiesChanged(ByVal sender As Object, ByVal e As EventArgs)
            MyBase.OnPropertiesChanged(sender, e)
            Dim pc As PopupContainerControl = Properties.PopupControl
            If pc IsNot Nothing AndAlso (mPopupForm Is Nothing OrElse pc.Parent IsNot mPopupForm) Then pc.Visible = False
            For Each b As EditorButton In Properties.Buttons
                If b.Image IsNot Nothing Then
                    mButton.Image = b.Image
                    mButton.Text = ""
                End If
            Next
        End Sub

        Private Sub OnButtonClick(ByVal sender As Object, ByVal e As EventArgs)
            If mPopupForm IsNot Nothing AndAlso mPopupForm.Visible Then
                ClosePopup()
            Else
                OpenPopup()
            End If
        End Sub

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            If e.KeyCode = Keys.F4 OrElse (e.Alt AndAlso e.KeyCode = Keys.Down) Then
                OpenPopup()
                e.Handled = True
            ElseIf e.KeyCode = Keys.Escape AndAlso mPopupForm IsNot Nothing AndAlso mPopupForm.Visible Then
                ClosePopup()
                e.Handled = True
            End If
            MyBase.OnKeyDown(e)
        End Sub

        Private Sub OpenPopup()
            Dim pc As PopupContainerControl = Properties.PopupControl
            If pc Is Nothing Then Return
            If mPopupForm Is Nothing Then
                mPopupForm = New Form()
                mPopupForm.FormBorderStyle = FormBorderStyle.None
                mPopupForm.ShowInTaskbar = False
                mPopupForm.StartPosition = FormStartPosition.Manual
                mPopupForm.KeyPreview = True
                AddHandler mPopupForm.Deactivate, AddressOf OnPopupDeactivate
                AddHandler mPopupForm.KeyDown, AddressOf OnPopupKeyDown
            End If
            If pc.Parent IsNot mPopupForm Then
                mPopupSize = pc.Size
                If pc.Parent IsNot Nothing Then pc.Parent.Controls.Remove(pc)
                mPopupForm.Controls.Add(pc)
                pc.Dock = DockStyle.Fill
            End If
            mPopupForm.ClientSize = New Size(Math.Max(mPopupSize.Width, Width), mPopupSize.Height)
            mPopupForm.Location = PointToScreen(New Point(0, Height))
            pc.Visible = True
            If Not mPopupForm.Visible Then mPopupForm.Show(FindForm())
            RaiseEvent Popup(Me, EventArgs.Empty)
        End Sub

        Public Sub ClosePopup()
            If mPopupForm Is Nothing OrElse Not mPopupForm.Visible Then Return
            mPopupForm.Hide()
            Dim form As Form = FindForm()
            If form IsNot Nothing Then form.Activate()
            Focus()
        End Sub

        Private Sub OnPopupDeactivate(ByVal sender As Object, ByVal e As EventArgs)
            If mPopupForm.Visible Then mPopupForm.Hide()
        End Sub

        Private Sub OnPopupKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
            If e.KeyCode = Keys.Escape Then ClosePopup()
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso mPopupForm IsNot Nothing Then mPopupForm.Dispose()
            If disposing Then mButton.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>A drop-down list over a data source: shows DisplayMember, EditValue is the chosen row's
    ''' ValueMember value; the list draws the look-up columns side by side.</summary>
    Public Class LookUpEdit
        Inherits ComboBox

        Private ReadOnly mProperties As New RepositoryItemLookUpEdit()
        Private mEditValue As Object

        Public Sub New()
            DrawMode = DrawMode.OwnerDrawFixed
            AddHandler mProperties.Changed, AddressOf OnPropertiesChanged
        End Sub

        Public ReadOnly Property Properties As RepositoryItemLookUpEdit
            Get
                Return mProperties
            End Get
        End Property

        Public Property EnterMoveNextControl As Boolean

        Public Property ItemIndex As Integer
            Get
                Return SelectedIndex
            End Get
            Set(ByVal value As Integer)
                SelectedIndex = If(value < Items.Count, value, -1)
            End Set
        End Property

        Public Property EditValue As Object
            Get
                If SelectedIndex >= 0 Then Return mProperties.GetDataSourceValue(ValueField(), SelectedIndex)
                Return mEditValue
            End Get
            Set(ByVal value As Object)
                mEditValue = value
                Dim i As Integer = mProperties.IndexOfValue(value)
                SelectedIndex = i
                If i < 0 Then MyBase.Text = ""
            End Set
        End Property

        ''' <summary>Setting the text picks the row shown with that text, if there is one.</summary>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(ByVal value As String)
                Dim i As Integer = If(String.IsNullOrEmpty(value), -1, FindStringExact(value))
                SelectedIndex = i
                If i < 0 Then MyBase.Text = value
            End Set
        End Property

        Private Function ValueField() As String
            Return If(mProperties.ValueMember <> "", mProperties.ValueMember, mProperties.DisplayMember)
        End Function

        Private Sub OnPropertiesChanged(ByVal sender As Object, ByVal e As EventArgs)
            Dim keep As Object = EditValue
            Dim keepText As String = MyBase.Text
            BeginUpdate()
            Items.Clear()
            Dim rows As IList = mProperties.ItemRows()
            If rows IsNot Nothing Then
                For Each row As Object In rows
                    Items.Add(mProperties.DisplayText(row))
                Next
            End If
            EndUpdate()
            DropDownWidth = Math.Max(Math.Max(Width, 1), mProperties.PopupWidth)
            Dim i As Integer = mProperties.IndexOfValue(keep)
            If i < 0 AndAlso keepText <> "" Then i = FindStringExact(keepText)
            SelectedIndex = i
        End Sub

        Protected Overrides Sub OnLeave(ByVal e As EventArgs)
            If SelectedIndex < 0 AndAlso MyBase.Text <> "" Then
                Dim i As Integer = FindStringExact(MyBase.Text.Trim())
                If i >= 0 Then SelectedIndex = i
            End If
            MyBase.OnLeave(e)
        End Sub

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If Not DroppedDown Then MoveNextOnEnter(Me, EnterMoveNextControl, e)
        End Sub

        ''' <summary>
        ''' No header row naming the columns is drawn in this stub, unlike DevExpress, whose look-up
        ''' popup shows one by default.
        ''' </summary>
        Protected Overrides Sub OnDrawItem(ByVal e As DrawItemEventArgs)
            e.DrawBackground()
            If e.Index >= 0 AndAlso e.Index < Items.Count Then
                Dim color As Color = If((e.State And DrawItemState.Selected) <> 0, SystemColors.HighlightText, ForeColor)
                Dim rows As IList = mProperties.ItemRows()
                Dim columns As New List(Of LookUpColumnInfo)()
                For Each c As LookUpColumnInfo In mProperties.Columns
                    If c.Visible Then columns.Add(c)
                Next
                Dim format As New StringFormat(StringFormatFlags.NoWrap)
                format.LineAlignment = StringAlignment.Center
                format.Trimming = StringTrimming.EllipsisCharacter
                Dim brush As New SolidBrush(color)
                If columns.Count = 0 OrElse rows Is Nothing OrElse e.Index >= rows.Count Then
                    e.Graphics.DrawString(CStr(Items(e.Index)), e.Font, brush, e.Bounds, format)
                Else
                    Dim total As Integer = 0
                    For Each c As LookUpColumnInfo In columns
                        total += Math.Max(c.Width, 1)
                    Next
                    Dim x As Integer = e.Bounds.Left
                    For Each c As LookUpColumnInfo In columns
                        Dim w As Integer = CInt(e.Bounds.Width * Math.Max(c.Width, 1) / total)
                        Dim cell As New Rectangle(x, e.Bounds.Top, w, e.Bounds.Height)
                        e.Graphics.DrawString(AsText(FieldValue(rows(e.Index), c.FieldName)), e.Font, brush, cell, format)
                        x += w
                    Next
                End If
                brush.Dispose()
                format.Dispose()
            End If
            e.DrawFocusRectangle()
            MyBase.OnDrawItem(e)
        End Sub
    End Class

    Public Class CheckEdit
        Inherits CheckBox

        Private ReadOnly mProperties As New RepositoryItemCheckEdit()

        Public Sub New()
            AddHandler mProperties.Changed, AddressOf OnPropertiesChanged
        End Sub

        Public ReadOnly Property Properties As RepositoryItemCheckEdit
            Get
                Return mProperties
            End Get
        End Property

        Private Sub OnPropertiesChanged(ByVal sender As Object, ByVal e As EventArgs)
            Text = mProperties.Caption
            AutoCheck = Not mProperties.ReadOnly
        End Sub
    End Class

    ''' <summary>A row of radio buttons, one per item; EditValue is the chosen item's value, and setting
    ''' it picks the item whose value is equal (4 and "4" count as equal).</summary>
    Public Class RadioGroup
        Inherits Panel

        Private ReadOnly mProperties As New RepositoryItemRadioGroup()
        Private ReadOnly mButtons As New List(Of RadioButton)()
        Private mEditValue As Object

        Public Sub New()
            MyBase.BorderStyle = BorderStyle.FixedSingle
            AddHandler mProperties.Changed, AddressOf OnPropertiesChanged
        End Sub

        Public ReadOnly Property Properties As RepositoryItemRadioGroup
            Get
                Return mProperties
            End Get
        End Property

        Public Property SelectedIndex As Integer
            Get
                For i As Integer = 0 To mButtons.Count - 1
                    If mButtons(i).Checked Then Return i
                Next
                Return -1
            End Get
            Set(ByVal value As Integer)
                For i As Integer = 0 To mButtons.Count - 1
                    mButtons(i).Checked = (i = value)
                Next
            End Set
        End Property

        Public Property EditValue As Object
            Get
                Dim i As Integer = SelectedIndex
                If i >= 0 Then Return mProperties.Items(i).Value
                Return mEditValue
            End Get
            Set(ByVal value As Object)
                mEditValue = value
                Dim found As Integer = -1
                For i As Integer = 0 To mProperties.Items.Count - 1
                    If LooseEquals(mProperties.Items(i).Value, value) Then
                        found = i
                        Exit For
                    End If
                Next
                SelectedIndex = found
            End Set
        End Property

        Private Sub OnPropertiesChanged(ByVal sender As Object, ByVal e As EventArgs)
            MyBase.BorderStyle = ToBorderStyle(mProperties.BorderStyle, BorderStyle.FixedSingle)
            If mButtons.Count = mProperties.Items.Count Then
                For i As Integer = 0 To mButtons.Count - 1
                    mButtons(i).Text = mProperties.Items(i).Description
                Next
                Return
            End If
            Dim selected As Integer = SelectedIndex
            For Each b As RadioButton In mButtons
                Controls.Remove(b)
                b.Dispose()
            Next
            mButtons.Clear()
            For Each item As RadioGroupItem In mProperties.Items
                Dim b As New RadioButton()
                b.Text = item.Description
                b.AutoSize = False
                mButtons.Add(b)
                Controls.Add(b)
            Next
            SelectedIndex = selected
            PerformLayout()
        End Sub

        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            MyBase.OnLayout(e)
            If mButtons.Count = 0 Then Return
            Dim w As Integer = Math.Max(ClientSize.Width \ mButtons.Count, 1)
            For i As Integer = 0 To mButtons.Count - 1
                mButtons(i).SetBounds(i * w + 2, 0, w - 2, ClientSize.Height)
            Next
        End Sub
    End Class

    Public Class PictureEdit
        Inherits PictureBox

        Private ReadOnly mProperties As New RepositoryItemPictureEdit()

        Public Sub New()
            MyBase.BorderStyle = BorderStyle.FixedSingle
            AddHandler mProperties.Changed, AddressOf OnPropertiesChanged
        End Sub

        Public ReadOnly Property Properties As RepositoryItemPictureEdit
            Get
                Return mProperties
            End Get
        End Property

        ''' <summary>
        ''' SuperTip is only stored; this stub shows no tooltip, unlike DevExpress, which shows it
        ''' when the pointer rests on the control.
        ''' </summary>
        Public Property SuperTip As SuperToolTip

        ''' <summary>An Image, or the bytes of one (as the designer's resources hand them).</summary>
        Public Property EditValue As Object
            Get
                Return Image
            End Get
            Set(ByVal value As Object)
                If TypeOf value Is System.Drawing.Image Then
                    Image = DirectCast(value, System.Drawing.Image)
                ElseIf TypeOf value Is Byte() Then
                    Image = System.Drawing.Image.FromStream(New MemoryStream(DirectCast(value, Byte())))
                Else
                    Image = Nothing
                End If
            End Set
        End Property

        Private Sub OnPropertiesChanged(ByVal sender As Object, ByVal e As EventArgs)
            ' Any size mode but Zoom shows the image at its own size from the top-left corner in
            ' this stub, while DevExpress's Stretch mode fits it to the box.
            SizeMode = If(mProperties.SizeMode = PictureSizeMode.Zoom, PictureBoxSizeMode.Zoom, PictureBoxSizeMode.Normal)
            MyBase.BorderStyle = ToBorderStyle(mProperties.BorderStyle, BorderStyle.FixedSingle)
        End Sub
    End Class
End Namespace
