Partial Class MainMenu
    Inherits System.Windows.Forms.Form

    Friend WithEvents NavPRR10 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR17 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR17A As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR32 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR36 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarControl4 As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents NavBarGroup6 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavPRP06 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR05A As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR05 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRP02 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR02 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRP03A As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRP04 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarControl5 As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents NavBarGroup7 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavPRP07 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRP08 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRP09 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRP03B As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR21 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarControl7 As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents NavBarGroup8 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavPRP09B As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRP03C As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRP03D As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR22 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR23 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR24 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR25 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarControl8 As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents NavBarGroup9 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavPRR18 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR19 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR29 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR30D As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRP11 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR37 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR37B As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR37E As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarControl9 As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents NavBarGroup10 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavPEP01 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPER01 As DevExpress.XtraNavBar.NavBarItem
End Class
