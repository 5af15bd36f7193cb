Imports SharedClass

''' <summary>
''' Checks the login, both on the shared state and on the login form, and the shared helpers that
''' turn typed dates and blanks into the values the SQL receives.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub LoginSetsTheConnectionForTheScreens()
        ' Emptying the connection string makes the test show that Login itself sets it, along with
        ' the user, the database name and the main menu's label.
        ConnectionStr = ""
        Db.Login()
        Assert.Equal("renvalin", LoginUser)
        Assert.Equal(Db.Database, CFDatabase)
        Assert.Equal(Db.Server & " / " & Db.Database, Global.RenvaLin.My.MyProject.Forms.MainMenu.LblCurrentConnection.Text)
        ' The other test classes read Rows(0) of CS_MASTER, so the database must hold exactly one
        ' such row.
        Assert.Equal(1, CInt(Db.Scalar("select count(*) from CS_MASTER")))
    End Sub

    <Fact>
    Public Sub WrongPasswordShowsTheServersMessageAndStaysOpen()
        Using f As New LoginForm, d As New Dialogs
            f.Show()
            f.TbxServer.Text = Db.Server
            f.TbxDatabase.Text = Db.Database
            f.TbxUser.Text = "renvalin"
            f.TbxPassword.Text = "wrong"
            f.BtnOK.PerformClick()
            ' A failed login leaves the form's DialogResult other than OK and shows the server's
            ' own error text.
            Assert.NotEqual(DialogResult.OK, f.DialogResult)
            Assert.Contains("password authentication failed", d.Last)
            ' A blank password is refused with its own message before any connection is tried.
            f.TbxPassword.Text = ""
            f.BtnOK.PerformClick()
            Assert.Equal("กรุณากรอก Password ก่อนเข้าสู่ระบบ", d.Last)
        End Using
    End Sub

    <Fact>
    Public Sub DatesAndBlanksReachTheProceduresAsTheSqlReadsThem()
        ' dd/MM/yyyy text becomes yyyy-MM-dd: "05/03/2026" is the fifth of March. A blank date
        ' becomes "", ParamText turns "" into DBNull, and it trims other text.
        Assert.Equal("2026-03-05", DateFunction.ThDate2DBDate("05/03/2026"))
        Assert.Equal("", ThDate2DBDate(" "))
        Assert.Equal(DBNull.Value, ParamText(ThDate2DBDate("")))
        Assert.Equal("A12", GlobalFunction.ParamText(" A12 "))
    End Sub
End Class
