' Collects report parameter values in a grid, feeds them to a Crystal Reports document, and either
' shows the report in the viewer or exports it to an Excel file. InitParameterTable reads the
' parameter definitions for one report from an XML resource; InitReport binds those rows to the
' grid and overlays the caller's defaults; the grid's "Default" column is then what the user
' edits. Both buttons repeat the same sequence: point every report table at the configured
' database, verify it, build ParameterFields from the grid plus any hidden values, and hand them
' to the viewer. InitReport must run before either button does anything, since ActiveReport stays
' Nothing until then.
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.IO
Imports System.Xml
Imports DevExpress.Utils

Public Class ReportViewerToExcel

    ''' <summary>
    ''' Set only by InitReport; both button handlers exit immediately while it is Nothing.
    ''' </summary>
    Private ActiveReport As ReportDocument
    ''' <summary>
    ''' Grid rows, one per report parameter, kept in param_no order; the "Default" column carries
    ''' the value that is sent to the report.
    ''' </summary>
    Private TableParameterList As New DataTable
    ''' <summary>
    ''' Report id kept so BtnClear can reload the same definitions from the XML.
    ''' </summary>
    Private SelectedReport As String = ""
    ''' <summary>
    ''' Keys must match Param_id values; LoadDefaultValue writes each value into the matching row's
    ''' "Default" column.
    ''' </summary>
    Private DefaultValueList As New Hashtable
    ''' <summary>
    ''' ParameterField objects built by AddHiddenParameter and appended after the grid parameters on
    ''' every run.
    ''' </summary>
    Private HiddenValueList As New ArrayList
    Public ReportTip As New SuperToolTip

    '---โหลดข้อมูลตัวแปรของรายงานมาจาก XML  
    Public Function InitParameterTable(ByVal ReportID As String) As DataTable

        Dim sr As TextReader
        Dim xmlr As XmlReader
        Dim ds As New DataSet
        Dim dv As DataTable

        sr = New StringReader(My.Resources.ReportParameterList)
        xmlr = New XmlTextReader(sr)

        ds.ReadXml(xmlr)
        Dim A As DataRow
        Dim FoundRows() As DataRow

        ' The filter keeps only rows for this report, sorted by param_no, so the grid and the
        ' parameter list share that order. If nothing matches, the result is an empty table that
        ' still has the full schema.
        FoundRows = ds.Tables(0).Select("report_id = '" & ReportID & "'", "param_no")
        dv = New DataTable

        ' Clone copies only the columns; ImportRow then copies each matched row into the new
        ' table.
        dv = ds.Tables(0).Clone

        For Each A In FoundRows
            dv.ImportRow(A)
        Next

        Return dv

    End Function

    '--ระบบจะตรวจสอบว่ารายงานนี้ มีตัวแปรอะไรบ้าง ก่อนแสดงไว้ในกริต
    Public Sub InitReport(ByVal ParameterTable As DataTable, ByVal Report As ReportDocument, ByVal ReportName As String, _
                          ByVal DefaultValue_List As Hashtable)

        ' The caller's table is bound directly, so grid edits change the same rows that
        ' PrepareParameter reads later.
        Me.TableParameterList = ParameterTable
        Me.GridParameter.DataSource = Me.TableParameterList

        Me.ActiveReport = Report

        Me.SelectedReport = ReportName

        Me.DefaultValueList = DefaultValue_List
        ' Runs after TableParameterList is set, because it looks rows up in that table.
        LoadDefaultValue()

        Me.PicTip.SuperTip = ReportTip
    End Sub

    '--ใส่ค่าชนิด PARAMETER ดีฟอล ตามที่คำนวณจาก METHOD 
    Private Sub LoadDefaultValue()
        Dim DefaultValue As DictionaryEntry
        Dim PK_Param(0) As DataColumn
        Dim FoundRow As DataRow
        PK_Param(0) = Me.TableParameterList.Columns("Param_id")
        ' Rows.Find needs a primary key, and a table freshly returned by InitParameterTable has
        ' none, so the key is set again on every call, including after BtnClear.
        Me.TableParameterList.PrimaryKey = PK_Param

        For Each DefaultValue In Me.DefaultValueList
            FoundRow = Me.TableParameterList.Rows.Find(DefaultValue.Key)
            FoundRow.Item("Default") = DefaultValue.Value
        Next
    End Sub

    '---ถ้าต้องการใส่พารามิเตอร์ที่ผู้ใช้ไม่ต้องยุ่งเกี่ยว
    Public Sub AddHiddenParameter(ByVal ParaName As String, ByVal Value As String)
        ' Lets code outside the grid pass a value to the report; it is stored as a one-value
        ' discrete parameter and sent on every view or export.
        Dim TmpField As New ParameterField
        TmpField.ParameterFieldName = ParaName

        Dim ParaValue As New ParameterDiscreteValue
        ParaValue.Value = Value
        TmpField.CurrentValues.Add(ParaValue)

        Me.HiddenValueList.Add(TmpField)
    End Sub

    '--- preparer parameter list which will be later apply to report
    'กำหนดให้กับตัวแปรของรายงาน โดยนำมาจากกริต 
    Private Function PrepareParameter(ByRef ReturnMsg As String) As ParameterFields
        Dim InvoiceNo As String
        Dim MatNoFrom As String
        Dim MatNoTo As String
        Dim crParameterFields As New ParameterFields
        Dim crParameterField(20) As ParameterField
        Dim crParameterDiscreteValue(20) As ParameterDiscreteValue
        Dim i As Integer = 0
        Dim TmpParameter As ParameterField
        Dim CurrentValue As String

        For i = 0 To Me.TableParameterList.Rows.Count - 1
            Dim Cal_Pattern As String
            Dim ParameterId As String = Me.TableParameterList.Rows(i).Item("Param_id").ToString
            Dim ParameterValue As String = Me.TableParameterList.Rows(i)("Default").ToString
            Cal_Pattern = Me.TableParameterList.Rows(i)("Cal_Pattern").ToString
            CurrentValue = ParameterValue

            crParameterField(i) = New ParameterField
            crParameterField(i).ParameterFieldName = ParameterId

            crParameterDiscreteValue(i) = New ParameterDiscreteValue

            ' Require_Valid must be the text "1"; a value made only of spaces counts as blank.
            If Me.TableParameterList.Rows(i)("Require_Valid").ToString = "1" And ParameterValue.Trim = "" Then
                ReturnMsg = " Require Field : " & Me.TableParameterList.Rows(i)("Param_Name").ToString
                Return Nothing
            End If

            ' Date patterns accept empty input, which is passed as an empty string, or exactly
            ' eight digits read as day, month, year. The text AABBCCCC is sent as CCCC-BB-AA.
            If (Cal_Pattern = "Date" Or Cal_Pattern = "BDate" Or Cal_Pattern = "EDate") Then
                Try
                    If ParameterValue.Length = 0 Then
                        CurrentValue = ""
                    ElseIf Not ParameterValue.Length = 8 Then
                        ReturnMsg = "กรุณากรอกข้อมูลในรูปแบบวันที่"
                        Return Nothing
                    ElseIf Not (IsNumeric(ParameterValue.Substring(0, 2)) And IsNumeric(ParameterValue.Substring(2, 2)) And IsNumeric(ParameterValue.Substring(4, 4))) Then
                        ReturnMsg = "กรุณากรอกข้อมูลในรูปแบบวันที่"
                        Return Nothing
                    Else
                        CurrentValue = ParameterValue.Substring(4, 4) & "-" & ParameterValue.Substring(2, 2) & "-" & ParameterValue.Substring(0, 2)
                    End If
                Catch ex As Exception
                    ReturnMsg = ex.Message
                    Return Nothing
                End Try
            ElseIf Cal_Pattern = "AddDate" Then
            ElseIf Cal_Pattern = "Integer" Then
                CurrentValue = ParameterValue
            ElseIf Cal_Pattern = "Process" Then
                i = i 'do nothing, don't use cuz no corresponding with crystal report choice
            ElseIf Cal_Pattern = "Wild" Then
                ' An empty Wild value is sent as "0"; any other Wild value is passed as typed.
                If ParameterValue = "" Then CurrentValue = "0" 'case numeric
            Else
                ' The range check runs only when both bounds are present. Val reads leading
                ' numeric text, so a non-numeric entry counts as 0 in the comparison; with bounds
                ' 1 and 10, an entry of "abc" is out of range.
                If Not IsDBNull(Me.TableParameterList.Rows(i).Item("Range_Valid_From")) And Not IsDBNull(Me.TableParameterList.Rows(i).Item("Range_Valid_To")) Then
                    If Val(ParameterValue) < Val(Me.TableParameterList.Rows(i).Item("Range_Valid_From")) Or Val(ParameterValue) > Val(Me.TableParameterList.Rows(i).Item("Range_Valid_To")) Then
                        ReturnMsg = "กรุณากรอกข้อมูล OPTION ให้อยู่ในช่วงที่กำหนด"
                    End If
                End If

                ''-----------------------------
                If ParameterId = "matNoFrom" Then
                    MatNoFrom = ParameterValue
                ElseIf ParameterId = "matNoTo" Then
                    MatNoTo = ParameterValue
                ElseIf ParameterId = "invNo" Then
                    InvoiceNo = ParameterValue
                End If
                ''------------------------------
            End If

            crParameterDiscreteValue(i).Value = CurrentValue
            crParameterField(i).CurrentValues.Add(crParameterDiscreteValue(i))
            crParameterFields.Add(crParameterField(i))
        Next

        ' Hidden values are added after all grid parameters.
        If Me.HiddenValueList.Count > 0 Then
            For Each TmpParameter In Me.HiddenValueList
                crParameterFields.Add(TmpParameter)
            Next
        End If

        Return crParameterFields

    End Function

    ''' <summary>
    ''' Gives every table in the report the same connection and rewrites stored-procedure locations
    ''' so they are qualified with the database name.
    ''' </summary>
    Private Sub SetDBLogonForReport(ByVal myConnectionInfo As ConnectionInfo, ByVal myReportDocument As ReportDocument)
        Dim myTables As CrystalDecisions.CrystalReports.Engine.Tables = myReportDocument.Database.Tables
        Dim myTable As CrystalDecisions.CrystalReports.Engine.Table
        For Each myTable In myTables
            Dim myTableLogonInfo As TableLogOnInfo = myTable.LogOnInfo
            myTableLogonInfo.ConnectionInfo = myConnectionInfo
            myTable.ApplyLogOnInfo(myTableLogonInfo)
            '---If use stored procedure object (Command type), stored procedure name need dbo.prefix.
            If myTable.Name.IndexOf("proc", StringComparison.OrdinalIgnoreCase) > -1 AndAlso _
               Not myTable.Location.StartsWith(myConnectionInfo.DatabaseName & ".dbo.", StringComparison.OrdinalIgnoreCase) Then
                myTable.Location = myConnectionInfo.DatabaseName & ".dbo." & myTable.Location
            End If
            '---From crystal report ver. 8.5 Location contain more detail information such as (Database.dbo.tbTelSheet)
            '---but if report developer use alias name it only show alias name such as (tbTelSheet, testproc2)
            myTable.LogOnInfo.ConnectionInfo.ServerName = myConnectionInfo.ServerName
            myTable.LogOnInfo.ConnectionInfo.DatabaseName = myConnectionInfo.DatabaseName
        Next
    End Sub

    ''' <summary>
    ''' Builds the connection from the CF settings; CRQE is the connection type Crystal uses for its
    ''' query engine.
    ''' </summary>
    Private Function PrepareReportConnection() As ConnectionInfo
        Dim MyReportConn As New ConnectionInfo

        MyReportConn.AllowCustomConnection = True
        MyReportConn.ServerName = CFDataSource
        MyReportConn.DatabaseName = CFDatabase
        MyReportConn.UserID = CFUser
        MyReportConn.Password = CFPasswd

        MyReportConn.Type = ConnectionInfoType.CRQE

        Return MyReportConn

    End Function

    Private Sub BtnViewReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnViewReport.Click

        If Me.ActiveReport Is Nothing Then Exit Sub

        Dim ReportParameter As ParameterFields
        Dim ReturnMsg As String = ""
        Dim MyReportConn As ConnectionInfo

        Cursor = Cursors.WaitCursor

        'Prepare Report 
        MyReportConn = PrepareReportConnection()
        ' The logon has to be applied before VerifyDatabase, which checks the report against the
        ' database it is now pointed at.
        SetDBLogonForReport(MyReportConn, Me.ActiveReport)
        Me.ActiveReport.VerifyDatabase()

        'Check and Prepare Report parameter
        ReportParameter = PrepareParameter(ReturnMsg)

        ' A non-empty ReturnMsg means PrepareParameter stopped early and its result is not used;
        ' otherwise the parameters are set before ReportSource so the viewer does not prompt for
        ' them.
        If Not ReturnMsg = "" Then
            Cursor = Cursors.Default
            MsgBox(ReturnMsg)
        Else
            Me.CrystalReportViewer1.ParameterFieldInfo = ReportParameter
            Me.CrystalReportViewer1.ReportSource = Me.ActiveReport
        End If

        Cursor = Cursors.Default

    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        Me.sqlconn.ConnectionString = GetSqlConnString()

    End Sub

    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        ' Reloading discards every grid edit. Defaults are applied again and the grid is rebound,
        ' because the old binding still points at the previous table.
        Me.TableParameterList = New DataTable
        Me.TableParameterList = Me.InitParameterTable(Me.SelectedReport)
        LoadDefaultValue()
        Me.GridParameter.DataSource = Me.TableParameterList
    End Sub

    Private Sub BtnToExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnToExcel.Click
        If Me.ActiveReport Is Nothing Then Exit Sub

        Dim ReportParameter As ParameterFields
        Dim ReturnMsg As String = ""
        Dim MyReportConn As ConnectionInfo
        Dim MyExportOption As ExportOptions
        Dim MyDiskFile As DiskFileDestinationOptions
        Dim MyExcelOption As ExcelFormatOptions

        ' Nothing is connected or exported unless the user picks a target file.
        If Not SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then Return

        Try
            Me.Cursor = Cursors.WaitCursor

            '=Prepare Report 
            MyReportConn = PrepareReportConnection()
            SetDBLogonForReport(MyReportConn, Me.ActiveReport)
            Me.ActiveReport.VerifyDatabase()

            '=Prepare Parameter field
            ReportParameter = PrepareParameter(ReturnMsg)

            If Not ReturnMsg = "" Then
                'report not completed (some example report param not completed)
                Cursor = Cursors.Default
                MsgBox(ReturnMsg)
                ' Leaving here still passes through Finally, which restores the cursor.
                Exit Sub
            End If

            Me.CrystalReportViewer1.ParameterFieldInfo = ReportParameter
            Me.CrystalReportViewer1.ReportSource = Me.ActiveReport
            ' The report is also shown in the viewer with the same parameters before it is
            ' exported.
            Me.CrystalReportViewer1.Refresh()

            '==================================================
            MyExportOption = New ExportOptions
            MyDiskFile = New DiskFileDestinationOptions
            MyExcelOption = New ExcelFormatOptions

            '--กำหนด PATH
            MyDiskFile.DiskFileName = Me.SaveFileDialog1.FileName

            '--เลือกกำหนดชนิดไฟล์เป็น EXCEL 
            MyExportOption = Me.ActiveReport.ExportOptions
            With MyExportOption
                .ExportDestinationType = ExportDestinationType.DiskFile
                .ExportFormatType = ExportFormatType.Excel
                .DestinationOptions = MyDiskFile
                .FormatOptions = MyExcelOption
            End With

            '--export รายงาน
            Me.ActiveReport.Export()

            '--ถามการเปิดไฟล์
            MsgBox("Export Completed.")
            If System.Windows.Forms.MessageBox.Show("ต้องการเปิดเอกสารเดี๋ยวนี้หรือไม่?", "", _
                   MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
                   MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

                ' Opens the saved file with whichever program the system associates with its
                ' extension.
                System.Diagnostics.Process.Start(Me.SaveFileDialog1.FileName)

            End If

        Catch ex As Exception
            ' Any failure in connection, verification, export or opening the file ends up here as
            ' a message box, and no file is opened.
            MsgBox(ex.Message)

        Finally
            Cursor = Cursors.Default

        End Try

    End Sub
End Class
