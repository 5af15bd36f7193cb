Imports System.IO

''' <summary>The period payroll screens, on employees W9A1 (30,000, fund), W9A2 (60,000, leave and OT,
''' an allowance of 13,000) and W9A3, pay dates of 2093 (twelve salary dates and one bonus date).</summary>
Public Class PeriodPayrollTests
    ''' <summary>
    ''' PayDate is the text typed into the screens; DbDate is the same day, bound as a parameter in
    ''' SQL.
    ''' </summary>
    Private Const PayDate As String = "25/01/2093"
    Private ReadOnly DbDate As Date = New Date(2093, 1, 25)

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this reset runs before each one. It clears the
    ''' W9A employees' rows and every row on the pay date, rebuilds the 2093 periods, and sets SSO
    ''' to 5 % and diligence to 500 in CS_MASTER.
    ''' </summary>
    Public Sub New()
        Db.Login()
        Db.Exec("delete from CS_PERIOD_SALARY where PCODE like 'W9A%' or PAY_DATE = @p0", DbDate)
        Db.Exec("delete from CS_EMPLOYEE where PCODE like 'W9A%'")
        Db.Exec("delete from CS_TAX_REDUCT where PCODE like 'W9A%'")
        Db.Exec("delete from CS_PERIOD where YEAR = '2093'")
        ' Twelve salary dates on the 25th, with pay type 0 and months 1 to 12.
        For m = 1 To 12
            Db.Exec("insert into CS_PERIOD (YEAR, PAY_TYPE, PAY_DATE, MONTH) values ('2093', '0', @p0, @p1)", New Date(2093, m, 25), m)
        Next
        ' The bonus date 20/12/2093 has pay type 1, which the refusal test uses as a date that is
        ' no salary date.
        Db.Exec("insert into CS_PERIOD (YEAR, PAY_TYPE, PAY_DATE, MONTH) values ('2093', '1', @p0, 12)", New Date(2093, 12, 20))
        Db.Exec("update CS_MASTER set SW_PERCENT = 5, MB_AMT = 500")
        ' Only W9A1 gets FUND_FLAG '*', so only it has a fund deduction; W9A2 alone has the 13,000
        ' insurance allowance.
        Employee("W9A1", 30000, "*")
        Employee("W9A2", 60000, Nothing)
        Employee("W9A3", 20000, Nothing)
        Db.Exec("insert into CS_TAX_REDUCT (PCODE, YEAR, INSUR_I) values ('W9A2', '2093', 13000)")
    End Sub

    Private Sub Employee(ByVal pcode As String, ByVal salary As Decimal, ByVal fund As String)
        ' Every flag except the fund one is set, and every employee is in department 1100 and
        ' branch 0. The account number is ACC- plus the code, as the ATM file test reads back.
        Db.Exec("insert into CS_EMPLOYEE (PCODE, PNAME, GCODE, SALARY, SALARY_FLAG, SW_FLAG, MB_FLAG, FUND_FLAG, ATM_FLAG, EMPLOYEE_BRANCH, ACCT_NO) " &
                "values (@p0, @p1, '1100', @p2, '*', '*', '*', @p3, '*', '0', @p4)", pcode, "นาย " & pcode, salary, fund, "ACC-" & pcode)
    End Sub

    Private Function Row(ByVal pcode As String) As DataRow
        ' Reads the pay-type 0 row for DbDate; Rows(0) throws if the employee has none.
        Return Db.Table("select * from CS_PERIOD_SALARY where PAY_DATE = @p0 and PAY_TYPE = '0' and PCODE = @p1", DbDate, pcode).Rows(0)
    End Function

    ''' <summary>
    ''' Dialogs answers Yes to the processing question, and the default 3 % fund rate gives W9A1 915
    ''' on 30,500.
    ''' </summary>
    Private Sub Calculate(Optional ByVal fundPercent As String = "3")
        Using f As New PRP03A, d As New Dialogs(DialogResult.Yes)
            f.Show()
            f.TbxPAY_DATE.Text = PayDate
            f.TbxFUND_PERCENT.Text = fundPercent
            f.BtnProcess.PerformClick()
            Assert.StartsWith("ประมวลผลเรียบร้อยแล้ว", d.Last)
        End Using
    End Sub

    ''' <summary>
    ''' Loads the grid for the pay date, edits the row of pcode and saves; Select(...)(0) throws if
    ''' that employee is not listed. The first message must be the success text, so no earlier
    ''' warning may appear.
    ''' </summary>
    Private Sub Inputs(ByVal pcode As String, ByVal leave As Decimal, ByVal otHour As Decimal, ByVal otPlus As Decimal, ByVal exp1 As Decimal)
        Using f As New PRP02, d As New Dialogs
            f.Show()
            f.TbxPAY_DATE.Text = PayDate
            f.BtnLoad.PerformClick()
            Dim r = CType(f.GridControl1.DataSource, DataTable).Select("PCODE = '" & pcode & "'")(0)
            r("LEAVE_DAY") = leave : r("OT_HOUR") = otHour : r("OT_PLUS_INC") = otPlus : r("EXP1") = exp1
            f.BtnSave.PerformClick()
            Assert.Equal("บันทึกข้อมูลเรียบร้อยแล้ว", d.Messages(0))
        End Using
    End Sub

    <Fact>
    Public Sub PRP02CreatesTheRowFromTheEmployeeWithTheInputs()
        ' YEAR, GCODE and SALARY come from the pay date and the employee; the rest come from the
        ' grid inputs.
        Inputs("W9A2", 2, 10, 500, 200)
        Dim r = Row("W9A2")
        Assert.Equal(New Object() {"2093", "1100", 60000D, 2D, 10D, 500D, 200D},
                     New Object() {r("YEAR"), r("GCODE"), r("SALARY"), r("LEAVE_DAY"), r("OT_HOUR"), r("OT_PLUS_INC"), r("EXP1")})
    End Sub

    ''' <summary>W9A1: 30,000 + 500 diligence = 30,500; SSO 5 % 1,525; fund 3 % 915; year 366,000 - 100,000 - 60,000 =
    ''' 206,000 → 2,800 / 12 = 233.33. W9A2: OT 10 h × 60,000/30/8 × 1.5 = 3,750; 60,000 - 2 × 2,000 + 3,750 + 500 =
    ''' 60,250 (no diligence: leave); SSO 3,012.50; year 723,000 - 160,000 - 13,000 = 550,000 → 35,000 / 12 = 2,916.67.</summary>
    <Fact>
    Public Sub PRP03ACalculatesLeaveOtDiligenceFundSsoAndTax()
        Inputs("W9A2", 2, 10, 500, 200)
        Calculate()
        Dim a = Row("W9A1"), b = Row("W9A2")
        ' Net pay is total less fund, SSO and tax: W9A1 gets 30,500 - 915 - 1,525 - 233.33 =
        ' 27,826.67.
        Assert.Equal(New Decimal() {500D, 30500D, 915D, 1525D, 233.33D, 27826.67D},
                     New Decimal() {a("MB_INC"), a("TOTAL_INC"), a("EXP7"), a("EXP9"), a("TAX"), a("NET_INC")})
        ' W9A2 has no fund, so EXP7 is 0, and EXP1 of 200 also comes off net: 60,250 - 3,012.50 -
        ' 2,916.67 - 200 = 54,120.83.
        Assert.Equal(New Decimal() {3750D, 0D, 60250D, 0D, 3012.5D, 2916.67D, 54120.83D},
                     New Decimal() {b("OT_INC"), b("MB_INC"), b("TOTAL_INC"), b("EXP7"), b("EXP9"), b("TAX"), b("NET_INC")})
    End Sub

    <Fact>
    Public Sub PRP03ARefusesADateThatIsNoSalaryDate()
        Using f As New PRP03A, d As New Dialogs(DialogResult.Yes)
            f.Show()
            f.TbxPAY_DATE.Text = "20/12/2093"
            f.BtnProcess.PerformClick()
            ' The only message is the refusal, and nothing is written for the W9A employees.
            Assert.Equal(New String() {"ไม่พบวันที่จ่ายเงินเดือนนี้ในงวดประจำปี"}, d.Messages.ToArray)
        End Using
        Assert.Equal(0, CInt(Db.Scalar("select count(*) from CS_PERIOD_SALARY where PCODE like 'W9A%'")))
    End Sub

    ''' <summary>Net income 150,000 is the last untaxed baht; 300,000 is 7,500; a baht more is taxed at 10 %.</summary>
    <Fact>
    Public Sub TaxScheduleAtBracketEdgesAfterDeductionsAndAllowances()
        ' Calls the database's CS_INCOME_TAX for the employee and year. For W9A1, 310,000 less
        ' 160,000 leaves 150,000, giving 0, and one baht more gives 5 % = 0.05. 460,000 leaves
        ' 300,000, giving 7,500, and 460,001 adds 10 % of a baht. W9A2's extra 13,000 allowance
        ' makes 473,000 land on 300,000 as well.
        Dim tax = Function(pcode As String, income As Decimal) CDec(Db.Scalar("select dbo.CS_INCOME_TAX(@p0, '2093', @p1)", pcode, income))
        Assert.Equal(New Decimal() {0D, 0.05D, 7500D, 7500.1D, 0D},
                     New Decimal() {tax("W9A1", 310000), tax("W9A1", 310001), tax("W9A1", 460000), tax("W9A1", 460001), tax("W9A1", 100000)})
        Assert.Equal(7500D, tax("W9A2", 473000))
    End Sub

    <Fact>
    Public Sub PRD02SavesAndReplacesTheEmployeesRow()
        Using f As New PRD02, d As New Dialogs
            f.Show()
            f.TbxPCODE.Text = "W9A3"
            f.TbxPAY_DATE.Text = PayDate
            ' The row is entered by hand. After the second save, the row must hold TAX 50 and
            ' NET_INC 19,950, and EXP1, never typed, stays null.
            f.TbxSALARY.Text = "20000" : f.TbxTOTAL_INC.Text = "20000" : f.TbxTAX.Text = "100" : f.TbxNET_INC.Text = "19900"
            f.BtnSave.PerformClick()
            f.TbxTAX.Text = "50" : f.TbxNET_INC.Text = "19950"
            f.BtnSave.PerformClick()
            Assert.Equal("19950.00", f.TbxNET_INC.Text)
        End Using
        Dim r = Row("W9A3")
        Assert.Equal(New Object() {"1100", 20000D, 50D, 19950D, DBNull.Value}, New Object() {r("GCODE"), r("TOTAL_INC"), r("TAX"), r("NET_INC"), r("EXP1")})
    End Sub

    <Fact>
    Public Sub PRP04SavesEditsAndRecomputesTheNetPay()
        ' Calculate first creates the rows that PRP04 loads.
        Calculate()
        Using f As New PRP04, d As New Dialogs
            f.Show()
            f.TbxPAY_DATE.Text = PayDate
            f.BtnLoad.PerformClick()
            Dim r = CType(f.GridControl1.DataSource, DataTable).Select("PCODE = 'W9A1'")(0)
            r("TAX") = 300D : r("EXP1") = 100D
            f.BtnSave.PerformClick()
        End Using
        ' PRP04 recomputes net from the edited tax and EXP1: 30,500 - 100 - 915 - 1,525 - 300 =
        ' 27,660.
        Assert.Equal(30500D - 100D - 915D - 1525D - 300D, CDec(Row("W9A1")("NET_INC")))
    End Sub

    <Fact>
    Public Sub PRP06CopiesDepartmentAndSalaryIntoTheRows()
        ' Inputs creates W9A3's row with the old 1100 and 20,000 before the employee changes, so
        ' PRP06 must copy 3000 and 25,000 over them.
        Inputs("W9A3", 0, 0, 0, 0)
        Db.Exec("update CS_EMPLOYEE set GCODE = '3000', SALARY = 25000 where PCODE = 'W9A3'")
        Using f As New PRP06, d As New Dialogs(DialogResult.Yes)
            f.Show()
            f.TbxPAY_DATE.Text = PayDate
            f.BtnProcess.PerformClick()
            Assert.StartsWith("ประมวลผลเรียบร้อยแล้ว", d.Last)
        End Using
        Assert.Equal(New Object() {"3000", 25000D}, New Object() {Row("W9A3")("GCODE"), Row("W9A3")("SALARY")})
    End Sub

    ''' <summary>
    ''' Index 0 sets LOCK_FLAG to '*' and index 1 clears it, as the lock test checks.
    ''' </summary>
    Private Sub Lock(ByVal choice As Integer)
        Using f As New PRP06_LOCK, d As New Dialogs(DialogResult.Yes)
            f.Show()
            f.TbxPAY_DATE.Text = PayDate
            f.RdoLOCK_FLAG.SelectedIndex = choice
            f.BtnProcess.PerformClick()
            Assert.StartsWith("ประมวลผลเรียบร้อยแล้ว", d.Last)
        End Using
    End Sub

    ''' <summary>After LOCK, PRP03A and PRP04 leave the rows as they were; UNLOCK clears the flag.</summary>
    <Fact>
    Public Sub LockedRowsAreLeftAloneUntilUnlocked()
        Calculate()
        Lock(0)
        Assert.Equal("*", Row("W9A1")("LOCK_FLAG"))
        ' After locking, the salary rises to 99,000, the fund rate to 10 %, and PRP04 sets TAX to
        ' 1. The row must still keep 30,000, 30,500, 915 and 233.33.
        Db.Exec("update CS_EMPLOYEE set SALARY = 99000 where PCODE = 'W9A1'")
        Calculate("10")
        Using p As New PRP04, d As New Dialogs
            p.Show()
            p.TbxPAY_DATE.Text = PayDate
            p.BtnLoad.PerformClick()
            CType(p.GridControl1.DataSource, DataTable).Select("PCODE = 'W9A1'")(0)("TAX") = 1D
            p.BtnSave.PerformClick()
        End Using
        Dim r = Row("W9A1")
        Assert.Equal(New Decimal() {30000D, 30500D, 915D, 233.33D}, New Decimal() {r("SALARY"), r("TOTAL_INC"), r("EXP7"), r("TAX")})
        Lock(1)
        Assert.Equal(DBNull.Value, Row("W9A1")("LOCK_FLAG"))
    End Sub

    <Fact>
    Public Sub PRR05AWritesTheAtmFileOfTheBranch()
        Calculate()
        ' Moving W9A2 to branch 1 leaves only W9A1 and W9A3 in the file, hence 2 records. W9A3's
        ' 19,475 is 20,000 + 500 diligence less 5 % SSO of 1,025, with no tax because the yearly
        ' 246,000 less 160,000 is 86,000.
        Db.Exec("update CS_EMPLOYEE set EMPLOYEE_BRANCH = '1' where PCODE = 'W9A2'")
        Dim path = IO.Path.GetTempFileName()
        Using f As New PRR05A, d As New Dialogs
            f.Show()
            f.TbxPAY_DATE.Text = PayDate
            ' WriteFile is called directly with a temporary path, which the test deletes
            ' afterwards.
            f.WriteFile(path)
            Assert.Equal("บันทึกข้อมูลเรียบร้อยแล้ว 2 รายการ", d.Last)
        End Using
        Assert.Equal(New String() {"W9A1|นาย W9A1|ACC-W9A1|27826.67", "W9A3|นาย W9A3|ACC-W9A3|19475.00"}, File.ReadAllLines(path))
        File.Delete(path)
    End Sub

    <Fact>
    Public Sub PRR04AShowsItsParametersAndFreesBothLinks()
        Dim menu = Global.RenvaLin.My.MyProject.Forms.MainMenu
        ' Both links are disabled before the screen opens, and closing PRR04A must enable both.
        menu.NavPRR04A.Enabled = False
        menu.NavPRR04A_HALF.Enabled = False
        Using f As New PRR04A
            f.Show()
            Dim t = CType(f.ReportViewer1.GridParameter.DataSource, DataTable)
            ' The parameter grid must list its ids in exactly this order.
            Assert.Equal("BPCODE EPCODE PAY_DATE BRANCH", String.Join(" ", t.Rows.Cast(Of DataRow).Select(Function(r) r("Param_id").ToString)))
            f.Close()
        End Using
        Assert.True(menu.NavPRR04A.Enabled And menu.NavPRR04A_HALF.Enabled)
    End Sub
End Class
