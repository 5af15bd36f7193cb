Imports System.IO

''' <summary>Social security and the provident fund — PRP13, SWR02, PRP05, PRP10, PRR11D, PRP08.</summary>
Public Class SocialSecurityAndFundTests
    ''' <summary>Employees W10A and W10B are insured and fund members, W10C neither; pay of 2031: two salary rows of
    ''' March for W10A and one for W10B, plus an April row and a bonus row of March that the month's sums leave out.</summary>
    Private Sub SetUpPay()
        ' Logs in first, because the screens and the CS_MASTER lookups need the connection.
        Db.Login()
        ' Clears only the W10 rows of these tables, so other employees' rows stay and can show up
        ' in the counts and files.
        For Each t In {"CS_EMPLOYEE", "CS_PERIOD_SALARY", "CS_SSO", "CS_SAVING", "CS_TAX_REDUCT"}
            Db.Exec("delete from " & t & " where PCODE like 'W10%'")
        Next
        ' W10A and W10B carry '*' in SW_FLAG and FUND_FLAG. W10C has an SW_ID but no flags, and it
        ' gets no SSO row, so the flag decides membership, not the id.
        Db.Exec("insert into CS_EMPLOYEE (PCODE, PNAME, SW_ID, SW_FLAG, FUND_NO, FUND_FLAG) values ('W10A', 'สมชาย ใจดี', 'S-10A', '*', 'F-10A', '*')")
        Db.Exec("insert into CS_EMPLOYEE (PCODE, PNAME, SW_ID, SW_FLAG, FUND_NO, FUND_FLAG) values ('W10B', 'สมหญิง ดีใจ', 'S-10B', '*', 'F-10B', '*')")
        Db.Exec("insert into CS_EMPLOYEE (PCODE, PNAME, SW_ID) values ('W10C', 'คนอื่น', 'S-10C')")
        ' Each array is PCODE, PAY_DATE, PAY_TYPE, TOTAL_INC, EXP7, EXP9. W10A's March rows of
        ' type 0 give a wage of 15000 + 15000 = 30000, EXP7 of 450 + 450 = 900 and EXP9 of 750 +
        ' 750 = 1500. The April row and the type 1 row must be left out of March.
        For Each r In {({"W10A", "2031-03-15", "0", 15000, 450, 750}), ({"W10A", "2031-03-31", "0", 15000, 450, 750}),
                       ({"W10A", "2031-04-30", "0", 15000, 450, 750}), ({"W10A", "2031-03-31", "1", 30000, 0, 0}),
                       ({"W10B", "2031-03-31", "0", 20000, 600, 750}), ({"W10C", "2031-03-31", "0", 9000, 270, 450})}
            ' Each array is passed whole as the parameter list, so its order must match @p0 to
            ' @p5; the date text is converted to a DATETIME in the SQL.
            Db.Exec("insert into CS_PERIOD_SALARY (PCODE, PAY_DATE, PAY_TYPE, YEAR, TOTAL_INC, EXP7, EXP9) values (@p0, CONVERT(DATETIME, @p1, 20), @p2, '2031', @p3, @p4, @p5)", r)
        Next
    End Sub

    ''' <summary>
    ''' Returns Nothing rather than throwing when the employee has no row of 2031, so the tests can
    ''' assert that no row was made.
    ''' </summary>
    Private Function Row(ByVal table As String, ByVal pcode As String) As DataRow
        ' The table name is joined into the SQL text, so only the literal names used in these
        ' tests are passed.
        Dim dt = Db.Table("select * from " & table & " where PCODE = @p0 and YEAR = '2031'", pcode)
        Return If(dt.Rows.Count = 0, Nothing, dt.Rows(0))
    End Function

    <Fact>
    Public Sub PRP13FillsTheMonthIntoEachInsuredEmployeesSsoRow()
        SetUpPay()
        ' W10A's existing row, with SW_ID 'OLD' and a January wage, shows that PRP13 fills March
        ' into the row it finds and leaves the other columns alone.
        Db.Exec("insert into CS_SSO (PCODE, YEAR, SW_ID, JAN_WAGE) values ('W10A', '2031', 'OLD', 14000)")
        Dim f As New PRP13
        f.Show()
        f.TbxMONTH.Text = "3"
        f.TbxYEAR.Text = "2031"
        Using d As New Dialogs(DialogResult.Yes)
            f.BtnProcess.PerformClick()
            ' The count is matched by pattern, not fixed, because insured employees outside W10
            ' may also be processed.
            Assert.Matches("^ประมวลผลเรียบร้อยแล้ว \d+ รายการ$", d.Last)
        End Using
        f.Close()
        Dim a = Row("CS_SSO", "W10A"), b = Row("CS_SSO", "W10B")
        ' March holds 30000 of wage and 1500 from EXP9; MAR_DAY is 2 here and 1 for W10B, one for
        ' each March salary row.
        Assert.Equal({30000D, 2D, 1500D, 14000D}, {CDec(a("MAR_WAGE")), CDec(a("MAR_DAY")), CDec(a("MAR_AMT")), CDec(a("JAN_WAGE"))})
        Assert.Equal("OLD", a("SW_ID"))
        Assert.True(IsDBNull(a("APR_WAGE")))
        ' W10B had no row, so PRP13 made one, taking SW_ID from the employee master.
        Assert.Equal({"S-10B", "20000", "1", "750"}, {b("SW_ID").ToString, CDec(b("MAR_WAGE")).ToString("0"), b("MAR_DAY").ToString, CDec(b("MAR_AMT")).ToString("0")})
        Assert.Equal("renvalin", b("USER_ID"))
        Assert.Null(Row("CS_SSO", "W10C"))
    End Sub

    <Fact>
    Public Sub PRP13AsksForAMonthOfTheYearAndProcessesNothingWithoutIt()
        SetUpPay()
        Dim f As New PRP13
        f.Show()
        f.TbxMONTH.Text = "13"
        f.TbxYEAR.Text = "2031"
        Using d As New Dialogs(DialogResult.Yes)
            f.BtnProcess.PerformClick()
            ' A month of 13 brings only the range message: no confirmation is asked and nothing is
            ' written for W10A.
            Assert.Equal({"กรุณากรอก เดือน (1-12) ก่อนสั่งประมวลผล"}, d.Messages.ToArray)
        End Using
        f.Close()
        Assert.Null(Row("CS_SSO", "W10A"))
    End Sub

    <Fact>
    Public Sub SWR02WritesTheCompanyLineAndTheMonthOfEachSsoRow()
        SetUpPay()
        Db.Exec("insert into CS_SSO (PCODE, YEAR, SW_ID, MAR_WAGE, MAR_AMT, APR_WAGE) values ('W10A', '2031', 'S-10A', 30000, 1500, 15000)")
        Db.Exec("insert into CS_SSO (PCODE, YEAR, SW_ID) values ('W10B', '2031', 'S-10B')")
        ' The file's first line is built from the first CS_MASTER row: SW_ID and SW_PERCENT with
        ' two decimals.
        Dim master = Db.Table("select SW_ID, SW_PERCENT from CS_MASTER").Rows(0)
        Dim path = System.IO.Path.GetTempFileName()
        Dim f As New SWR02
        f.Show()
        f.TbxMONTH.Text = "3"
        f.TbxYEAR.Text = "2031"
        Using d As New Dialogs()
            f.WriteFile(path)
            Dim lines = File.ReadAllLines(path)
            Assert.Equal(master("SW_ID").ToString & "|" & CDec(master("SW_PERCENT")).ToString("0.00"), lines(0))
            ' A line reads SW_ID|PCODE|PNAME|MAR_WAGE|MAR_AMT; W10B's empty March is written as
            ' 0.00, and W10A's April wage does not appear.
            Assert.Equal({"S-10A|W10A|สมชาย ใจดี|30000.00|1500.00", "S-10B|W10B|สมหญิง ดีใจ|0.00|0.00"},
                         lines.Where(Function(x) x.Contains("|W10")).ToArray)
            ' The count in the message leaves out the company line.
            Assert.Equal("บันทึกข้อมูลเรียบร้อยแล้ว " & (lines.Length - 1) & " รายการ", d.Last)
        End Using
        f.Close()
        File.Delete(path)
    End Sub

    <Fact>
    Public Sub PRP05FillsTheMonthsFundAndTheCompanysPartAndTheYearsSums()
        SetUpPay()
        ' W10A's existing row keeps its FUND_NO 'OLD' and January's 400, which the year's sums
        ' must include.
        Db.Exec("insert into CS_SAVING (PCODE, YEAR, FUND_NO, JAN_FUND, JAN_PLUS) values ('W10A', '2031', 'OLD', 400, 400)")
        Dim f As New PRP05
        f.Show()
        f.TbxMONTH.Text = "3"
        f.TbxYEAR.Text = "2031"
        Using d As New Dialogs(DialogResult.Yes)
            f.BtnProcess.PerformClick()
            Assert.Matches("^ประมวลผลเรียบร้อยแล้ว \d+ รายการ$", d.Last)
        End Using
        f.Close()
        Dim a = Row("CS_SAVING", "W10A"), b = Row("CS_SAVING", "W10B")
        ' MAR_FUND is EXP7 450 + 450 = 900, MAR_PLUS matches it, and each sum adds January: 400 +
        ' 900 = 1300.
        Assert.Equal({900D, 900D, 1300D, 1300D}, {CDec(a("MAR_FUND")), CDec(a("MAR_PLUS")), CDec(a("FUND_SUM")), CDec(a("PLUS_SUM"))})
        ' W10B had no row, so its FUND_NO comes from the employee master, and its sum is just
        ' March's 600.
        Assert.Equal({"OLD", "F-10B", "600.00", "600.00"}, {a("FUND_NO").ToString, b("FUND_NO").ToString, CDec(b("MAR_FUND")).ToString("0.00"), CDec(b("FUND_SUM")).ToString("0.00")})
        Assert.Null(Row("CS_SAVING", "W10C"))
    End Sub

    <Fact>
    Public Sub PRP10WritesTheYearsFundRowsAsCommaSeparatedText()
        SetUpPay()
        ' The expected line is PCODE, name, FUND_NO, then FUND and PLUS for each month: January
        ' 450 and 450, twenty zeros for February to November, December 500.50 and an empty PLUS
        ' written as 0.00, then FUND_SUM 950.50 and PLUS_SUM 450.00.
        Db.Exec("insert into CS_SAVING (PCODE, YEAR, FUND_NO, JAN_FUND, JAN_PLUS, DEC_FUND, FUND_SUM, PLUS_SUM) values ('W10A', '2031', 'F-10A', 450, 450, 500.5, 950.5, 450)")
        Dim path = System.IO.Path.GetTempFileName()
        Dim f As New PRP10
        f.Show()
        f.TbxYEAR.Text = "2031"
        Using d As New Dialogs()
            f.WriteFile(path)
            Dim lines = File.ReadAllLines(path)
            Assert.Equal({"W10A,สมชาย ใจดี,F-10A,450.00,450.00," & String.Join(",", Enumerable.Repeat("0.00", 20)) & ",500.50,0.00,950.50,450.00"},
                         lines.Where(Function(x) x.StartsWith("W10")).ToArray)
            ' This file has no company line, so the count equals the number of lines.
            Assert.Equal("บันทึกข้อมูลเรียบร้อยแล้ว " & lines.Length & " รายการ", d.Last)
        End Using
        f.Close()
        File.Delete(path)
    End Sub

    <Fact>
    Public Sub PRR11DWritesTheMonthsFundOfEachMember()
        SetUpPay()
        ' Only W10B has a CS_SAVING row, and its April value must stay out of a March file.
        Db.Exec("insert into CS_SAVING (PCODE, YEAR, FUND_NO, MAR_FUND, MAR_PLUS, APR_FUND) values ('W10B', '2031', 'F-10B', 600, 600, 1)")
        Dim path = System.IO.Path.GetTempFileName()
        Dim f As New PRR11D
        f.Show()
        f.TbxMONTH.Text = "3"
        f.TbxYEAR.Text = "2031"
        Using d As New Dialogs()
            f.WriteFile(path)
            Dim lines = File.ReadAllLines(path)
            ' A line reads FUND_NO|PCODE|PNAME|MAR_FUND|MAR_PLUS.
            Assert.Equal({"F-10B|W10B|สมหญิง ดีใจ|600.00|600.00"}, lines.Where(Function(x) x.Contains("|W10")).ToArray)
            Assert.Equal("บันทึกข้อมูลเรียบร้อยแล้ว " & lines.Length & " รายการ", d.Last)
        End Using
        f.Close()
        File.Delete(path)
    End Sub

    <Fact>
    Public Sub PRP08CopiesTheYearsFundTotalIntoTheTaxAllowances()
        SetUpPay()
        Db.Exec("insert into CS_SAVING (PCODE, YEAR, FUND_SUM) values ('W10A', '2031', 5400)")
        Db.Exec("insert into CS_SAVING (PCODE, YEAR, FUND_SUM) values ('W10B', '2031', 7200)")
        ' W10B's existing allowance row has a DONATION that must survive and a FUND of 1 that must
        ' be overwritten; W10A has no row, so PRP08 must create one.
        Db.Exec("insert into CS_TAX_REDUCT (PCODE, YEAR, DONATION, FUND) values ('W10B', '2031', 500, 1)")
        Dim f As New PRP08
        f.Show()
        f.TbxYEAR.Text = "2031"
        Using d As New Dialogs(DialogResult.Yes)
            f.BtnProcess.PerformClick()
            Assert.Matches("^ประมวลผลเรียบร้อยแล้ว \d+ รายการ$", d.Last)
        End Using
        f.Close()
        Dim a = Row("CS_TAX_REDUCT", "W10A"), b = Row("CS_TAX_REDUCT", "W10B")
        Assert.Equal({5400D, 7200D, 500D}, {CDec(a("FUND")), CDec(b("FUND")), CDec(b("DONATION"))})
    End Sub
End Class
