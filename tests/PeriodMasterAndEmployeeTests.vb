''' <summary>
''' PERIOD, PRD04, GLDATA, PED01 and PEP01 through their own buttons, read back from the database.
''' Years 2091/2092 and codes W6T.. belong to these tests.
''' </summary>
Public Class PeriodMasterAndEmployeeTests
    ''' <summary>
    ''' Setting ActiveControl to box and then to other moves focus through box, so box's Leave
    ''' handler runs.
    ''' </summary>
    Private Shared Sub Leave(ByVal f As Form, ByVal box As Control, ByVal other As Control)
        f.ActiveControl = box
        f.ActiveControl = other
    End Sub

    ''' <summary>
    ''' Removes only the W6T codes these tests own, so each add path starts from a code that does
    ''' not exist.
    ''' </summary>
    Private Shared Sub NewEmployees()
        Db.Exec("delete from CS_EMPLOYEE where PCODE like 'W6T%'")
    End Sub

    <Fact>
    Public Sub PeriodSavesTheYearsPayDatesAndAsksForTheYear()
        ' Clearing 2091 makes the screen offer twelve empty month rows once the year box is left.
        Db.Exec("delete from CS_PERIOD where YEAR = '2091'")
        Using f As New PERIOD, d As New Dialogs
            f.Show()
            f.TbxYEAR.Text = "2091"
            Leave(f, f.TbxYEAR, f.GridControl1)
            Assert.Equal(12, f.DataTable1.Rows.Count)
            ' The ItemArray order here is PAY_TYPE, PAY_DATE, REMAIN. The saved MONTH follows the
            ' date: 25/01/2091 gives month 1 and 15/12/2091 gives month 12, as the reads below
            ' check.
            f.DataTable1.Rows(0).ItemArray = {"0", "25/01/2091", "11"}
            f.DataTable1.Rows(1).ItemArray = {"1", "15/12/2091", "0"}
            f.BtnSave.PerformClick()
            Assert.Equal("บันทึกข้อมูลเรียบร้อยแล้ว", d.Last)
            Dim dt = Db.Table("select PAY_TYPE, MONTH, REMAIN from CS_PERIOD where YEAR = '2091' and PAY_DATE is not null order by MONTH")
            ' All twelve rows are written, but only the two with a pay date pass the query above.
            Assert.Equal(12, CInt(Db.Scalar("select count(*) from CS_PERIOD where YEAR = '2091'")))
            Assert.Equal({"0", "1", "11"}, {dt.Rows(0)(0).ToString, dt.Rows(0)(1).ToString, dt.Rows(0)(2).ToString})
            Assert.Equal({"1", "12", "0"}, {dt.Rows(1)(0).ToString, dt.Rows(1)(1).ToString, dt.Rows(1)(2).ToString})
            ' The grid keeps the day/month/year text after saving.
            Assert.Equal("25/01/2091", f.DataTable1.Rows(0)("PAY_DATE"))
            ' A blank year is refused with a message instead of saving.
            f.TbxYEAR.Text = ""
            f.BtnSave.PerformClick()
            Assert.Equal("กรุณากรอกปี ก่อนสั่งบันทึก", d.Last)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub PeriodKeepsTheOldRowsWhenARowFails()
        Db.Exec("delete from CS_PERIOD where YEAR = '2092'")
        ' The two existing 2092 rows, with REMAIN 11 and 10, are the old state that the failed
        ' save must keep.
        Db.Exec("insert into CS_PERIOD (YEAR, PAY_TYPE, PAY_DATE, REMAIN, MONTH) values ('2092', '0', '2092-01-25', 11, 1), ('2092', '0', '2092-02-25', 10, 2)")
        Using f As New PERIOD, d As New Dialogs
            f.Show()
            f.TbxYEAR.Text = "2092"
            Leave(f, f.TbxYEAR, f.GridControl1)
            Assert.Equal(2, f.DataTable1.Rows.Count)
            f.DataTable1.Rows(0)("REMAIN") = "5"
            ' 'ten' cannot become an integer, so the save fails on the second row. The first row's
            ' edit to 5 must not reach the database either, which the 11 read after closing shows.
            f.DataTable1.Rows(1)("REMAIN") = "ten"
            f.BtnSave.PerformClick()
            Assert.Contains("integer", d.Last)
            f.Close()
        End Using
        Dim dt = Db.Table("select REMAIN from CS_PERIOD where YEAR = '2092' order by MONTH")
        Assert.Equal(2, dt.Rows.Count)
        Assert.Equal(11, CInt(dt.Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub Prd04ChecksEachFieldThenSavesTheCompanyRow()
        ' Keeps the current company row. The Finally block writes it back by binding the four old
        ' values as @p0 to @p3, with nulls going in as DBNull.
        Dim old = Db.Table("select SW_ID, SW_PERCENT, TAX_ID, MB_AMT from CS_MASTER").Rows(0).ItemArray
        Try
            Using f As New PRD04, d As New Dialogs
                f.Show()
                Assert.Equal(old(3).ToString, f.TbxMVAMT.Text)
                f.TbxSSOID.Text = "" : f.TbxRDID.Text = "" : f.TbxSWP.Text = "" : f.TbxMVAMT.Text = ""
                ' Each pass clicks Save with one field still empty, checks that the refusal names
                ' that field, then fills it. This fixes the check order as SSO ID, TAX ID, SSO
                ' PERCENT and then the last label.
                For Each step6 In {Tuple.Create(f.TbxSSOID, "1234567890", "SSO ID"), Tuple.Create(f.TbxRDID, "0105550012345", "TAX ID"),
                                   Tuple.Create(f.TbxSWP, "4.5", "SSO PERCENT"), Tuple.Create(f.TbxMVAMT, "750", "เบี้ยขยัน")}
                    f.BtnSave.PerformClick()
                    Assert.Equal("Please input [" & step6.Item3 & "]", d.Last)
                    step6.Item1.Text = step6.Item2
                Next
                f.BtnSave.PerformClick()
                Assert.Equal("บันทึกข้อมูลเรียบร้อยแล้ว", d.Last)
                f.Close()
            End Using
            Dim row = Db.Table("select SW_ID, SW_PERCENT, TAX_ID, MB_AMT from CS_MASTER").Rows(0)
            ' SW_PERCENT 4.5 and MB_AMT 750 read back with two decimals.
            Assert.Equal({"1234567890", "4.50", "0105550012345", "750.00"}, {row(0).ToString, row(1).ToString, row(2).ToString, row(3).ToString})
        Finally
            Db.Exec("update CS_MASTER set SW_ID = @p0, SW_PERCENT = @p1, TAX_ID = @p2, MB_AMT = @p3", old)
        End Try
    End Sub

    <Fact>
    Public Sub GldataGroupsTheDaysPayWithATotalAndTheBusinessSubtotals()
        NewEmployees()
        Db.Exec("delete from CS_PERIOD_SALARY where PAY_DATE = '2091-01-25'")
        ' W6T4 is in branch 1, and W6T2 also has a pay-type 1 row of 9000. Neither may reach the
        ' grid, so the total is 1000 + 500 = 1500.
        Db.Exec("insert into CS_EMPLOYEE (PCODE, PNAME, GCODE, EMPLOYEE_BRANCH) values ('W6T1', 'SALES ONE', '2000', '0'), ('W6T2', 'CLERK TWO', '1100', '0'), ('W6T4', 'OTHER BRANCH', '1100', '1')")
        Db.Exec("insert into CS_PERIOD_SALARY (PAY_DATE, PAY_TYPE, PCODE, GCODE, OT_INC, TOTAL_INC, EXP7, EXP9) values " &
                "('2091-01-25', '0', 'W6T1', '2000', 100, 1000, 30, 50), ('2091-01-25', '0', 'W6T2', '1100', 20, 500, 0, 25), " &
                "('2091-01-25', '0', 'W6T4', '1100', 7, 700, 0, 35), ('2091-01-25', '1', 'W6T2', '1100', 0, 9000, 0, 0)")
        Using f As New GLDATA, d As New Dialogs
            f.Show()
            f.BtnViewData.PerformClick()
            ' Viewing without a pay date gives the date-required message.
            Assert.Equal("กรุณาระบุงวดวันที่จ่ายเงิน", d.Last)
            f.TbxPayDate.Text = "25/01/2091"
            f.BtnViewData.PerformClick()
            Dim rows = f.DataTable1.Rows.Cast(Of DataRow).Select(Function(r) r("GCODE").ToString & "|" & r("GNAME").ToString & "|" & Val(r("TOTAL_INC").ToString)).ToArray
            ' The expected rows are department 1100 with 500, employee SALES ONE under 2000 with
            ' 1000, the 2000 subtotal under its department name, and then TOTAL.
            Assert.Equal({"1100|ฝ่ายบัญชี|500", "2000|SALES ONE|1000", "2000|ฝ่ายธุรกิจ|1000", "|TOTAL|1500"}, rows)
            Dim total = f.DataTable1.Rows(3)
            ' The total row sums OT_INC 100 + 20 = 120, FUND from EXP7 30 + 0 = 30, and SSO from
            ' EXP9 50 + 25 = 75.
            Assert.Equal({120.0, 30.0, 75.0}, {Val(total("OT_INC").ToString), Val(total("FUND").ToString), Val(total("SSO").ToString)})
            f.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Shows PED01, types the code and leaves the box, so the screen loads that employee or
    ''' prepares a new one. The caller owns the form and disposes it.
    ''' </summary>
    Private Shared Function OpenPed01(ByVal pcode As String) As PED01
        Dim f As New PED01
        f.Show()
        f.TbxPCODE.Text = pcode
        Leave(f, f.TbxPCODE, f.TbxPNAME)
        Return f
    End Function

    <Fact>
    Public Sub Ped01AddsANewCodeAndUpdatesALoadedOne()
        NewEmployees()
        Using d As New Dialogs, f = OpenPed01("W6T3")
            ' W6T3 does not exist, so the screen is in ADD mode and the save without a name is
            ' refused.
            Assert.Equal("ADD", f.BtnSave.Text)
            f.BtnSave.PerformClick()
            Assert.Equal("กรุณากรอก ชื่อ-สกุล ก่อนสั่งบันทึก", d.Last)
            f.TbxPNAME.Text = "FIRST NAME"
            f.LueGCODE.EditValue = "2000"
            f.LueED_CODE.EditValue = "06"
            f.LueMC_CODE.EditValue = "M02"
            f.TbxBIRTHDAY.Text = "12/05/1990"
            f.TbxSALARY.Text = "25000"
            ' A 40 by 60 bitmap is saved as PHOTO bytes; the width of 40 read back at the end
            ' shows the image was stored.
            f.ImageBox1.Image = New System.Drawing.Bitmap(40, 60)
            f.BtnSave.PerformClick()
            ' After the add, the screen switches to UPDATE and shows DELETE, so the next save
            ' edits the same row. A single row holding SECOND NAME proves it.
            Assert.Equal("UPDATE", f.BtnSave.Text)
            Assert.Equal("DELETE", f.BtnDelete.Text)
            Assert.True(f.BtnDelete.Visible)
            f.TbxPNAME.Text = "SECOND NAME"
            f.BtnSave.PerformClick()
            f.Close()
        End Using
        Dim dt = Db.Table("select PNAME, GCODE, SUB_GCODE, ED_CODE, MC_CODE, BIRTHDAY, SALARY, PHOTO from CS_EMPLOYEE where PCODE = 'W6T3'")
        Assert.Equal(1, dt.Rows.Count)
        Dim r = dt.Rows(0)
        ' SUB_GCODE comes back as 200 although the test never sets it, and SALARY carries two
        ' decimals.
        Assert.Equal({"SECOND NAME", "2000", "200", "06", "M02", "25000.00"}, {r(0).ToString, r(1).ToString, r(2).ToString, r(3).ToString, r(4).ToString, r(6).ToString})
        ' BIRTHDAY 12/05/1990 is read day first, giving 12 May 1990.
        Assert.Equal(New Date(1990, 5, 12), r(5))
        Assert.Equal(40, System.Drawing.Image.FromStream(New IO.MemoryStream(CType(r(7), Byte()))).Width)
    End Sub

    <Fact>
    Public Sub Ped01LeavesEmptyLookUpsBlankThenSavesThePickedDepartment()
        NewEmployees()
        Using d As New Dialogs, f = OpenPed01("W6T9")
            f.TbxPNAME.Text = "NO DEPARTMENT YET"
            f.BtnSave.PerformClick()
            ' Saving without a department is refused before anything is written.
            Assert.Equal("กรุณากรอก รหัสหน่วยงาน ก่อนสั่งบันทึก", d.Last)
            Leave(f, f.LueGCODE, f.TbxPNAME)
            Leave(f, f.LueED_CODE, f.TbxPNAME)
            ' Leaving empty look-ups must leave the name and position boxes blank rather than
            ' fail.
            Assert.Equal({"", "", ""}, {f.TbxGNAME.Text, f.TbxGPOSITION.Text, f.TbxED_NAME.Text})
            f.LueGCODE.EditValue = "2000"
            Leave(f, f.LueGCODE, f.TbxPNAME)
            Assert.Equal("ฝ่ายธุรกิจ", f.TbxGNAME.Text)
            f.BtnSave.PerformClick()
            f.Close()
        End Using
        Assert.Equal("2000", Db.Scalar("select GCODE from CS_EMPLOYEE where PCODE = 'W6T9'"))
    End Sub

    <Fact>
    Public Sub Ped01EnrolsInTheFundDeletesReusesAndReports()
        NewEmployees()
        ' W6T7 has a lettered fund number and W6T8 the numbered 990041. The new number for W6T5
        ' must be 990042, one above the numbered one.
        Db.Exec("insert into CS_EMPLOYEE (PCODE, PNAME, GCODE, FUND_NO) values ('W6T5', 'FUND MEMBER', '1100', NULL), ('W6T7', 'LETTERED', '1100', 'F-6X'), ('W6T8', 'NUMBERED', '1100', '990041')")
        Using d As New Dialogs, f = OpenPed01("W6T5")
            Assert.True(f.BtnCreateFundNo.Visible)
            f.BtnCreateFundNo.PerformClick()
            ' Enrolling without a fund date is refused.
            Assert.Equal("กรุณากรอกวันที่เข้ากองทุนก่อน", d.Last)
            f.TbxFUND_DATE.Text = "01/02/2091"
            f.BtnCreateFundNo.PerformClick()
            Assert.Equal("นำเข้ากองทุนเรียบร้อยแล้ว", d.Last)
            ' Leaving the code box again reloads the employee, so the form shows the stored number
            ' and date.
            Leave(f, f.TbxPCODE, f.TbxPNAME)
            Assert.Equal("990042", Db.Scalar("select FUND_NO from CS_EMPLOYEE where PCODE = 'W6T5'"))
            Assert.Equal("990042", f.TbxFundNo.Text)
            Assert.Equal("01/02/2091", f.TbxFUND_DATE.Text)

            ' Dialogs' default Yes confirms the delete. The first click sets CANCEL_FLAG to '*',
            ' and the second, now labelled RE-USE, clears it.
            f.BtnDelete.PerformClick()
            Assert.Equal("*", Db.Scalar("select CANCEL_FLAG from CS_EMPLOYEE where PCODE = 'W6T5'"))
            Assert.Equal("RE-USE", f.BtnDelete.Text)
            f.BtnDelete.PerformClick()
            Assert.Equal(DBNull.Value, Db.Scalar("select CANCEL_FLAG from CS_EMPLOYEE where PCODE = 'W6T5'"))

            ' The report opens on the second tab with a PED01_Report logged on as renvalin. The
            ' viewer's first child ListBox lists PCODE W6T5 among its parameters.
            f.btnViewReport.PerformClick()
            Assert.Same(f.XtraTabPage2, f.XtraTabControl1.SelectedTabPage)
            Dim viewer = f.ReportViewerMini1.CrystalReportViewer1
            Dim report = Assert.IsType(Of PED01_Report)(viewer.ReportSource)
            Assert.Equal("renvalin", report.Database.Tables.First().LogOnInfo.ConnectionInfo.Password)
            Assert.Contains("Parameter PCODE = W6T5", CType(viewer.Controls(0), ListBox).Items.Cast(Of String))
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Pep01AddsUpdatesDeletesAndReuses()
        NewEmployees()
        Using d As New Dialogs, f As New PEP01
            f.Show()
            f.TbxPCODE.Text = "W6T6"
            ' Loading the new code W6T6 prepares an add. The first save is refused for the missing
            ' department; the second inserts the employee with GCODE 3000 in branch 1.
            Leave(f, f.TbxPCODE, f.TbxPNAME)
            f.TbxPNAME.Text = "OLD SCREEN"
            f.BtnSave.PerformClick()
            Assert.Equal("กรุณากรอก รหัสหน่วยงาน ก่อนสั่งบันทึก", d.Last)
            f.LueGCODE.EditValue = "3000"
            f.TbxEMPLOYEE_BRANCH.Text = "1"
            f.BtnSave.PerformClick()
            Assert.Equal("UPDATE", f.BtnSave.Text)
            f.TbxSALARY.Text = "22000"
            f.BtnSave.PerformClick()
            ' SALARY, GCODE and EMPLOYEE_BRANCH are checked together as one joined string, with
            ' the salary at two decimals.
            Assert.Equal("22000.00|3000|1", Db.Scalar("select SALARY || '|' || GCODE || '|' || EMPLOYEE_BRANCH from CS_EMPLOYEE where PCODE = 'W6T6'"))
            f.BtnDelete.PerformClick()
            Assert.Equal("*", Db.Scalar("select CANCEL_FLAG from CS_EMPLOYEE where PCODE = 'W6T6'"))
            Assert.Equal("RE-USE", f.BtnDelete.Text)
            f.BtnDelete.PerformClick()
            Assert.Equal(DBNull.Value, Db.Scalar("select CANCEL_FLAG from CS_EMPLOYEE where PCODE = 'W6T6'"))
            f.Close()
        End Using
    End Sub
End Class
