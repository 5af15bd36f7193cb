Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Base

Public Class TextBoxSearchPFRF
    Inherits System.Windows.Forms.UserControl
    Const ROW_IN_PAGE As String = "50"

    Public Delegate Sub KeyChangeEventHandler(ByVal key As String)
    Public Event KeyChange As KeyChangeEventHandler

    'Template for Setup Query
    Dim SearchQueryTemplate As String = "SELECT _@SELECT_FILED FROM _@TABLE WHERE _@FILED LIKE '_@KEY' + '%' ORDER BY _@FILED"
    ''' <summary>
    ''' The count query uses the same LIKE prefix filter as the search query, so it counts every row
    ''' that matches the typed text, for example 'AB' + '%'; Search reads the count through the
    ''' alias ITEM_COUNT.
    ''' </summary>
    Dim CountItemTemplate As String = "SELECT COUNT(*) ITEM_COUNT FROM _@TABLE WHERE _@FILED LIKE '_@KEY' + '%'"
    ''' <summary>
    ''' Returns the lowest value in ascending order of _@FILED; GetUp falls back to it to wrap
    ''' around once the last value is passed.
    ''' </summary>
    Dim GetTopQryTemplate As String = "SELECT TOP 1 _@SELECT_FILED FROM _@TABLE  ORDER BY _@FILED ASC"
    ''' <summary>
    ''' Finds the next value strictly greater than the typed key, compared as SQL string order: with
    ''' values A, B, C and text B it returns C.
    ''' </summary>
    Dim GetUpQryTemplate As String = "SELECT TOP 1 _@SELECT_FILED FROM _@TABLE WHERE _@FILED > '_@KEY' ORDER BY _@FILED ASC"
    ''' <summary>
    ''' Returns the highest value; GetDown falls back to it to wrap around below the first value.
    ''' </summary>
    Dim GetLastQryTemplate As String = "SELECT TOP 1 _@SELECT_FILED FROM _@TABLE ORDER BY _@FILED DESC"
    ''' <summary>
    ''' Mirror of GetUpQryTemplate: finds the next value strictly smaller than the typed key, so
    ''' text B gives A.
    ''' </summary>
    Dim GetDownQryTemplate As String = "SELECT TOP 1 _@SELECT_FILED FROM _@TABLE WHERE _@FILED < '_@KEY' ORDER BY _@FILED DESC"
    ''' <summary>
    ''' Exact-match lookup used only by IsDataExist; any returned row counts as a match.
    ''' </summary>
    Dim IsExistQryTemplate As String = "SELECT _@SELECT_FILED FROM _@TABLE WHERE _@FILED = '_@KEY'"

    'Actual Query for running
    Dim SearchQuery As String = ""
    ''' <summary>
    ''' These are filled by the InitControl variants with every placeholder except _@KEY, which each
    ''' call replaces with the current text; one init method must run before any query does.
    ''' </summary>
    Dim CountItem As String = ""
    Dim GetTopQry As String = ""
    Dim GetUpQry As String = ""
    Dim GetLastQry As String = ""
    Dim GetDownQry As String = ""
    Dim IsExistQry As String = ""

    ''' <summary>
    ''' Column name read from data readers and grid cells; in the PKey overload it holds PKey, so
    ''' the text box receives the key value rather than the displayed field.
    ''' </summary>
    Dim DBField As String = ""
    Dim DBTable As String = ""
    ''' <summary>
    ''' One table instance is reused for every search and stays bound to the grid.
    ''' </summary>
    Dim SearchDT As New DataTable
    Dim SearchSqlconn As SqlConnection
    ''' <summary>
    ''' True while the grid is refilled, so FocusedRowChanged does not copy a row into the text box
    ''' during the refill.
    ''' </summary>
    Dim DataUpdating As Boolean = False
    ''' <summary>
    ''' Only InitControlDisableKeyUp sets this to False, which turns off PageUp/PageDown navigation.
    ''' </summary>
    Dim UseKeyPageUpDown As Boolean = True

    ''' <summary>
    ''' Text reads and writes the inner popup text box, so callers get and set the key through the
    ''' control itself.
    ''' </summary>
    Public Overrides Property Text() As String
        Get
            Return PopUpTextBox.Text
        End Get
        Set(ByVal Value As String)
            PopUpTextBox.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' Runs the search query and then the count query on a single open connection, binds the rows
    ''' to the grid and shows both numbers; with a TOP 50 query and 120 matches the label reads
    ''' "List Top 50 Items of 120 Items Found".
    ''' </summary>
    Private Sub Search()
        Try
            ' The connection is opened and closed inside every call, so it must be closed on
            ' entry, or Open throws and the message box shows the error.
            SearchSqlconn.Open()
            Dim SearchCMD As SqlDataAdapter = New SqlDataAdapter
            SearchCMD.SelectCommand = SearchSqlconn.CreateCommand
            ' Apostrophes in the trimmed text are doubled so that the text stays inside the quoted
            ' literal: O'Neil becomes O''Neil.
            SearchCMD.SelectCommand.CommandText = SearchQuery.Replace("_@KEY", PopUpTextBox.Text.Trim.Replace("'", "''"))
            ' Clearing rather than replacing the table keeps the grid binding on the same object
            ' and stops rows from earlier popups piling up.
            SearchDT.Clear()
            DataUpdating = True
            SearchCMD.Fill(SearchDT)
            GridControl1.DataSource = SearchDT
            ' The columns are rebuilt from whatever the query returned, so custom queries with
            ' other column lists show correctly.
            GridView1.PopulateColumns(SearchDT)
            DataUpdating = False
            Dim rowPerPageMax As Integer = 0
            Dim rowPerPage As Integer = SearchDT.Rows.Count

            Dim cmd As SqlCommand = SearchSqlconn.CreateCommand
            cmd.CommandText = CountItem.Replace("_@KEY", PopUpTextBox.Text.Trim.Replace("'", "''"))
            Dim CountItemDR As SqlDataReader = cmd.ExecuteReader()
            ' If the count query returns no row, the total stays 0.
            If CountItemDR.Read() Then
                rowPerPageMax = CInt(CountItemDR("ITEM_COUNT"))
            End If

            LblCount.Text = ("List Top " & rowPerPage & " Items of " & rowPerPageMax.ToString() & " Items Found")
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' The flag is reset here as well, so a failed Fill does not leave focus changes
            ' blocked.
            DataUpdating = False
            SearchSqlconn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Returns the first value in _@FILED order, or "" when the table is empty or the query fails.
    ''' </summary>
    Private Function GetTop() As String
        Dim Result As String = ""
        Try
            SearchSqlconn.Open()
            Dim cmd As SqlCommand = SearchSqlconn.CreateCommand
            cmd.CommandText = GetTopQry
            Dim unDR As SqlDataReader = cmd.ExecuteReader()
            If unDR.Read Then
                Result = unDR(DBField).ToString()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            SearchSqlconn.Close()
        End Try
        Return Result
    End Function

    ''' <summary>
    ''' Steps to the next larger key; when nothing is larger or an error occurs, it wraps to GetTop,
    ''' so with A, B, C and text C the result is A.
    ''' </summary>
    Private Function GetUp() As String
        Dim Result As String = ""
        Try
            SearchSqlconn.Open()
            Dim cmd As SqlCommand = SearchSqlconn.CreateCommand
            cmd.CommandText = GetUpQry.Replace("_@KEY", PopUpTextBox.Text.Trim.Replace("'", "''"))
            Dim unDR As SqlDataReader = cmd.ExecuteReader()
            If unDR.Read Then
                Result = unDR(DBField).ToString()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            SearchSqlconn.Close()
        End Try
        ' A stored empty-string value cannot be told apart from "no row", so it also triggers the
        ' wrap.
        If Result = "" Then
            Result = GetTop()
        End If
        Return Result
    End Function

    ''' <summary>
    ''' Returns the last value in _@FILED order, or "" on an empty table or an error.
    ''' </summary>
    Private Function GetLast() As String
        Dim Result As String = ""
        Try
            SearchSqlconn.Open()
            Dim cmd As SqlCommand = SearchSqlconn.CreateCommand
            cmd.CommandText = GetLastQry
            Dim unDR As SqlDataReader = cmd.ExecuteReader()
            If unDR.Read Then
                Result = unDR(DBField).ToString()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            SearchSqlconn.Close()
        End Try
        Return Result
    End Function

    ''' <summary>
    ''' Steps to the next smaller key and wraps to GetLast at the bottom, so with A, B, C and text A
    ''' the result is C.
    ''' </summary>
    Private Function GetDown() As String
        Dim Result As String = ""
        Try
            SearchSqlconn.Open()
            Dim cmd As SqlCommand = SearchSqlconn.CreateCommand
            cmd.CommandText = GetDownQry.Replace("_@KEY", PopUpTextBox.Text.Trim.Replace("'", "''"))
            Dim unDR As SqlDataReader = cmd.ExecuteReader()
            If unDR.Read Then
                Result = unDR(DBField).ToString()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            SearchSqlconn.Close()
        End Try
        If Result = "" Then
            Result = GetLast()
        End If
        Return Result
    End Function

    ''' <summary>
    ''' Public check that the trimmed text exactly matches at least one row; after a query error it
    ''' returns False once the message has been shown.
    ''' </summary>
    Public Function IsDataExist() As Boolean
        Dim Result As Boolean = False
        Try
            SearchSqlconn.Open()
            Dim cmd As SqlCommand = SearchSqlconn.CreateCommand
            cmd.CommandText = IsExistQry.Replace("_@KEY", PopUpTextBox.Text.Trim.Replace("'", "''"))
            Dim unDR As SqlDataReader = cmd.ExecuteReader()
            If unDR.Read Then
                Result = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            SearchSqlconn.Close()
        End Try
        Return Result
    End Function

    ''' <summary>
    ''' Uses the same column for selecting, filtering, ordering and reading back; the placeholders
    ''' do not contain one another, so the order of the Replace calls does not change the result.
    ''' </summary>
    Sub InitControl(ByVal SqlConn As SqlClient.SqlConnection, _
                    ByVal DB_Field As String, _
                    ByVal DB_Table As String)
        SearchSqlconn = SqlConn
        DBField = DB_Field
        DBTable = DB_Table

        SearchQuery = SearchQueryTemplate.Replace("_@FILED", DBField)
        SearchQuery = SearchQuery.Replace("_@SELECT_FILED", DBField)
        SearchQuery = SearchQuery.Replace("_@TABLE", DBTable)

        CountItem = CountItemTemplate.Replace("_@FILED", DBField)
        CountItem = CountItem.Replace("_@SELECT_FILED", DBField)
        CountItem = CountItem.Replace("_@TABLE", DBTable)

        GetTopQry = GetTopQryTemplate.Replace("_@FILED", DBField)
        GetTopQry = GetTopQry.Replace("_@SELECT_FILED", DBField)
        GetTopQry = GetTopQry.Replace("_@TABLE", DBTable)

        GetUpQry = GetUpQryTemplate.Replace("_@FILED", DBField)
        GetUpQry = GetUpQry.Replace("_@SELECT_FILED", DBField)
        GetUpQry = GetUpQry.Replace("_@TABLE", DBTable)

        GetLastQry = GetLastQryTemplate.Replace("_@FILED", DBField)
        GetLastQry = GetLastQry.Replace("_@SELECT_FILED", DBField)
        GetLastQry = GetLastQry.Replace("_@TABLE", DBTable)

        GetDownQry = GetDownQryTemplate.Replace("_@FILED", DBField)
        GetDownQry = GetDownQry.Replace("_@SELECT_FILED", DBField)
        GetDownQry = GetDownQry.Replace("_@TABLE", DBTable)

        IsExistQry = IsExistQryTemplate.Replace("_@FILED", DBField)
        IsExistQry = IsExistQry.Replace("_@SELECT_FILED", DBField)
        IsExistQry = IsExistQry.Replace("_@TABLE", DBTable)

    End Sub

    ''' <summary>
    ''' Returns the DB_Field column list but filters, orders and steps by PKey; reads go by PKey, so
    ''' DB_Field must include that column, for example PKey "CODE" with DB_Field "CODE, NAME".
    ''' </summary>
    Sub InitControl(ByVal SqlConn As SqlClient.SqlConnection, _
                    ByVal PKey As String, _
                    ByVal DB_Field As String, _
                    ByVal DB_Table As String)

        SearchSqlconn = SqlConn
        DBField = PKey
        DBTable = DB_Table

        SearchQuery = SearchQueryTemplate.Replace("_@SELECT_FILED", DB_Field)
        SearchQuery = SearchQuery.Replace("_@FILED", PKey)
        SearchQuery = SearchQuery.Replace("_@TABLE", DBTable)

        CountItem = CountItemTemplate.Replace("_@SELECT_FILED", DB_Field)
        CountItem = CountItem.Replace("_@FILED", PKey)
        CountItem = CountItem.Replace("_@TABLE", DBTable)

        GetTopQry = GetTopQryTemplate.Replace("_@SELECT_FILED", DB_Field)
        GetTopQry = GetTopQry.Replace("_@FILED", PKey)
        GetTopQry = GetTopQry.Replace("_@TABLE", DBTable)

        GetUpQry = GetUpQryTemplate.Replace("_@SELECT_FILED", DB_Field)
        GetUpQry = GetUpQry.Replace("_@FILED", PKey)
        GetUpQry = GetUpQry.Replace("_@TABLE", DBTable)

        GetLastQry = GetLastQryTemplate.Replace("_@SELECT_FILED", DB_Field)
        GetLastQry = GetLastQry.Replace("_@FILED", PKey)
        GetLastQry = GetLastQry.Replace("_@TABLE", DBTable)

        GetDownQry = GetDownQryTemplate.Replace("_@SELECT_FILED", DB_Field)
        GetDownQry = GetDownQry.Replace("_@FILED", PKey)
        GetDownQry = GetDownQry.Replace("_@TABLE", DBTable)

        IsExistQry = IsExistQryTemplate.Replace("_@SELECT_FILED", DB_Field)
        IsExistQry = IsExistQry.Replace("_@FILED", PKey)
        IsExistQry = IsExistQry.Replace("_@TABLE", DBTable)

    End Sub

    ''' <summary>
    ''' The grid lists up to 50 distinct values, while navigation and the existence check use the
    ''' plain single-column queries.
    ''' </summary>
    Sub InitControlDistinct(ByVal SqlConn As SqlClient.SqlConnection, _
                    ByVal DB_Field As String, _
                    ByVal DB_Table As String)
        SearchSqlconn = SqlConn
        DBField = DB_Field
        DBTable = DB_Table

        ' TOP 50 limits only the grid; the count query still counts every matching row, duplicates
        ' included.
        Dim DistinctQuery As Object = "SELECT DISTINCT TOP 50 _@FILED FROM _@TABLE WHERE _@FILED LIKE '_@KEY' + '%' ORDER BY _@FILED"
        SearchQuery = DistinctQuery.Replace("_@FILED", DBField)
        SearchQuery = SearchQuery.Replace("_@TABLE", DBTable)

        CountItem = CountItemTemplate.Replace("_@FILED", DBField)
        CountItem = CountItem.Replace("_@TABLE", DBTable)

        GetTopQry = GetTopQryTemplate.Replace("_@FILED", DBField)
        GetTopQry = GetTopQry.Replace("_@SELECT_FILED", DBField)
        GetTopQry = GetTopQry.Replace("_@TABLE", DBTable)

        GetUpQry = GetUpQryTemplate.Replace("_@FILED", DBField)
        GetUpQry = GetUpQry.Replace("_@SELECT_FILED", DBField)
        GetUpQry = GetUpQry.Replace("_@TABLE", DBTable)

        GetLastQry = GetLastQryTemplate.Replace("_@FILED", DBField)
        GetLastQry = GetLastQry.Replace("_@SELECT_FILED", DBField)
        GetLastQry = GetLastQry.Replace("_@TABLE", DBTable)

        GetDownQry = GetDownQryTemplate.Replace("_@FILED", DBField)
        GetDownQry = GetDownQry.Replace("_@SELECT_FILED", DBField)
        GetDownQry = GetDownQry.Replace("_@TABLE", DBTable)

        IsExistQry = IsExistQryTemplate.Replace("_@FILED", DBField)
        IsExistQry = IsExistQry.Replace("_@SELECT_FILED", DBField)
        IsExistQry = IsExistQry.Replace("_@TABLE", DBTable)
    End Sub

    ''' <summary>
    ''' Queries are stored exactly as given: they must still hold _@KEY wherever the typed text
    ''' belongs, return a column named DB_Field, and the count query must return ITEM_COUNT.
    ''' </summary>
    Sub InitControlCustom(ByVal SqlConn As SqlClient.SqlConnection, _
                ByVal DB_Field As String, _
                ByVal DB_Table As String, _
                ByVal Search_Query As String, _
                ByVal Count_Item As String, _
                ByVal GetTop_Qry As String, _
                ByVal GetUp_Qry As String, _
                ByVal GetLast_Qry As String, _
                ByVal GetDown_Qry As String, _
                ByVal IsExist_Qry As String)

        SearchSqlconn = SqlConn
        DBField = DB_Field
        DBTable = DB_Table

        SearchQuery = Search_Query
        CountItem = Count_Item
        GetTopQry = GetTop_Qry
        GetUpQry = GetUp_Qry
        GetLastQry = GetLast_Qry
        GetDownQry = GetDown_Qry
        IsExistQry = IsExist_Qry

    End Sub

    ''' <summary>
    ''' Sets only the search and count queries; the navigation queries keep whatever an earlier init
    ''' left behind, and key navigation is turned off so they are not reached from the keyboard.
    ''' </summary>
    Sub InitControlDisableKeyUp(ByVal SqlConn As SqlClient.SqlConnection, _
                ByVal DB_Field As String, _
                ByVal DB_Table As String, _
                ByVal Search_Query As String, _
                ByVal Count_Item As String)

        SearchSqlconn = SqlConn
        DBField = DB_Field
        DBTable = DB_Table
        SearchQuery = Search_Query
        CountItem = Count_Item
        UseKeyPageUpDown = False 'Disable KeyUpDown Function
    End Sub

    ''' <summary>
    ''' PageUp moves to the next smaller key and PageDown to the next larger one, wrapping at both
    ''' ends, and then reports the new key through KeyChange.
    ''' </summary>
    Private Sub PopUpTextBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PopUpTextBox.KeyUp
        If UseKeyPageUpDown Then
            If e.KeyData = Keys.PageUp Then
                PopUpTextBox.Text = GetDown()
                RaiseEvent KeyChange(PopUpTextBox.Text.Trim)
            ElseIf e.KeyData = Keys.PageDown Then
                PopUpTextBox.Text = GetUp()
                RaiseEvent KeyChange(PopUpTextBox.Text.Trim)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each time the popup opens, a fresh search runs with the current text.
    ''' </summary>
    Private Sub PopUpTextBox_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles PopUpTextBox.Popup
        Search()
    End Sub

    ''' <summary>
    ''' A single click only copies the value into the text box; the popup stays open and KeyChange
    ''' is not raised.
    ''' </summary>
    Private Sub GridView1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView1.Click
        If GridControl1.IsFocused AndAlso SearchDT.Rows.Count > 0 Then
            PopUpTextBox.Text = GridView1.GetFocusedRowCellValue(DBField).ToString
        End If
    End Sub

    Private Sub GridView1_FocusedRowChanged(ByVal sender As Object, ByVal e As FocusedRowChangedEventArgs) Handles GridView1.FocusedRowChanged
        ' An invalid row handle, as in an empty grid, leaves the text unchanged.
        If GridControl1.IsFocused And Not DataUpdating Then
            If e.FocusedRowHandle <> DevExpress.XtraGrid.GridControl.InvalidRowHandle Then
                PopUpTextBox.Text = GridView1.GetFocusedRowCellValue(DBField).ToString
            End If
        End If
    End Sub

    ''' <summary>
    ''' A double click commits the row: it copies the value, closes the popup and reports the key.
    ''' </summary>
    Private Sub GridControl1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControl1.DoubleClick
        If GridControl1.IsFocused AndAlso SearchDT.Rows.Count > 0 Then
            PopUpTextBox.Text = GridView1.GetFocusedRowCellValue(DBField).ToString
            PopUpTextBox.ClosePopup()
            RaiseEvent KeyChange(PopUpTextBox.Text.Trim)
        End If
    End Sub

    ''' <summary>
    ''' Enter commits the text that the focus and click handlers have already copied from the grid.
    ''' </summary>
    Private Sub GridControl1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridControl1.KeyDown
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            PopUpTextBox.ClosePopup()
            RaiseEvent KeyChange(PopUpTextBox.Text.Trim)
        End If
    End Sub


End Class
