' Keeps the main navigation window hidden behind a modal login, then opens forms from its
' navigation-bar links. On load it sets the UI thread's culture to en-US and applies a DevExpress
' skin before the login dialog opens, and it ends the process unless that dialog returns OK. After
' that, each link handler builds a new instance of one form class, disables the clicked link, and
' shows the form modelessly, so the menu stays usable. The handlers share no state; the only
' shared value read here is LoginUser from the Configuration module. A few links open the same
' form class, so those forms can be open more than once at a time.
Imports System.Globalization
Imports System.Threading
Imports DevExpress.LookAndFeel

Partial Public Class MainMenu
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The order matters: culture and skin are set before the login dialog is created, so that
    ''' dialog and everything opened later run under both settings.
    ''' </summary>
    Private Sub MainMenu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '?????????????????????????????????????????????????????? User ???????????????? ???????????????????????
        Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")

        ' ?????????????
        Dim skinLookAndFeel As New DevExpress.LookAndFeel.DefaultLookAndFeel()
        ' Setting SkinName through this component's LookAndFeel changes the default look and feel
        ' that DevExpress controls follow, so the skin reaches other forms even though the
        ' component is held only in a local variable.
        skinLookAndFeel.LookAndFeel.SkinName = "Black"

        ' ???????? Icon ??????? Main menu
        Me.Icon = My.Resources.RenvaLin

        ' The menu stays hidden while the login dialog is up; only the OK branch below shows it.
        Me.Hide()

        ' ShowDialog blocks until the project's default FormLogin instance closes. Any other
        ' result, including Cancel or closing the dialog from its title bar, goes to the Else
        ' branch, where End stops the process at once without the usual form-closing events.
        If FormLogin.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' LoginUser is a Configuration module field that starts as an empty string, so the
            ' label is blank unless it has been set before the dialog returns OK.
            LblLoginUser.Text = LoginUser
            Me.Show()
        Else
            End
        End If

    End Sub


#Region "User_Authorize"

    ''' <summary>
    ''' Every link handler in this class follows this pattern. A new instance is built on each
    ''' click, so no state carries over from an earlier opening. Because the link is disabled only
    ''' after New returns, the link stays enabled if the constructor throws.
    ''' </summary>
    Private Sub NavPERIOD_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPERIOD.LinkClicked
        Dim _FormName As New PERIOD
        ' Disabling the link stops further clicks from opening more instances; this file only ever
        ' sets Enabled to False, never back to True.
        NavPERIOD.Enabled = False
        ' Show is modeless and passes no owner, so the handler returns at once and the new form is
        ' not minimized together with the menu. The local variable going out of scope does not
        ' close the form, because WinForms keeps shown forms in Application.OpenForms.
        _FormName.Show()
    End Sub

#End Region

#Region "RenvaLin Menu"

#Region "Initital Data"

    ''' <summary>
    ''' sender and e are not read here or in any other handler; the form that opens is fixed by the
    ''' class named in New, and the Handles clause ties the handler to one link.
    ''' </summary>
    Private Sub NavPRP01_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRP01.LinkClicked
        Dim _FormName As New PRP01
        NavPRP01.Enabled = False
        _FormName.Show()
    End Sub

    ''' <summary>
    ''' Regions such as "Initital Data" only fold code in the editor; they have no effect on which
    ''' links exist or how they behave at run time.
    ''' </summary>
    Private Sub NavPRD02_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRD02.LinkClicked
        Dim _FormName As New PRD02
        NavPRD02.Enabled = False
        _FormName.Show()
    End Sub

    ''' <summary>
    ''' This handler disables NavPRD03, but NavPRD03_2 near the end of the class also opens PRD03
    ''' and disables nothing, so an instance opened here does not stop more PRD03 windows from
    ''' opening there.
    ''' </summary>
    Private Sub NavPRD03_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRD03.LinkClicked
        Dim _FormName As New PRD03
        NavPRD03.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPRD04_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRD04.LinkClicked
        Dim _FormName As New PRD04
        NavPRD04.Enabled = False
        _FormName.Show()
    End Sub

#End Region

#Region "Monthly Processing"

    ''' <summary>
    ''' Handlers are independent: opening this form disables no other link, so forms from different
    ''' links can be open side by side.
    ''' </summary>
    Private Sub NavPRR01_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR01.LinkClicked
        Dim _FormName As New PRR01
        NavPRR01.Enabled = False
        _FormName.Show()

    End Sub

    Private Sub NavPRP02_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRP02.LinkClicked
        Dim _FormName As New PRP02
        NavPRP02.Enabled = False
        _FormName.Show()

    End Sub

    Private Sub NavPRP03A_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRP03A.LinkClicked
        Dim _FormName As New PRP03A
        NavPRP03A.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPRP04_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRP04.LinkClicked
        Dim _FormName As New PRP04
        NavPRP04.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPRR05A_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR05A.LinkClicked
        Dim _FormName As New PRR05A
        NavPRR05A.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPRP06_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRP06.LinkClicked
        Dim _FormName As New PRP06
        NavPRP06.Enabled = False
        _FormName.Show()
    End Sub

    ''' <summary>
    ''' PRP06 and PRP06_LOCK are separate classes with separate links, and each handler disables
    ''' only its own link, so both forms can be open together.
    ''' </summary>
    Private Sub NavPRP06_LOCK_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRP06_LOCK.LinkClicked
        Dim _FormName As New PRP06_LOCK
        NavPRP06_LOCK.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPRR05_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR05.LinkClicked
        Dim _FormName As New PRR05
        NavPRR05.Enabled = False
        _FormName.Show()
    End Sub

#End Region

#Region "Monthly Report"

    Private Sub NavPRR02_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR02.LinkClicked
        Dim _FormName As New PRR02
        NavPRR02.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPRR03_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR03.LinkClicked
        Dim _FormName As New PRR03
        NavPRR03.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPRR03A_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR03A.LinkClicked
        Dim _FormName As New PRR03A
        NavPRR03A.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPRR04A_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR04A.LinkClicked
        Dim _FormName As New PRR04A
        NavPRR04A.Enabled = False
        _FormName.Show()
    End Sub

    ''' <summary>
    ''' This builds the same PRR04A class as NavPRR04A above and passes nothing to the constructor.
    ''' Example: click NavPRR04A, then NavPRR04A_HALF, and two identical PRR04A windows are open
    ''' with no record of which link opened each.
    ''' </summary>
    Private Sub NavPRR04A_HALF_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR04A_HALF.LinkClicked
        Dim _FormName As New PRR04A
        ' Only the HALF link is disabled here, so NavPRR04A keeps whatever enabled state it had.
        NavPRR04A_HALF.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPRR46_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR46.LinkClicked
        Dim _FormName As New PRR46
        NavPRR46.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPRR10_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR10.LinkClicked
        Dim _FormName As New PRR10
        NavPRR10.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPRR17_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR17.LinkClicked
        Dim _FormName As New PRR17
        NavPRR17.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPRR17A_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR17A.LinkClicked
        Dim _FormName As New PRR17A
        NavPRR17A.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPRR32_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR32.LinkClicked
        Dim _FormName As New PRR32
        NavPRR32.Enabled = False
        _FormName.Show()
    End Sub

#End Region

#Region "GL Interface"

    ''' <summary>
    ''' Like every handler here, this runs on the UI thread whose culture MainMenu_Load set to
    ''' en-US, so code in the form it opens formats values the same way.
    ''' </summary>
    Private Sub NavGL01HO_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavGL01HO.LinkClicked
        Dim _FormName As New GL01HO
        NavGL01HO.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavGL02BR_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavGL02BR.LinkClicked
        Dim _FormName As New GL02BR
        NavGL02BR.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavGL03NN_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavGL03NN.LinkClicked
        Dim _FormName As New GL03NN
        NavGL03NN.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavGLDATA_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavGLDATA.LinkClicked
        Dim _FormName As New GLDATA
        NavGLDATA.Enabled = False
        _FormName.Show()
    End Sub

#End Region

#Region "Individual Monthly Processing"

    Private Sub NavPER60_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPER60.LinkClicked
        Dim _FormName As New PER60
        NavPER60.Enabled = False
        _FormName.Show()
    End Sub

#End Region

#Region "Individual Monthly Report"

    Private Sub NavPRR50_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR50.LinkClicked
        Dim _FormName As New PRR50
        NavPRR50.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPRR51_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR51.LinkClicked
        Dim _FormName As New PRR51
        NavPRR51.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPRR47_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR47.LinkClicked
        Dim _FormName As New PRR47
        NavPRR47.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPRR47_1_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR47_1.LinkClicked
        Dim _FormName As New PRR47_1
        NavPRR47_1.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPRR47A_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR47A.LinkClicked
        Dim _FormName As New PRR47A
        NavPRR47A.Enabled = False
        _FormName.Show()
    End Sub

#End Region

#End Region


    ''' <summary>
    ''' Unlike the other handlers, this one never disables its link, so each click opens another
    ''' independent PRD03 window. Example: three clicks leave three PRD03 windows open, and a click
    ''' on NavPRD03 adds a fourth.
    ''' </summary>
    Private Sub NavPRD03_2_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRD03_2.LinkClicked
        Dim _FormName As New PRD03
        _FormName.Show()
    End Sub

    ''' <summary>
    ''' From here to the end the handlers sit outside the regions but follow the same create,
    ''' disable, show sequence.
    ''' </summary>
    Private Sub NavPRD05_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRD05.LinkClicked
        Dim _FormName As New PRD05
        NavPRD05.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPRP05_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRP05.LinkClicked
        Dim _FormName As New PRP05
        NavPRP05.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPRP13_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRP13.LinkClicked
        Dim _FormName As New PRP13
        NavPRP13.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPRR11D_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR11D.LinkClicked
        Dim _FormName As New PRR11D
        NavPRR11D.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPRP10_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRP10.LinkClicked
        Dim _FormName As New PRP10
        NavPRP10.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPRR06_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR06.LinkClicked
        Dim _FormName As New PRR06
        NavPRR06.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPRR07_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR07.LinkClicked
        Dim _FormName As New PRR07
        NavPRR07.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPRR11_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR11.LinkClicked
        Dim _FormName As New PRR11
        NavPRR11.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPRR11C_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR11C.LinkClicked
        Dim _FormName As New PRR11C
        NavPRR11C.Enabled = False
        _FormName.Show()
    End Sub

    ''' <summary>
    ''' This second entry point for PRR32 disables only NavPRR32_2, so together with NavPRR32 these
    ''' two handlers can have two PRR32 windows open at once.
    ''' </summary>
    Private Sub NavPRR32_2_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR32_2.LinkClicked
        Dim _FormName As New PRR32
        NavPRR32_2.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPRR38_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR38.LinkClicked
        Dim _FormName As New PRR38
        NavPRR38.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPRR39_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR39.LinkClicked
        Dim _FormName As New PRR39
        NavPRR39.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPRR40_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR40.LinkClicked
        Dim _FormName As New PRR40
        NavPRR40.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPRR41_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR41.LinkClicked
        Dim _FormName As New PRR41
        NavPRR41.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavSWR02_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavSWR02.LinkClicked
        Dim _FormName As New SWR02
        NavSWR02.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavSWR03_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavSWR03.LinkClicked
        Dim _FormName As New SWR03
        NavSWR03.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPRP03B_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRP03B.LinkClicked
        Dim _FormName As New PRP03B
        NavPRP03B.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPRP03C_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRP03C.LinkClicked
        Dim _FormName As New PRP03C
        NavPRP03C.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPRP03D_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRP03D.LinkClicked
        Dim _FormName As New PRP03D
        NavPRP03D.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPRP07_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRP07.LinkClicked
        Dim _FormName As New PRP07
        NavPRP07.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPRP08_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRP08.LinkClicked
        Dim _FormName As New PRP08
        NavPRP08.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPRP09_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRP09.LinkClicked
        Dim _FormName As New PRP09
        NavPRP09.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPRP16_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRP16.LinkClicked
        Dim _FormName As New PRP16
        NavPRP16.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPRR20_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR20.LinkClicked
        Dim _FormName As New PRR20
        NavPRR20.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPRR21_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR21.LinkClicked
        Dim _FormName As New PRR21
        NavPRR21.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPRR21A_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR21A.LinkClicked
        Dim _FormName As New PRR21A
        NavPRR21A.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPRR21B_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR21B.LinkClicked
        Dim _FormName As New PRR21B
        NavPRR21B.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPRR29B_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR29B.LinkClicked
        Dim _FormName As New PRR29B
        NavPRR29B.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPRR22_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR22.LinkClicked
        Dim _FormName As New PRR22
        NavPRR22.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPRR23_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR23.LinkClicked
        Dim _FormName As New PRR23
        NavPRR23.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPRR24_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR24.LinkClicked
        Dim _FormName As New PRR24
        NavPRR24.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPRR25_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR25.LinkClicked
        Dim _FormName As New PRR25
        NavPRR25.Enabled = False
        _FormName.Show()
    End Sub

    ''' <summary>
    ''' Because Show comes after the link is disabled, a failure inside Show leaves the link
    ''' disabled with no form open.
    ''' </summary>
    Private Sub NavLEK01_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavLEK01.LinkClicked
        Dim _FormName As New LEK01
        NavLEK01.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavLEK03_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavLEK03.LinkClicked
        Dim _FormName As New LEK03
        NavLEK03.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavLEK04_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavLEK04.LinkClicked
        Dim _FormName As New LEK04
        NavLEK04.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavLEK10_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavLEK10.LinkClicked
        Dim _FormName As New LEK10
        NavLEK10.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPRP11_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRP11.LinkClicked
        Dim _FormName As New PRP11
        NavPRP11.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPRP15_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRP15.LinkClicked
        Dim _FormName As New PRP15
        NavPRP15.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPRP15B_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRP15B.LinkClicked
        Dim _FormName As New PRP15B
        NavPRP15B.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPRP15C_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRP15C.LinkClicked
        Dim _FormName As New PRP15C
        NavPRP15C.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPRP18_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRP18.LinkClicked
        Dim _FormName As New PRP18
        NavPRP18.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPEP01_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPEP01.LinkClicked
        Dim _FormName As New PEP01
        NavPEP01.Enabled = False
        _FormName.Show()
    End Sub

    ''' <summary>
    ''' PED01 and PEP01 differ by one letter. When copying a handler, the Handles target, the class
    ''' in New and the link being disabled must all be changed together, or one link ends up opening
    ''' or disabling another's form.
    ''' </summary>
    Private Sub NavPED01_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPED01.LinkClicked
        Dim _FormName As New PED01
        NavPED01.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPEP15_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPEP15.LinkClicked
        Dim _FormName As New PEP15
        NavPEP15.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPRP47_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRP47.LinkClicked
        Dim _FormName As New PRP47
        NavPRP47.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavTAX91_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavTAX91.LinkClicked
        Dim _FormName As New TAX91
        NavTAX91.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPRR18_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR18.LinkClicked
        Dim _FormName As New PRR18
        NavPRR18.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPRR19_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR19.LinkClicked
        Dim _FormName As New PRR19
        NavPRR19.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPRR29_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR29.LinkClicked
        Dim _FormName As New PRR29
        NavPRR29.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPRR30D_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR30D.LinkClicked
        Dim _FormName As New PRR30D
        NavPRR30D.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPRR37_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR37.LinkClicked
        Dim _FormName As New PRR37
        NavPRR37.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPRR37B_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR37B.LinkClicked
        Dim _FormName As New PRR37B
        NavPRR37B.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPRR37E_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR37E.LinkClicked
        Dim _FormName As New PRR37E
        NavPRR37E.Enabled = False
        _FormName.Show()
    End Sub

    ''' <summary>
    ''' A disabled DevExpress link does not raise LinkClicked, so while NavPER01 stays disabled this
    ''' handler cannot run again.
    ''' </summary>
    Private Sub NavPER01_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPER01.LinkClicked
        Dim _FormName As New PER01
        NavPER01.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPER05_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPER05.LinkClicked
        Dim _FormName As New PER05
        NavPER05.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPER06_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPER06.LinkClicked
        Dim _FormName As New PER06
        NavPER06.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPER15_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPER15.LinkClicked
        Dim _FormName As New PER15
        NavPER15.Enabled = False
        _FormName.Show()
    End Sub

    Private Sub NavPER55_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPER55.LinkClicked
        Dim _FormName As New PER55
        NavPER55.Enabled = False
        _FormName.Show()
    End Sub

    ''' <summary>
    ''' sender is declared as Object rather than System.Object; both name the same type, so this
    ''' signature matches the other handlers.
    ''' </summary>
    Private Sub NavPRP46_LinkClicked(ByVal sender As Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRP46.LinkClicked
        Dim _FormName As New PRP46
        NavPRP46.Enabled = False
        _FormName.Show()
    End Sub
End Class
