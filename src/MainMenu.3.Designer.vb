Partial Class MainMenu
    Inherits System.Windows.Forms.Form

    Friend WithEvents NavPER05 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPER06 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRP15 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPER15 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPEP15 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarControl10 As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents NavBarGroup11 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavLEK01 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavLEK10 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavLEK03 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavLEK05 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavLEK04 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavLEK02 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRP15B As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRP06_LOCK As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRP17 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR11C As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavGL01HO As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavGL02BR As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavGL03NN As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavGLDATA As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPED01 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPER60 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRP16 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR20 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR29B As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR50 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR47 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR51 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRP15C As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRP18 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR47_1 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRP47 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarControl12 As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents NavBarGroup13 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavTAX91 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPER55 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRD04 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRP10 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR21A As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR21B As DevExpress.XtraNavBar.NavBarItem
End Class
