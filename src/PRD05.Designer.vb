Partial Class PRD05
    Inherits System.Windows.Forms.Form

    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TbxYEAR As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxPNAME As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxPCODE As TextBoxSearchPFRF
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxUpdateTime As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxUpdateUser As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BtnClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RdoSW_STATUS As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents TbxSW_ID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxEND_DATE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxBEGIN_DATE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxBOY_AMT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxBOY_DAY As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxBOY_WAGE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxDEC_AMT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxAUG_AMT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxAPR_AMT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxNOV_AMT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxJUL_AMT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxMAR_AMT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxOCT_AMT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxJUN_AMT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxFEB_AMT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxSEP_AMT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxMAY_AMT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxJAN_AMT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxDEC_DAY As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxAUG_DAY As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxAPR_DAY As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxNOV_DAY As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxJUL_DAY As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxMAR_DAY As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxOCT_DAY As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxJUN_DAY As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxFEB_DAY As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxSEP_DAY As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxMAY_DAY As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxJAN_DAY As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxDEC_WAGE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxAUG_WAGE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxAPR_WAGE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxNOV_WAGE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxJUL_WAGE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxMAR_WAGE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxOCT_WAGE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxJUN_WAGE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxFEB_WAGE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxSEP_WAGE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxMAY_WAGE As DevExpress.XtraEditors.TextEdit
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.TbxYEAR = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.TbxPCODE = New TextBoxSearchPFRF
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.TbxPNAME = New DevExpress.XtraEditors.TextEdit
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.TbxSW_ID = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.TbxBEGIN_DATE = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.TbxEND_DATE = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl
        Me.RdoSW_STATUS = New DevExpress.XtraEditors.RadioGroup
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl
        Me.TbxBOY_WAGE = New DevExpress.XtraEditors.TextEdit
        Me.TbxBOY_DAY = New DevExpress.XtraEditors.TextEdit
        Me.TbxBOY_AMT = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl
        Me.TbxJAN_WAGE = New DevExpress.XtraEditors.TextEdit
        Me.TbxJAN_DAY = New DevExpress.XtraEditors.TextEdit
        Me.TbxJAN_AMT = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl
        Me.TbxFEB_WAGE = New DevExpress.XtraEditors.TextEdit
        Me.TbxFEB_DAY = New DevExpress.XtraEditors.TextEdit
        Me.TbxFEB_AMT = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl
        Me.TbxMAR_WAGE = New DevExpress.XtraEditors.TextEdit
        Me.TbxMAR_DAY = New DevExpress.XtraEditors.TextEdit
        Me.TbxMAR_AMT = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl
        Me.TbxAPR_WAGE = New DevExpress.XtraEditors.TextEdit
        Me.TbxAPR_DAY = New DevExpress.XtraEditors.TextEdit
        Me.TbxAPR_AMT = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl
        Me.TbxMAY_WAGE = New DevExpress.XtraEditors.TextEdit
        Me.TbxMAY_DAY = New DevExpress.XtraEditors.TextEdit
        Me.TbxMAY_AMT = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl
        Me.TbxJUN_WAGE = New DevExpress.XtraEditors.TextEdit
        Me.TbxJUN_DAY = New DevExpress.XtraEditors.TextEdit
        Me.TbxJUN_AMT = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl
        Me.TbxJUL_WAGE = New DevExpress.XtraEditors.TextEdit
        Me.TbxJUL_DAY = New DevExpress.XtraEditors.TextEdit
        Me.TbxJUL_AMT = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl
        Me.TbxAUG_WAGE = New DevExpress.XtraEditors.TextEdit
        Me.TbxAUG_DAY = New DevExpress.XtraEditors.TextEdit
        Me.TbxAUG_AMT = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl
        Me.TbxSEP_WAGE = New DevExpress.XtraEditors.TextEdit
        Me.TbxSEP_DAY = New DevExpress.XtraEditors.TextEdit
        Me.TbxSEP_AMT = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl
        Me.TbxOCT_WAGE = New DevExpress.XtraEditors.TextEdit
        Me.TbxOCT_DAY = New DevExpress.XtraEditors.TextEdit
        Me.TbxOCT_AMT = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl
        Me.TbxNOV_WAGE = New DevExpress.XtraEditors.TextEdit
        Me.TbxNOV_DAY = New DevExpress.XtraEditors.TextEdit
        Me.TbxNOV_AMT = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl
        Me.TbxDEC_WAGE = New DevExpress.XtraEditors.TextEdit
        Me.TbxDEC_DAY = New DevExpress.XtraEditors.TextEdit
        Me.TbxDEC_AMT = New DevExpress.XtraEditors.TextEdit
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.TbxUpdateUser = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.TbxUpdateTime = New DevExpress.XtraEditors.TextEdit
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton
        Me.BtnClear = New DevExpress.XtraEditors.SimpleButton
        Me.sqlconn = New System.Data.SqlClient.SqlConnection
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.TbxYEAR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxPNAME.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.TbxSW_ID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxBEGIN_DATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxEND_DATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RdoSW_STATUS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxBOY_WAGE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxBOY_DAY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxBOY_AMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxJAN_WAGE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxJAN_DAY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxJAN_AMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxFEB_WAGE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxFEB_DAY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxFEB_AMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxMAR_WAGE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxMAR_DAY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxMAR_AMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxAPR_WAGE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxAPR_DAY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxAPR_AMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxMAY_WAGE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxMAY_DAY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxMAY_AMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxJUN_WAGE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxJUN_DAY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxJUN_AMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxJUL_WAGE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxJUL_DAY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxJUL_AMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxAUG_WAGE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxAUG_DAY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxAUG_AMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxSEP_WAGE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxSEP_DAY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxSEP_AMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxOCT_WAGE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxOCT_DAY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxOCT_AMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxNOV_WAGE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxNOV_DAY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxNOV_AMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxDEC_WAGE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxDEC_DAY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxDEC_AMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.TbxUpdateUser.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxUpdateTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("EucrosiaUPC", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.PanelControl1)
        Me.GroupControl1.Controls.Add(Me.PanelControl2)
        Me.GroupControl1.Controls.Add(Me.PanelControl5)
        Me.GroupControl1.Controls.Add(Me.BtnSave)
        Me.GroupControl1.Controls.Add(Me.BtnClear)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(680, 558)
        Me.GroupControl1.Text = "[PRD05] ปรับปรุงแฟ้มเงินประกันสังคม"
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.TbxYEAR)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.TbxPCODE)
        Me.PanelControl1.Controls.Add(Me.LabelControl7)
        Me.PanelControl1.Controls.Add(Me.TbxPNAME)
        Me.PanelControl1.Location = New System.Drawing.Point(5, 43)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(670, 49)
        Me.PanelControl1.TabIndex = 0
        Me.LabelControl1.Location = New System.Drawing.Point(15, 17)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(12, 16)
        Me.LabelControl1.Text = "ปี"
        Me.TbxYEAR.EnterMoveNextControl = True
        Me.TbxYEAR.Location = New System.Drawing.Point(35, 15)
        Me.TbxYEAR.Name = "TbxYEAR"
        Me.TbxYEAR.Properties.Mask.EditMask = "\d\d\d\d"
        Me.TbxYEAR.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxYEAR.Properties.Mask.ShowPlaceHolders = False
        Me.TbxYEAR.Size = New System.Drawing.Size(50, 20)
        Me.TbxYEAR.TabIndex = 0
        Me.LabelControl2.Location = New System.Drawing.Point(105, 17)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(60, 16)
        Me.LabelControl2.Text = "รหัสพนักงาน"
        Me.TbxPCODE.Location = New System.Drawing.Point(185, 14)
        Me.TbxPCODE.Name = "TbxPCODE"
        Me.TbxPCODE.Size = New System.Drawing.Size(128, 22)
        Me.TbxPCODE.TabIndex = 1
        Me.LabelControl7.Location = New System.Drawing.Point(335, 17)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(42, 16)
        Me.LabelControl7.Text = "ชื่อ-สกุล"
        Me.TbxPNAME.Location = New System.Drawing.Point(390, 15)
        Me.TbxPNAME.Name = "TbxPNAME"
        Me.TbxPNAME.Properties.ReadOnly = True
        Me.TbxPNAME.Size = New System.Drawing.Size(265, 20)
        Me.TbxPNAME.TabIndex = 2
        '
        'PanelControl2
        '
        Me.PanelControl2.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PanelControl2.Controls.Add(Me.LabelControl3)
        Me.PanelControl2.Controls.Add(Me.TbxSW_ID)
        Me.PanelControl2.Controls.Add(Me.LabelControl4)
        Me.PanelControl2.Controls.Add(Me.TbxBEGIN_DATE)
        Me.PanelControl2.Controls.Add(Me.LabelControl8)
        Me.PanelControl2.Controls.Add(Me.TbxEND_DATE)
        Me.PanelControl2.Controls.Add(Me.LabelControl9)
        Me.PanelControl2.Controls.Add(Me.RdoSW_STATUS)
        Me.PanelControl2.Controls.Add(Me.LabelControl10)
        Me.PanelControl2.Controls.Add(Me.LabelControl11)
        Me.PanelControl2.Controls.Add(Me.LabelControl12)
        Me.PanelControl2.Controls.Add(Me.LabelControl13)
        Me.PanelControl2.Controls.Add(Me.LabelControl14)
        Me.PanelControl2.Controls.Add(Me.TbxBOY_WAGE)
        Me.PanelControl2.Controls.Add(Me.TbxBOY_DAY)
        Me.PanelControl2.Controls.Add(Me.TbxBOY_AMT)
        Me.PanelControl2.Controls.Add(Me.LabelControl15)
        Me.PanelControl2.Controls.Add(Me.TbxJAN_WAGE)
        Me.PanelControl2.Controls.Add(Me.TbxJAN_DAY)
        Me.PanelControl2.Controls.Add(Me.TbxJAN_AMT)
        Me.PanelControl2.Controls.Add(Me.LabelControl16)
        Me.PanelControl2.Controls.Add(Me.TbxFEB_WAGE)
        Me.PanelControl2.Controls.Add(Me.TbxFEB_DAY)
        Me.PanelControl2.Controls.Add(Me.TbxFEB_AMT)
        Me.PanelControl2.Controls.Add(Me.LabelControl17)
        Me.PanelControl2.Controls.Add(Me.TbxMAR_WAGE)
        Me.PanelControl2.Controls.Add(Me.TbxMAR_DAY)
        Me.PanelControl2.Controls.Add(Me.TbxMAR_AMT)
        Me.PanelControl2.Controls.Add(Me.LabelControl18)
        Me.PanelControl2.Controls.Add(Me.TbxAPR_WAGE)
        Me.PanelControl2.Controls.Add(Me.TbxAPR_DAY)
        Me.PanelControl2.Controls.Add(Me.TbxAPR_AMT)
        Me.PanelControl2.Controls.Add(Me.LabelControl19)
        Me.PanelControl2.Controls.Add(Me.TbxMAY_WAGE)
        Me.PanelControl2.Controls.Add(Me.TbxMAY_DAY)
        Me.PanelControl2.Controls.Add(Me.TbxMAY_AMT)
        Me.PanelControl2.Controls.Add(Me.LabelControl20)
        Me.PanelControl2.Controls.Add(Me.TbxJUN_WAGE)
        Me.PanelControl2.Controls.Add(Me.TbxJUN_DAY)
        Me.PanelControl2.Controls.Add(Me.TbxJUN_AMT)
        Me.PanelControl2.Controls.Add(Me.LabelControl21)
        Me.PanelControl2.Controls.Add(Me.TbxJUL_WAGE)
        Me.PanelControl2.Controls.Add(Me.TbxJUL_DAY)
        Me.PanelControl2.Controls.Add(Me.TbxJUL_AMT)
        Me.PanelControl2.Controls.Add(Me.LabelControl22)
        Me.PanelControl2.Controls.Add(Me.TbxAUG_WAGE)
        Me.PanelControl2.Controls.Add(Me.TbxAUG_DAY)
        Me.PanelControl2.Controls.Add(Me.TbxAUG_AMT)
        Me.PanelControl2.Controls.Add(Me.LabelControl23)
        Me.PanelControl2.Controls.Add(Me.TbxSEP_WAGE)
        Me.PanelControl2.Controls.Add(Me.TbxSEP_DAY)
        Me.PanelControl2.Controls.Add(Me.TbxSEP_AMT)
        Me.PanelControl2.Controls.Add(Me.LabelControl24)
        Me.PanelControl2.Controls.Add(Me.TbxOCT_WAGE)
        Me.PanelControl2.Controls.Add(Me.TbxOCT_DAY)
        Me.PanelControl2.Controls.Add(Me.TbxOCT_AMT)
        Me.PanelControl2.Controls.Add(Me.LabelControl25)
        Me.PanelControl2.Controls.Add(Me.TbxNOV_WAGE)
        Me.PanelControl2.Controls.Add(Me.TbxNOV_DAY)
        Me.PanelControl2.Controls.Add(Me.TbxNOV_AMT)
        Me.PanelControl2.Controls.Add(Me.LabelControl26)
        Me.PanelControl2.Controls.Add(Me.TbxDEC_WAGE)
        Me.PanelControl2.Controls.Add(Me.TbxDEC_DAY)
        Me.PanelControl2.Controls.Add(Me.TbxDEC_AMT)
        Me.PanelControl2.Location = New System.Drawing.Point(5, 98)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(670, 408)
        Me.PanelControl2.TabIndex = 1
        Me.LabelControl3.Location = New System.Drawing.Point(10, 12)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(84, 16)
        Me.LabelControl3.Text = "เลขที่ประกันสังคม"
        Me.TbxSW_ID.EnterMoveNextControl = True
        Me.TbxSW_ID.Location = New System.Drawing.Point(120, 10)
        Me.TbxSW_ID.Name = "TbxSW_ID"
        Me.TbxSW_ID.Size = New System.Drawing.Size(130, 20)
        Me.TbxSW_ID.TabIndex = 0
        Me.LabelControl4.Location = New System.Drawing.Point(270, 12)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(42, 16)
        Me.LabelControl4.Text = "วันที่เริ่ม"
        Me.TbxBEGIN_DATE.EnterMoveNextControl = True
        Me.TbxBEGIN_DATE.Location = New System.Drawing.Point(335, 10)
        Me.TbxBEGIN_DATE.Name = "TbxBEGIN_DATE"
        Me.TbxBEGIN_DATE.Properties.Mask.EditMask = "([012][1-9]|[123]0|31)/(0[1-9]|1[012])/[0-9]{4}"
        Me.TbxBEGIN_DATE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxBEGIN_DATE.Properties.Mask.ShowPlaceHolders = False
        Me.TbxBEGIN_DATE.Size = New System.Drawing.Size(80, 20)
        Me.TbxBEGIN_DATE.TabIndex = 1
        Me.LabelControl8.Location = New System.Drawing.Point(430, 12)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(48, 16)
        Me.LabelControl8.Text = "วันที่สิ้นสุด"
        Me.TbxEND_DATE.EnterMoveNextControl = True
        Me.TbxEND_DATE.Location = New System.Drawing.Point(505, 10)
        Me.TbxEND_DATE.Name = "TbxEND_DATE"
        Me.TbxEND_DATE.Properties.Mask.EditMask = "([012][1-9]|[123]0|31)/(0[1-9]|1[012])/[0-9]{4}"
        Me.TbxEND_DATE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxEND_DATE.Properties.Mask.ShowPlaceHolders = False
        Me.TbxEND_DATE.Size = New System.Drawing.Size(80, 20)
        Me.TbxEND_DATE.TabIndex = 2
        Me.LabelControl9.Location = New System.Drawing.Point(10, 40)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(36, 16)
        Me.LabelControl9.Text = "สถานะ"
        Me.RdoSW_STATUS.Location = New System.Drawing.Point(120, 38)
        Me.RdoSW_STATUS.Name = "RdoSW_STATUS"
        Me.RdoSW_STATUS.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("1", "เข้าใหม่"), New DevExpress.XtraEditors.Controls.RadioGroupItem("2", "ลาออก"), New DevExpress.XtraEditors.Controls.RadioGroupItem("3", "เข้าและออก"), New DevExpress.XtraEditors.Controls.RadioGroupItem("4", "ปกติ")})
        Me.RdoSW_STATUS.Size = New System.Drawing.Size(490, 24)
        Me.RdoSW_STATUS.TabIndex = 3
        Me.LabelControl10.Location = New System.Drawing.Point(10, 74)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(30, 16)
        Me.LabelControl10.Text = "เดือน"
        Me.LabelControl11.Location = New System.Drawing.Point(120, 74)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(36, 16)
        Me.LabelControl11.Text = "ค่าจ้าง"
        Me.LabelControl12.Location = New System.Drawing.Point(250, 74)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(48, 16)
        Me.LabelControl12.Text = "จำนวนวัน"
        Me.LabelControl13.Location = New System.Drawing.Point(330, 74)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(48, 16)
        Me.LabelControl13.Text = "เงินสมทบ"
        Me.LabelControl14.Location = New System.Drawing.Point(10, 96)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(48, 16)
        Me.LabelControl14.Text = "ยกมาต้นปี"
        Me.TbxBOY_WAGE.EnterMoveNextControl = True
        Me.TbxBOY_WAGE.Location = New System.Drawing.Point(120, 94)
        Me.TbxBOY_WAGE.Name = "TbxBOY_WAGE"
        Me.TbxBOY_WAGE.Properties.Mask.EditMask = "n2"
        Me.TbxBOY_WAGE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxBOY_WAGE.Size = New System.Drawing.Size(110, 20)
        Me.TbxBOY_WAGE.TabIndex = 4
        Me.TbxBOY_DAY.EnterMoveNextControl = True
        Me.TbxBOY_DAY.Location = New System.Drawing.Point(250, 94)
        Me.TbxBOY_DAY.Name = "TbxBOY_DAY"
        Me.TbxBOY_DAY.Size = New System.Drawing.Size(60, 20)
        Me.TbxBOY_DAY.TabIndex = 5
        Me.TbxBOY_AMT.EnterMoveNextControl = True
        Me.TbxBOY_AMT.Location = New System.Drawing.Point(330, 94)
        Me.TbxBOY_AMT.Name = "TbxBOY_AMT"
        Me.TbxBOY_AMT.Properties.Mask.EditMask = "n2"
        Me.TbxBOY_AMT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxBOY_AMT.Size = New System.Drawing.Size(110, 20)
        Me.TbxBOY_AMT.TabIndex = 6
        Me.LabelControl15.Location = New System.Drawing.Point(10, 120)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(42, 16)
        Me.LabelControl15.Text = "มกราคม"
        Me.TbxJAN_WAGE.EnterMoveNextControl = True
        Me.TbxJAN_WAGE.Location = New System.Drawing.Point(120, 118)
        Me.TbxJAN_WAGE.Name = "TbxJAN_WAGE"
        Me.TbxJAN_WAGE.Properties.Mask.EditMask = "n2"
        Me.TbxJAN_WAGE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxJAN_WAGE.Size = New System.Drawing.Size(110, 20)
        Me.TbxJAN_WAGE.TabIndex = 7
        Me.TbxJAN_DAY.EnterMoveNextControl = True
        Me.TbxJAN_DAY.Location = New System.Drawing.Point(250, 118)
        Me.TbxJAN_DAY.Name = "TbxJAN_DAY"
        Me.TbxJAN_DAY.Size = New System.Drawing.Size(60, 20)
        Me.TbxJAN_DAY.TabIndex = 8
        Me.TbxJAN_AMT.EnterMoveNextControl = True
        Me.TbxJAN_AMT.Location = New System.Drawing.Point(330, 118)
        Me.TbxJAN_AMT.Name = "TbxJAN_AMT"
        Me.TbxJAN_AMT.Properties.Mask.EditMask = "n2"
        Me.TbxJAN_AMT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxJAN_AMT.Size = New System.Drawing.Size(110, 20)
        Me.TbxJAN_AMT.TabIndex = 9
        Me.LabelControl16.Location = New System.Drawing.Point(10, 144)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(48, 16)
        Me.LabelControl16.Text = "กุมภาพันธ์"
        Me.TbxFEB_WAGE.EnterMoveNextControl = True
        Me.TbxFEB_WAGE.Location = New System.Drawing.Point(120, 142)
        Me.TbxFEB_WAGE.Name = "TbxFEB_WAGE"
        Me.TbxFEB_WAGE.Properties.Mask.EditMask = "n2"
        Me.TbxFEB_WAGE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxFEB_WAGE.Size = New System.Drawing.Size(110, 20)
        Me.TbxFEB_WAGE.TabIndex = 10
        Me.TbxFEB_DAY.EnterMoveNextControl = True
        Me.TbxFEB_DAY.Location = New System.Drawing.Point(250, 142)
        Me.TbxFEB_DAY.Name = "TbxFEB_DAY"
        Me.TbxFEB_DAY.Size = New System.Drawing.Size(60, 20)
        Me.TbxFEB_DAY.TabIndex = 11
        Me.TbxFEB_AMT.EnterMoveNextControl = True
        Me.TbxFEB_AMT.Location = New System.Drawing.Point(330, 142)
        Me.TbxFEB_AMT.Name = "TbxFEB_AMT"
        Me.TbxFEB_AMT.Properties.Mask.EditMask = "n2"
        Me.TbxFEB_AMT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxFEB_AMT.Size = New System.Drawing.Size(110, 20)
        Me.TbxFEB_AMT.TabIndex = 12
        Me.LabelControl17.Location = New System.Drawing.Point(10, 168)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(36, 16)
        Me.LabelControl17.Text = "มีนาคม"
        Me.TbxMAR_WAGE.EnterMoveNextControl = True
        Me.TbxMAR_WAGE.Location = New System.Drawing.Point(120, 166)
        Me.TbxMAR_WAGE.Name = "TbxMAR_WAGE"
        Me.TbxMAR_WAGE.Properties.Mask.EditMask = "n2"
        Me.TbxMAR_WAGE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxMAR_WAGE.Size = New System.Drawing.Size(110, 20)
        Me.TbxMAR_WAGE.TabIndex = 13
        Me.TbxMAR_DAY.EnterMoveNextControl = True
        Me.TbxMAR_DAY.Location = New System.Drawing.Point(250, 166)
        Me.TbxMAR_DAY.Name = "TbxMAR_DAY"
        Me.TbxMAR_DAY.Size = New System.Drawing.Size(60, 20)
        Me.TbxMAR_DAY.TabIndex = 14
        Me.TbxMAR_AMT.EnterMoveNextControl = True
        Me.TbxMAR_AMT.Location = New System.Drawing.Point(330, 166)
        Me.TbxMAR_AMT.Name = "TbxMAR_AMT"
        Me.TbxMAR_AMT.Properties.Mask.EditMask = "n2"
        Me.TbxMAR_AMT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxMAR_AMT.Size = New System.Drawing.Size(110, 20)
        Me.TbxMAR_AMT.TabIndex = 15
        Me.LabelControl18.Location = New System.Drawing.Point(10, 192)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(42, 16)
        Me.LabelControl18.Text = "เมษายน"
        Me.TbxAPR_WAGE.EnterMoveNextControl = True
        Me.TbxAPR_WAGE.Location = New System.Drawing.Point(120, 190)
        Me.TbxAPR_WAGE.Name = "TbxAPR_WAGE"
        Me.TbxAPR_WAGE.Properties.Mask.EditMask = "n2"
        Me.TbxAPR_WAGE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxAPR_WAGE.Size = New System.Drawing.Size(110, 20)
        Me.TbxAPR_WAGE.TabIndex = 16
        Me.TbxAPR_DAY.EnterMoveNextControl = True
        Me.TbxAPR_DAY.Location = New System.Drawing.Point(250, 190)
        Me.TbxAPR_DAY.Name = "TbxAPR_DAY"
        Me.TbxAPR_DAY.Size = New System.Drawing.Size(60, 20)
        Me.TbxAPR_DAY.TabIndex = 17
        Me.TbxAPR_AMT.EnterMoveNextControl = True
        Me.TbxAPR_AMT.Location = New System.Drawing.Point(330, 190)
        Me.TbxAPR_AMT.Name = "TbxAPR_AMT"
        Me.TbxAPR_AMT.Properties.Mask.EditMask = "n2"
        Me.TbxAPR_AMT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxAPR_AMT.Size = New System.Drawing.Size(110, 20)
        Me.TbxAPR_AMT.TabIndex = 18
        Me.LabelControl19.Location = New System.Drawing.Point(10, 216)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(48, 16)
        Me.LabelControl19.Text = "พฤษภาคม"
        Me.TbxMAY_WAGE.EnterMoveNextControl = True
        Me.TbxMAY_WAGE.Location = New System.Drawing.Point(120, 214)
        Me.TbxMAY_WAGE.Name = "TbxMAY_WAGE"
        Me.TbxMAY_WAGE.Properties.Mask.EditMask = "n2"
        Me.TbxMAY_WAGE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxMAY_WAGE.Size = New System.Drawing.Size(110, 20)
        Me.TbxMAY_WAGE.TabIndex = 19
        Me.TbxMAY_DAY.EnterMoveNextControl = True
        Me.TbxMAY_DAY.Location = New System.Drawing.Point(250, 214)
        Me.TbxMAY_DAY.Name = "TbxMAY_DAY"
        Me.TbxMAY_DAY.Size = New System.Drawing.Size(60, 20)
        Me.TbxMAY_DAY.TabIndex = 20
        Me.TbxMAY_AMT.EnterMoveNextControl = True
        Me.TbxMAY_AMT.Location = New System.Drawing.Point(330, 214)
        Me.TbxMAY_AMT.Name = "TbxMAY_AMT"
        Me.TbxMAY_AMT.Properties.Mask.EditMask = "n2"
        Me.TbxMAY_AMT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxMAY_AMT.Size = New System.Drawing.Size(110, 20)
        Me.TbxMAY_AMT.TabIndex = 21
        Me.LabelControl20.Location = New System.Drawing.Point(10, 240)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(42, 16)
        Me.LabelControl20.Text = "มิถุนายน"
        Me.TbxJUN_WAGE.EnterMoveNextControl = True
        Me.TbxJUN_WAGE.Location = New System.Drawing.Point(120, 238)
        Me.TbxJUN_WAGE.Name = "TbxJUN_WAGE"
        Me.TbxJUN_WAGE.Properties.Mask.EditMask = "n2"
        Me.TbxJUN_WAGE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxJUN_WAGE.Size = New System.Drawing.Size(110, 20)
        Me.TbxJUN_WAGE.TabIndex = 22
        Me.TbxJUN_DAY.EnterMoveNextControl = True
        Me.TbxJUN_DAY.Location = New System.Drawing.Point(250, 238)
        Me.TbxJUN_DAY.Name = "TbxJUN_DAY"
        Me.TbxJUN_DAY.Size = New System.Drawing.Size(60, 20)
        Me.TbxJUN_DAY.TabIndex = 23
        Me.TbxJUN_AMT.EnterMoveNextControl = True
        Me.TbxJUN_AMT.Location = New System.Drawing.Point(330, 238)
        Me.TbxJUN_AMT.Name = "TbxJUN_AMT"
        Me.TbxJUN_AMT.Properties.Mask.EditMask = "n2"
        Me.TbxJUN_AMT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxJUN_AMT.Size = New System.Drawing.Size(110, 20)
        Me.TbxJUN_AMT.TabIndex = 24
        Me.LabelControl21.Location = New System.Drawing.Point(10, 264)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(48, 16)
        Me.LabelControl21.Text = "กรกฎาคม"
        Me.TbxJUL_WAGE.EnterMoveNextControl = True
        Me.TbxJUL_WAGE.Location = New System.Drawing.Point(120, 262)
        Me.TbxJUL_WAGE.Name = "TbxJUL_WAGE"
        Me.TbxJUL_WAGE.Properties.Mask.EditMask = "n2"
        Me.TbxJUL_WAGE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxJUL_WAGE.Size = New System.Drawing.Size(110, 20)
        Me.TbxJUL_WAGE.TabIndex = 25
        Me.TbxJUL_DAY.EnterMoveNextControl = True
        Me.TbxJUL_DAY.Location = New System.Drawing.Point(250, 262)
        Me.TbxJUL_DAY.Name = "TbxJUL_DAY"
        Me.TbxJUL_DAY.Size = New System.Drawing.Size(60, 20)
        Me.TbxJUL_DAY.TabIndex = 26
        Me.TbxJUL_AMT.EnterMoveNextControl = True
        Me.TbxJUL_AMT.Location = New System.Drawing.Point(330, 262)
        Me.TbxJUL_AMT.Name = "TbxJUL_AMT"
        Me.TbxJUL_AMT.Properties.Mask.EditMask = "n2"
        Me.TbxJUL_AMT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxJUL_AMT.Size = New System.Drawing.Size(110, 20)
        Me.TbxJUL_AMT.TabIndex = 27
        Me.LabelControl22.Location = New System.Drawing.Point(10, 288)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(42, 16)
        Me.LabelControl22.Text = "สิงหาคม"
        Me.TbxAUG_WAGE.EnterMoveNextControl = True
        Me.TbxAUG_WAGE.Location = New System.Drawing.Point(120, 286)
        Me.TbxAUG_WAGE.Name = "TbxAUG_WAGE"
        Me.TbxAUG_WAGE.Properties.Mask.EditMask = "n2"
        Me.TbxAUG_WAGE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxAUG_WAGE.Size = New System.Drawing.Size(110, 20)
        Me.TbxAUG_WAGE.TabIndex = 28
        Me.TbxAUG_DAY.EnterMoveNextControl = True
        Me.TbxAUG_DAY.Location = New System.Drawing.Point(250, 286)
        Me.TbxAUG_DAY.Name = "TbxAUG_DAY"
        Me.TbxAUG_DAY.Size = New System.Drawing.Size(60, 20)
        Me.TbxAUG_DAY.TabIndex = 29
        Me.TbxAUG_AMT.EnterMoveNextControl = True
        Me.TbxAUG_AMT.Location = New System.Drawing.Point(330, 286)
        Me.TbxAUG_AMT.Name = "TbxAUG_AMT"
        Me.TbxAUG_AMT.Properties.Mask.EditMask = "n2"
        Me.TbxAUG_AMT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxAUG_AMT.Size = New System.Drawing.Size(110, 20)
        Me.TbxAUG_AMT.TabIndex = 30
        Me.LabelControl23.Location = New System.Drawing.Point(10, 312)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(42, 16)
        Me.LabelControl23.Text = "กันยายน"
        Me.TbxSEP_WAGE.EnterMoveNextControl = True
        Me.TbxSEP_WAGE.Location = New System.Drawing.Point(120, 310)
        Me.TbxSEP_WAGE.Name = "TbxSEP_WAGE"
        Me.TbxSEP_WAGE.Properties.Mask.EditMask = "n2"
        Me.TbxSEP_WAGE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxSEP_WAGE.Size = New System.Drawing.Size(110, 20)
        Me.TbxSEP_WAGE.TabIndex = 31
        Me.TbxSEP_DAY.EnterMoveNextControl = True
        Me.TbxSEP_DAY.Location = New System.Drawing.Point(250, 310)
        Me.TbxSEP_DAY.Name = "TbxSEP_DAY"
        Me.TbxSEP_DAY.Size = New System.Drawing.Size(60, 20)
        Me.TbxSEP_DAY.TabIndex = 32
        Me.TbxSEP_AMT.EnterMoveNextControl = True
        Me.TbxSEP_AMT.Location = New System.Drawing.Point(330, 310)
        Me.TbxSEP_AMT.Name = "TbxSEP_AMT"
        Me.TbxSEP_AMT.Properties.Mask.EditMask = "n2"
        Me.TbxSEP_AMT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxSEP_AMT.Size = New System.Drawing.Size(110, 20)
        Me.TbxSEP_AMT.TabIndex = 33
        Me.LabelControl24.Location = New System.Drawing.Point(10, 336)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(36, 16)
        Me.LabelControl24.Text = "ตุลาคม"
        Me.TbxOCT_WAGE.EnterMoveNextControl = True
        Me.TbxOCT_WAGE.Location = New System.Drawing.Point(120, 334)
        Me.TbxOCT_WAGE.Name = "TbxOCT_WAGE"
        Me.TbxOCT_WAGE.Properties.Mask.EditMask = "n2"
        Me.TbxOCT_WAGE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxOCT_WAGE.Size = New System.Drawing.Size(110, 20)
        Me.TbxOCT_WAGE.TabIndex = 34
        Me.TbxOCT_DAY.EnterMoveNextControl = True
        Me.TbxOCT_DAY.Location = New System.Drawing.Point(250, 334)
        Me.TbxOCT_DAY.Name = "TbxOCT_DAY"
        Me.TbxOCT_DAY.Size = New System.Drawing.Size(60, 20)
        Me.TbxOCT_DAY.TabIndex = 35
        Me.TbxOCT_AMT.EnterMoveNextControl = True
        Me.TbxOCT_AMT.Location = New System.Drawing.Point(330, 334)
        Me.TbxOCT_AMT.Name = "TbxOCT_AMT"
        Me.TbxOCT_AMT.Properties.Mask.EditMask = "n2"
        Me.TbxOCT_AMT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxOCT_AMT.Size = New System.Drawing.Size(110, 20)
        Me.TbxOCT_AMT.TabIndex = 36
        Me.LabelControl25.Location = New System.Drawing.Point(10, 360)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(54, 16)
        Me.LabelControl25.Text = "พฤศจิกายน"
        Me.TbxNOV_WAGE.EnterMoveNextControl = True
        Me.TbxNOV_WAGE.Location = New System.Drawing.Point(120, 358)
        Me.TbxNOV_WAGE.Name = "TbxNOV_WAGE"
        Me.TbxNOV_WAGE.Properties.Mask.EditMask = "n2"
        Me.TbxNOV_WAGE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxNOV_WAGE.Size = New System.Drawing.Size(110, 20)
        Me.TbxNOV_WAGE.TabIndex = 37
        Me.TbxNOV_DAY.EnterMoveNextControl = True
        Me.TbxNOV_DAY.Location = New System.Drawing.Point(250, 358)
        Me.TbxNOV_DAY.Name = "TbxNOV_DAY"
        Me.TbxNOV_DAY.Size = New System.Drawing.Size(60, 20)
        Me.TbxNOV_DAY.TabIndex = 38
        Me.TbxNOV_AMT.EnterMoveNextControl = True
        Me.TbxNOV_AMT.Location = New System.Drawing.Point(330, 358)
        Me.TbxNOV_AMT.Name = "TbxNOV_AMT"
        Me.TbxNOV_AMT.Properties.Mask.EditMask = "n2"
        Me.TbxNOV_AMT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxNOV_AMT.Size = New System.Drawing.Size(110, 20)
        Me.TbxNOV_AMT.TabIndex = 39
        Me.LabelControl26.Location = New System.Drawing.Point(10, 384)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(42, 16)
        Me.LabelControl26.Text = "ธันวาคม"
        Me.TbxDEC_WAGE.EnterMoveNextControl = True
        Me.TbxDEC_WAGE.Location = New System.Drawing.Point(120, 382)
        Me.TbxDEC_WAGE.Name = "TbxDEC_WAGE"
        Me.TbxDEC_WAGE.Properties.Mask.EditMask = "n2"
        Me.TbxDEC_WAGE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxDEC_WAGE.Size = New System.Drawing.Size(110, 20)
        Me.TbxDEC_WAGE.TabIndex = 40
        Me.TbxDEC_DAY.EnterMoveNextControl = True
        Me.TbxDEC_DAY.Location = New System.Drawing.Point(250, 382)
        Me.TbxDEC_DAY.Name = "TbxDEC_DAY"
        Me.TbxDEC_DAY.Size = New System.Drawing.Size(60, 20)
        Me.TbxDEC_DAY.TabIndex = 41
        Me.TbxDEC_AMT.EnterMoveNextControl = True
        Me.TbxDEC_AMT.Location = New System.Drawing.Point(330, 382)
        Me.TbxDEC_AMT.Name = "TbxDEC_AMT"
        Me.TbxDEC_AMT.Properties.Mask.EditMask = "n2"
        Me.TbxDEC_AMT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxDEC_AMT.Size = New System.Drawing.Size(110, 20)
        Me.TbxDEC_AMT.TabIndex = 42
        '
        'PanelControl5
        '
        Me.PanelControl5.Anchor = CType(System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left, System.Windows.Forms.AnchorStyles)
        Me.PanelControl5.Controls.Add(Me.LabelControl5)
        Me.PanelControl5.Controls.Add(Me.TbxUpdateUser)
        Me.PanelControl5.Controls.Add(Me.LabelControl6)
        Me.PanelControl5.Controls.Add(Me.TbxUpdateTime)
        Me.PanelControl5.Location = New System.Drawing.Point(5, 512)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(442, 41)
        Me.PanelControl5.TabIndex = 2
        Me.LabelControl5.Location = New System.Drawing.Point(14, 12)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(72, 16)
        Me.LabelControl5.Text = "แก้ไขล่าสุดโดย"
        Me.TbxUpdateUser.Location = New System.Drawing.Point(103, 10)
        Me.TbxUpdateUser.Name = "TbxUpdateUser"
        Me.TbxUpdateUser.Properties.ReadOnly = True
        Me.TbxUpdateUser.Size = New System.Drawing.Size(101, 20)
        Me.TbxUpdateUser.TabIndex = 0
        Me.LabelControl6.Location = New System.Drawing.Point(213, 12)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(54, 16)
        Me.LabelControl6.Text = "วันที่ เวลา"
        Me.TbxUpdateTime.Location = New System.Drawing.Point(270, 10)
        Me.TbxUpdateTime.Name = "TbxUpdateTime"
        Me.TbxUpdateTime.Properties.ReadOnly = True
        Me.TbxUpdateTime.Size = New System.Drawing.Size(160, 20)
        Me.TbxUpdateTime.TabIndex = 1
        Me.BtnSave.Anchor = CType(System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.BtnSave.Location = New System.Drawing.Point(567, 512)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(108, 41)
        Me.BtnSave.TabIndex = 3
        Me.BtnSave.Text = "SAVE"
        Me.BtnClear.Anchor = CType(System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.BtnClear.Location = New System.Drawing.Point(475, 512)
        Me.BtnClear.Name = "BtnClear"
        Me.BtnClear.Size = New System.Drawing.Size(86, 41)
        Me.BtnClear.TabIndex = 4
        Me.BtnClear.Text = "CLEAR"
        '
        'PRD05
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(680, 558)
        Me.Controls.Add(Me.GroupControl1)
        Me.Name = "PRD05"
        Me.Text = "PRD05"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.TbxYEAR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxPNAME.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.TbxSW_ID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxBEGIN_DATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxEND_DATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RdoSW_STATUS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxBOY_WAGE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxBOY_DAY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxBOY_AMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxJAN_WAGE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxJAN_DAY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxJAN_AMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxFEB_WAGE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxFEB_DAY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxFEB_AMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxMAR_WAGE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxMAR_DAY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxMAR_AMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxAPR_WAGE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxAPR_DAY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxAPR_AMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxMAY_WAGE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxMAY_DAY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxMAY_AMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxJUN_WAGE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxJUN_DAY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxJUN_AMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxJUL_WAGE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxJUL_DAY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxJUL_AMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxAUG_WAGE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxAUG_DAY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxAUG_AMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxSEP_WAGE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxSEP_DAY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxSEP_AMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxOCT_WAGE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxOCT_DAY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxOCT_AMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxNOV_WAGE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxNOV_DAY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxNOV_AMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxDEC_WAGE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxDEC_DAY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxDEC_AMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        Me.PanelControl5.PerformLayout()
        CType(Me.TbxUpdateUser.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxUpdateTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
