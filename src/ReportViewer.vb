' Runs Crystal Reports from a form: a grid lists the report's parameters and passes them, checked
' and converted, to the viewer. The parameter list for a report id comes from an XML resource.
' Rows marked Hidden are kept out of the grid and stored as ready-made fields. Callers are
' expected to call InitParameterTable, then InitReport with its result, before the view button
' does anything. On view, the form logs every report table on to the configured database, builds
' the parameter fields from the grid rows plus the hidden ones, and binds the report to the
' viewer.
Imports RenvaLin.Configuration
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.IO
Imports System.Xml

Public Class ReportViewer
    Dim ActiveReport As ReportDocument
    ''' <summary>
    ''' Bound to the grid, so edits made in the grid land here; LoadDefaultValue keys it on
    ''' Param_id.
    ''' </summary>
    Dim TableParameterList As New DataTable
    Dim SelectedReport As String = ""
    ''' <summary>
    ''' Maps Param_id to a default value, written into the grid's Default column by
    ''' LoadDefaultValue.
    ''' </summary>
    Dim DefaultValueList As New Hashtable
    ''' <summary>
    ''' ParameterField objects for Hidden rows, appended after the grid's fields on every view.
    ''' </summary>
    Dim HiddenValueList As New ArrayList
    Public ReportTip As New DevExpress.Utils.SuperToolTip

#Region " Parameter Function "
    Public Function InitParameterTable(ByVal ReportID As String) As DataTable
        ' The Hidden rows of this report refill the list below, so clearing it first stops fields
        ' from an earlier call from piling up.
        HiddenValueList.Clear() ' the hidden rows below refill it, also when CLEAR calls this again
        Dim myDataSet As New DataSet()
        Dim reader As TextReader = New StringReader(My.Resources.ReportParameterList)
        Dim xmlFile As XmlReader = New XmlTextReader(reader)
        myDataSet.ReadXml(xmlFile)
        ' Keeps only the rows of this report, ordered by param_no, which sets the grid order and
        ' the order of the fields sent to the report.
        Dim rowsSorted As DataRow() = myDataSet.Tables(0).Select("report_id = '" & ReportID & "'", "param_no")
        Dim myParameterTable As New DataTable, row As DataRow
        ' Clone copies the columns but no rows, so only the non-hidden rows imported below appear
        ' in the grid.
        myParameterTable = myDataSet.Tables(0).Clone()
        For Each row In rowsSorted
            If row("Cal_Pattern").ToString = "Hidden" Then
                Me.AddHiddenParameter(row("Param_id").ToString, row("Default").ToString)
            Else
                myParameterTable.ImportRow(row)
            End If
        Next
        Return myParameterTable
    End Function
    ''' <summary>
    ''' Stores the state that the view and clear buttons use later; the table should come from
    ''' InitParameterTable for the same ReportName, because clearing rebuilds it from that name.
    ''' </summary>
    Public Sub InitReport(ByVal ParameterTable As DataTable, ByVal Report As ReportDocument, ByVal ReportName As String, ByVal DefaultValue_List As Hashtable)
        TableParameterList = ParameterTable
        GridParameter.DataSource = Me.TableParameterList
        ActiveReport = Report
        SelectedReport = ReportName
        DefaultValueList = DefaultValue_List
        Me.LoadDefaultValue()
        PicTip.SuperTip = Me.ReportTip
    End Sub
    ''' <summary>
    ''' Sets Param_id as the primary key so Rows.Find can look up each default by its key; the key
    ''' has to be set before the loop runs.
    ''' </summary>
    Private Sub LoadDefaultValue()
        Dim pk(0) As DataColumn
        pk(0) = Me.TableParameterList.Columns("Param_id")
        TableParameterList.PrimaryKey = pk

        Dim en As IDictionaryEnumerator = DefaultValueList.GetEnumerator()
        Dim de As DictionaryEntry
        While en.MoveNext()
            de = CType(en.Current, DictionaryEntry)
            TableParameterList.Rows.Find(de.Key).Item("Default") = de.Value
        End While
    End Sub
    Public Sub AddHiddenParameter(ByVal ParaName As String, ByVal Value As String)
        ' Late-bound through Object; builds a field holding one discrete value taken from the
        ' resource's Default column.
        Dim new_para As Object = New ParameterField
        new_para.ParameterFieldName = ParaName
        Dim V As Object
        V = New ParameterDiscreteValue
        V.Value = Value
        new_para.CurrentValues.Add(V)
        HiddenValueList.Add(new_para)
    End Sub
    ''' <summary>
    ''' Reports failure through ReturnMsg, and the caller checks that string rather than the return
    ''' value. Each grid row becomes one field, and its value is the text in the Default column,
    ''' converted by Cal_Pattern.
    ''' </summary>
    Private Function PrepareParameter(ByRef ReturnMsg As String) As ParameterFields
        Dim myParameter As New ParameterFields
        Dim MyField(20) As ParameterField
        Dim MyValue(20) As ParameterDiscreteValue
        Dim matno_from As String, matno_to As String, invno As String
        Dim para_name As String, para_strvalue As String, cal_pattern As String
        Dim DateValue As String
        Dim processIndex As Integer = 0
        Dim i As Integer
        For i = 0 To TableParameterList.Rows.Count - 1
            para_name = TableParameterList.Rows(i)("Param_id").ToString()
            para_strvalue = TableParameterList.Rows(i)("Default").ToString()
            cal_pattern = TableParameterList.Rows(i)("Cal_Pattern").ToString()

            DateValue = para_strvalue

            MyField(i) = New ParameterField
            MyField(i).ParameterFieldName = para_name
            MyValue(i) = New ParameterDiscreteValue
            ' A required row left blank stops the build at once, and the message names the row by
            ' Param_Name.
            If TableParameterList.Rows(i)("Require_Valid").ToString() = "1" And para_strvalue.Trim = "" Then
                ReturnMsg = " Require Field : " & TableParameterList.Rows(i)("Param_Name").ToString
                Return Nothing
            End If
            ' Date values are typed as DDMMYYYY and sent as YYYY-MM-DD, so 25122023 becomes
            ' 2023-12-25; a blank date is sent as an empty string.
            If cal_pattern = "Date" Or cal_pattern = "BDate" Or cal_pattern = "EDate" Then
                Try
                    If para_strvalue.Length = 0 Then
                        DateValue = ""
                        Exit Try
                    End If
                    ' The length and digit checks below catch bad input before Substring is
                    ' reached, so the date-format message is shown rather than an exception.
                    If para_strvalue.Length <> 8 Then
                        ReturnMsg = "กรุณากรอกข้อมูลในรูปแบบวันที่"
                        Return Nothing
                    End If
                    If IsNumeric(para_strvalue.Substring(0, 2)) = False _
                    Or IsNumeric(para_strvalue.Substring(2, 2)) = False _
                    Or IsNumeric(para_strvalue.Substring(4, 4)) = False Then
                        ReturnMsg = "กรุณากรอกข้อมูลในรูปแบบวันที่"
                        Return Nothing
                    End If
                    DateValue = para_strvalue.Substring(4, 4) & "-" & para_strvalue.Substring(2, 2) & "-" & para_strvalue.Substring(0, 2)
                Catch ex As Exception
                    ReturnMsg = ex.Message
                    Return Nothing
                End Try
            ElseIf cal_pattern = "AddDate" Then
            ElseIf cal_pattern = "Integer" Then
            Else
                If cal_pattern = "Process" Then
                    processIndex = i
                ElseIf cal_pattern = "Wild" Then
                    If para_strvalue = "" Then
                        ' A blank Wild value is sent as "0"; any other value passes through
                        ' unchanged.
                        DateValue = "0"
                    End If
                Else
                    ' The range check only runs when both limits are present. Val turns
                    ' non-numeric text into 0, so "abc" is tested as 0. A value out of range sets
                    ' ReturnMsg but the loop goes on, and the caller then shows that message and
                    ' stops.
                    If Not IsDBNull(TableParameterList.Rows(i)("Range_Valid_From")) And Not IsDBNull(TableParameterList.Rows(i)("Range_Valid_To")) Then
                        If (Val(para_strvalue) < Val(TableParameterList.Rows(i)("Range_Valid_From"))) Or _
                        (Val(para_strvalue) > Val(TableParameterList.Rows(i)("Range_Valid_To"))) Then
                            ReturnMsg = "กรุณากรอกข้อมูล OPTION ให้อยู่ในช่วงที่กำหนด"
                        End If
                    End If
                    If para_name = "matNoFrom" Then
                        matno_from = para_strvalue
                    ElseIf para_name = "matNoTo" Then
                        matno_to = para_strvalue
                    ElseIf para_name = "invNo" Then
                        invno = para_strvalue
                    End If
                End If
            End If
            ' AddDate, Integer, Process and the other patterns send the raw Default text, because
            ' DateValue starts out as para_strvalue.
            MyValue(i).Value = DateValue
            MyField(i).CurrentValues.Add(MyValue(i))
            myParameter.Add(MyField(i))
        Next
        'เพิ่มค่า Parameter ที่ hidden 
        If Me.HiddenValueList.Count > 0 Then
            For Each f As ParameterField In Me.HiddenValueList
                myParameter.Add(f)
            Next
        End If
        Return myParameter
    End Function

#End Region

#Region " Data Function "


    Private Sub SetDBLogonForReport(ByVal myConnectionInfo As ConnectionInfo, ByVal myReportDocument As ReportDocument)
        Dim myTable As Table
        Dim myTableLogonInfo As TableLogOnInfo

        ' Gives every table the same connection, then re-applies server and database on its
        ' LogOnInfo.
        For Each myTable In myReportDocument.Database.Tables
            myTableLogonInfo = myTable.LogOnInfo
            myTableLogonInfo.ConnectionInfo = myConnectionInfo
            myTable.ApplyLogOnInfo(myTableLogonInfo)
            ' Tables whose name contains "proc" get their location qualified with the database and
            ' dbo schema, unless it already is. For example, location GetSales in database Shop
            ' becomes Shop.dbo.GetSales.
            If myTable.Name.IndexOf("proc", StringComparison.OrdinalIgnoreCase) > -1 _
            And Not myTable.Location.StartsWith(myConnectionInfo.DatabaseName & ".dbo.", StringComparison.OrdinalIgnoreCase) Then
                myTable.Location = myConnectionInfo.DatabaseName & ".dbo." & myTable.Location
            End If
            myTable.LogOnInfo.ConnectionInfo.ServerName = myConnectionInfo.ServerName
            myTable.LogOnInfo.ConnectionInfo.DatabaseName = myConnectionInfo.DatabaseName

        Next myTable

    End Sub
#End Region

#Region " Report - View Function "

    Private Function PrepareReportConnection() As ConnectionInfo
        Dim myConnectionInfo As New ConnectionInfo

        ' Values come from the imported configuration module, and the connection is of type CRQE.
        myConnectionInfo.AllowCustomConnection = True
        myConnectionInfo.ServerName = CFDataSource
        myConnectionInfo.DatabaseName = CFDatabase
        myConnectionInfo.UserID = CFUser
        myConnectionInfo.Password = CFPasswd

        myConnectionInfo.Type = ConnectionInfoType.CRQE
        Return myConnectionInfo
    End Function
    Private Sub BtnViewReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnViewReport.Click
        If ActiveReport Is Nothing Then Exit Sub
        Dim ReturnMsg As String = ""
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Logon has to be applied before VerifyDatabase, so the check runs against the
            ' configured server instead of the one saved in the report.
            SetDBLogonForReport(PrepareReportConnection, ActiveReport)
            ActiveReport.VerifyDatabase()

            Dim p As ParameterFields = PrepareParameter(ReturnMsg)
            ' A non-empty ReturnMsg, and not a Nothing result, is what decides that the report is
            ' not shown.
            If ReturnMsg <> "" Then
                Me.Cursor = Cursors.Default
                MsgBox(ReturnMsg)
                Exit Sub
            End If
            CrystalReportViewer1.ParameterFieldInfo = p
            CrystalReportViewer1.ReportSource = ActiveReport
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Runs on every path out of the Try, including the early Exit Sub, so the wait cursor
            ' never stays.
            Me.Cursor = Cursors.Default
        End Try

    End Sub

#End Region

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        sqlconn.ConnectionString = Configuration.GetSqlConnString
    End Sub

    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        ' Reloading from the resource throws away grid edits. The defaults passed to InitReport
        ' are then applied again, and the Hidden fields are rebuilt as well.
        TableParameterList = New DataTable
        TableParameterList = Me.InitParameterTable(SelectedReport)
        LoadDefaultValue()
        GridParameter.DataSource = Me.TableParameterList
    End Sub
End Class
