''' <summary>Bonus rates (PRP07, PRP16), gross bonus (PRP18), its edit (PRP09) and its tax (PRP03B, PRP03C, PRP03D).
''' Year 2041 and employees W11A1 (salary 30000, salary rows of Oct 32000 and Nov 31000), W11A2 (left), W11A3 (salary 40000, no salary row).</summary>
Public Class BonusTests
    ''' <summary>
    ''' The date in day/month/year form, as typed into the forms' date boxes; the SQL in this class
    ''' names the same day as '2041-12-20'.
    ''' </summary>
    Private Const PayDate As String = "20/12/2041"

    ''' <summary>
    ''' Each test calls this first, so tests can run in any order and repeat: it deletes all W11A*
    ''' rows and all data of year 2041 or pay date 2041-12-20, then inserts fresh rows. W11A2 gets
    ''' CANCEL_FLAG '*', and the PRP18 test expects no bonus for it.
    ''' </summary>
    Private Shared Sub Setup()
        Db.Exec("delete from CS_PERIOD_SALARY where PCODE like 'W11A%' or PAY_DATE = '2041-12-20'")
        Db.Exec("delete from CS_EMPLOYEE where PCODE like 'W11A%'")
        Db.Exec("delete from CS_TAX_REDUCT where PCODE like 'W11A%'")
        Db.Exec("delete from CS_PERIOD where YEAR = '2041'")
        Db.Exec("delete from CS_BONUS_RATE where YEAR = '2041'")
        Db.Exec("insert into CS_EMPLOYEE (PCODE, PNAME, GCODE, SALARY, CANCEL_FLAG) values ('W11A1', 'หนึ่ง', '2000', 30000, NULL), " &
                "('W11A2', 'สอง', '2000', 20000, '*'), ('W11A3', 'สาม', '2001', 40000, NULL)")
        ' Twelve monthly periods of pay type '0', each on the 25th; @p1 is the month number, and
        ' style 20 reads the yyyy-MM-dd text.
        For m = 1 To 12
            Db.Exec("insert into CS_PERIOD (YEAR, PAY_TYPE, PAY_DATE, MONTH) values ('2041', '0', CONVERT(DATETIME, @p0, 20), @p1)",
                    String.Format("2041-{0:00}-25", m), m)
        Next
        Db.Exec("insert into CS_PERIOD_SALARY (PAY_DATE, PAY_TYPE, PCODE, YEAR, TOTAL_INC) values " &
                "('2041-10-25', '0', 'W11A1', '2041', 32000), ('2041-11-25', '0', 'W11A1', '2041', 31000)")
    End Sub

    ''' <summary>
    ''' Inserts one row on the test pay date; pay types '1', '2' and '3' are the rows the PRP03B,
    ''' PRP03C and PRP03D tests tax.
    ''' </summary>
    Private Shared Sub BonusRow(ByVal pcode As String, ByVal payType As String, ByVal amount As Decimal)
        Db.Exec("insert into CS_PERIOD_SALARY (PAY_DATE, PAY_TYPE, PCODE, YEAR, TOTAL_INC) values ('2041-12-20', @p0, @p1, '2041', @p2)",
                payType, pcode, amount)
    End Sub

    ''' <summary>
    ''' Gives Nothing when there is no matching row, which the PRP18 test asserts for the cancelled
    ''' employee; otherwise it gives the first row.
    ''' </summary>
    Private Shared Function Row(ByVal pcode As String, ByVal payType As String) As DataRow
        Dim t = Db.Table("select TOTAL_INC, TAX, NET_INC from CS_PERIOD_SALARY where PAY_DATE = '2041-12-20' and PAY_TYPE = @p0 and PCODE = @p1",
                         payType, pcode)
        Return If(t.Rows.Count = 0, Nothing, t.Rows(0))
    End Function

    <Fact>
    Public Sub PRP07SavesTheBonusAndRewardRatesOfTheYear()
        Setup()
        Using f As New PRP07, d As New Dialogs
            f.Show()
            f.TbxYEAR.Text = "2041"
            f.TbxRATE1.Text = "2"
            f.TbxRATE2.Text = "1.5"
            f.BtnSave.PerformClick()
            Assert.Equal("บันทึกข้อมูลเรียบร้อยแล้ว", d.Last)
            ' The saved rate 1.5 comes back in the box with two decimals.
            Assert.Equal("1.50", f.TbxRATE2.Text)
            f.Close()
        End Using
        ' Pay types '1' and '2' together give 2 + 1.5 = 3.5, so both rates must have been stored.
        Assert.Equal(3.5D, CDec(Db.Scalar("select sum(RATE) from CS_BONUS_RATE where YEAR = '2041' and PAY_TYPE in ('1', '2')")))
    End Sub

    <Fact>
    Public Sub PRP16SavesTheSpecialRateOfTheYear()
        Setup()
        Using f As New PRP16, d As New Dialogs
            f.Show()
            f.TbxYEAR.Text = "2041"
            f.TbxRATE.Text = "0.5"
            f.BtnSave.PerformClick()
            f.Close()
        End Using
        Assert.Equal(0.5D, CDec(Db.Scalar("select RATE from CS_BONUS_RATE where YEAR = '2041' and PAY_TYPE = '3'")))
    End Sub

    <Fact>
    Public Sub PRP18GivesEveryActiveEmployeeSalaryTimesRate()
        Setup()
        Db.Exec("insert into CS_BONUS_RATE (YEAR, PAY_TYPE, RATE) values ('2041', '1', 2)")
        Using f As New PRP18, d As New Dialogs(DialogResult.Yes)
            f.Show()
            f.TbxPAY_DATE.Text = PayDate
            f.TbxPAY_TYPE.Text = "1"
            f.BtnProcess.PerformClick()
            Assert.StartsWith("ประมวลผลเรียบร้อยแล้ว", d.Last)
            f.Close()
        End Using
        ' SALARY times rate 2 gives 30000 x 2 = 60000 and 40000 x 2 = 80000; W11A1's salary rows
        ' of 32000 and 31000 play no part here.
        Assert.Equal(60000D, CDec(Row("W11A1", "1")("TOTAL_INC")))
        Assert.Equal(80000D, CDec(Row("W11A3", "1")("TOTAL_INC")))
        Assert.Null(Row("W11A2", "1"))
    End Sub

    <Fact>
    Public Sub PRP09SavesTheEditedAmount()
        Setup()
        BonusRow("W11A1", "1", 60000)
        Using f As New PRP09, d As New Dialogs
            f.Show()
            f.TbxPAY_DATE.Text = PayDate
            f.TbxPAY_TYPE.Text = "1"
            f.BtnLoad.PerformClick()
            Dim r = f.DataTable1.Select("PCODE = 'W11A1'")(0)
            ' The value is set as text in the form's table; the check below needs it stored as the
            ' number 65000.
            r("TOTAL_INC") = "65000"
            f.BtnSave.PerformClick()
            Assert.Equal("บันทึกข้อมูลเรียบร้อยแล้ว", d.Last)
            f.Close()
        End Using
        Assert.Equal(65000D, CDec(Row("W11A1", "1")("TOTAL_INC")))
    End Sub

    ' W11A1: yearly salary income = 31000 (November, the latest salary row) x 12 = 372000; net 212000 -> tax 3100;
    ' with the bonus 60000: net 272000 -> tax 6100; bonus tax 3000.
    <Fact>
    Public Sub PRP03BTaxesTheBonusRowsOfTheDateAndType()
        Setup()
        BonusRow("W11A1", "1", 60000)
        BonusRow("W11A1", "2", 60000)
        Using f As New PRP03B, d As New Dialogs(DialogResult.Yes)
            f.Show()
            f.TbxPAY_DATE.Text = PayDate
            f.TbxPAY_TYPE.Text = "1"
            f.BtnProcess.PerformClick()
            f.Close()
        End Using
        Assert.Equal(3000D, CDec(Row("W11A1", "1")("TAX")))
        ' NET_INC is the bonus less its tax: 60000 - 3000 = 57000.
        Assert.Equal(57000D, CDec(Row("W11A1", "1")("NET_INC")))
        ' The pay type '2' row on the same date stays untaxed, because the form was run for type
        ' '1' only.
        Assert.Equal(DBNull.Value, Row("W11A1", "2")("TAX"))
    End Sub

    <Fact>
    Public Sub PRP03CTaxesTheRewardRows()
        Setup()
        BonusRow("W11A1", "2", 60000)
        Using f As New PRP03C, d As New Dialogs(DialogResult.Yes)
            f.Show()
            f.TbxPAY_DATE.Text = PayDate
            f.BtnProcess.PerformClick()
            ' The count of 1 is the single reward row inserted above.
            Assert.Equal("ประมวลผลเรียบร้อยแล้ว 1 รายการ", d.Last)
            f.Close()
        End Using
        Assert.Equal(3000D, CDec(Row("W11A1", "2")("TAX")))
    End Sub

    <Fact>
    Public Sub PRP03DTaxesTheSpecialRows()
        Setup()
        BonusRow("W11A1", "3", 60000)
        Using f As New PRP03D, d As New Dialogs(DialogResult.Yes)
            f.Show()
            f.TbxPAY_DATE.Text = PayDate
            f.BtnProcess.PerformClick()
            f.Close()
        End Using
        ' The tax is the same 3000 as for the bonus, because the income and amount are the same.
        Assert.Equal(3000D, CDec(Row("W11A1", "3")("TAX")))
    End Sub

    ' W11A3 has no salary row: yearly salary income = SALARY 40000 x 12 = 480000; allowance 20000.
    ' Net 480000 - 100000 - 60000 - 20000 = 300000 -> tax 7500; with the bonus 200000 net 500000 -> tax 27500.
    <Fact>
    Public Sub BonusTaxIsTheDifferenceOfTwoYearlyTaxes()
        Setup()
        ' INSUR_I of 20000 is the allowance that the comment above subtracts.
        Db.Exec("insert into CS_TAX_REDUCT (PCODE, YEAR, INSUR_I) values ('W11A3', '2041', 20000)")
        BonusRow("W11A3", "1", 200000)
        Using f As New PRP03B, d As New Dialogs(DialogResult.Yes)
            f.Show()
            f.TbxPAY_DATE.Text = PayDate
            f.TbxPAY_TYPE.Text = "1"
            f.BtnProcess.PerformClick()
            f.Close()
        End Using
        ' 680000 is the yearly salary income of 480000 plus the 200000 bonus; both calls ask the
        ' database function for a whole year's tax.
        Dim withBonus = CDec(Db.Scalar("select dbo.CS_INCOME_TAX('W11A3', '2041', 680000)"))
        Dim without = CDec(Db.Scalar("select dbo.CS_INCOME_TAX('W11A3', '2041', 480000)"))
        Assert.Equal(27500D, withBonus)
        Assert.Equal(7500D, without)
        ' The stored bonus tax must be 27500 - 7500 = 20000.
        Assert.Equal(withBonus - without, CDec(Row("W11A3", "1")("TAX")))
    End Sub
End Class
