''' <summary>
''' The four entry screens whose layout was missing: LEK01, PRD03, PRD05 and PRP01, each driven through its
''' own key boxes and buttons against the employee S7T1.
''' </summary>
Public Class EntryScreenTests
    ''' <summary>
    ''' Clears employee S7T1 from the six tables these screens use and inserts the one employee row
    ''' every test needs. Its SW_ID 1234567890 is also the value the PRD05 test reads back. Each
    ''' given statement then runs as is; with no statements, only the employee exists.
    ''' </summary>
    Private Shared Sub Setup(ByVal ParamArray rows() As String)
        For Each t In {"CS_EMPLOYEE", "CS_END_YEAR", "CS_SAVING", "CS_SSO", "CS_TAX_REDUCT", "CS_TAX_REDUCT2"}
            Db.Exec("delete from " & t & " where PCODE = 'S7T1'")
        Next
        Db.Exec("insert into CS_EMPLOYEE (PCODE, PNAME, SW_ID) values ('S7T1', 'สมชาย ใจดี', '1234567890')")
        For Each stmt In rows
            Db.Exec(stmt)
        Next
    End Sub

    ''' <summary>Leaves a key box the way a user does, so its Leave handler loads the record.</summary>
    Private Shared Sub LeaveBox(ByVal box As Control, ByVal other As Control)
        ' Focus moves in and out only on a shown form, so each test calls Show first. DoEvents
        ' then lets the queued focus events, and any message box the Leave handler raises, run
        ' before the test checks the result.
        box.Focus()
        other.Focus()
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub LEK01SavesTheYearEndRecordAndSaysWhenThereIsNone()
        ' Years 2025 and 2023 exist but 2024 does not, so the test can ask for a missing year and
        ' then a present one.
        Setup("insert into CS_END_YEAR (PCODE, YEAR, OLD_SALARY) values ('S7T1', '2025', 14000), ('S7T1', '2023', 13000)")
        Using d As New Dialogs, f As New LEK01
            f.Show()
            f.TbxPCODE.Text = "S7T1"
            ' Clicks the search button inside the key box; with only S7T1 inserted by Setup, the
            ' popup counts exactly one match.
            f.TbxPCODE.Controls.OfType(Of DevExpress.XtraEditors.SimpleButton).First.PerformClick()
            Assert.Equal("List Top 1 Items of 1 Items Found", f.TbxPCODE.LblCount.Text)
            f.TbxPCODE.PopUpTextBox.ClosePopup()
            f.TbxYEAR.Text = "2024"
            f.TbxPCODE.Text = "S7T1"
            ' The 2024 lookup finds no CS_END_YEAR row, so the last message is the not-found text.
            LeaveBox(f.TbxYEAR, f.TbxGRADE)
            Assert.Equal("ไม่พบข้อมูลที่ระบุ", d.Last)
            f.TbxYEAR.Text = "2025"
            LeaveBox(f.TbxYEAR, f.TbxGRADE)
            ' The 2025 row's OLD_SALARY of 14000 comes back formatted with two decimals.
            Assert.Equal("14000.00", f.TbxOLD_SALARY.Text)
            f.TbxGRADE.Text = "A"
            f.TbxNEW_SALARY.Text = "14700"
            f.TbxIN_DATE.Text = "01/03/2020"
            f.BtnSave.PerformClick()
            Dim r = Db.Table("select GRADE, NEW_SALARY, IN_DATE, USER_ID from CS_END_YEAR where PCODE = 'S7T1' and YEAR = '2025'").Rows(0)
            ' IN_DATE typed day first as 01/03/2020 must be stored as 1 March 2020, and USER_ID
            ' must be the renvalin login made by Db.Login.
            Assert.Equal({"A", "14700.00", "2020-03-01", "renvalin"},
                         {r(0), CDec(r(1)).ToString("0.00"), CDate(r(2)).ToString("yyyy-MM-dd"), r(3)})
            Assert.Equal("01/03/2020", f.TbxIN_DATE.Text)
        End Using
    End Sub

    <Fact>
    Public Sub PRD03BlankYearTakesTheLatestAndSavesItsMonths()
        ' Two years exist with no fund figures; leaving the key box with the year blank should
        ' pick the latest, 2025.
        Setup("insert into CS_SAVING (PCODE, YEAR) values ('S7T1', '2024')",
              "insert into CS_SAVING (PCODE, YEAR) values ('S7T1', '2025')")
        Using d As New Dialogs, f As New PRD03
            f.Show()
            f.TbxPCODE.Text = "S7T1"
            LeaveBox(f.TbxPCODE, f.TbxFUND_NO)
            Assert.Equal("2025", f.TbxYEAR.Text)
            f.TbxJAN_FUND.Text = "500"
            f.TbxFEB_FUND.Text = "250"
            f.TbxDEC_PLUS_INT.Text = "1.25"
            f.BtnSave.PerformClick()
            Dim t = Db.Table("select YEAR, FUND_SUM, PLUS_INT from CS_SAVING where PCODE = 'S7T1' order by YEAR")
            ' Only the 2025 row is saved: 2024's FUND_SUM stays null, while 2025's is 500 + 250 =
            ' 750, which the form also shows as 750.00.
            Assert.True(IsDBNull(t.Rows(0)("FUND_SUM")))
            Assert.Equal(750D, CDec(t.Rows(1)("FUND_SUM")))
            Assert.Equal(1.25D, CDec(t.Rows(1)("PLUS_INT")))
            Assert.Equal("750.00", f.TbxFUND_SUM.Text)
        End Using
    End Sub

    <Fact>
    Public Sub PRD03DeleteCancelsTheYearAndReUseTakesItBack()
        Setup("insert into CS_SAVING (PCODE, YEAR) values ('S7T1', '2025')")
        ' Dialogs answers Yes to the delete question. The first click therefore marks CANCEL_FLAG
        ' with '*' and relabels the button RE-USE; the second click clears the flag and restores
        ' DELETE.
        Using d As New Dialogs(DialogResult.Yes), f As New PRD03
            f.Show()
            f.TbxYEAR.Text = "2025"
            f.TbxPCODE.Text = "S7T1"
            LeaveBox(f.TbxPCODE, f.TbxFUND_NO)
            f.BtnDelete.PerformClick()
            Assert.Contains("ต้องการลบข้อมูลนี้ใช่หรือไม่?", d.Messages)
            Assert.Equal("*", Db.Scalar("select CANCEL_FLAG from CS_SAVING where PCODE = 'S7T1'"))
            Assert.Equal("RE-USE", f.BtnDelete.Text)
            f.BtnDelete.PerformClick()
            Assert.Equal("เรียกข้อมูลกลับเรียบร้อยแล้ว", d.Messages(d.Messages.Count - 1))
            Assert.True(IsDBNull(Db.Scalar("select CANCEL_FLAG from CS_SAVING where PCODE = 'S7T1'")))
            Assert.Equal("DELETE", f.BtnDelete.Text)
        End Using
    End Sub

    <Fact>
    Public Sub PRD05SavesTheMonthlyWageDaysAndAmount()
        Setup("insert into CS_SSO (PCODE, YEAR, SW_ID) values ('S7T1', '2025', '1234567890')")
        Using d As New Dialogs, f As New PRD05
            f.Show()
            f.TbxYEAR.Text = "2025"
            f.TbxPCODE.Text = "S7T1"
            ' Leaving the year box with both keys set loads the CS_SSO row, including its SW_ID.
            LeaveBox(f.TbxYEAR, f.TbxSW_ID)
            Assert.Equal("1234567890", f.TbxSW_ID.Text)
            f.RdoSW_STATUS.EditValue = "1"
            f.TbxBEGIN_DATE.Text = "01/01/2025"
            f.TbxJAN_WAGE.Text = "15000"
            f.TbxJAN_DAY.Text = "31"
            f.TbxJAN_AMT.Text = "750"
            f.BtnSave.PerformClick()
            Dim r = Db.Table("select SW_STATUS, BEGIN_DATE, JAN_WAGE, JAN_DAY, JAN_AMT from CS_SSO where PCODE = 'S7T1'").Rows(0)
            ' Amounts are compared through the format '0', so 15000 and 750 match whatever
            ' decimals the columns keep.
            Assert.Equal({"1", "2025-01-01", "15000", "31", "750"},
                         {r(0), CDate(r(1)).ToString("yyyy-MM-dd"), CDec(r(2)).ToString("0"), CStr(r(3)), CDec(r(4)).ToString("0")})
        End Using
    End Sub

    <Fact>
    Public Sub PRP01AddsTheAllowancesThenUpdatesThem()
        ' No tax-reduction rows exist for S7T1, so loading the key shows ADD. The first save
        ' inserts and the second must update, which the single joined row with INSUR_I 12000
        ' proves.
        Setup()
        Using d As New Dialogs, f As New PRP01
            f.Show()
            f.TbxYEAR.Text = "2025"
            f.TbxPCODE.Text = "S7T1"
            LeaveBox(f.TbxPCODE, f.TbxINSUR_I)
            Assert.Equal("สมชาย ใจดี", f.TbxPNAME.Text)
            Assert.Equal("ADD", f.BtnSave.Text)
            f.RdoMSTATUS.EditValue = "2"
            f.TbxINSUR_I.Text = "10000"
            f.TbxM_ID.Text = "3100000000001"
            f.BtnSave.PerformClick()
            f.TbxINSUR_I.Text = "12000"
            f.BtnSave.PerformClick()
            Dim t = Db.Table("select R.MSTATUS, R.INSUR_I, R2.M_ID from CS_TAX_REDUCT R, CS_TAX_REDUCT2 R2 " &
                             "where R.PCODE = R2.PCODE and R.PCODE = 'S7T1' and R.YEAR = '2025'")
            Assert.Equal(1, t.Rows.Count)
            Assert.Equal({"2", "12000", "3100000000001"}, {t.Rows(0)(0), CDec(t.Rows(0)(1)).ToString("0"), t.Rows(0)(2)})
        End Using
    End Sub
End Class
