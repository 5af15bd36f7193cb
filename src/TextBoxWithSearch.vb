Imports System.Data.SqlClient
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraGrid.Views.Base

''' <summary>
''' Presents a popup text editor whose grid lists rows from a database query so the user can pick a
''' key value. InitControl must run first to store the connection, key column, queries, mask and
''' look-up flag, which every handler then shares. Opening the popup runs the search query into
''' SearchDT and binds the grid to it. Focusing, clicking or double-clicking a row copies its key
''' column into the text. Double-click or Enter closes the popup and raises KeyChange, and leaving
''' the box can confirm the typed key with the look-up query.
''' </summary>
Public Class TextBoxWithSearch
    Public Event KeyChange(ByVal key As String)

 
    ''' <summary>
    ''' Text is forwarded to the inner editor, so reading or setting it on the control uses the
    ''' editor's text directly.
    ''' </summary>
    Public Overrides Property Text() As String
        Get
            Return CType(Me.PopUpTextBox, DevExpress.XtraEditors.TextEdit).Text
        End Get
        Set(ByVal value As String)
            CType(Me.PopUpTextBox, DevExpress.XtraEditors.TextEdit).Text = value
        End Set
    End Property

    Private SearchKey As String = ""
    Private SearchReplaceKey As String = "@_KEY" 'คีย์ยที่จะใช้เขียทับในกรณีที่เปลี่ยนชื่อ
    Private SearchQuery As String = "" 'คำสั่งค้นหา
    Private LookUpQuery As String = "" 'คำสั่งค้นหา
    Private UseLookUp As Boolean = False
    Private SearchDT As New DataTable ' เก็บผลค้นหาว่างไว้ให้มีข้อมูล
    Private SearchSqlconn As SqlConnection 'connection ที่ใช้สำหรับค้นหา
    Private Sub Search()
        Try
            SearchSqlconn.Open()
            Dim SearchSqlcmd As SqlCommand = SearchSqlconn.CreateCommand
            SearchSqlcmd.CommandText = SearchQuery
            ' Each "@_KEY" in the search query becomes the trimmed text with single quotes
            ' doubled, so O'Neil becomes O''Neil inside a quoted literal; without the marker the
            ' text filters nothing.
            SearchSqlcmd.CommandText = SearchSqlcmd.CommandText.Replace(SearchReplaceKey, PopUpTextBox.Text.Trim.Replace("'", "''"))
            Dim SearchSda As New SqlDataAdapter
            SearchSda.SelectCommand = SearchSqlcmd

            ' Clearing before Fill stops rows from an earlier search from mixing with the new
            ' result; the columns are then rebuilt from it.
            SearchDT.Clear()
            SearchSda.Fill(SearchDT)
            GridControl1.DataSource = SearchDT
            GridView1.PopulateColumns(SearchDT)
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' The connection is closed even when Open or Fill throws, so the next search can open
            ' it again.
            SearchSqlconn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' This must be called before the popup opens or the box loses focus, because both use the
    ''' connection stored here.
    ''' </summary>
    Public Sub InitControl(ByVal sqlconn As SqlConnection, ByVal Key As String, ByVal SearchQry As String, ByVal LookUpQry As String, ByVal TextMask As MaskProperties, ByVal UseLook_up As Boolean)
        Me.SearchSqlconn = sqlconn
        Me.SearchQuery = SearchQry
        Me.SearchKey = Key
        Me.LookUpQuery = LookUpQry
        Me.PopUpTextBox.Properties.Mask.Assign(TextMask)
        Me.UseLookUp = UseLook_up
    End Sub
    Private Sub PopUpTextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PopUpTextBox.Leave
        ' The check is skipped when the box is empty or look-up is turned off.
        If PopUpTextBox.Text.Trim = "" Or UseLookUp = False Then Exit Sub
        Try
            SearchSqlconn.Open()
            Dim SearchSqlcmd As SqlCommand = SearchSqlconn.CreateCommand
            SearchSqlcmd.CommandText = LookUpQuery
            ' The look-up query takes the text as the @KEY parameter, unlike the search query's
            ' text marker.
            SearchSqlcmd.Parameters.AddWithValue("@KEY", PopUpTextBox.Text)
            Dim dr As SqlDataReader
            dr = SearchSqlcmd.ExecuteReader
            If dr.Read Then
                ' The first row's key column replaces the typed text; with no row, the user gets a
                ' message and focus returns to the box.
                PopUpTextBox.Text = dr.Item(SearchKey).ToString
            Else
                MsgBox("ไม่พบ " & SearchKey & " นี้")
                PopUpTextBox.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            SearchSqlconn.Close()
        End Try
    End Sub

    Private Sub PopUpTextBox_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles PopUpTextBox.Popup
        Search()
    End Sub

    Private Sub GridView1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.Click
        If GridControl1.IsFocused = False OrElse SearchDT.Rows.Count <= 0 Then Exit Sub
        PopUpTextBox.Text = GridView1.GetFocusedRowCellValue(SearchKey).ToString
    End Sub


    Private Sub GridControl1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControl1.DoubleClick
        If GridControl1.IsFocused = False OrElse SearchDT.Rows.Count <= 0 Then Exit Sub
        PopUpTextBox.Text = GridView1.GetFocusedRowCellValue(SearchKey).ToString
        PopUpTextBox.ClosePopup()
        RaiseEvent KeyChange(PopUpTextBox.Text.Trim)
    End Sub

    Private Sub GridControl1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridControl1.KeyDown
        ' Enter copies nothing itself; the text already holds the row chosen through focus
        ' changes.
        If e.KeyCode <> Keys.Return Then Exit Sub
        PopUpTextBox.ClosePopup()
        RaiseEvent KeyChange(PopUpTextBox.Text.Trim)
    End Sub

    Private Sub GridView1_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView1.FocusedRowChanged
        ' Text is only overwritten while the grid has focus and the new row handle is valid.
        If GridControl1.IsFocused = False OrElse e.FocusedRowHandle = DevExpress.XtraGrid.GridControl.InvalidRowHandle Then Exit Sub
        PopUpTextBox.Text = GridView1.GetFocusedRowCellValue(SearchKey).ToString
    End Sub
End Class
