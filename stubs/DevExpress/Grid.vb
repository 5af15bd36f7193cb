' Stand-in for DevExpress (not the vendor's library): the data grid (GridControl, GridView, GridColumn)
' over System.Windows.Forms.DataGridView, bound to the DataTable or DataSet the screens give it.

Imports System.ComponentModel
Imports System.Globalization
Imports System.Xml
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraGrid
    Public Class GridEmbeddedNavigator
        Public Property Name As String = ""
    End Class

    ''' <summary>A DataGridView that shows its MainView's columns: each declared GridColumn that is Visible,
    ''' in VisibleIndex order, bound by FieldName (any letter case), headed by its Caption. With no declared
    ''' columns it shows every column of the data.</summary>
    Public Class GridControl
        Inherits DataGridView

        Public Const InvalidRowHandle As Integer = Integer.MinValue

        Private mMainView As BaseView
        Private ReadOnly mViews As New List(Of BaseView)()
        Private ReadOnly mRepositoryItems As New List(Of RepositoryItem)()
        Private ReadOnly mNavigator As New GridEmbeddedNavigator()
        Private mFocusedRow As Integer = InvalidRowHandle

        Public Sub New()
            AutoGenerateColumns = False
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            AllowUserToResizeRows = False
            MultiSelect = False
            BackgroundColor = SystemColors.Window
            FitRowsToText()
        End Sub

        ''' <summary>Rows and headers as high as a line of Thai text: Mono leaves a cell blank when the
        ''' line does not fit its height.</summary>
        Private Sub FitRowsToText()
            Using bmp As New Bitmap(1, 1), g As Graphics = Graphics.FromImage(bmp)
                Dim h As Integer = CInt(Math.Ceiling(g.MeasureString("บัญชีกิ่งปี", Font).Height)) + 6
                RowTemplate.Height = Math.Max(RowTemplate.Height, h)
                ColumnHeadersHeight = Math.Max(ColumnHeadersHeight, h)
            End Using
        End Sub

        Protected Overrides Sub OnFontChanged(ByVal e As EventArgs)
            MyBase.OnFontChanged(e)
            FitRowsToText()
        End Sub

        Public Property MainView As BaseView
            Get
                Return mMainView
            End Get
            Set(ByVal value As BaseView)
                mMainView = value
                If value IsNot Nothing Then value.Attach(Me)
                RebuildColumns()
            End Set
        End Property

        Public ReadOnly Property ViewCollection As List(Of BaseView)
            Get
                Return mViews
            End Get
        End Property

        Public ReadOnly Property RepositoryItems As List(Of RepositoryItem)
            Get
                Return mRepositoryItems
            End Get
        End Property

        Public ReadOnly Property EmbeddedNavigator As GridEmbeddedNavigator
            Get
                Return mNavigator
            End Get
        End Property

        ''' <summary>True when the grid or the cell editor in it has the focus.</summary>
        Public ReadOnly Property IsFocused As Boolean
            Get
                Return Focused OrElse ContainsFocus
            End Get
        End Property

        Protected Overrides Sub OnDataSourceChanged(ByVal e As EventArgs)
            MyBase.OnDataSourceChanged(e)
            RebuildColumns()
        End Sub

        Protected Overrides Sub OnDataMemberChanged(ByVal e As EventArgs)
            MyBase.OnDataMemberChanged(e)
            RebuildColumns()
        End Sub

        Friend ReadOnly Property View As GridView
            Get
                Return TryCast(mMainView, GridView)
            End Get
        End Property

        Friend Sub RebuildColumns()
            Dim v As GridView = View
            Dim table As DataTable = AsTable(DataSource, DataMember)
            Dim specs As New List(Of GridColumn)()
            If v IsNot Nothing AndAlso v.Columns.Count > 0 Then
                For Each c As GridColumn In v.Columns
                    If c.Visible Then specs.Add(c)
                Next
                specs = specs.OrderBy(Function(c) c.VisibleIndex).ToList()
            ElseIf table IsNot Nothing Then
                For Each dc As DataColumn In table.Columns
                    specs.Add(New GridColumn() With {.FieldName = dc.ColumnName, .Caption = dc.ColumnName, .Visible = True})
                Next
            End If
            Columns.Clear()
            For Each spec As GridColumn In specs
                Columns.Add(MakeColumn(spec, table))
            Next
            ApplyOptions()
        End Sub

        Private Function MakeColumn(ByVal spec As GridColumn, ByVal table As DataTable) As DataGridViewColumn
            Dim col As DataGridViewColumn
            Dim lookup As RepositoryItemLookUpEdit = TryCast(spec.ColumnEdit, RepositoryItemLookUpEdit)
            Dim items As IList = If(lookup Is Nothing, Nothing, lookup.ItemRows())
            If items IsNot Nothing Then
                Dim itemTable As DataTable = AsTable(lookup.DataSource, Nothing)
                Dim combo As New DataGridViewComboBoxColumn()
                combo.DataSource = items
                combo.DisplayMember = ColumnName(itemTable, If(lookup.DisplayMember <> "", lookup.DisplayMember, lookup.ValueMember))
                combo.ValueMember = ColumnName(itemTable, If(lookup.ValueMember <> "", lookup.ValueMember, lookup.DisplayMember))
                combo.DisplayStyleForCurrentCellOnly = True
                col = combo
            Else
                col = New DataGridViewTextBoxColumn()
            End If
            col.DataPropertyName = ColumnName(table, spec.FieldName)
            col.Name = If(String.IsNullOrEmpty(spec.Name), spec.FieldName, spec.Name)
            col.HeaderText = If(String.IsNullOrEmpty(spec.Caption), spec.FieldName, spec.Caption)
            If spec.Width > 0 Then col.Width = spec.Width
            If spec.DisplayFormat.FormatType <> FormatType.None Then col.DefaultCellStyle.Format = spec.DisplayFormat.FormatString
            col.ReadOnly = Not spec.OptionsColumn.AllowEdit
            col.Tag = spec
            Return col
        End Function

        Friend Sub ApplyOptions()
            Dim v As GridView = View
            If v Is Nothing Then Return
            [ReadOnly] = Not v.OptionsBehavior.Editable
            SelectionMode = If(v.OptionsBehavior.Editable, DataGridViewSelectionMode.CellSelect, DataGridViewSelectionMode.FullRowSelect)
            ColumnHeadersVisible = v.OptionsView.ShowColumnHeaders
            RowHeadersVisible = v.OptionsView.ShowIndicator
            AutoSizeColumnsMode = If(v.OptionsView.ColumnAutoWidth, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
        End Sub

        Protected Overrides Sub OnCurrentCellChanged(ByVal e As EventArgs)
            MyBase.OnCurrentCellChanged(e)
            Dim row As Integer = If(CurrentCell Is Nothing, InvalidRowHandle, CurrentCell.RowIndex)
            If row = mFocusedRow Then Return
            Dim previous As Integer = mFocusedRow
            mFocusedRow = row
            If View IsNot Nothing Then View.RaiseFocusedRowChanged(previous, row)
        End Sub

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            MyBase.OnClick(e)
            If View IsNot Nothing Then View.RaiseClick()
        End Sub

        ''' <summary>Look-up columns show the DisplayMember text of the row whose ValueMember is the cell's value.</summary>
        Protected Overrides Sub OnCellFormatting(ByVal e As DataGridViewCellFormattingEventArgs)
            MyBase.OnCellFormatting(e)
            If e.ColumnIndex < 0 OrElse e.ColumnIndex >= Columns.Count OrElse e.FormattingApplied Then Return
            Dim spec As GridColumn = TryCast(Columns(e.ColumnIndex).Tag, GridColumn)
            Dim lookup As RepositoryItemLookUpEdit = If(spec Is Nothing, Nothing, TryCast(spec.ColumnEdit, RepositoryItemLookUpEdit))
            If lookup Is Nothing Then Return
            Dim i As Integer = lookup.IndexOfValue(e.Value)
            If i < 0 Then Return
            e.Value = lookup.DisplayText(lookup.ItemRows()(i))
            e.FormattingApplied = True
        End Sub

        ''' <summary>A look-up cell stores the ValueMember value of the row picked by its text (Mono's
        ''' combo cell hands back the shown text).</summary>
        Protected Overrides Sub OnCellValueChanged(ByVal e As DataGridViewCellEventArgs)
            MyBase.OnCellValueChanged(e)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 OrElse e.ColumnIndex >= Columns.Count Then Return
            Dim spec As GridColumn = TryCast(Columns(e.ColumnIndex).Tag, GridColumn)
            Dim lookup As RepositoryItemLookUpEdit = If(spec Is Nothing, Nothing, TryCast(spec.ColumnEdit, RepositoryItemLookUpEdit))
            Dim items As IList = If(lookup Is Nothing, Nothing, lookup.ItemRows())
            If items Is Nothing Then Return
            Dim cell As DataGridViewCell = Rows(e.RowIndex).Cells(e.ColumnIndex)
            If lookup.IndexOfValue(cell.Value) >= 0 Then Return
            Dim text As String = AsText(cell.Value)
            For Each row As Object In items
                If text <> "" AndAlso lookup.DisplayText(row) = text Then
                    cell.Value = FieldValue(row, If(lookup.ValueMember <> "", lookup.ValueMember, lookup.DisplayMember))
                    Return
                End If
            Next
        End Sub

        ''' <summary>Masked text columns: a typed text that does not fit the mask is put back.</summary>
        Protected Overrides Sub OnCellValidating(ByVal e As DataGridViewCellValidatingEventArgs)
            MyBase.OnCellValidating(e)
            Dim edit As RepositoryItemTextEdit = ColumnTextEdit(e.ColumnIndex)
            If edit Is Nothing OrElse Not IsCurrentCellInEditMode OrElse EditingControl Is Nothing Then Return
            If Not edit.Mask.Accepts(Convert.ToString(e.FormattedValue)) Then
                Dim old As Object = Rows(e.RowIndex).Cells(e.ColumnIndex).Value
                EditingControl.Text = If(old Is Nothing OrElse TypeOf old Is DBNull, "", Convert.ToString(old))
            End If
        End Sub

        Protected Overrides Sub OnEditingControlShowing(ByVal e As DataGridViewEditingControlShowingEventArgs)
            MyBase.OnEditingControlShowing(e)
            Dim list As ComboBox = TryCast(e.Control, ComboBox)
            If list IsNot Nothing Then
                list.DrawMode = DrawMode.OwnerDrawFixed
                RemoveHandler list.DrawItem, AddressOf DrawListItem
                AddHandler list.DrawItem, AddressOf DrawListItem
            End If
            Dim box As TextBox = TryCast(e.Control, TextBox)
            If box Is Nothing Then Return
            RemoveHandler box.KeyPress, AddressOf OnEditorKeyPress
            AddHandler box.KeyPress, AddressOf OnEditorKeyPress
            Dim edit As RepositoryItemTextEdit = ColumnTextEdit(CurrentCell.ColumnIndex)
            box.CharacterCasing = If(edit Is Nothing, CharacterCasing.Normal, edit.CharacterCasing)
        End Sub

        ''' <summary>Draws a look-up cell's drop-down items: Mono's own drawing leaves Thai items blank.</summary>
        Private Shared Sub DrawListItem(ByVal sender As Object, ByVal e As DrawItemEventArgs)
            Dim list As ComboBox = CType(sender, ComboBox)
            e.DrawBackground()
            If e.Index >= 0 AndAlso e.Index < list.Items.Count Then
                Dim color As Color = If((e.State And DrawItemState.Selected) <> 0, SystemColors.HighlightText, list.ForeColor)
                Using brush As New SolidBrush(color), format As New StringFormat(StringFormatFlags.NoWrap)
                    format.LineAlignment = StringAlignment.Center
                    e.Graphics.DrawString(list.GetItemText(list.Items(e.Index)), e.Font, brush, e.Bounds, format)
                End Using
            End If
        End Sub

        Private Sub OnEditorKeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
            If CurrentCell Is Nothing Then Return
            Dim edit As RepositoryItemTextEdit = ColumnTextEdit(CurrentCell.ColumnIndex)
            If edit IsNot Nothing AndAlso Not edit.Mask.AcceptsChar(e.KeyChar) Then e.Handled = True
        End Sub

        Private Function ColumnTextEdit(ByVal columnIndex As Integer) As RepositoryItemTextEdit
            If columnIndex < 0 OrElse columnIndex >= Columns.Count Then Return Nothing
            Dim spec As GridColumn = TryCast(Columns(columnIndex).Tag, GridColumn)
            If spec Is Nothing Then Return Nothing
            Return TryCast(spec.ColumnEdit, RepositoryItemTextEdit)
        End Function

        ''' <summary>A value that a look-up column does not list is shown blank instead of raising a dialog.</summary>
        Protected Overrides Sub OnDataError(ByVal displayErrorDialogIfNoHandler As Boolean, ByVal e As DataGridViewDataErrorEventArgs)
            e.ThrowException = False
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Columns
    ''' <summary>
    ''' Only AllowEdit is read, by MakeColumn, to set the column's ReadOnly. AllowFocus and
    ''' FixedWidth are just stored. In DevExpress, AllowFocus set to False keeps the column's cells
    ''' from taking focus, and FixedWidth keeps the width when columns are auto-sized.
    ''' </summary>
    Public Class OptionsColumn
        Public Property AllowEdit As Boolean = True
        Public Property AllowFocus As Boolean = True
        Public Property FixedWidth As Boolean
    End Class

    ''' <summary>
    ''' These values are only stored, and no total is ever computed or drawn. DevExpress can show
    ''' this summary in the view's footer.
    ''' </summary>
    Public Class GridColumnSummaryItem
        Public Property DisplayFormat As String = ""
        Public Property SummaryType As DevExpress.Data.SummaryItemType
    End Class

    Public Class GridColumn
        Inherits Component

        Private ReadOnly mDisplayFormat As New FormatInfo()
        Private ReadOnly mSummaryItem As New GridColumnSummaryItem()
        Private ReadOnly mOptionsColumn As New OptionsColumn()
        ''' <summary>
        ''' Neither appearance object is applied to the DataGridView's cells or headers, while
        ''' DevExpress paints cells and column headers with them.
        ''' </summary>
        Private ReadOnly mAppearanceCell As New AppearanceObject()
        Private ReadOnly mAppearanceHeader As New AppearanceObject()
        Private mColumnEdit As RepositoryItem
        Friend View As GridView

        Public Property Name As String = ""
        Public Property Caption As String = ""
        Public Property FieldName As String = ""
        ''' <summary>
        ''' Visible and VisibleIndex are independent here. A column with Visible set and
        ''' VisibleIndex left at -1 is still shown, sorted ahead of the others by RebuildColumns. In
        ''' DevExpress the two follow each other, and a VisibleIndex of -1 hides the column.
        ''' </summary>
        Public Property Visible As Boolean
        Public Property VisibleIndex As Integer = -1
        Public Property Width As Integer

        ''' <summary>The editor of the column's cells; a change to its settings redraws the grid.</summary>
        Public Property ColumnEdit As RepositoryItem
            Get
                Return mColumnEdit
            End Get
            Set(ByVal value As RepositoryItem)
                If mColumnEdit IsNot Nothing Then RemoveHandler mColumnEdit.Changed, AddressOf OnEditChanged
                mColumnEdit = value
                If value IsNot Nothing Then AddHandler value.Changed, AddressOf OnEditChanged
                OnEditChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Private Sub OnEditChanged(ByVal sender As Object, ByVal e As EventArgs)
            If View IsNot Nothing AndAlso View.GridControl IsNot Nothing Then View.GridControl.RebuildColumns()
        End Sub

        Public ReadOnly Property DisplayFormat As FormatInfo
            Get
                Return mDisplayFormat
            End Get
        End Property

        Public ReadOnly Property SummaryItem As GridColumnSummaryItem
            Get
                Return mSummaryItem
            End Get
        End Property

        Public ReadOnly Property OptionsColumn As OptionsColumn
            Get
                Return mOptionsColumn
            End Get
        End Property

        Public ReadOnly Property AppearanceCell As AppearanceObject
            Get
                Return mAppearanceCell
            End Get
        End Property

        Public ReadOnly Property AppearanceHeader As AppearanceObject
            Get
                Return mAppearanceHeader
            End Get
        End Property
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Base
    Public Class FocusedRowChangedEventArgs
        Inherits EventArgs

        Private ReadOnly mFocusedRowHandle As Integer

        ''' <summary>
        ''' prevFocusedRowHandle is dropped, and there is no PrevFocusedRowHandle property, unlike
        ''' DevExpress, whose event arguments also expose the previous handle.
        ''' </summary>
        Public Sub New(ByVal prevFocusedRowHandle As Integer, ByVal focusedRowHandle As Integer)
            mFocusedRowHandle = focusedRowHandle
        End Sub

        Public ReadOnly Property FocusedRowHandle As Integer
            Get
                Return mFocusedRowHandle
            End Get
        End Property
    End Class

    Public Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Private mGrid As GridControl

        Public Property Name As String = ""

        Public Property GridControl As GridControl
            Get
                Return mGrid
            End Get
            Set(ByVal value As GridControl)
                mGrid = value
                If value IsNot Nothing AndAlso value.MainView Is Nothing Then value.MainView = Me
            End Set
        End Property

        Friend Sub Attach(ByVal grid As GridControl)
            mGrid = grid
        End Sub

        ''' <summary>
        ''' BeginInit is empty, so column and option changes made before EndInit still rebuild or
        ''' restyle the grid at once. DevExpress holds such updates back until EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If mGrid IsNot Nothing Then mGrid.RebuildColumns()
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Grid
    ''' <summary>View options; those that change the look of the grid are applied at once.</summary>
    Public Class GridOptionsBase
        Friend Owner As GridView

        Protected Sub Apply()
            If Owner IsNot Nothing AndAlso Owner.GridControl IsNot Nothing Then Owner.GridControl.ApplyOptions()
        End Sub
    End Class

    Public Class GridOptionsBehavior
        Inherits GridOptionsBase

        Private mEditable As Boolean = True

        Public Property Editable As Boolean
            Get
                Return mEditable
            End Get
            Set(ByVal value As Boolean)
                mEditable = value
                Apply()
            End Set
        End Property
    End Class

    ''' <summary>
    ''' These flags are only stored and nothing here reads them. DevExpress uses them to let users
    ''' drag columns, filter and group.
    ''' </summary>
    Public Class GridOptionsCustomization
        Public Property AllowColumnMoving As Boolean = True
        Public Property AllowFilter As Boolean = True
        Public Property AllowGroup As Boolean = True
    End Class

    ''' <summary>
    ''' EnterMoveNextColumn is only stored, so Enter keeps the DataGridView's own behaviour. In
    ''' DevExpress, setting it makes Enter move focus to the next column.
    ''' </summary>
    Public Class GridOptionsNavigation
        Public Property EnterMoveNextColumn As Boolean
    End Class

    ''' <summary>
    ''' Nothing in this grid prints, so these settings have no effect, while DevExpress applies them
    ''' when the view is printed or exported.
    ''' </summary>
    Public Class GridOptionsPrint
        Public Property ExpandAllDetails As Boolean
        Public Property PrintFooter As Boolean = True
        Public Property PrintGroupFooter As Boolean = True
        Public Property UsePrintStyles As Boolean
    End Class

    Public Class GridOptionsView
        Inherits GridOptionsBase

        Private mColumnAutoWidth As Boolean = True
        Private mShowColumnHeaders As Boolean = True
        Private mShowIndicator As Boolean = True

        Public Property ColumnAutoWidth As Boolean
            Get
                Return mColumnAutoWidth
            End Get
            Set(ByVal value As Boolean)
                mColumnAutoWidth = value
                Apply()
            End Set
        End Property

        Public Property ShowColumnHeaders As Boolean
            Get
                Return mShowColumnHeaders
            End Get
            Set(ByVal value As Boolean)
                mShowColumnHeaders = value
                Apply()
            End Set
        End Property

        Public Property ShowIndicator As Boolean
            Get
                Return mShowIndicator
            End Get
            Set(ByVal value As Boolean)
                mShowIndicator = value
                Apply()
            End Set
        End Property

        ''' <summary>
        ''' These three are only stored. DevExpress shows the group panel above the rows by default
        ''' and uses ShowDetailButtons and ShowFilterPanelMode to show master-detail buttons and the
        ''' filter panel.
        ''' </summary>
        Public Property ShowDetailButtons As Boolean = True
        Public Property ShowFilterPanelMode As ShowFilterPanelMode
        Public Property ShowGroupPanel As Boolean = True
    End Class

    ''' <summary>
    ''' None of these appearances is read by the grid, so setting their colors or fonts changes
    ''' nothing on screen, unlike DevExpress, which paints the header panel, rows and group footers
    ''' with them.
    ''' </summary>
    Public Class GridViewAppearances
        Private ReadOnly mHeaderPanel As New AppearanceObject()
        Private ReadOnly mRow As New AppearanceObject()
        Private ReadOnly mGroupFooter As New AppearanceObject()

        Public ReadOnly Property HeaderPanel As AppearanceObject
            Get
                Return mHeaderPanel
            End Get
        End Property

        Public ReadOnly Property Row As AppearanceObject
            Get
                Return mRow
            End Get
        End Property

        Public ReadOnly Property GroupFooter As AppearanceObject
            Get
                Return mGroupFooter
            End Get
        End Property
    End Class

    Public Class GridView
        Inherits BaseView

        Private ReadOnly mColumns As New NotifyingCollection(Of GridColumn)()
        Private ReadOnly mOptionsBehavior As New GridOptionsBehavior()
        Private ReadOnly mOptionsCustomization As New GridOptionsCustomization()
        Private ReadOnly mOptionsNavigation As New GridOptionsNavigation()
        Private ReadOnly mOptionsPrint As New GridOptionsPrint()
        Private ReadOnly mOptionsView As New GridOptionsView()
        Private ReadOnly mAppearance As New GridViewAppearances()
        Private ReadOnly mAppearancePrint As New GridViewAppearances()

        Public Event Click As EventHandler
        Public Event FocusedRowChanged(ByVal sender As Object, ByVal e As FocusedRowChangedEventArgs)

        Public Sub New()
            mOptionsBehavior.Owner = Me
            mOptionsView.Owner = Me
            AddHandler mColumns.Changed, AddressOf OnColumnsChanged
        End Sub

        Public ReadOnly Property Columns As NotifyingCollection(Of GridColumn)
            Get
                Return mColumns
            End Get
        End Property

        Public ReadOnly Property OptionsBehavior As GridOptionsBehavior
            Get
                Return mOptionsBehavior
            End Get
        End Property

        Public ReadOnly Property OptionsCustomization As GridOptionsCustomization
            Get
                Return mOptionsCustomization
            End Get
        End Property

        Public ReadOnly Property OptionsNavigation As GridOptionsNavigation
            Get
                Return mOptionsNavigation
            End Get
        End Property

        Public ReadOnly Property OptionsPrint As GridOptionsPrint
            Get
                Return mOptionsPrint
            End Get
        End Property

        Public ReadOnly Property OptionsView As GridOptionsView
            Get
                Return mOptionsView
            End Get
        End Property

        Public ReadOnly Property Appearance As GridViewAppearances
            Get
                Return mAppearance
            End Get
        End Property

        Public ReadOnly Property AppearancePrint As GridViewAppearances
            Get
                Return mAppearancePrint
            End Get
        End Property

        Private Sub OnColumnsChanged(ByVal sender As Object, ByVal e As EventArgs)
            For Each c As GridColumn In mColumns
                c.View = Me
            Next
            If GridControl IsNot Nothing Then GridControl.RebuildColumns()
        End Sub

        Friend Sub RaiseClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub

        Friend Sub RaiseFocusedRowChanged(ByVal previous As Integer, ByVal focused As Integer)
            RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs(previous, focused))
        End Sub

        ''' <summary>Replaces the columns with one visible column per column of the table.</summary>
        Public Sub PopulateColumns(ByVal table As DataTable)
            Dim list As New List(Of GridColumn)()
            For Each dc As DataColumn In table.Columns
                list.Add(New GridColumn() With {.Name = "col" & dc.ColumnName, .FieldName = dc.ColumnName, .Caption = dc.ColumnName,
                                                .Visible = True, .VisibleIndex = list.Count})
            Next
            mColumns.Clear()
            mColumns.AddRange(list.ToArray())
        End Sub

        ''' <summary>The focused row's value of fieldName, or Nothing when no row is focused.</summary>
        Public Function GetFocusedRowCellValue(ByVal fieldName As String) As Object
            If GridControl Is Nothing OrElse GridControl.CurrentRow Is Nothing Then Return Nothing
            Return FieldValue(GridControl.CurrentRow.DataBoundItem, fieldName)
        End Function

        ''' <summary>Sizes every column to fit its header and cells.</summary>
        Public Sub BestFitColumns()
            If GridControl Is Nothing Then Return
            GridControl.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            GridControl.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
        End Sub

        ''' <summary>Writes the shown columns and rows as an Excel (XML Spreadsheet 2003) workbook:
        ''' captions in the first row, numbers as numbers, other values as the grid shows them.</summary>
        Public Sub ExportToXls(ByVal fileName As String, ByVal exportAll As Boolean)
            ' The file written is XML Spreadsheet text whatever its extension, while DevExpress's
            ' ExportToXls writes a binary Excel 97-2003 workbook.
            Dim grid As GridControl = GridControl
            If grid Is Nothing Then Return
            Const ns As String = "urn:schemas-microsoft-com:office:spreadsheet"
            Dim cols As List(Of DataGridViewColumn) = grid.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).ToList()
            Dim settings As New XmlWriterSettings()
            settings.Indent = True
            settings.Encoding = New System.Text.UTF8Encoding(False)
            Using w As XmlWriter = XmlWriter.Create(fileName, settings)
                w.WriteStartDocument()
                w.WriteProcessingInstruction("mso-application", "progid=""Excel.Sheet""")
                w.WriteStartElement("", "Workbook", ns)
                w.WriteAttributeString("xmlns", "ss", Nothing, ns)
                w.WriteStartElement("", "Styles", ns)
                w.WriteStartElement("", "Style", ns)
                w.WriteAttributeString("ss", "ID", ns, "h")
                w.WriteStartElement("", "Font", ns)
                w.WriteAttributeString("ss", "Bold", ns, "1")
                w.WriteEndElement()
                w.WriteEndElement()
                w.WriteEndElement()
                w.WriteStartElement("", "Worksheet", ns)
                w.WriteAttributeString("ss", "Name", ns, If(String.IsNullOrEmpty(Name), "Sheet1", Name))
                w.WriteStartElement("", "Table", ns)
                For Each c As DataGridViewColumn In cols
                    w.WriteStartElement("", "Column", ns)
                    w.WriteAttributeString("ss", "Width", ns, (c.Width * 0.75).ToString("0.##", CultureInfo.InvariantCulture))
                    w.WriteEndElement()
                Next
                w.WriteStartElement("", "Row", ns)
                For Each c As DataGridViewColumn In cols
                    WriteCell(w, ns, c.HeaderText, "h")
                Next
                w.WriteEndElement()
                For Each r As DataGridViewRow In grid.Rows
                    If r.IsNewRow Then Continue For
                    w.WriteStartElement("", "Row", ns)
                    For Each c As DataGridViewColumn In cols
                        Dim cell As DataGridViewCell = r.Cells(c.Index)
                        Dim value As Object = cell.Value
                        If IsNumber(value) AndAlso Not TypeOf c Is DataGridViewComboBoxColumn Then
                            WriteCell(w, ns, Convert.ToString(value, CultureInfo.InvariantCulture), Nothing, "Number")
                        Else
                            WriteCell(w, ns, Convert.ToString(cell.FormattedValue), Nothing)
                        End If
                    Next
                    w.WriteEndElement()
                Next
                w.WriteEndElement()
                w.WriteEndElement()
                w.WriteEndElement()
                w.WriteEndDocument()
            End Using
        End Sub

        Private Shared Sub WriteCell(ByVal w As XmlWriter, ByVal ns As String, ByVal text As String, ByVal style As String, Optional ByVal type As String = "String")
            w.WriteStartElement("", "Cell", ns)
            If style IsNot Nothing Then w.WriteAttributeString("ss", "StyleID", ns, style)
            w.WriteStartElement("", "Data", ns)
            w.WriteAttributeString("ss", "Type", ns, type)
            w.WriteString(If(text, ""))
            w.WriteEndElement()
            w.WriteEndElement()
        End Sub

        Private Shared Function IsNumber(ByVal value As Object) As Boolean
            If value Is Nothing Then Return False
            Select Case Type.GetTypeCode(value.GetType())
                Case TypeCode.Byte, TypeCode.SByte, TypeCode.Int16, TypeCode.UInt16, TypeCode.Int32, TypeCode.UInt32,
                     TypeCode.Int64, TypeCode.UInt64, TypeCode.Single, TypeCode.Double, TypeCode.Decimal
                    Return True
            End Select
            Return False
        End Function
    End Class
End Namespace
