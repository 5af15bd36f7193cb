Imports System.IO

''' <summary>The year's tax totals (PRR47A), the TAX91 and PRP46 files, the PRP47 report screen and the year-end PRP11,
''' on pay rows of the year 2041 of the employees W11B1 and W11B2.</summary>
Public Class YearTaxTests
    ''' <summary>W11B1: two salary rows and a bonus; W11B2 (with a tax id): a reward and a special payment.</summary>
    Private Sub SetUpPayRows()
        ' Clears every employee's 2041 pay and tax-year rows, so counts and file lines cover only
        ' the two W11B employees.
        Db.Exec("delete from CS_PERIOD_SALARY where YEAR = '2041'")
        Db.Exec("delete from CS_TAX_YEAR where YEAR = '2041'")
        Db.Exec("delete from CS_TAX_REDUCT where PCODE like 'W11B%'")
        Db.Exec("delete from CS_EMPLOYEE where PCODE like 'W11B%'")
        ' W11B1 has no TAX_ID and W11B2 has one, so the files show which id each one uses.
        Db.Exec("insert into CS_EMPLOYEE (PCODE, PNAME, CITIZEN_ID, TAX_ID) values ('W11B1', @p0, '3100000000011', NULL)", "นายทดสอบ หนึ่ง")
        Db.Exec("insert into CS_EMPLOYEE (PCODE, PNAME, CITIZEN_ID, TAX_ID) values ('W11B2', @p0, '3100000000022', '0105500000022')", "นางทดสอบ สอง")
        ' Each array is PAY_DATE, PAY_TYPE, PCODE, TOTAL_INC, EXP7, EXP9, TAX, covering pay types
        ' 0 to 3.
        For Each r In {New Object() {"2041-01-31", "0", "W11B1", 30000, 900, 750, 1000}, New Object() {"2041-02-28", "0", "W11B1", 30000, 900, 750, 1000},
                       New Object() {"2041-02-15", "1", "W11B1", 60000, 0, 0, 5000}, New Object() {"2041-01-31", "2", "W11B2", 10000, 0, 0, 500},
                       New Object() {"2041-02-28", "3", "W11B2", 5000.5, 0, 0, 250.25}}
            Db.Exec("insert into CS_PERIOD_SALARY (PAY_DATE, PAY_TYPE, PCODE, YEAR, TOTAL_INC, EXP7, EXP9, TAX) values (@p0, @p1, @p2, '2041', @p3, @p4, @p5, @p6)", r)
        Next
    End Sub

    Private Function TaxYear(ByVal pcode As String) As String
        Dim r = Db.Table("select TOTAL_WAGE, FUND, SSO, TAX from CS_TAX_YEAR where YEAR = '2041' and PCODE = @p0", pcode).Rows(0)
        ' The four values are joined by spaces, so each check compares one string; the expected
        ' text carries two decimals.
        Return String.Join(" ", CDec(r(0)), CDec(r(1)), CDec(r(2)), CDec(r(3)))
    End Function

    <Fact>
    Public Sub PRR47A_TotalsTheYearOfAllPayTypes()
        SetUpPayRows()
        Using f As New PRR47A, d As New Dialogs(DialogResult.Yes)
            f.Show()
            f.TbxYEAR.Text = "2041"
            f.BtnProcess.PerformClick()
            ' The count of 2 is one for each employee with pay rows.
            Assert.Equal("ประมวลผลเรียบร้อยแล้ว 2 รายการ", d.Last)
        End Using
        ' W11B1 sums all its types: wage 30000 + 30000 + 60000 = 120000, fund 900 × 2 = 1800, SSO
        ' 750 × 2 = 1500, tax 1000 + 1000 + 5000 = 7000. W11B2's types 2 and 3 give 15000.50 and a
        ' tax of 500 + 250.25 = 750.25.
        Assert.Equal("120000.00 1800.00 1500.00 7000.00", TaxYear("W11B1"))
        Assert.Equal("15000.50 0.00 0.00 750.25", TaxYear("W11B2"))
        ' The year's fund and SSO totals are also copied into W11B1's tax allowance row.
        Dim reduct = Db.Table("select FUND, SW_AMT from CS_TAX_REDUCT where YEAR = '2041' and PCODE = 'W11B1'").Rows(0)
        Assert.Equal("1800.00 1500.00", CDec(reduct(0)) & " " & CDec(reduct(1)))
    End Sub

    <Fact>
    Public Sub TAX91_FileHasTheYearsWageAndTaxOfEachEmployee()
        SetUpPayRows()
        ' W11B2's tax is NULL here, and the file writes it as 0.00.
        Db.Exec("insert into CS_TAX_YEAR (YEAR, PCODE, TOTAL_WAGE, FUND, SSO, TAX) values ('2041', 'W11B1', 120000, 1800, 1500, 7000)")
        Db.Exec("insert into CS_TAX_YEAR (YEAR, PCODE, TOTAL_WAGE, FUND, SSO, TAX) values ('2041', 'W11B2', 15000.5, 0, 0, NULL)")
        Dim path = System.IO.Path.GetTempFileName()
        Using f As New TAX91, d As New Dialogs
            f.Show()
            f.TbxYEAR.Text = "2041"
            f.WriteFile(path)
            Assert.Equal("บันทึกข้อมูลเรียบร้อยแล้ว 2 รายการ", d.Last)
        End Using
        ' A line reads CITIZEN_ID|PNAME|TOTAL_WAGE|TAX; even W11B2, which has a TAX_ID, is written
        ' with its citizen id.
        Assert.Equal({"3100000000011|นายทดสอบ หนึ่ง|120000.00|7000.00", "3100000000022|นางทดสอบ สอง|15000.50|0.00"}, File.ReadAllLines(path))
        File.Delete(path)
    End Sub

    <Fact>
    Public Sub PRP46_FileHasThePayRowsOfTheMonthWithTaxIdOrCitizenId()
        SetUpPayRows()
        Dim path = System.IO.Path.GetTempFileName()
        Using f As New PRP46, d As New Dialogs
            f.Show()
            f.TbxMONTH.Text = "2"
            f.TbxYEAR.Text = "2041"
            f.WriteFile(path)
            Assert.Equal("บันทึกข้อมูลเรียบร้อยแล้ว 3 รายการ", d.Last)
        End Using
        ' Only February's three rows appear, each with a dd/MM/yyyy date, TOTAL_INC and TAX; W11B2
        ' is written with its TAX_ID, and W11B1, which has none, with its citizen id.
        Assert.Equal({"3100000000011|นายทดสอบ หนึ่ง|15/02/2041|60000.00|5000.00", "3100000000011|นายทดสอบ หนึ่ง|28/02/2041|30000.00|1000.00",
                      "0105500000022|นางทดสอบ สอง|28/02/2041|5000.50|250.25"}, File.ReadAllLines(path))
        File.Delete(path)
    End Sub

    <Fact>
    Public Sub PRP47_ShowsPRR47_2WithTheGivenYear()
        Db.Login()
        Using f As New PRP47, d As New Dialogs
            f.Show()
            Dim t = CType(f.ReportViewer1.GridParameter.DataSource, DataTable)
            Assert.Equal("PAY_DATE PCODE FUND SSO TAX TOTAL_WAGE YEAR", String.Join(" ", t.Rows.Cast(Of DataRow).Select(Function(r) r("Param_id"))))
            ' Rows.Find needs the grid table's primary key to be Param_id; the values bypass the
            ' grid, and PAY_DATE is given as ddMMyyyy.
            t.Rows.Find("PAY_DATE")("Default") = "31122041"
            t.Rows.Find("YEAR")("Default") = "2041"
            f.ReportViewer1.BtnViewReport.PerformClick()
            Assert.Equal("", d.Last)
            Assert.IsType(Of PRR47_2_Report)(f.ReportViewer1.CrystalReportViewer1.ReportSource)
            Dim p = f.ReportViewer1.CrystalReportViewer1.ParameterFieldInfo
            ' The report receives PAY_DATE as 2041-12-31, turned from the typed ddMMyyyy.
            Assert.Equal("2041-12-31", p.First(Function(x) x.ParameterFieldName = "PAY_DATE").CurrentValues(0).Value.ToString)
            Assert.Equal("2041", p.First(Function(x) x.ParameterFieldName = "YEAR").CurrentValues(0).Value.ToString)
        End Using
    End Sub

    <Fact>
    Public Sub PRP11_KeepsTheTotalsOfThePayRowsItClears()
        SetUpPayRows()
        Using f As New PRP11, d As New Dialogs(DialogResult.Yes)
            f.Show()
            f.TbxYEAR.Text = "2041"
            f.BtnProcess.PerformClick()
            Assert.Equal("ประมวลผลเรียบร้อยแล้ว 2 รายการ", d.Last)
            ' The year-end deletes the year's pay rows after keeping W11B1's totals, which still
            ' match the sums of the removed rows.
            Assert.Equal(0, CInt(Db.Scalar("select count(*) from CS_PERIOD_SALARY where YEAR = '2041'")))
            Assert.Equal("120000.00 1800.00 1500.00 7000.00", TaxYear("W11B1"))
            ' A second year-end on the cleared year finds no pay rows and leaves the kept totals as they are.
            f.BtnProcess.PerformClick()
            Assert.Equal("ประมวลผลเรียบร้อยแล้ว 2 รายการ", d.Last)
            ' W11B2's totals from the first run are still those of its two removed pay rows.
            Assert.Equal("15000.50 0.00 0.00 750.25", TaxYear("W11B2"))
        End Using
    End Sub
End Class
