' Stand-in for DevExpress (not the vendor's library): editor settings ("repository items"), masks,
' editor buttons, look-up columns and radio items, as RenvaLin's screens set them.

Imports System.ComponentModel
Imports System.Text.RegularExpressions
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.Utils
    ''' <summary>A list that tells its owner when it changes (AddRange takes the designer's arrays).</summary>
    Public Class NotifyingCollection(Of T)
        Inherits System.Collections.ObjectModel.Collection(Of T)

        Friend Event Changed As EventHandler

        Public Sub AddRange(ByVal items As T())
            For Each item As T In items
                MyBase.InsertItem(Count, item)
            Next
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As T)
            MyBase.InsertItem(index, item)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            MyBase.RemoveItem(index)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub SetItem(ByVal index As Integer, ByVal item As T)
            MyBase.SetItem(index, item)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>Reading rows and fields out of the data sources the screens bind (DataTable, DataSet, DataView).</summary>
    Friend Module DataSourceHelper
        Friend Function AsList(ByVal source As Object, ByVal member As String) As IList
            If source Is Nothing Then Return Nothing
            If TypeOf source Is DataSet Then
                Dim ds As DataSet = DirectCast(source, DataSet)
                If Not String.IsNullOrEmpty(member) AndAlso ds.Tables.Contains(member) Then Return ds.Tables(member).DefaultView
                If ds.Tables.Count > 0 Then Return ds.Tables(0).DefaultView
                Return Nothing
            End If
            If TypeOf source Is DataTable Then Return DirectCast(source, DataTable).DefaultView
            If TypeOf source Is IListSource Then Return DirectCast(source, IListSource).GetList()
            Return TryCast(source, IList)
        End Function

        Friend Function AsTable(ByVal source As Object, ByVal member As String) As DataTable
            Dim view As DataView = TryCast(AsList(source, member), DataView)
            If view Is Nothing Then Return Nothing
            Return view.Table
        End Function

        ''' <summary>The name of the table column that matches field regardless of letter case, or field itself.</summary>
        Friend Function ColumnName(ByVal table As DataTable, ByVal field As String) As String
            If table Is Nothing OrElse String.IsNullOrEmpty(field) Then Return field
            For Each c As DataColumn In table.Columns
                If String.Equals(c.ColumnName, field, StringComparison.OrdinalIgnoreCase) Then Return c.ColumnName
            Next
            Return field
        End Function

        ''' <summary>The value of field in one row of a list; Nothing when there is no such row or field.</summary>
        Friend Function FieldValue(ByVal row As Object, ByVal field As String) As Object
            If row Is Nothing OrElse String.IsNullOrEmpty(field) Then Return Nothing
            Dim drv As DataRowView = TryCast(row, DataRowView)
            If drv IsNot Nothing Then
                Dim name As String = ColumnName(drv.Row.Table, field)
                If Not drv.Row.Table.Columns.Contains(name) Then Return Nothing
                Return drv(name)
            End If
            Dim dr As DataRow = TryCast(row, DataRow)
            If dr IsNot Nothing Then
                Dim name As String = ColumnName(dr.Table, field)
                If Not dr.Table.Columns.Contains(name) Then Return Nothing
                Return dr(name)
            End If
            Dim prop As PropertyDescriptor = TypeDescriptor.GetProperties(row).Find(field, True)
            If prop Is Nothing Then Return Nothing
            Return prop.GetValue(row)
        End Function

        ''' <summary>Values compare as the database hands them: 4 matches "4", Nothing and DBNull match "".</summary>
        Friend Function LooseEquals(ByVal a As Object, ByVal b As Object) As Boolean
            If Object.Equals(a, b) Then Return True
            Return String.Equals(AsText(a), AsText(b), StringComparison.Ordinal)
        End Function

        Friend Function AsText(ByVal value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            Return Convert.ToString(value, Globalization.CultureInfo.InvariantCulture).Trim()
        End Function
    End Module
End Namespace

Namespace DevExpress.XtraEditors.Mask
    ''' <summary>An edit mask: RegEx masks accept a text only when the whole text matches;
    ''' Numeric masks accept digits, a sign and a decimal point.</summary>
    Public Class MaskProperties
        Public Property MaskType As MaskType
        Public Property EditMask As String = ""
        ''' <summary>
        ''' Kept and copied by Assign but never read in this stub, so no placeholders are shown,
        ''' unlike DevExpress, where this setting shows placeholder characters in the editor.
        ''' </summary>
        Public Property ShowPlaceHolders As Boolean = True

        Public Sub Assign(ByVal source As MaskProperties)
            If source Is Nothing Then Return
            MaskType = source.MaskType
            EditMask = source.EditMask
            ShowPlaceHolders = source.ShowPlaceHolders
        End Sub

        ''' <summary>True when text may stay in the editor. An empty text is always accepted.</summary>
        Friend Function Accepts(ByVal text As String) As Boolean
            If String.IsNullOrEmpty(text) Then Return True
            Select Case MaskType
                Case Global.DevExpress.XtraEditors.Mask.MaskType.RegEx
                    If String.IsNullOrEmpty(EditMask) Then Return True
                    Try
                        Return Regex.IsMatch(text, "^(?:" & EditMask & ")$")
                    Catch ex As ArgumentException
                        Return True
                    End Try
                ' Numeric masks ignore EditMask in this stub and parse with the invariant culture,
                ' unlike DevExpress, which uses EditMask as a numeric format that limits digits
                ' and decimals and follows the current culture's separators.
                Case Global.DevExpress.XtraEditors.Mask.MaskType.Numeric
                    Dim d As Decimal
                    Return Decimal.TryParse(text, Globalization.NumberStyles.Number, Globalization.CultureInfo.InvariantCulture, d)
            End Select
            Return True
        End Function

        ''' <summary>For Numeric masks: whether a typed character may go in.</summary>
        Friend Function AcceptsChar(ByVal ch As Char) As Boolean
            If MaskType <> Global.DevExpress.XtraEditors.Mask.MaskType.Numeric Then Return True
            Return Char.IsControl(ch) OrElse Char.IsDigit(ch) OrElse ch = "-"c OrElse ch = "+"c OrElse ch = "."c OrElse ch = ","c
        End Function
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Controls
    Public Class EditorButton
        Friend ReadOnly Image As Image

        ''' <summary>
        ''' The kind is dropped in this stub, unlike DevExpress, which stores it as the button's
        ''' Kind.
        ''' </summary>
        Public Sub New(ByVal kind As ButtonPredefines)
        End Sub

        ''' <summary>
        ''' Only image is kept in this stub; kind, caption, width, enabled, visible, side,
        ''' alignment, shortcut and appearance are ignored, unlike DevExpress, which keeps each as a
        ''' property of the button.
        ''' </summary>
        Public Sub New(ByVal kind As ButtonPredefines, ByVal caption As String, ByVal width As Integer, ByVal enabled As Boolean,
                       ByVal visible As Boolean, ByVal isLeft As Boolean, ByVal imageAlignment As HorzAlignment, ByVal image As Image,
                       ByVal shortcut As KeyShortcut, ByVal appearance As SerializableAppearanceObject)
            Me.Image = image
        End Sub
    End Class

    Public Class LookUpColumnInfo
        Friend ReadOnly FieldName As String
        Friend ReadOnly Width As Integer
        Friend ReadOnly Visible As Boolean = True

        ''' <summary>
        ''' caption is ignored in this stub, so a column keeps no header text, unlike DevExpress,
        ''' which stores it as the column's Caption.
        ''' </summary>
        Public Sub New(ByVal fieldName As String, ByVal caption As String, ByVal width As Integer)
            Me.FieldName = fieldName
            Me.Width = width
        End Sub

        ''' <summary>
        ''' formatType, formatString, alignment and sortOrder are ignored in this stub, unlike
        ''' DevExpress, which uses them to format, align and sort the column in the drop-down.
        ''' </summary>
        Public Sub New(ByVal fieldName As String, ByVal caption As String, ByVal width As Integer, ByVal formatType As FormatType,
                       ByVal formatString As String, ByVal visible As Boolean, ByVal alignment As HorzAlignment,
                       ByVal sortOrder As DevExpress.Data.ColumnSortOrder)
            Me.New(fieldName, caption, width)
            Me.Visible = visible
        End Sub
    End Class

    Public Class RadioGroupItem
        Friend ReadOnly Value As Object
        Friend ReadOnly Description As String

        Public Sub New(ByVal value As Object, ByVal description As String)
            Me.Value = value
            Me.Description = description
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Repository
    ''' <summary>An editor's settings. Owners listen to Changed and apply what concerns them.</summary>
    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly mAppearance As New AppearanceObject()
        Private mBorderStyle As BorderStyles
        Private mReadOnly As Boolean

        Friend Event Changed As EventHandler

        Public Property Name As String = ""
        Public Property AutoHeight As Boolean = True

        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Return mAppearance
            End Get
        End Property

        Public Property BorderStyle As BorderStyles
            Get
                Return mBorderStyle
            End Get
            Set(ByVal value As BorderStyles)
                mBorderStyle = value
                OnChanged()
            End Set
        End Property

        Public Property [ReadOnly] As Boolean
            Get
                Return mReadOnly
            End Get
            Set(ByVal value As Boolean)
                mReadOnly = value
                OnChanged()
            End Set
        End Property

        Protected Friend Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Protected Sub OnListChanged(ByVal sender As Object, ByVal e As EventArgs)
            OnChanged()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            OnChanged()
        End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem

        Private ReadOnly mMask As New DevExpress.XtraEditors.Mask.MaskProperties()
        Private mMaxLength As Integer
        Private mCasing As CharacterCasing = CharacterCasing.Normal
        Private mPasswordChar As Char

        Public ReadOnly Property Mask As DevExpress.XtraEditors.Mask.MaskProperties
            Get
                Return mMask
            End Get
        End Property

        Public Property MaxLength As Integer
            Get
                Return mMaxLength
            End Get
            Set(ByVal value As Integer)
                mMaxLength = value
                OnChanged()
            End Set
        End Property

        Public Property CharacterCasing As CharacterCasing
            Get
                Return mCasing
            End Get
            Set(ByVal value As CharacterCasing)
                mCasing = value
                OnChanged()
            End Set
        End Property

        Public Property PasswordChar As Char
            Get
                Return mPasswordChar
            End Get
            Set(ByVal value As Char)
                mPasswordChar = value
                OnChanged()
            End Set
        End Property
    End Class

    Public Class RepositoryItemPopupContainerEdit
        Inherits RepositoryItemTextEdit

        Private ReadOnly mButtons As New NotifyingCollection(Of EditorButton)()
        Private mPopupControl As PopupContainerControl

        Public Sub New()
            AddHandler mButtons.Changed, AddressOf OnListChanged
        End Sub

        Public ReadOnly Property Buttons As NotifyingCollection(Of EditorButton)
            Get
                Return mButtons
            End Get
        End Property

        Public Property PopupControl As PopupContainerControl
            Get
                Return mPopupControl
            End Get
            Set(ByVal value As PopupContainerControl)
                mPopupControl = value
                OnChanged()
            End Set
        End Property

        Public Property ShowDropDown As ShowDropDown
        Public Property TextEditStyle As TextEditStyles
        Public Property AllowNullInput As DefaultBoolean = DefaultBoolean.Default
    End Class

    Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItem

        Private ReadOnly mButtons As New NotifyingCollection(Of EditorButton)()
        Private ReadOnly mColumns As New NotifyingCollection(Of LookUpColumnInfo)()
        Private mDataSource As Object
        Private mDisplayMember As String = ""
        Private mValueMember As String = ""
        Private mPopupWidth As Integer

        Public Sub New()
            AddHandler mColumns.Changed, AddressOf OnListChanged
        End Sub

        Public ReadOnly Property Buttons As NotifyingCollection(Of EditorButton)
            Get
                Return mButtons
            End Get
        End Property

        Public ReadOnly Property Columns As NotifyingCollection(Of LookUpColumnInfo)
            Get
                Return mColumns
            End Get
        End Property

        Public Property DataSource As Object
            Get
                Return mDataSource
            End Get
            Set(ByVal value As Object)
                mDataSource = value
                OnChanged()
            End Set
        End Property

        Public Property DisplayMember As String
            Get
                Return mDisplayMember
            End Get
            Set(ByVal value As String)
                mDisplayMember = If(value, "")
                OnChanged()
            End Set
        End Property

        Public Property ValueMember As String
            Get
                Return mValueMember
            End Get
            Set(ByVal value As String)
                mValueMember = If(value, "")
                OnChanged()
            End Set
        End Property

        Public Property PopupWidth As Integer
            Get
                Return mPopupWidth
            End Get
            Set(ByVal value As Integer)
                mPopupWidth = value
                OnChanged()
            End Set
        End Property

        Public Property NullText As String = ""
        ''' <summary>
        ''' Stored and never read in this stub, so typing does not search or filter the rows, unlike
        ''' DevExpress, where this setting picks how typed text finds a row.
        ''' </summary>
        Public Property SearchMode As SearchMode

        ''' <summary>The value of fieldName in the data source's row at rowIndex, or Nothing.</summary>
        Public Function GetDataSourceValue(ByVal fieldName As String, ByVal rowIndex As Integer) As Object
            Dim rows As IList = ItemRows()
            If rows Is Nothing OrElse rowIndex < 0 OrElse rowIndex >= rows.Count Then Return Nothing
            Return FieldValue(rows(rowIndex), fieldName)
        End Function

        Friend Function ItemRows() As IList
            Return AsList(mDataSource, Nothing)
        End Function

        Friend Function DisplayText(ByVal row As Object) As String
            Dim field As String = If(mDisplayMember <> "", mDisplayMember, mValueMember)
            Return AsText(FieldValue(row, field))
        End Function

        ''' <summary>The index of the first row whose ValueMember value equals value (loosely), or -1.</summary>
        Friend Function IndexOfValue(ByVal value As Object) As Integer
            Dim rows As IList = ItemRows()
            If rows Is Nothing OrElse value Is Nothing OrElse TypeOf value Is DBNull Then Return -1
            Dim field As String = If(mValueMember <> "", mValueMember, mDisplayMember)
            For i As Integer = 0 To rows.Count - 1
                If LooseEquals(FieldValue(rows(i), field), value) Then Return i
            Next
            Return -1
        End Function
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem

        Private mCaption As String = ""

        Public Property Caption As String
            Get
                Return mCaption
            End Get
            Set(ByVal value As String)
                mCaption = value
                OnChanged()
            End Set
        End Property
    End Class

    Public Class RepositoryItemRadioGroup
        Inherits RepositoryItem

        Private ReadOnly mItems As New NotifyingCollection(Of RadioGroupItem)()

        Public Sub New()
            AddHandler mItems.Changed, AddressOf OnListChanged
        End Sub

        Public ReadOnly Property Items As NotifyingCollection(Of RadioGroupItem)
            Get
                Return mItems
            End Get
        End Property
    End Class

    Public Class RepositoryItemPictureEdit
        Inherits RepositoryItem

        Private mSizeMode As PictureSizeMode

        Public Property SizeMode As PictureSizeMode
            Get
                Return mSizeMode
            End Get
            Set(ByVal value As PictureSizeMode)
                mSizeMode = value
                OnChanged()
            End Set
        End Property
    End Class
End Namespace
