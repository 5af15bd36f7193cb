Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

''' <summary>
''' The report screens: values typed into a ReportViewer's parameter grid, VIEW REPORT, and what the Crystal
''' stand-in's viewer inside it was handed.
''' </summary>
Public Class ReportScreenTests
    ''' <summary>Types "Param_id=value" pairs into the grid's Value column, presses VIEW REPORT and returns the
    ''' message box text ("" when none).</summary>
    Private Shared Function View(ByVal rv As ReportViewer, ByVal ParamArray values() As String) As String
        Dim g = rv.GridParameter
        Dim col = g.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.DataPropertyName = "Default").Index
        For Each pair In values
            Dim kv = pair.Split("="c)
            Dim row = g.Rows.Cast(Of DataGridViewRow).First(Function(r) CType(r.DataBoundItem, DataRowView)("Param_id").ToString = kv(0))
            g.CurrentCell = row.Cells(col)
            g.BeginEdit(True)
            g.EditingControl.Text = kv(1)
            g.EndEdit()
        Next
        Using d As New Dialogs
            rv.BtnViewReport.PerformClick()
            Return d.Last
        End Using
    End Function

    ''' <summary>What the viewer got: "NAME=value" for each parameter field, in order.</summary>
    Private Shared Function Sent(ByVal rv As ReportViewer) As String
        Dim p = rv.CrystalReportViewer1.ParameterFieldInfo
        If p Is Nothing Then Return ""
        Return String.Join(" ", p.Select(Function(f) f.ParameterFieldName & "=" & String.Join(",", f.CurrentValues.Select(Function(v) v.Value))))
    End Function

    <Fact>
    Public Sub Prr03SendsTheTypedValuesWithTheDateAsYyyyMmDd()
        Db.Login()
        Dim f As New PRR03 : f.Show()
        Dim rv = f.ReportViewer1
        Assert.Equal("", View(rv, "OPTION=2", "PAY_DATE=05032026", "BRANCH=1"))
        Assert.Equal("OPTION=2 PAY_DATE=2026-03-05 BRANCH=1", Sent(rv))
        Dim report = Assert.IsType(Of PRR03_Report)(rv.CrystalReportViewer1.ReportSource)
        Dim logon = report.Database.Tables.First().LogOnInfo.ConnectionInfo
        Assert.Equal(Db.Server & "/" & Db.Database, logon.ServerName & "/" & logon.DatabaseName)
        f.Close()
    End Sub

    <Fact>
    Public Sub BlankRequiredFieldAndMalformedDatesAreRefused()
        Db.Login()
        Dim f As New PRR03 : f.Show()
        Dim rv = f.ReportViewer1
        Assert.Equal(" Require Field : งวดวันที่จ่าย", View(rv, "PAY_DATE= "))
        Assert.Equal("กรุณากรอกข้อมูลในรูปแบบวันที่", View(rv, "PAY_DATE=5032026"))
        Assert.Equal("กรุณากรอกข้อมูลในรูปแบบวันที่", View(rv, "PAY_DATE=05/32026"))
        Assert.Null(rv.CrystalReportViewer1.ReportSource)
        f.Close()
    End Sub

    <Fact>
    Public Sub BlankWildcardIsSentAsZero()
        Db.Login()
        Dim f As New PRR21 : f.Show()
        Assert.Equal("", View(f.ReportViewer1, "PAY_DATE=31122026", "BPCODE=", "EPCODE=W9Z9", "MD_NAME="))
        Assert.Equal("PAY_DATE=2026-12-31 BPCODE=0 EPCODE=W9Z9 MD_NAME= BRANCH=0", Sent(f.ReportViewer1))
        f.Close()
    End Sub

    <Fact>
    Public Sub OptionOutsideItsRangeIsRefused()
        Db.Login()
        Dim f As New PRR46 : f.Show()
        Dim rv = f.ReportViewer1
        Assert.Equal("กรุณากรอกข้อมูล OPTION ให้อยู่ในช่วงที่กำหนด", View(rv, "YEAR=2026", "MONTH=13", "BONUS_MONTH=12"))
        Assert.Equal("กรุณากรอกข้อมูล OPTION ให้อยู่ในช่วงที่กำหนด", View(rv, "MONTH=0"))
        Assert.Null(rv.CrystalReportViewer1.ReportSource)
        Assert.Equal("", View(rv, "MONTH=12", "BRANCH=2"))
        Assert.Equal("YEAR=2026 MONTH=12 BONUS_MONTH=12 BRANCH=2", Sent(rv))
        f.Close()
    End Sub

    ''' <summary>No report's rows in ReportParameterList are Hidden, so the hidden parameter here is one added
    ''' through AddHiddenParameter: it follows the grid's once per view, and CLEAR rebuilds the hidden list from
    ''' the report's rows alone (none), as it rebuilds the grid.</summary>
    <Fact>
    Public Sub HiddenParametersFollowTheGridOnceAndClearRebuildsThem()
        Db.Login()
        Dim f As New PRR03 : f.Show()
        Dim rv = f.ReportViewer1
        rv.AddHiddenParameter("USER", "renvalin")
        View(rv, "PAY_DATE=05032026")
        Assert.Equal("", View(rv))
        Assert.Equal("OPTION=1 PAY_DATE=2026-03-05 BRANCH=0 USER=renvalin", Sent(rv))
        rv.BtnClear.PerformClick()
        Assert.Equal(" Require Field : งวดวันที่จ่าย", View(rv))
        Assert.Equal("", View(rv, "PAY_DATE=01012027"))
        Assert.Equal("OPTION=1 PAY_DATE=2027-01-01 BRANCH=0", Sent(rv))
        f.Close()
    End Sub
End Class
