Imports System.Reflection
Imports DevExpress.XtraNavBar

Public Class MenuTests
    ''' <summary>
    ''' Calls the item's non-public RaiseLinkClicked through reflection with a fresh link, so the
    ''' menu's link-click handling runs without a mouse.
    ''' </summary>
    Private Shared Sub Click(ByVal item As NavBarItem)
        item.GetType().GetMethod("RaiseLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(item, {New NavBarItemLink(item)})
    End Sub

    <Fact>
    Public Sub ALinkOpensOneCopyOfItsScreenUntilItCloses()
        Db.Login()
        Dim menu = Global.RenvaLin.My.MyProject.Forms.MainMenu
        Click(menu.NavPRR32_2)
        Dim screen = Application.OpenForms.OfType(Of PRR32)().Single()
        ' While PRR32 is open its link is disabled but NavPRR32 stays enabled, and a second click
        ' opens no second copy.
        Assert.False(menu.NavPRR32_2.Enabled)
        Assert.True(menu.NavPRR32.Enabled)
        Click(menu.NavPRR32_2)
        Assert.Single(Application.OpenForms.OfType(Of PRR32)())
        screen.Close()
        Assert.True(menu.NavPRR32_2.Enabled)
    End Sub
End Class
