Partial Class PRP01
    Inherits System.Windows.Forms.Form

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
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.TbxNUMBER = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.TbxGCODE = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.TbxGNAME = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl
        Me.TbxGPOSITION = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl
        Me.TbxTAX_ID = New DevExpress.XtraEditors.TextEdit
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl
        Me.RdoMSTATUS = New DevExpress.XtraEditors.RadioGroup
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl
        Me.RdoMFLAG = New DevExpress.XtraEditors.RadioGroup
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl
        Me.TbxED_CHD = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl
        Me.TbxDONATION = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl
        Me.TbxND_CHD = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl
        Me.TbxLOAN = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl
        Me.TbxINSUR_I = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl
        Me.TbxFUND = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl
        Me.TbxINSUR_M = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl
        Me.TbxSW_AMT = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl28 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl29 = New DevExpress.XtraEditors.LabelControl
        Me.TbxHEALTH_AMT = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl31 = New DevExpress.XtraEditors.LabelControl
        Me.TbxSPORT_AMT = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl32 = New DevExpress.XtraEditors.LabelControl
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage
        Me.LabelControl33 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl34 = New DevExpress.XtraEditors.LabelControl
        Me.TbxM_ID = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl35 = New DevExpress.XtraEditors.LabelControl
        Me.TbxM_TAXCODE = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl36 = New DevExpress.XtraEditors.LabelControl
        Me.RdoM_FNAME = New DevExpress.XtraEditors.RadioGroup
        Me.LabelControl37 = New DevExpress.XtraEditors.LabelControl
        Me.TbxM_MNAME = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl
        Me.TbxM_LNAME = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl39 = New DevExpress.XtraEditors.LabelControl
        Me.TbxM_YEAR = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl40 = New DevExpress.XtraEditors.LabelControl
        Me.TbxM_AMPHUR = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl41 = New DevExpress.XtraEditors.LabelControl
        Me.TbxM_PROVINCE = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl42 = New DevExpress.XtraEditors.LabelControl
        Me.TbxMA_AMPHUR = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl43 = New DevExpress.XtraEditors.LabelControl
        Me.TbxMA_PROVINCE = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl44 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl45 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl46 = New DevExpress.XtraEditors.LabelControl
        Me.TbxPIN_FATHER = New DevExpress.XtraEditors.TextEdit
        Me.TbxPIN_FATHER2 = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl47 = New DevExpress.XtraEditors.LabelControl
        Me.TbxPIN_MOTHER = New DevExpress.XtraEditors.TextEdit
        Me.TbxPIN_MOTHER2 = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl48 = New DevExpress.XtraEditors.LabelControl
        Me.TbxPIN_FATHER_M = New DevExpress.XtraEditors.TextEdit
        Me.TbxPIN_FATHER_M2 = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl49 = New DevExpress.XtraEditors.LabelControl
        Me.TbxPIN_MOTHER_M = New DevExpress.XtraEditors.TextEdit
        Me.TbxPIN_MOTHER_M2 = New DevExpress.XtraEditors.TextEdit
        Me.ChkCANCEL_FLAG = New DevExpress.XtraEditors.CheckEdit
        Me.LabelControl50 = New DevExpress.XtraEditors.LabelControl
        Me.TbxCANCEL_DATE = New DevExpress.XtraEditors.TextEdit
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
        CType(Me.TbxNUMBER.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxGCODE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxGNAME.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxGPOSITION.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxTAX_ID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.RdoMSTATUS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RdoMFLAG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxED_CHD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxDONATION.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxND_CHD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxLOAN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxINSUR_I.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxFUND.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxINSUR_M.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxSW_AMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxHEALTH_AMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxSPORT_AMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.TbxM_ID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxM_TAXCODE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RdoM_FNAME.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxM_MNAME.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxM_LNAME.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxM_YEAR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxM_AMPHUR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxM_PROVINCE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxMA_AMPHUR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxMA_PROVINCE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxPIN_FATHER.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxPIN_FATHER2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxPIN_MOTHER.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxPIN_MOTHER2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxPIN_FATHER_M.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxPIN_FATHER_M2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxPIN_MOTHER_M.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxPIN_MOTHER_M2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkCANCEL_FLAG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxCANCEL_DATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.GroupControl1.Controls.Add(Me.XtraTabControl1)
        Me.GroupControl1.Controls.Add(Me.PanelControl5)
        Me.GroupControl1.Controls.Add(Me.BtnSave)
        Me.GroupControl1.Controls.Add(Me.BtnClear)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(760, 566)
        Me.GroupControl1.Text = "[PRP01] ปรับปรุงแฟ้มลดหย่อนภาษี"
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
        Me.PanelControl1.Controls.Add(Me.LabelControl3)
        Me.PanelControl1.Controls.Add(Me.TbxNUMBER)
        Me.PanelControl1.Controls.Add(Me.LabelControl4)
        Me.PanelControl1.Controls.Add(Me.TbxGCODE)
        Me.PanelControl1.Controls.Add(Me.LabelControl8)
        Me.PanelControl1.Controls.Add(Me.TbxGNAME)
        Me.PanelControl1.Controls.Add(Me.LabelControl9)
        Me.PanelControl1.Controls.Add(Me.TbxGPOSITION)
        Me.PanelControl1.Controls.Add(Me.LabelControl10)
        Me.PanelControl1.Controls.Add(Me.TbxTAX_ID)
        Me.PanelControl1.Location = New System.Drawing.Point(5, 43)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(750, 104)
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
        Me.TbxPNAME.Size = New System.Drawing.Size(345, 20)
        Me.TbxPNAME.TabIndex = 2
        Me.LabelControl3.Location = New System.Drawing.Point(15, 46)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(42, 16)
        Me.LabelControl3.Text = "เลขบัตร"
        Me.TbxNUMBER.Location = New System.Drawing.Point(65, 44)
        Me.TbxNUMBER.Name = "TbxNUMBER"
        Me.TbxNUMBER.Properties.ReadOnly = True
        Me.TbxNUMBER.Size = New System.Drawing.Size(80, 20)
        Me.TbxNUMBER.TabIndex = 3
        Me.LabelControl4.Location = New System.Drawing.Point(165, 46)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(66, 16)
        Me.LabelControl4.Text = "รหัสหน่วยงาน"
        Me.TbxGCODE.Location = New System.Drawing.Point(245, 44)
        Me.TbxGCODE.Name = "TbxGCODE"
        Me.TbxGCODE.Properties.ReadOnly = True
        Me.TbxGCODE.Size = New System.Drawing.Size(60, 20)
        Me.TbxGCODE.TabIndex = 4
        Me.LabelControl8.Location = New System.Drawing.Point(325, 46)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(42, 16)
        Me.LabelControl8.Text = "ชื่อหน่วย"
        Me.TbxGNAME.Location = New System.Drawing.Point(385, 44)
        Me.TbxGNAME.Name = "TbxGNAME"
        Me.TbxGNAME.Properties.ReadOnly = True
        Me.TbxGNAME.Size = New System.Drawing.Size(250, 20)
        Me.TbxGNAME.TabIndex = 5
        Me.LabelControl9.Location = New System.Drawing.Point(15, 74)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(42, 16)
        Me.LabelControl9.Text = "ตำแหน่ง"
        Me.TbxGPOSITION.Location = New System.Drawing.Point(65, 72)
        Me.TbxGPOSITION.Name = "TbxGPOSITION"
        Me.TbxGPOSITION.Properties.ReadOnly = True
        Me.TbxGPOSITION.Size = New System.Drawing.Size(250, 20)
        Me.TbxGPOSITION.TabIndex = 6
        Me.LabelControl10.Location = New System.Drawing.Point(335, 74)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(42, 16)
        Me.LabelControl10.Text = "บัตรภาษี"
        Me.TbxTAX_ID.Location = New System.Drawing.Point(385, 72)
        Me.TbxTAX_ID.Name = "TbxTAX_ID"
        Me.TbxTAX_ID.Properties.ReadOnly = True
        Me.TbxTAX_ID.Size = New System.Drawing.Size(130, 20)
        Me.TbxTAX_ID.TabIndex = 7
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.Location = New System.Drawing.Point(5, 153)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(750, 361)
        Me.XtraTabControl1.TabIndex = 1
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.LabelControl11)
        Me.XtraTabPage1.Controls.Add(Me.RdoMSTATUS)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl12)
        Me.XtraTabPage1.Controls.Add(Me.RdoMFLAG)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl13)
        Me.XtraTabPage1.Controls.Add(Me.TbxED_CHD)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl14)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl15)
        Me.XtraTabPage1.Controls.Add(Me.TbxDONATION)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl16)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl17)
        Me.XtraTabPage1.Controls.Add(Me.TbxND_CHD)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl18)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl19)
        Me.XtraTabPage1.Controls.Add(Me.TbxLOAN)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl20)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl21)
        Me.XtraTabPage1.Controls.Add(Me.TbxINSUR_I)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl22)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl23)
        Me.XtraTabPage1.Controls.Add(Me.TbxFUND)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl24)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl25)
        Me.XtraTabPage1.Controls.Add(Me.TbxINSUR_M)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl26)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl27)
        Me.XtraTabPage1.Controls.Add(Me.TbxSW_AMT)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl28)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl29)
        Me.XtraTabPage1.Controls.Add(Me.TbxHEALTH_AMT)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl30)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl31)
        Me.XtraTabPage1.Controls.Add(Me.TbxSPORT_AMT)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl32)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(741, 330)
        Me.XtraTabPage1.Text = "ค่าลดหย่อน"
        Me.LabelControl11.Location = New System.Drawing.Point(15, 16)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(48, 16)
        Me.LabelControl11.Text = "สถานภาพ"
        Me.RdoMSTATUS.Location = New System.Drawing.Point(175, 12)
        Me.RdoMSTATUS.Name = "RdoMSTATUS"
        Me.RdoMSTATUS.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("1", "โสด"), New DevExpress.XtraEditors.Controls.RadioGroupItem("2", "สมรส"), New DevExpress.XtraEditors.Controls.RadioGroupItem("3", "หย่า"), New DevExpress.XtraEditors.Controls.RadioGroupItem("4", "หม้าย")})
        Me.RdoMSTATUS.Size = New System.Drawing.Size(420, 24)
        Me.RdoMSTATUS.TabIndex = 0
        Me.LabelControl12.Location = New System.Drawing.Point(15, 44)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(66, 16)
        Me.LabelControl12.Text = "เงินได้คู่สมรส"
        Me.RdoMFLAG.Location = New System.Drawing.Point(175, 40)
        Me.RdoMFLAG.Name = "RdoMFLAG"
        Me.RdoMFLAG.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("1", "คู่สมรสไม่มีเงินได้"), New DevExpress.XtraEditors.Controls.RadioGroupItem("2", "คู่สมรสมีเงินได้")})
        Me.RdoMFLAG.Size = New System.Drawing.Size(420, 24)
        Me.RdoMFLAG.TabIndex = 1
        Me.LabelControl13.Location = New System.Drawing.Point(15, 76)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(54, 16)
        Me.LabelControl13.Text = "บุตรที่ศึกษา"
        Me.TbxED_CHD.EnterMoveNextControl = True
        Me.TbxED_CHD.Location = New System.Drawing.Point(175, 74)
        Me.TbxED_CHD.Name = "TbxED_CHD"
        Me.TbxED_CHD.Size = New System.Drawing.Size(50, 20)
        Me.TbxED_CHD.TabIndex = 2
        Me.LabelControl14.Location = New System.Drawing.Point(229, 76)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(18, 16)
        Me.LabelControl14.Text = "คน"
        Me.LabelControl15.Location = New System.Drawing.Point(380, 76)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(54, 16)
        Me.LabelControl15.Text = "เงินบริจาค"
        Me.TbxDONATION.EnterMoveNextControl = True
        Me.TbxDONATION.Location = New System.Drawing.Point(560, 74)
        Me.TbxDONATION.Name = "TbxDONATION"
        Me.TbxDONATION.Properties.Mask.EditMask = "n2"
        Me.TbxDONATION.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxDONATION.Size = New System.Drawing.Size(100, 20)
        Me.TbxDONATION.TabIndex = 3
        Me.LabelControl16.Location = New System.Drawing.Point(664, 76)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(24, 16)
        Me.LabelControl16.Text = "บาท"
        Me.LabelControl17.Location = New System.Drawing.Point(15, 102)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(78, 16)
        Me.LabelControl17.Text = "บุตรที่ไม่ได้ศึกษา"
        Me.TbxND_CHD.EnterMoveNextControl = True
        Me.TbxND_CHD.Location = New System.Drawing.Point(175, 100)
        Me.TbxND_CHD.Name = "TbxND_CHD"
        Me.TbxND_CHD.Size = New System.Drawing.Size(50, 20)
        Me.TbxND_CHD.TabIndex = 4
        Me.LabelControl18.Location = New System.Drawing.Point(229, 102)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(18, 16)
        Me.LabelControl18.Text = "คน"
        Me.LabelControl19.Location = New System.Drawing.Point(380, 102)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(108, 16)
        Me.LabelControl19.Text = "ดอกเบี้ยเงินกู้ที่อยู่อาศัย"
        Me.TbxLOAN.EnterMoveNextControl = True
        Me.TbxLOAN.Location = New System.Drawing.Point(560, 100)
        Me.TbxLOAN.Name = "TbxLOAN"
        Me.TbxLOAN.Properties.Mask.EditMask = "n2"
        Me.TbxLOAN.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxLOAN.Size = New System.Drawing.Size(100, 20)
        Me.TbxLOAN.TabIndex = 5
        Me.LabelControl20.Location = New System.Drawing.Point(664, 102)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(24, 16)
        Me.LabelControl20.Text = "บาท"
        Me.LabelControl21.Location = New System.Drawing.Point(15, 128)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(72, 16)
        Me.LabelControl21.Text = "เบี้ยประกันชีวิต"
        Me.TbxINSUR_I.EnterMoveNextControl = True
        Me.TbxINSUR_I.Location = New System.Drawing.Point(175, 126)
        Me.TbxINSUR_I.Name = "TbxINSUR_I"
        Me.TbxINSUR_I.Properties.Mask.EditMask = "n2"
        Me.TbxINSUR_I.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxINSUR_I.Size = New System.Drawing.Size(100, 20)
        Me.TbxINSUR_I.TabIndex = 6
        Me.LabelControl22.Location = New System.Drawing.Point(279, 128)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(24, 16)
        Me.LabelControl22.Text = "บาท"
        Me.LabelControl23.Location = New System.Drawing.Point(380, 128)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(144, 16)
        Me.LabelControl23.Text = "เงินสะสมกองทุนสำรองเลี้ยงชีพ"
        Me.TbxFUND.EnterMoveNextControl = True
        Me.TbxFUND.Location = New System.Drawing.Point(560, 126)
        Me.TbxFUND.Name = "TbxFUND"
        Me.TbxFUND.Properties.Mask.EditMask = "n2"
        Me.TbxFUND.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxFUND.Size = New System.Drawing.Size(100, 20)
        Me.TbxFUND.TabIndex = 7
        Me.LabelControl24.Location = New System.Drawing.Point(664, 128)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(24, 16)
        Me.LabelControl24.Text = "บาท"
        Me.LabelControl25.Location = New System.Drawing.Point(15, 154)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(102, 16)
        Me.LabelControl25.Text = "เบี้ยประกันชีวิตคู่สมรส"
        Me.TbxINSUR_M.EnterMoveNextControl = True
        Me.TbxINSUR_M.Location = New System.Drawing.Point(175, 152)
        Me.TbxINSUR_M.Name = "TbxINSUR_M"
        Me.TbxINSUR_M.Properties.Mask.EditMask = "n2"
        Me.TbxINSUR_M.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxINSUR_M.Size = New System.Drawing.Size(100, 20)
        Me.TbxINSUR_M.TabIndex = 8
        Me.LabelControl26.Location = New System.Drawing.Point(279, 154)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(24, 16)
        Me.LabelControl26.Text = "บาท"
        Me.LabelControl27.Location = New System.Drawing.Point(380, 154)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(78, 16)
        Me.LabelControl27.Text = "เงินประกันสังคม"
        Me.TbxSW_AMT.EnterMoveNextControl = True
        Me.TbxSW_AMT.Location = New System.Drawing.Point(560, 152)
        Me.TbxSW_AMT.Name = "TbxSW_AMT"
        Me.TbxSW_AMT.Properties.Mask.EditMask = "n2"
        Me.TbxSW_AMT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxSW_AMT.Size = New System.Drawing.Size(100, 20)
        Me.TbxSW_AMT.TabIndex = 9
        Me.LabelControl28.Location = New System.Drawing.Point(664, 154)
        Me.LabelControl28.Name = "LabelControl28"
        Me.LabelControl28.Size = New System.Drawing.Size(24, 16)
        Me.LabelControl28.Text = "บาท"
        Me.LabelControl29.Location = New System.Drawing.Point(15, 180)
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Size = New System.Drawing.Size(114, 16)
        Me.LabelControl29.Text = "ประกันสุขภาพบิดามารดา"
        Me.TbxHEALTH_AMT.EnterMoveNextControl = True
        Me.TbxHEALTH_AMT.Location = New System.Drawing.Point(175, 178)
        Me.TbxHEALTH_AMT.Name = "TbxHEALTH_AMT"
        Me.TbxHEALTH_AMT.Properties.Mask.EditMask = "n2"
        Me.TbxHEALTH_AMT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxHEALTH_AMT.Size = New System.Drawing.Size(100, 20)
        Me.TbxHEALTH_AMT.TabIndex = 10
        Me.LabelControl30.Location = New System.Drawing.Point(279, 180)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(24, 16)
        Me.LabelControl30.Text = "บาท"
        Me.LabelControl31.Location = New System.Drawing.Point(15, 206)
        Me.LabelControl31.Name = "LabelControl31"
        Me.LabelControl31.Size = New System.Drawing.Size(108, 16)
        Me.LabelControl31.Text = "เงินบริจาคเพื่อการกีฬา"
        Me.TbxSPORT_AMT.EnterMoveNextControl = True
        Me.TbxSPORT_AMT.Location = New System.Drawing.Point(175, 204)
        Me.TbxSPORT_AMT.Name = "TbxSPORT_AMT"
        Me.TbxSPORT_AMT.Properties.Mask.EditMask = "n2"
        Me.TbxSPORT_AMT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxSPORT_AMT.Size = New System.Drawing.Size(100, 20)
        Me.TbxSPORT_AMT.TabIndex = 11
        Me.LabelControl32.Location = New System.Drawing.Point(279, 206)
        Me.LabelControl32.Name = "LabelControl32"
        Me.LabelControl32.Size = New System.Drawing.Size(24, 16)
        Me.LabelControl32.Text = "บาท"
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.LabelControl33)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl34)
        Me.XtraTabPage2.Controls.Add(Me.TbxM_ID)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl35)
        Me.XtraTabPage2.Controls.Add(Me.TbxM_TAXCODE)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl36)
        Me.XtraTabPage2.Controls.Add(Me.RdoM_FNAME)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl37)
        Me.XtraTabPage2.Controls.Add(Me.TbxM_MNAME)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl38)
        Me.XtraTabPage2.Controls.Add(Me.TbxM_LNAME)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl39)
        Me.XtraTabPage2.Controls.Add(Me.TbxM_YEAR)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl40)
        Me.XtraTabPage2.Controls.Add(Me.TbxM_AMPHUR)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl41)
        Me.XtraTabPage2.Controls.Add(Me.TbxM_PROVINCE)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl42)
        Me.XtraTabPage2.Controls.Add(Me.TbxMA_AMPHUR)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl43)
        Me.XtraTabPage2.Controls.Add(Me.TbxMA_PROVINCE)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl44)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl45)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl46)
        Me.XtraTabPage2.Controls.Add(Me.TbxPIN_FATHER)
        Me.XtraTabPage2.Controls.Add(Me.TbxPIN_FATHER2)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl47)
        Me.XtraTabPage2.Controls.Add(Me.TbxPIN_MOTHER)
        Me.XtraTabPage2.Controls.Add(Me.TbxPIN_MOTHER2)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl48)
        Me.XtraTabPage2.Controls.Add(Me.TbxPIN_FATHER_M)
        Me.XtraTabPage2.Controls.Add(Me.TbxPIN_FATHER_M2)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl49)
        Me.XtraTabPage2.Controls.Add(Me.TbxPIN_MOTHER_M)
        Me.XtraTabPage2.Controls.Add(Me.TbxPIN_MOTHER_M2)
        Me.XtraTabPage2.Controls.Add(Me.ChkCANCEL_FLAG)
        Me.XtraTabPage2.Controls.Add(Me.LabelControl50)
        Me.XtraTabPage2.Controls.Add(Me.TbxCANCEL_DATE)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(741, 330)
        Me.XtraTabPage2.Text = "คู่สมรส / บิดามารดา"
        Me.LabelControl33.Location = New System.Drawing.Point(15, 10)
        Me.LabelControl33.Name = "LabelControl33"
        Me.LabelControl33.Size = New System.Drawing.Size(60, 16)
        Me.LabelControl33.Text = "ข้อมูลคู่สมรส"
        Me.LabelControl34.Location = New System.Drawing.Point(15, 34)
        Me.LabelControl34.Name = "LabelControl34"
        Me.LabelControl34.Size = New System.Drawing.Size(108, 16)
        Me.LabelControl34.Text = "เลขประจำตัวประชาชน"
        Me.TbxM_ID.EnterMoveNextControl = True
        Me.TbxM_ID.Location = New System.Drawing.Point(145, 32)
        Me.TbxM_ID.Name = "TbxM_ID"
        Me.TbxM_ID.Size = New System.Drawing.Size(130, 20)
        Me.TbxM_ID.TabIndex = 0
        Me.LabelControl35.Location = New System.Drawing.Point(300, 34)
        Me.LabelControl35.Name = "LabelControl35"
        Me.LabelControl35.Size = New System.Drawing.Size(108, 16)
        Me.LabelControl35.Text = "เลขประจำตัวผู้เสียภาษี"
        Me.TbxM_TAXCODE.EnterMoveNextControl = True
        Me.TbxM_TAXCODE.Location = New System.Drawing.Point(430, 32)
        Me.TbxM_TAXCODE.Name = "TbxM_TAXCODE"
        Me.TbxM_TAXCODE.Size = New System.Drawing.Size(130, 20)
        Me.TbxM_TAXCODE.TabIndex = 1
        Me.LabelControl36.Location = New System.Drawing.Point(15, 62)
        Me.LabelControl36.Name = "LabelControl36"
        Me.LabelControl36.Size = New System.Drawing.Size(48, 16)
        Me.LabelControl36.Text = "คำนำหน้า"
        Me.RdoM_FNAME.Location = New System.Drawing.Point(145, 58)
        Me.RdoM_FNAME.Name = "RdoM_FNAME"
        Me.RdoM_FNAME.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("นาย", "นาย"), New DevExpress.XtraEditors.Controls.RadioGroupItem("นาง", "นาง"), New DevExpress.XtraEditors.Controls.RadioGroupItem("นางสาว", "นางสาว")})
        Me.RdoM_FNAME.Size = New System.Drawing.Size(250, 24)
        Me.RdoM_FNAME.TabIndex = 2
        Me.LabelControl37.Location = New System.Drawing.Point(15, 88)
        Me.LabelControl37.Name = "LabelControl37"
        Me.LabelControl37.Size = New System.Drawing.Size(18, 16)
        Me.LabelControl37.Text = "ชื่อ"
        Me.TbxM_MNAME.EnterMoveNextControl = True
        Me.TbxM_MNAME.Location = New System.Drawing.Point(145, 86)
        Me.TbxM_MNAME.Name = "TbxM_MNAME"
        Me.TbxM_MNAME.Size = New System.Drawing.Size(150, 20)
        Me.TbxM_MNAME.TabIndex = 3
        Me.LabelControl38.Location = New System.Drawing.Point(300, 88)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(42, 16)
        Me.LabelControl38.Text = "นามสกุล"
        Me.TbxM_LNAME.EnterMoveNextControl = True
        Me.TbxM_LNAME.Location = New System.Drawing.Point(430, 86)
        Me.TbxM_LNAME.Name = "TbxM_LNAME"
        Me.TbxM_LNAME.Size = New System.Drawing.Size(200, 20)
        Me.TbxM_LNAME.TabIndex = 4
        Me.LabelControl39.Location = New System.Drawing.Point(15, 114)
        Me.LabelControl39.Name = "LabelControl39"
        Me.LabelControl39.Size = New System.Drawing.Size(90, 16)
        Me.LabelControl39.Text = "จดทะเบียนสมรส ปี"
        Me.TbxM_YEAR.EnterMoveNextControl = True
        Me.TbxM_YEAR.Location = New System.Drawing.Point(145, 112)
        Me.TbxM_YEAR.Name = "TbxM_YEAR"
        Me.TbxM_YEAR.Properties.Mask.EditMask = "\d\d\d\d"
        Me.TbxM_YEAR.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxM_YEAR.Properties.Mask.ShowPlaceHolders = False
        Me.TbxM_YEAR.Size = New System.Drawing.Size(50, 20)
        Me.TbxM_YEAR.TabIndex = 5
        Me.LabelControl40.Location = New System.Drawing.Point(215, 114)
        Me.LabelControl40.Name = "LabelControl40"
        Me.LabelControl40.Size = New System.Drawing.Size(36, 16)
        Me.LabelControl40.Text = "อำเภอ"
        Me.TbxM_AMPHUR.EnterMoveNextControl = True
        Me.TbxM_AMPHUR.Location = New System.Drawing.Point(255, 112)
        Me.TbxM_AMPHUR.Name = "TbxM_AMPHUR"
        Me.TbxM_AMPHUR.Size = New System.Drawing.Size(120, 20)
        Me.TbxM_AMPHUR.TabIndex = 6
        Me.LabelControl41.Location = New System.Drawing.Point(395, 114)
        Me.LabelControl41.Name = "LabelControl41"
        Me.LabelControl41.Size = New System.Drawing.Size(36, 16)
        Me.LabelControl41.Text = "จังหวัด"
        Me.TbxM_PROVINCE.EnterMoveNextControl = True
        Me.TbxM_PROVINCE.Location = New System.Drawing.Point(440, 112)
        Me.TbxM_PROVINCE.Name = "TbxM_PROVINCE"
        Me.TbxM_PROVINCE.Size = New System.Drawing.Size(120, 20)
        Me.TbxM_PROVINCE.TabIndex = 7
        Me.LabelControl42.Location = New System.Drawing.Point(15, 140)
        Me.LabelControl42.Name = "LabelControl42"
        Me.LabelControl42.Size = New System.Drawing.Size(90, 16)
        Me.LabelControl42.Text = "ที่อยู่คู่สมรส อำเภอ"
        Me.TbxMA_AMPHUR.EnterMoveNextControl = True
        Me.TbxMA_AMPHUR.Location = New System.Drawing.Point(145, 138)
        Me.TbxMA_AMPHUR.Name = "TbxMA_AMPHUR"
        Me.TbxMA_AMPHUR.Size = New System.Drawing.Size(120, 20)
        Me.TbxMA_AMPHUR.TabIndex = 8
        Me.LabelControl43.Location = New System.Drawing.Point(290, 140)
        Me.LabelControl43.Name = "LabelControl43"
        Me.LabelControl43.Size = New System.Drawing.Size(36, 16)
        Me.LabelControl43.Text = "จังหวัด"
        Me.TbxMA_PROVINCE.EnterMoveNextControl = True
        Me.TbxMA_PROVINCE.Location = New System.Drawing.Point(335, 138)
        Me.TbxMA_PROVINCE.Name = "TbxMA_PROVINCE"
        Me.TbxMA_PROVINCE.Size = New System.Drawing.Size(120, 20)
        Me.TbxMA_PROVINCE.TabIndex = 9
        Me.LabelControl44.Location = New System.Drawing.Point(145, 170)
        Me.LabelControl44.Name = "LabelControl44"
        Me.LabelControl44.Size = New System.Drawing.Size(90, 16)
        Me.LabelControl44.Text = "ลดหย่อนบิดามารดา"
        Me.LabelControl45.Location = New System.Drawing.Point(300, 170)
        Me.LabelControl45.Name = "LabelControl45"
        Me.LabelControl45.Size = New System.Drawing.Size(114, 16)
        Me.LabelControl45.Text = "ประกันสุขภาพบิดามารดา"
        Me.LabelControl46.Location = New System.Drawing.Point(15, 192)
        Me.LabelControl46.Name = "LabelControl46"
        Me.LabelControl46.Size = New System.Drawing.Size(24, 16)
        Me.LabelControl46.Text = "บิดา"
        Me.TbxPIN_FATHER.EnterMoveNextControl = True
        Me.TbxPIN_FATHER.Location = New System.Drawing.Point(145, 190)
        Me.TbxPIN_FATHER.Name = "TbxPIN_FATHER"
        Me.TbxPIN_FATHER.Size = New System.Drawing.Size(130, 20)
        Me.TbxPIN_FATHER.TabIndex = 10
        Me.TbxPIN_FATHER2.EnterMoveNextControl = True
        Me.TbxPIN_FATHER2.Location = New System.Drawing.Point(300, 190)
        Me.TbxPIN_FATHER2.Name = "TbxPIN_FATHER2"
        Me.TbxPIN_FATHER2.Size = New System.Drawing.Size(130, 20)
        Me.TbxPIN_FATHER2.TabIndex = 11
        Me.LabelControl47.Location = New System.Drawing.Point(15, 218)
        Me.LabelControl47.Name = "LabelControl47"
        Me.LabelControl47.Size = New System.Drawing.Size(36, 16)
        Me.LabelControl47.Text = "มารดา"
        Me.TbxPIN_MOTHER.EnterMoveNextControl = True
        Me.TbxPIN_MOTHER.Location = New System.Drawing.Point(145, 216)
        Me.TbxPIN_MOTHER.Name = "TbxPIN_MOTHER"
        Me.TbxPIN_MOTHER.Size = New System.Drawing.Size(130, 20)
        Me.TbxPIN_MOTHER.TabIndex = 12
        Me.TbxPIN_MOTHER2.EnterMoveNextControl = True
        Me.TbxPIN_MOTHER2.Location = New System.Drawing.Point(300, 216)
        Me.TbxPIN_MOTHER2.Name = "TbxPIN_MOTHER2"
        Me.TbxPIN_MOTHER2.Size = New System.Drawing.Size(130, 20)
        Me.TbxPIN_MOTHER2.TabIndex = 13
        Me.LabelControl48.Location = New System.Drawing.Point(15, 244)
        Me.LabelControl48.Name = "LabelControl48"
        Me.LabelControl48.Size = New System.Drawing.Size(54, 16)
        Me.LabelControl48.Text = "บิดาคู่สมรส"
        Me.TbxPIN_FATHER_M.EnterMoveNextControl = True
        Me.TbxPIN_FATHER_M.Location = New System.Drawing.Point(145, 242)
        Me.TbxPIN_FATHER_M.Name = "TbxPIN_FATHER_M"
        Me.TbxPIN_FATHER_M.Size = New System.Drawing.Size(130, 20)
        Me.TbxPIN_FATHER_M.TabIndex = 14
        Me.TbxPIN_FATHER_M2.EnterMoveNextControl = True
        Me.TbxPIN_FATHER_M2.Location = New System.Drawing.Point(300, 242)
        Me.TbxPIN_FATHER_M2.Name = "TbxPIN_FATHER_M2"
        Me.TbxPIN_FATHER_M2.Size = New System.Drawing.Size(130, 20)
        Me.TbxPIN_FATHER_M2.TabIndex = 15
        Me.LabelControl49.Location = New System.Drawing.Point(15, 270)
        Me.LabelControl49.Name = "LabelControl49"
        Me.LabelControl49.Size = New System.Drawing.Size(66, 16)
        Me.LabelControl49.Text = "มารดาคู่สมรส"
        Me.TbxPIN_MOTHER_M.EnterMoveNextControl = True
        Me.TbxPIN_MOTHER_M.Location = New System.Drawing.Point(145, 268)
        Me.TbxPIN_MOTHER_M.Name = "TbxPIN_MOTHER_M"
        Me.TbxPIN_MOTHER_M.Size = New System.Drawing.Size(130, 20)
        Me.TbxPIN_MOTHER_M.TabIndex = 16
        Me.TbxPIN_MOTHER_M2.EnterMoveNextControl = True
        Me.TbxPIN_MOTHER_M2.Location = New System.Drawing.Point(300, 268)
        Me.TbxPIN_MOTHER_M2.Name = "TbxPIN_MOTHER_M2"
        Me.TbxPIN_MOTHER_M2.Size = New System.Drawing.Size(130, 20)
        Me.TbxPIN_MOTHER_M2.TabIndex = 17
        Me.ChkCANCEL_FLAG.Location = New System.Drawing.Point(15, 301)
        Me.ChkCANCEL_FLAG.Name = "ChkCANCEL_FLAG"
        Me.ChkCANCEL_FLAG.Properties.Caption = "ยกเลิกแล้ว"
        Me.ChkCANCEL_FLAG.Size = New System.Drawing.Size(78, 19)
        Me.ChkCANCEL_FLAG.TabIndex = 18
        Me.LabelControl50.Location = New System.Drawing.Point(145, 302)
        Me.LabelControl50.Name = "LabelControl50"
        Me.LabelControl50.Size = New System.Drawing.Size(54, 16)
        Me.LabelControl50.Text = "วันที่ยกเลิก"
        Me.TbxCANCEL_DATE.Location = New System.Drawing.Point(220, 300)
        Me.TbxCANCEL_DATE.Name = "TbxCANCEL_DATE"
        Me.TbxCANCEL_DATE.Properties.Mask.EditMask = "([012][1-9]|[123]0|31)/(0[1-9]|1[012])/[0-9]{4}"
        Me.TbxCANCEL_DATE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxCANCEL_DATE.Properties.Mask.ShowPlaceHolders = False
        Me.TbxCANCEL_DATE.Properties.ReadOnly = True
        Me.TbxCANCEL_DATE.Size = New System.Drawing.Size(80, 20)
        Me.TbxCANCEL_DATE.TabIndex = 19
        '
        'PanelControl5
        '
        Me.PanelControl5.Anchor = CType(System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left, System.Windows.Forms.AnchorStyles)
        Me.PanelControl5.Controls.Add(Me.LabelControl5)
        Me.PanelControl5.Controls.Add(Me.TbxUpdateUser)
        Me.PanelControl5.Controls.Add(Me.LabelControl6)
        Me.PanelControl5.Controls.Add(Me.TbxUpdateTime)
        Me.PanelControl5.Location = New System.Drawing.Point(5, 520)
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
        Me.BtnSave.Location = New System.Drawing.Point(647, 520)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(108, 41)
        Me.BtnSave.TabIndex = 3
        Me.BtnSave.Text = "SAVE"
        Me.BtnClear.Anchor = CType(System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.BtnClear.Location = New System.Drawing.Point(555, 520)
        Me.BtnClear.Name = "BtnClear"
        Me.BtnClear.Size = New System.Drawing.Size(86, 41)
        Me.BtnClear.TabIndex = 4
        Me.BtnClear.Text = "CLEAR"
        '
        'PRP01
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 566)
        Me.Controls.Add(Me.GroupControl1)
        Me.Name = "PRP01"
        Me.Text = "PRP01"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.TbxYEAR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxPNAME.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxNUMBER.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxGCODE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxGNAME.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxGPOSITION.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxTAX_ID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.RdoMSTATUS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RdoMFLAG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxED_CHD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxDONATION.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxND_CHD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxLOAN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxINSUR_I.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxFUND.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxINSUR_M.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxSW_AMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxHEALTH_AMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxSPORT_AMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.TbxM_ID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxM_TAXCODE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RdoM_FNAME.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxM_MNAME.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxM_LNAME.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxM_YEAR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxM_AMPHUR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxM_PROVINCE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxMA_AMPHUR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxMA_PROVINCE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxPIN_FATHER.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxPIN_FATHER2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxPIN_MOTHER.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxPIN_MOTHER2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxPIN_FATHER_M.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxPIN_FATHER_M2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxPIN_MOTHER_M.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxPIN_MOTHER_M2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkCANCEL_FLAG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxCANCEL_DATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        Me.PanelControl5.PerformLayout()
        CType(Me.TbxUpdateUser.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxUpdateTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
