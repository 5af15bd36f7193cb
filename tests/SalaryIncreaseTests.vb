''' <summary>
''' Salary increases: LEK04 carries the year forward or starts it from the employee master, PRP15B/PRP15
''' grades, PRP15C and PEP15 compute, LEK03 edits one row, LEK10 copies the new salary into CS_EMPLOYEE.
''' Employees W12A/W12B/W12C/W12D, years 2090/2091.
''' </summary>
Public Class SalaryIncreaseTests
    ''' <summary>
    ''' Every screen in these tests works on this year, and SetUp's 2090 rows act as the year before
    ''' it, which LEK04 carries forward from.
    ''' </summary>
    Private Const Y As String = "2091"

    ''' <summary>W12A and W12B active, W12C cancelled; each with a 2090 row (W12B's with no new position); none in 2091.</summary>
    Private Sub SetUp()
        ' Besides the W12 rows, this clears every employee's rows of 2090 and 2091, so rows left
        ' by another test, such as those from OthersHaveTheYear, cannot change the counts in the
        ' messages.
        Db.Exec("delete from CS_END_YEAR where PCODE like 'W12%' or YEAR in ('2090', '2091')")
        Db.Exec("delete from CS_EMPLOYEE where PCODE like 'W12%'")
        ' W12C's '*' in CANCEL_FLAG marks it as cancelled, and the first LEK04 test checks that it
        ' gets no 2091 row; W12D is added only in that test.
        Db.Exec("insert into CS_EMPLOYEE (PCODE, PNAME, SALARY, CANCEL_FLAG) values ('W12A', 'RAISE A', 20000, NULL), ('W12B', 'RAISE B', 30000, NULL), ('W12C', 'RAISE C', 10000, '*')")
        ' W12A has a 2090 NEW_POSITION of 1000 beside an OLD_POSITION of 900, and W12B has a NULL
        ' NEW_POSITION beside 500. These values let the LEK04 test tell which column is carried
        ' forward.
        Db.Exec("insert into CS_END_YEAR (PCODE, YEAR, NEW_SALARY, NEW_POSITION, OLD_POSITION) values ('W12A', '2090', 20000, 1000, 900), ('W12B', '2090', 30000, NULL, 500), ('W12C', '2090', 10000, NULL, NULL)")
    End Sub

    ''' <summary>
    ''' Inserts a row of year Y holding only the inputs of the raise steps; the tests pass Nothing
    ''' where a column is to start without a value.
    ''' </summary>
    Private Sub AddYearRow(ByVal pcode As String, ByVal oldSalary As Decimal, ByVal grade As Object, ByVal inc As Object, ByVal extra As Object)
        Db.Exec("insert into CS_END_YEAR (PCODE, YEAR, OLD_SALARY, GRADE, INCREMENT, EXTRA_INCREMENT) values (@p0, @p1, @p2, @p3, @p4, @p5)", pcode, Y, oldSalary, grade, inc, extra)
    End Sub

    ''' <summary>
    ''' Rows(0) throws when there is no row, so this helper is used only where the row must exist;
    ''' the absent W12C row is checked with a count instead.
    ''' </summary>
    Private Function Row(ByVal pcode As String) As DataRow
        Return Db.Table("select * from CS_END_YEAR where PCODE = @p0 and YEAR = @p1", pcode, Y).Rows(0)
    End Function

    ''' <summary>Runs a process screen's button for the year, answering Yes; returns the last message.</summary>
    Private Function Process(ByVal f As Form, ByVal year As DevExpress.XtraEditors.TextEdit, ByVal btn As DevExpress.XtraEditors.SimpleButton) As String
        ' The dialog stub answers Yes to the confirmation, and the form is closed before Last is
        ' read, so the message returned is the last one shown.
        Using d As New Dialogs(DialogResult.Yes)
            f.Show()
            year.Text = Y
            btn.PerformClick()
            f.Close()
            Return d.Last
        End Using
    End Function

    ''' <summary>Gives the other tests' employees a row of the year, so that LEK04 counts only this class's.</summary>
    Private Sub OthersHaveTheYear()
        ' Must run after SetUp, which deletes every row of the year. Once each non-W12 employee
        ' already has a row, LEK04 skips them, and its count reflects only this class's employees.
        Db.Exec("insert into CS_END_YEAR (PCODE, YEAR) select PCODE, @p0 from CS_EMPLOYEE where PCODE not like 'W12%'", Y)
    End Sub

    <Fact>
    Public Sub LEK04CarriesLastYearsNewSalaryForwardOrStartsFromTheEmployee()
        SetUp()
        OthersHaveTheYear()
        ' W12D has no 2090 row, so its 2091 row can only come from the master's SALARY and
        ' POS_AMT.
        Db.Exec("insert into CS_EMPLOYEE (PCODE, PNAME, SALARY, POS_AMT) values ('W12D', 'RAISE D', 15000, 700)")
        Dim f As New LEK04
        ' The count of 3 is W12A, W12B and W12D; W12C is left out because it is cancelled.
        Assert.Equal("ประมวลผลเรียบร้อยแล้ว 3 รายการ", Process(f, f.TbxYEAR, f.BtnProcess))
        Dim r = Row("W12A")
        ' OLD_SALARY comes from the 2090 NEW_SALARY, and OLD_POSITION from the 2090 NEW_POSITION
        ' (1000, not the 900 in OLD_POSITION).
        Assert.Equal(20000D, CDec(r("OLD_SALARY")))
        Assert.Equal(1000D, CDec(r("OLD_POSITION")))
        Assert.Equal("renvalin", r("USER_ID"))
        ' W12B's 2090 NEW_POSITION is NULL, and the 2091 OLD_POSITION is 500, the value of its
        ' 2090 OLD_POSITION.
        Assert.Equal(500D, CDec(Row("W12B")("OLD_POSITION")))
        Assert.Equal({15000D, 700D}, {CDec(Row("W12D")("OLD_SALARY")), CDec(Row("W12D")("OLD_POSITION"))})
        Assert.Equal(0, Db.Table("select * from CS_END_YEAR where PCODE = 'W12C' and YEAR = @p0", Y).Rows.Count)
    End Sub

    <Fact>
    Public Sub LEK04LeavesExistingRowsAlone()
        SetUp()
        OthersHaveTheYear()
        ' W12B already has a 2091 row, so of the two active employees only W12A is added, which
        ' gives the count of 1.
        AddYearRow("W12B", 31000, "A", 500, Nothing)
        Dim f As New LEK04
        Assert.Equal("ประมวลผลเรียบร้อยแล้ว 1 รายการ", Process(f, f.TbxYEAR, f.BtnProcess))
        Dim r = Row("W12B")
        ' The existing row still holds 31000 and grade A rather than the carried 30000, so LEK04
        ' did not overwrite it.
        Assert.Equal(31000D, CDec(r("OLD_SALARY")))
        Assert.Equal("A", r("GRADE"))
        ' A second run on a new form finds every active employee with a row and reports 0, so
        ' repeating the process adds no duplicates.
        Dim g As New LEK04
        Assert.Equal("ประมวลผลเรียบร้อยแล้ว 0 รายการ", Process(g, g.TbxYEAR, g.BtnProcess))
    End Sub

    <Fact>
    Public Sub PRP15BReplacesTheGradeTable()
        ' Leaving only the marker grade Z shows both that the screen loads the stored rows and
        ' that saving drops them.
        Db.Exec("delete from CS_GRADE")
        Db.Exec("insert into CS_GRADE (GRADE, INCREMENT) values ('Z', 1)")
        Using d As New Dialogs
            Dim f As New PRP15B
            f.Show()
            ' The test edits rows 1 and 2, so after loading the single Z row the screen's table
            ' must already hold at least three rows.
            Assert.Equal("Z", f.DataTable1.Rows(0)("GRADE"))
            f.DataTable1.Rows(0).Delete()
            f.DataTable1.Rows(1)("GRADE") = "A"
            ' The increments are assigned as text, as a grid cell would supply them.
            f.DataTable1.Rows(1)("INCREMENT") = "5"
            f.DataTable1.Rows(2)("GRADE") = "B"
            f.DataTable1.Rows(2)("INCREMENT") = "3.5"
            f.BtnSave.PerformClick()
            Assert.Equal("บันทึกข้อมูลเรียบร้อยแล้ว", d.Last)
            f.Close()
        End Using
        ' Only A and B remain, so saving replaced the table instead of adding to it; B's 3.5 comes
        ' back with its fraction kept.
        Dim t = Db.Table("select GRADE, INCREMENT from CS_GRADE order by GRADE")
        Assert.Equal(2, t.Rows.Count)
        Assert.Equal("A", t.Rows(0)("GRADE"))
        Assert.Equal(3.5D, CDec(t.Rows(1)("INCREMENT")))
    End Sub

    <Fact>
    Public Sub PRP15SavesTheGradesEnteredInTheGrid()
        SetUp()
        AddYearRow("W12A", 20000, Nothing, Nothing, Nothing)
        Using d As New Dialogs
            Dim f As New PRP15
            f.Show()
            f.TbxYEAR.Text = Y
            ' Moving the focus from the year box to the grid is what loads the year's rows; W12A
            ' is the only 2091 row, so it is row 0, with its name taken from the employee master.
            f.TbxYEAR.Focus()
            f.GridControl1.Focus()
            Assert.Equal("W12A", f.DataTable1.Rows(0)("PCODE"))
            Assert.Equal("RAISE A", f.DataTable1.Rows(0)("PNAME"))
            f.DataTable1.Rows(0)("GRADE") = "A"
            f.DataTable1.Rows(0)("EXTRA_INCREMENT") = "250"
            f.BtnSave.PerformClick()
            Assert.Equal("บันทึกข้อมูลเรียบร้อยแล้ว", d.Last)
            f.Close()
        End Using
        Dim r = Row("W12A")
        Assert.Equal("A", r("GRADE"))
        Assert.Equal(250D, CDec(r("EXTRA_INCREMENT")))
        ' Saving the grid stores only the grade and the extra increment; INCREMENT stays empty
        ' until PRP15C computes it.
        Assert.Equal(DBNull.Value, r("INCREMENT"))
    End Sub

    <Fact>
    Public Sub PRP15CSetsTheIncrementFromTheGradesPercent()
        SetUp()
        Db.Exec("delete from CS_GRADE")
        Db.Exec("insert into CS_GRADE (GRADE, INCREMENT) values ('A', 5)")
        AddYearRow("W12A", 20000, "A", Nothing, Nothing)
        Dim f As New PRP15C
        Assert.Equal("ประมวลผลเรียบร้อยแล้ว 1 รายการ", Process(f, f.TbxYEAR, f.BtnProcess))
        ' Grade A's INCREMENT of 5 acts as a percent of OLD_SALARY: 20000 × 5 / 100 = 1000.
        Assert.Equal(1000D, CDec(Row("W12A")("INCREMENT")))
    End Sub

    <Fact>
    Public Sub PRP15CSkipsRowsWithNoGrade()
        SetUp()
        Db.Exec("delete from CS_GRADE")
        Db.Exec("insert into CS_GRADE (GRADE, INCREMENT) values ('A', 5)")
        AddYearRow("W12B", 30000, Nothing, 700, Nothing)
        Dim f As New PRP15C
        ' With no grade, W12B is skipped, so the count is 0 and its hand-entered increment of 700
        ' survives.
        Assert.Equal("ประมวลผลเรียบร้อยแล้ว 0 รายการ", Process(f, f.TbxYEAR, f.BtnProcess))
        Assert.Equal(700D, CDec(Row("W12B")("INCREMENT")))
    End Sub

    <Fact>
    Public Sub PEP15AddsTheIncreasesToTheOldSalary()
        SetUp()
        AddYearRow("W12A", 20000, "A", 1000, 250)
        AddYearRow("W12B", 30000, Nothing, Nothing, Nothing)
        Dim f As New PEP15
        Assert.Equal("ประมวลผลเรียบร้อยแล้ว 2 รายการ", Process(f, f.TbxYEAR, f.BtnProcess))
        ' NEW_SALARY is OLD_SALARY + INCREMENT + EXTRA_INCREMENT: 20000 + 1000 + 250 = 21250.
        Assert.Equal(21250D, CDec(Row("W12A")("NEW_SALARY")))
        ' W12B's empty increments add nothing, giving 30000, and the row still counts among the 2
        ' processed.
        Assert.Equal(30000D, CDec(Row("W12B")("NEW_SALARY")))
    End Sub

    <Fact>
    Public Sub LEK03EditsOneEmployeesIncrease()
        SetUp()
        AddYearRow("W12A", 20000, "A", 1000, Nothing)
        Using d As New Dialogs
            Dim f As New LEK03
            f.Show()
            f.TbxYEAR.Text = Y
            f.TbxPCODE.Text = "W12A"
            ' Leaving the PCODE box loads the employee's name and that year's row into the form.
            f.TbxPCODE.Focus()
            f.TbxGRADE.Focus()
            Assert.Equal("RAISE A", f.TbxPNAME.Text)
            Assert.Equal("A", f.TbxGRADE.Text)
            f.TbxGRADE.Text = "B"
            f.TbxNEW_SALARY.Text = "21500"
            ' An emptied increment box is saved as NULL rather than 0, as the check on INCREMENT
            ' below shows.
            f.TbxINCREMENT.Text = ""
            f.BtnSave.PerformClick()
            Assert.Equal("บันทึกข้อมูลเรียบร้อยแล้ว", d.Last)
            Assert.Equal("renvalin", f.TbxUpdateUser.Text)
            f.Close()
        End Using
        Dim r = Row("W12A")
        Assert.Equal("B", r("GRADE"))
        Assert.Equal(21500D, CDec(r("NEW_SALARY")))
        Assert.Equal(DBNull.Value, r("INCREMENT"))
    End Sub

    <Fact>
    Public Sub LEK10CopiesTheNewSalaryIntoTheEmployeeMaster()
        SetUp()
        ' Only W12A has a NEW_SALARY, so only its master salary changes (count 1); W12B's NULL
        ' leaves the master's 30000 in place.
        Db.Exec("insert into CS_END_YEAR (PCODE, YEAR, OLD_SALARY, NEW_SALARY) values ('W12A', @p0, 20000, 21250), ('W12B', @p0, 30000, NULL)", Y)
        Dim f As New LEK10
        Assert.Equal("ประมวลผลเรียบร้อยแล้ว 1 รายการ", Process(f, f.TbxYEAR, f.BtnProcess))
        Assert.Equal(21250D, CDec(Db.Scalar("select SALARY from CS_EMPLOYEE where PCODE = 'W12A'")))
        Assert.Equal(30000D, CDec(Db.Scalar("select SALARY from CS_EMPLOYEE where PCODE = 'W12B'")))
    End Sub
End Class
