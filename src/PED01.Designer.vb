Partial Class PED01
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.btnViewReport = New DevExpress.XtraEditors.SimpleButton
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.TbxUpdateTime = New DevExpress.XtraEditors.TextEdit
        Me.TbxUpdateUser = New DevExpress.XtraEditors.TextEdit
        Me.BtnDelete = New DevExpress.XtraEditors.SimpleButton
        Me.BtnClear = New DevExpress.XtraEditors.SimpleButton
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl
        Me.LueMC_CODE = New DevExpress.XtraEditors.LookUpEdit
        Me.LabelControl40 = New DevExpress.XtraEditors.LabelControl
        Me.ImageBox1 = New ImageBox
        Me.TbxFundNo = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl39 = New DevExpress.XtraEditors.LabelControl
        Me.BtnCreateFundNo = New DevExpress.XtraEditors.SimpleButton
        Me.RdoSEX = New DevExpress.XtraEditors.RadioGroup
        Me.LueGCODE = New DevExpress.XtraEditors.LookUpEdit
        Me.LueED_CODE = New DevExpress.XtraEditors.LookUpEdit
        Me.TbxEMPLOYEE_BRANCH = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl35 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl34 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl
        Me.TbxFIRST_NAME = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl
        Me.TbxNUMBER = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl
        Me.ChkHEAD_FLAG = New DevExpress.XtraEditors.CheckEdit
        Me.ChkOWN_FLAG = New DevExpress.XtraEditors.CheckEdit
        Me.ChkSW_FLAG = New DevExpress.XtraEditors.CheckEdit
        Me.ChkOFFICE_FLAG = New DevExpress.XtraEditors.CheckEdit
        Me.ChkMB_FLAG = New DevExpress.XtraEditors.CheckEdit
        Me.ChkSALARY_FLAG = New DevExpress.XtraEditors.CheckEdit
        Me.ChkFUND_FLAG = New DevExpress.XtraEditors.CheckEdit
        Me.ChkATM_FLAG = New DevExpress.XtraEditors.CheckEdit
        Me.ChkFOREIGN_FLAG = New DevExpress.XtraEditors.CheckEdit
        Me.TbxDATE_HIRE2 = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl36 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl
        Me.TbxDATE_HIRE1 = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl
        Me.TbxFUND_DATE = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.TbxBIRTHDAY = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl
        Me.CbxCancel = New DevExpress.XtraEditors.CheckEdit
        Me.TbxCancelDate = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl33 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl32 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl29 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl31 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl28 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl37 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl
        Me.TbxENG_NAME = New DevExpress.XtraEditors.TextEdit
        Me.TbxENG_TITLE = New DevExpress.XtraEditors.TextEdit
        Me.TbxGNAME = New DevExpress.XtraEditors.TextEdit
        Me.TbxEMPLOYEE_CLASS = New DevExpress.XtraEditors.TextEdit
        Me.TbxEMPLOYEE_TYPE = New DevExpress.XtraEditors.TextEdit
        Me.TbxENG_AMT = New DevExpress.XtraEditors.TextEdit
        Me.TbxCITIZEN_ID = New DevExpress.XtraEditors.TextEdit
        Me.TbxRELIGION = New DevExpress.XtraEditors.TextEdit
        Me.TbxSW_ID = New DevExpress.XtraEditors.TextEdit
        Me.TbxSALARY = New DevExpress.XtraEditors.TextEdit
        Me.TbxED_BRANCH = New DevExpress.XtraEditors.TextEdit
        Me.TbxED_NAME = New DevExpress.XtraEditors.TextEdit
        Me.TbxTAX_ID = New DevExpress.XtraEditors.TextEdit
        Me.TbxPOS_AMT = New DevExpress.XtraEditors.TextEdit
        Me.TbxATM_AMT = New DevExpress.XtraEditors.TextEdit
        Me.TbxACCT_NO = New DevExpress.XtraEditors.TextEdit
        Me.TbxGPOSITION = New DevExpress.XtraEditors.TextEdit
        Me.TbxADDRESS2 = New DevExpress.XtraEditors.TextEdit
        Me.TbxADDRESS = New DevExpress.XtraEditors.TextEdit
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage
        Me.ReportViewerMini1 = New ReportViewerMini
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.TbxPCODE = New RenvaLin.TextBoxSearchPFRF
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.TbxPNAME = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.sqlconn = New System.Data.SqlClient.SqlConnection
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.TbxUpdateTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxUpdateUser.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.LueMC_CODE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxFundNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RdoSEX.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LueGCODE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LueED_CODE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxEMPLOYEE_BRANCH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxFIRST_NAME.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxNUMBER.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkHEAD_FLAG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkOWN_FLAG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkSW_FLAG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkOFFICE_FLAG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkMB_FLAG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkSALARY_FLAG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkFUND_FLAG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkATM_FLAG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkFOREIGN_FLAG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxDATE_HIRE2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxDATE_HIRE1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxFUND_DATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxBIRTHDAY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CbxCancel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxCancelDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxENG_NAME.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxENG_TITLE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxGNAME.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxEMPLOYEE_CLASS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxEMPLOYEE_TYPE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxENG_AMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxCITIZEN_ID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxRELIGION.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxSW_ID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxSALARY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxED_BRANCH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxED_NAME.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxTAX_ID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxPOS_AMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxATM_AMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxACCT_NO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxGPOSITION.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxADDRESS2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxADDRESS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.TbxPNAME.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("EucrosiaUPC", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.btnViewReport)
        Me.GroupControl1.Controls.Add(Me.PanelControl5)
        Me.GroupControl1.Controls.Add(Me.BtnDelete)
        Me.GroupControl1.Controls.Add(Me.BtnClear)
        Me.GroupControl1.Controls.Add(Me.BtnSave)
        Me.GroupControl1.Controls.Add(Me.XtraTabControl1)
        Me.GroupControl1.Controls.Add(Me.PanelControl2)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(884, 676)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "[PED01]  MASTER DATA EMPLOYEE - แฟ้มประวัติพนักงาน"
        '
        'btnViewReport
        '
        Me.btnViewReport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnViewReport.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnViewReport.Appearance.Options.UseFont = True
        Me.btnViewReport.Location = New System.Drawing.Point(483, 630)
        Me.btnViewReport.Name = "btnViewReport"
        Me.btnViewReport.Size = New System.Drawing.Size(103, 41)
        Me.btnViewReport.TabIndex = 4
        Me.btnViewReport.Text = "View Report"
        '
        'PanelControl5
        '
        Me.PanelControl5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanelControl5.Controls.Add(Me.LabelControl6)
        Me.PanelControl5.Controls.Add(Me.LabelControl5)
        Me.PanelControl5.Controls.Add(Me.TbxUpdateTime)
        Me.PanelControl5.Controls.Add(Me.TbxUpdateUser)
        Me.PanelControl5.Location = New System.Drawing.Point(6, 630)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(458, 41)
        Me.PanelControl5.TabIndex = 12
        Me.PanelControl5.Text = "PanelControl5"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Appearance.Options.UseTextOptions = True
        Me.LabelControl6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelControl6.Location = New System.Drawing.Point(214, 11)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(51, 16)
        Me.LabelControl6.TabIndex = 0
        Me.LabelControl6.Text = "วันที่ เวลา"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Appearance.Options.UseTextOptions = True
        Me.LabelControl5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelControl5.Location = New System.Drawing.Point(14, 11)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(83, 16)
        Me.LabelControl5.TabIndex = 0
        Me.LabelControl5.Text = "แก้ไขล่าสุดโดย"
        '
        'TbxUpdateTime
        '
        Me.TbxUpdateTime.EnterMoveNextControl = True
        Me.TbxUpdateTime.Location = New System.Drawing.Point(267, 9)
        Me.TbxUpdateTime.Name = "TbxUpdateTime"
        Me.TbxUpdateTime.Properties.ReadOnly = True
        Me.TbxUpdateTime.Size = New System.Drawing.Size(172, 20)
        Me.TbxUpdateTime.TabIndex = 1
        '
        'TbxUpdateUser
        '
        Me.TbxUpdateUser.EnterMoveNextControl = True
        Me.TbxUpdateUser.Location = New System.Drawing.Point(103, 9)
        Me.TbxUpdateUser.Name = "TbxUpdateUser"
        Me.TbxUpdateUser.Properties.ReadOnly = True
        Me.TbxUpdateUser.Size = New System.Drawing.Size(105, 20)
        Me.TbxUpdateUser.TabIndex = 1
        '
        'BtnDelete
        '
        Me.BtnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnDelete.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDelete.Appearance.ForeColor = System.Drawing.Color.Maroon
        Me.BtnDelete.Appearance.Options.UseFont = True
        Me.BtnDelete.Appearance.Options.UseForeColor = True
        Me.BtnDelete.Location = New System.Drawing.Point(684, 630)
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.Size = New System.Drawing.Size(81, 41)
        Me.BtnDelete.TabIndex = 6
        Me.BtnDelete.Text = "DELETE"
        Me.BtnDelete.Visible = False
        '
        'BtnClear
        '
        Me.BtnClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnClear.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClear.Appearance.Options.UseFont = True
        Me.BtnClear.Location = New System.Drawing.Point(592, 630)
        Me.BtnClear.Name = "BtnClear"
        Me.BtnClear.Size = New System.Drawing.Size(86, 41)
        Me.BtnClear.TabIndex = 5
        Me.BtnClear.Text = "CLEAR"
        '
        'BtnSave
        '
        Me.BtnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnSave.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSave.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.BtnSave.Appearance.Options.UseFont = True
        Me.BtnSave.Appearance.Options.UseForeColor = True
        Me.BtnSave.Location = New System.Drawing.Point(771, 630)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(108, 41)
        Me.BtnSave.TabIndex = 3
        Me.BtnSave.Text = "SAVE"
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.AppearancePage.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraTabControl1.AppearancePage.Header.Options.UseFont = True
        Me.XtraTabControl1.AppearancePage.Header.Options.UseTextOptions = True
        Me.XtraTabControl1.AppearancePage.Header.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.XtraTabControl1.HeaderAutoFill = DevExpress.Utils.DefaultBoolean.True
        Me.XtraTabControl1.Location = New System.Drawing.Point(6, 86)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(873, 538)
        Me.XtraTabControl1.TabIndex = 1
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2})
        Me.XtraTabControl1.Text = "XtraTabControl1"
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.PanelControl4)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(864, 507)
        Me.XtraTabPage1.Text = "Employee Data"
        '
        'PanelControl4
        '
        Me.PanelControl4.AutoSize = True
        Me.PanelControl4.Controls.Add(Me.LueMC_CODE)
        Me.PanelControl4.Controls.Add(Me.LabelControl40)
        Me.PanelControl4.Controls.Add(Me.ImageBox1)
        Me.PanelControl4.Controls.Add(Me.TbxFundNo)
        Me.PanelControl4.Controls.Add(Me.LabelControl39)
        Me.PanelControl4.Controls.Add(Me.BtnCreateFundNo)
        Me.PanelControl4.Controls.Add(Me.RdoSEX)
        Me.PanelControl4.Controls.Add(Me.LueGCODE)
        Me.PanelControl4.Controls.Add(Me.LueED_CODE)
        Me.PanelControl4.Controls.Add(Me.TbxEMPLOYEE_BRANCH)
        Me.PanelControl4.Controls.Add(Me.LabelControl19)
        Me.PanelControl4.Controls.Add(Me.LabelControl16)
        Me.PanelControl4.Controls.Add(Me.LabelControl35)
        Me.PanelControl4.Controls.Add(Me.LabelControl34)
        Me.PanelControl4.Controls.Add(Me.LabelControl11)
        Me.PanelControl4.Controls.Add(Me.TbxFIRST_NAME)
        Me.PanelControl4.Controls.Add(Me.LabelControl12)
        Me.PanelControl4.Controls.Add(Me.TbxNUMBER)
        Me.PanelControl4.Controls.Add(Me.LabelControl10)
        Me.PanelControl4.Controls.Add(Me.ChkHEAD_FLAG)
        Me.PanelControl4.Controls.Add(Me.ChkOWN_FLAG)
        Me.PanelControl4.Controls.Add(Me.ChkSW_FLAG)
        Me.PanelControl4.Controls.Add(Me.ChkOFFICE_FLAG)
        Me.PanelControl4.Controls.Add(Me.ChkMB_FLAG)
        Me.PanelControl4.Controls.Add(Me.ChkSALARY_FLAG)
        Me.PanelControl4.Controls.Add(Me.ChkFUND_FLAG)
        Me.PanelControl4.Controls.Add(Me.ChkATM_FLAG)
        Me.PanelControl4.Controls.Add(Me.ChkFOREIGN_FLAG)
        Me.PanelControl4.Controls.Add(Me.TbxDATE_HIRE2)
        Me.PanelControl4.Controls.Add(Me.LabelControl36)
        Me.PanelControl4.Controls.Add(Me.LabelControl14)
        Me.PanelControl4.Controls.Add(Me.TbxDATE_HIRE1)
        Me.PanelControl4.Controls.Add(Me.LabelControl13)
        Me.PanelControl4.Controls.Add(Me.TbxFUND_DATE)
        Me.PanelControl4.Controls.Add(Me.LabelControl1)
        Me.PanelControl4.Controls.Add(Me.TbxBIRTHDAY)
        Me.PanelControl4.Controls.Add(Me.LabelControl15)
        Me.PanelControl4.Controls.Add(Me.CbxCancel)
        Me.PanelControl4.Controls.Add(Me.TbxCancelDate)
        Me.PanelControl4.Controls.Add(Me.LabelControl8)
        Me.PanelControl4.Controls.Add(Me.LabelControl4)
        Me.PanelControl4.Controls.Add(Me.LabelControl3)
        Me.PanelControl4.Controls.Add(Me.LabelControl18)
        Me.PanelControl4.Controls.Add(Me.LabelControl33)
        Me.PanelControl4.Controls.Add(Me.LabelControl32)
        Me.PanelControl4.Controls.Add(Me.LabelControl23)
        Me.PanelControl4.Controls.Add(Me.LabelControl29)
        Me.PanelControl4.Controls.Add(Me.LabelControl26)
        Me.PanelControl4.Controls.Add(Me.LabelControl31)
        Me.PanelControl4.Controls.Add(Me.LabelControl28)
        Me.PanelControl4.Controls.Add(Me.LabelControl25)
        Me.PanelControl4.Controls.Add(Me.LabelControl30)
        Me.PanelControl4.Controls.Add(Me.LabelControl37)
        Me.PanelControl4.Controls.Add(Me.LabelControl27)
        Me.PanelControl4.Controls.Add(Me.LabelControl24)
        Me.PanelControl4.Controls.Add(Me.LabelControl22)
        Me.PanelControl4.Controls.Add(Me.LabelControl21)
        Me.PanelControl4.Controls.Add(Me.LabelControl17)
        Me.PanelControl4.Controls.Add(Me.LabelControl9)
        Me.PanelControl4.Controls.Add(Me.LabelControl20)
        Me.PanelControl4.Controls.Add(Me.TbxENG_NAME)
        Me.PanelControl4.Controls.Add(Me.TbxENG_TITLE)
        Me.PanelControl4.Controls.Add(Me.TbxGNAME)
        Me.PanelControl4.Controls.Add(Me.TbxEMPLOYEE_CLASS)
        Me.PanelControl4.Controls.Add(Me.TbxEMPLOYEE_TYPE)
        Me.PanelControl4.Controls.Add(Me.TbxENG_AMT)
        Me.PanelControl4.Controls.Add(Me.TbxCITIZEN_ID)
        Me.PanelControl4.Controls.Add(Me.TbxRELIGION)
        Me.PanelControl4.Controls.Add(Me.TbxSW_ID)
        Me.PanelControl4.Controls.Add(Me.TbxSALARY)
        Me.PanelControl4.Controls.Add(Me.TbxED_BRANCH)
        Me.PanelControl4.Controls.Add(Me.TbxED_NAME)
        Me.PanelControl4.Controls.Add(Me.TbxTAX_ID)
        Me.PanelControl4.Controls.Add(Me.TbxPOS_AMT)
        Me.PanelControl4.Controls.Add(Me.TbxATM_AMT)
        Me.PanelControl4.Controls.Add(Me.TbxACCT_NO)
        Me.PanelControl4.Controls.Add(Me.TbxGPOSITION)
        Me.PanelControl4.Controls.Add(Me.TbxADDRESS2)
        Me.PanelControl4.Controls.Add(Me.TbxADDRESS)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl4.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(864, 507)
        Me.PanelControl4.TabIndex = 1
        Me.PanelControl4.Text = "PanelControl4"
        '
        'LueMC_CODE
        '
        Me.LueMC_CODE.EnterMoveNextControl = True
        Me.LueMC_CODE.Location = New System.Drawing.Point(542, 347)
        Me.LueMC_CODE.Name = "LueMC_CODE"
        Me.LueMC_CODE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LueMC_CODE.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("MC_CODE", "รหัสเครื่องจักร", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("MC_NAME", "ชื่อเครื่องจักร", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None)})
        Me.LueMC_CODE.Properties.DisplayMember = "MC_CODE"
        Me.LueMC_CODE.Properties.NullText = ""
        Me.LueMC_CODE.Properties.PopupWidth = 280
        Me.LueMC_CODE.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.LueMC_CODE.Properties.ValueMember = "MC_CODE"
        Me.LueMC_CODE.Size = New System.Drawing.Size(100, 20)
        Me.LueMC_CODE.TabIndex = 109
        '
        'LabelControl40
        '
        Me.LabelControl40.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl40.Appearance.Options.UseFont = True
        Me.LabelControl40.Location = New System.Drawing.Point(461, 349)
        Me.LabelControl40.Name = "LabelControl40"
        Me.LabelControl40.Size = New System.Drawing.Size(75, 16)
        Me.LabelControl40.TabIndex = 108
        Me.LabelControl40.Text = "รหัสเครื่องจักร"
        '
        'ImageBox1
        '
        Me.ImageBox1.Image = Nothing
        Me.ImageBox1.ImageFormat = System.Drawing.Imaging.ImageFormat.Png
        Me.ImageBox1.LimitImageSize = New System.Drawing.Size(0, 0)
        Me.ImageBox1.Location = New System.Drawing.Point(653, 10)
        Me.ImageBox1.Name = "ImageBox1"
        Me.ImageBox1.Size = New System.Drawing.Size(201, 227)
        Me.ImageBox1.TabIndex = 107
        '
        'TbxFundNo
        '
        Me.TbxFundNo.EnterMoveNextControl = True
        Me.TbxFundNo.Location = New System.Drawing.Point(603, 470)
        Me.TbxFundNo.Name = "TbxFundNo"
        Me.TbxFundNo.Size = New System.Drawing.Size(66, 20)
        Me.TbxFundNo.TabIndex = 36
        '
        'LabelControl39
        '
        Me.LabelControl39.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl39.Appearance.Options.UseFont = True
        Me.LabelControl39.Location = New System.Drawing.Point(544, 472)
        Me.LabelControl39.Name = "LabelControl39"
        Me.LabelControl39.Size = New System.Drawing.Size(53, 16)
        Me.LabelControl39.TabIndex = 106
        Me.LabelControl39.Text = "FUND-NO"
        '
        'BtnCreateFundNo
        '
        Me.BtnCreateFundNo.Location = New System.Drawing.Point(677, 469)
        Me.BtnCreateFundNo.Name = "BtnCreateFundNo"
        Me.BtnCreateFundNo.Size = New System.Drawing.Size(99, 23)
        Me.BtnCreateFundNo.TabIndex = 37
        Me.BtnCreateFundNo.Text = "นำเข้ากองทุน"
        '
        'RdoSEX
        '
        Me.RdoSEX.Location = New System.Drawing.Point(360, 86)
        Me.RdoSEX.Name = "RdoSEX"
        Me.RdoSEX.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.RdoSEX.Properties.Appearance.Options.UseBackColor = True
        Me.RdoSEX.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RdoSEX.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "ชาย"), New DevExpress.XtraEditors.Controls.RadioGroupItem("*", "หญิง")})
        Me.RdoSEX.Size = New System.Drawing.Size(95, 24)
        Me.RdoSEX.TabIndex = 5
        '
        'LueGCODE
        '
        Me.LueGCODE.EnterMoveNextControl = True
        Me.LueGCODE.Location = New System.Drawing.Point(159, 243)
        Me.LueGCODE.Name = "LueGCODE"
        Me.LueGCODE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LueGCODE.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("GCODE", "รหัสหน่วยงาน", 40), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("GPOSITION", "ตำแหน่ง", 80), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("GNAME", "ชื่อหน่วย", 160)})
        Me.LueGCODE.Properties.DisplayMember = "GCODE"
        Me.LueGCODE.Properties.NullText = ""
        Me.LueGCODE.Properties.PopupWidth = 280
        Me.LueGCODE.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.LueGCODE.Properties.ValueMember = "GCODE"
        Me.LueGCODE.Size = New System.Drawing.Size(100, 20)
        Me.LueGCODE.TabIndex = 15
        '
        'LueED_CODE
        '
        Me.LueED_CODE.EnterMoveNextControl = True
        Me.LueED_CODE.Location = New System.Drawing.Point(160, 191)
        Me.LueED_CODE.Name = "LueED_CODE"
        Me.LueED_CODE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LueED_CODE.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ED_CODE", "การศึกษา", 40), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ED_NAME", "วุฒิ", 80), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("BRANCH", "สาขา", 80)})
        Me.LueED_CODE.Properties.DisplayMember = "ED_CODE"
        Me.LueED_CODE.Properties.NullText = ""
        Me.LueED_CODE.Properties.PopupWidth = 200
        Me.LueED_CODE.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.LueED_CODE.Properties.ValueMember = "ED_CODE"
        Me.LueED_CODE.Size = New System.Drawing.Size(100, 20)
        Me.LueED_CODE.TabIndex = 12
        '
        'TbxEMPLOYEE_BRANCH
        '
        Me.TbxEMPLOYEE_BRANCH.EditValue = "0"
        Me.TbxEMPLOYEE_BRANCH.EnterMoveNextControl = True
        Me.TbxEMPLOYEE_BRANCH.Location = New System.Drawing.Point(471, 321)
        Me.TbxEMPLOYEE_BRANCH.Name = "TbxEMPLOYEE_BRANCH"
        Me.TbxEMPLOYEE_BRANCH.Properties.Mask.EditMask = "[0-2]"
        Me.TbxEMPLOYEE_BRANCH.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxEMPLOYEE_BRANCH.Size = New System.Drawing.Size(36, 20)
        Me.TbxEMPLOYEE_BRANCH.TabIndex = 24
        Me.TbxEMPLOYEE_BRANCH.Visible = False
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl19.Appearance.Options.UseFont = True
        Me.LabelControl19.Location = New System.Drawing.Point(201, 349)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(187, 16)
        Me.LabelControl19.TabIndex = 22
        Me.LabelControl19.Text = "(1=โรงงาน, 2=ฝ่ายขาย,3=admin)"
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl16.Appearance.Options.UseFont = True
        Me.LabelControl16.Location = New System.Drawing.Point(201, 323)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(186, 16)
        Me.LabelControl16.TabIndex = 22
        Me.LabelControl16.Text = "(1=ชั่วคราว, 2=ทดลอง, 3=ประจำ)"
        '
        'LabelControl35
        '
        Me.LabelControl35.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl35.Appearance.Options.UseFont = True
        Me.LabelControl35.Location = New System.Drawing.Point(517, 323)
        Me.LabelControl35.Name = "LabelControl35"
        Me.LabelControl35.Size = New System.Drawing.Size(259, 16)
        Me.LabelControl35.TabIndex = 22
        Me.LabelControl35.Text = "(0=HEAD OFFICE, 1=BRANCH1, 2=BRANCH2)"
        Me.LabelControl35.Visible = False
        '
        'LabelControl34
        '
        Me.LabelControl34.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl34.Appearance.Options.UseFont = True
        Me.LabelControl34.Location = New System.Drawing.Point(415, 323)
        Me.LabelControl34.Name = "LabelControl34"
        Me.LabelControl34.Size = New System.Drawing.Size(50, 16)
        Me.LabelControl34.TabIndex = 21
        Me.LabelControl34.Text = "สำนักงาน"
        Me.LabelControl34.Visible = False
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Location = New System.Drawing.Point(82, 245)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(72, 16)
        Me.LabelControl11.TabIndex = 19
        Me.LabelControl11.Text = "รหัสหน่วยงาน"
        '
        'TbxFIRST_NAME
        '
        Me.TbxFIRST_NAME.EnterMoveNextControl = True
        Me.TbxFIRST_NAME.Location = New System.Drawing.Point(360, 61)
        Me.TbxFIRST_NAME.Name = "TbxFIRST_NAME"
        Me.TbxFIRST_NAME.Size = New System.Drawing.Size(36, 20)
        Me.TbxFIRST_NAME.TabIndex = 3
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Location = New System.Drawing.Point(287, 63)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(68, 16)
        Me.LabelControl12.TabIndex = 17
        Me.LabelControl12.Text = "อักษรนำหน้า"
        '
        'TbxNUMBER
        '
        Me.TbxNUMBER.EnterMoveNextControl = True
        Me.TbxNUMBER.Location = New System.Drawing.Point(160, 61)
        Me.TbxNUMBER.Name = "TbxNUMBER"
        Me.TbxNUMBER.Size = New System.Drawing.Size(99, 20)
        Me.TbxNUMBER.TabIndex = 2
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Location = New System.Drawing.Point(112, 63)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(42, 16)
        Me.LabelControl10.TabIndex = 16
        Me.LabelControl10.Text = "เลขบัตร"
        '
        'ChkHEAD_FLAG
        '
        Me.ChkHEAD_FLAG.Location = New System.Drawing.Point(158, 423)
        Me.ChkHEAD_FLAG.Name = "ChkHEAD_FLAG"
        Me.ChkHEAD_FLAG.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkHEAD_FLAG.Properties.Appearance.Options.UseFont = True
        Me.ChkHEAD_FLAG.Properties.Caption = "เป็นหัวหน้า"
        Me.ChkHEAD_FLAG.Size = New System.Drawing.Size(116, 19)
        Me.ChkHEAD_FLAG.TabIndex = 30
        '
        'ChkOWN_FLAG
        '
        Me.ChkOWN_FLAG.Location = New System.Drawing.Point(158, 373)
        Me.ChkOWN_FLAG.Name = "ChkOWN_FLAG"
        Me.ChkOWN_FLAG.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkOWN_FLAG.Properties.Appearance.Options.UseFont = True
        Me.ChkOWN_FLAG.Properties.Caption = "เป็นเจ้าของ"
        Me.ChkOWN_FLAG.Size = New System.Drawing.Size(116, 19)
        Me.ChkOWN_FLAG.TabIndex = 26
        '
        'ChkSW_FLAG
        '
        Me.ChkSW_FLAG.Location = New System.Drawing.Point(158, 470)
        Me.ChkSW_FLAG.Name = "ChkSW_FLAG"
        Me.ChkSW_FLAG.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkSW_FLAG.Properties.Appearance.Options.UseFont = True
        Me.ChkSW_FLAG.Properties.Caption = "เสียเงินประกันสังคม"
        Me.ChkSW_FLAG.Size = New System.Drawing.Size(116, 19)
        Me.ChkSW_FLAG.TabIndex = 34
        '
        'ChkOFFICE_FLAG
        '
        Me.ChkOFFICE_FLAG.Location = New System.Drawing.Point(358, 398)
        Me.ChkOFFICE_FLAG.Name = "ChkOFFICE_FLAG"
        Me.ChkOFFICE_FLAG.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkOFFICE_FLAG.Properties.Appearance.Options.UseFont = True
        Me.ChkOFFICE_FLAG.Properties.Caption = "เป็นพนักงาน Office"
        Me.ChkOFFICE_FLAG.Size = New System.Drawing.Size(116, 19)
        Me.ChkOFFICE_FLAG.TabIndex = 29
        '
        'ChkMB_FLAG
        '
        Me.ChkMB_FLAG.Location = New System.Drawing.Point(158, 448)
        Me.ChkMB_FLAG.Name = "ChkMB_FLAG"
        Me.ChkMB_FLAG.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkMB_FLAG.Properties.Appearance.Options.UseFont = True
        Me.ChkMB_FLAG.Properties.Caption = "มีเบี้ยขยัน"
        Me.ChkMB_FLAG.Size = New System.Drawing.Size(116, 19)
        Me.ChkMB_FLAG.TabIndex = 32
        '
        'ChkSALARY_FLAG
        '
        Me.ChkSALARY_FLAG.Location = New System.Drawing.Point(158, 398)
        Me.ChkSALARY_FLAG.Name = "ChkSALARY_FLAG"
        Me.ChkSALARY_FLAG.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkSALARY_FLAG.Properties.Appearance.Options.UseFont = True
        Me.ChkSALARY_FLAG.Properties.Caption = "เป็นพนง.กินเงินเดือนแล้ว"
        Me.ChkSALARY_FLAG.Size = New System.Drawing.Size(151, 19)
        Me.ChkSALARY_FLAG.TabIndex = 28
        '
        'ChkFUND_FLAG
        '
        Me.ChkFUND_FLAG.Location = New System.Drawing.Point(358, 448)
        Me.ChkFUND_FLAG.Name = "ChkFUND_FLAG"
        Me.ChkFUND_FLAG.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkFUND_FLAG.Properties.Appearance.Options.UseFont = True
        Me.ChkFUND_FLAG.Properties.Caption = "เข้ากองทุนเงินสะสม"
        Me.ChkFUND_FLAG.Size = New System.Drawing.Size(123, 19)
        Me.ChkFUND_FLAG.TabIndex = 33
        '
        'ChkATM_FLAG
        '
        Me.ChkATM_FLAG.Location = New System.Drawing.Point(358, 423)
        Me.ChkATM_FLAG.Name = "ChkATM_FLAG"
        Me.ChkATM_FLAG.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkATM_FLAG.Properties.Appearance.Options.UseFont = True
        Me.ChkATM_FLAG.Properties.Caption = "เงินเข้า ATM"
        Me.ChkATM_FLAG.Size = New System.Drawing.Size(116, 19)
        Me.ChkATM_FLAG.TabIndex = 31
        '
        'ChkFOREIGN_FLAG
        '
        Me.ChkFOREIGN_FLAG.Location = New System.Drawing.Point(358, 373)
        Me.ChkFOREIGN_FLAG.Name = "ChkFOREIGN_FLAG"
        Me.ChkFOREIGN_FLAG.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkFOREIGN_FLAG.Properties.Appearance.Options.UseFont = True
        Me.ChkFOREIGN_FLAG.Properties.Caption = "เป็นชาวต่างชาติ"
        Me.ChkFOREIGN_FLAG.Size = New System.Drawing.Size(116, 19)
        Me.ChkFOREIGN_FLAG.TabIndex = 27
        '
        'TbxDATE_HIRE2
        '
        Me.TbxDATE_HIRE2.EnterMoveNextControl = True
        Me.TbxDATE_HIRE2.Location = New System.Drawing.Point(360, 217)
        Me.TbxDATE_HIRE2.Name = "TbxDATE_HIRE2"
        Me.TbxDATE_HIRE2.Properties.Mask.EditMask = "([012][1-9]|[123]0|31)/(0[1-9]|1[012])/[0-9]{4}"
        Me.TbxDATE_HIRE2.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxDATE_HIRE2.Properties.Mask.ShowPlaceHolders = False
        Me.TbxDATE_HIRE2.Size = New System.Drawing.Size(100, 20)
        Me.TbxDATE_HIRE2.TabIndex = 14
        '
        'LabelControl36
        '
        Me.LabelControl36.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl36.Appearance.Options.UseFont = True
        Me.LabelControl36.Appearance.Options.UseTextOptions = True
        Me.LabelControl36.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelControl36.Location = New System.Drawing.Point(509, 193)
        Me.LabelControl36.Name = "LabelControl36"
        Me.LabelControl36.Size = New System.Drawing.Size(28, 16)
        Me.LabelControl36.TabIndex = 11
        Me.LabelControl36.Text = "สาขา"
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.Appearance.Options.UseTextOptions = True
        Me.LabelControl14.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelControl14.Location = New System.Drawing.Point(313, 219)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(41, 16)
        Me.LabelControl14.TabIndex = 11
        Me.LabelControl14.Text = "วันบรรจุ"
        '
        'TbxDATE_HIRE1
        '
        Me.TbxDATE_HIRE1.EnterMoveNextControl = True
        Me.TbxDATE_HIRE1.Location = New System.Drawing.Point(160, 217)
        Me.TbxDATE_HIRE1.Name = "TbxDATE_HIRE1"
        Me.TbxDATE_HIRE1.Properties.Mask.EditMask = "([012][1-9]|[123]0|31)/(0[1-9]|1[012])/[0-9]{4}"
        Me.TbxDATE_HIRE1.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxDATE_HIRE1.Properties.Mask.ShowPlaceHolders = False
        Me.TbxDATE_HIRE1.Size = New System.Drawing.Size(99, 20)
        Me.TbxDATE_HIRE1.TabIndex = 13
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.Appearance.Options.UseTextOptions = True
        Me.LabelControl13.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelControl13.Location = New System.Drawing.Point(113, 219)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(41, 16)
        Me.LabelControl13.TabIndex = 11
        Me.LabelControl13.Text = "วันที่เข้า"
        '
        'TbxFUND_DATE
        '
        Me.TbxFUND_DATE.EnterMoveNextControl = True
        Me.TbxFUND_DATE.Location = New System.Drawing.Point(442, 470)
        Me.TbxFUND_DATE.Name = "TbxFUND_DATE"
        Me.TbxFUND_DATE.Properties.Mask.EditMask = "([012][1-9]|[123]0|31)/(0[1-9]|1[012])/[0-9]{4}"
        Me.TbxFUND_DATE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxFUND_DATE.Properties.Mask.ShowPlaceHolders = False
        Me.TbxFUND_DATE.Size = New System.Drawing.Size(95, 20)
        Me.TbxFUND_DATE.TabIndex = 35
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelControl1.Location = New System.Drawing.Point(356, 472)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(80, 16)
        Me.LabelControl1.TabIndex = 11
        Me.LabelControl1.Text = "วันที่เข้ากองทุน"
        '
        'TbxBIRTHDAY
        '
        Me.TbxBIRTHDAY.EnterMoveNextControl = True
        Me.TbxBIRTHDAY.Location = New System.Drawing.Point(160, 87)
        Me.TbxBIRTHDAY.Name = "TbxBIRTHDAY"
        Me.TbxBIRTHDAY.Properties.Mask.EditMask = "([012][1-9]|[123]0|31)/(0[1-9]|1[012])/[0-9]{4}"
        Me.TbxBIRTHDAY.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxBIRTHDAY.Properties.Mask.ShowPlaceHolders = False
        Me.TbxBIRTHDAY.Size = New System.Drawing.Size(99, 20)
        Me.TbxBIRTHDAY.TabIndex = 4
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl15.Appearance.Options.UseFont = True
        Me.LabelControl15.Appearance.Options.UseTextOptions = True
        Me.LabelControl15.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelControl15.Location = New System.Drawing.Point(100, 89)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(54, 16)
        Me.LabelControl15.TabIndex = 11
        Me.LabelControl15.Text = "เกิด(ค.ศ.)"
        '
        'CbxCancel
        '
        Me.CbxCancel.Location = New System.Drawing.Point(158, 8)
        Me.CbxCancel.Name = "CbxCancel"
        Me.CbxCancel.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CbxCancel.Properties.Appearance.Options.UseFont = True
        Me.CbxCancel.Properties.Caption = "ออกแล้ว"
        Me.CbxCancel.Size = New System.Drawing.Size(80, 21)
        Me.CbxCancel.TabIndex = 4
        '
        'TbxCancelDate
        '
        Me.TbxCancelDate.EnterMoveNextControl = True
        Me.TbxCancelDate.Location = New System.Drawing.Point(360, 9)
        Me.TbxCancelDate.Name = "TbxCancelDate"
        Me.TbxCancelDate.Properties.Mask.EditMask = "([012][1-9]|[123]0|31)/(0[1-9]|1[012])/[0-9]{4}"
        Me.TbxCancelDate.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxCancelDate.Properties.Mask.ShowPlaceHolders = False
        Me.TbxCancelDate.Size = New System.Drawing.Size(88, 20)
        Me.TbxCancelDate.TabIndex = 5
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Appearance.Options.UseTextOptions = True
        Me.LabelControl8.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelControl8.Location = New System.Drawing.Point(307, 11)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(47, 16)
        Me.LabelControl8.TabIndex = 10
        Me.LabelControl8.Text = "วันที่ออก"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(293, 37)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(61, 16)
        Me.LabelControl4.TabIndex = 9
        Me.LabelControl4.Text = "ENG-NAME"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(93, 37)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(61, 16)
        Me.LabelControl3.TabIndex = 9
        Me.LabelControl3.Text = "ENG-TITLE"
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl18.Appearance.Options.UseFont = True
        Me.LabelControl18.Location = New System.Drawing.Point(486, 245)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(46, 16)
        Me.LabelControl18.TabIndex = 9
        Me.LabelControl18.Text = "ชื่อหน่วย"
        '
        'LabelControl33
        '
        Me.LabelControl33.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl33.Appearance.Options.UseFont = True
        Me.LabelControl33.Location = New System.Drawing.Point(51, 323)
        Me.LabelControl33.Name = "LabelControl33"
        Me.LabelControl33.Size = New System.Drawing.Size(103, 16)
        Me.LabelControl33.TabIndex = 9
        Me.LabelControl33.Text = "EMPLOYEE-CLASS"
        '
        'LabelControl32
        '
        Me.LabelControl32.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl32.Appearance.Options.UseFont = True
        Me.LabelControl32.Location = New System.Drawing.Point(60, 349)
        Me.LabelControl32.Name = "LabelControl32"
        Me.LabelControl32.Size = New System.Drawing.Size(94, 16)
        Me.LabelControl32.TabIndex = 9
        Me.LabelControl32.Text = "EMPLOYEE-TYPE"
        '
        'LabelControl23
        '
        Me.LabelControl23.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl23.Appearance.Options.UseFont = True
        Me.LabelControl23.Location = New System.Drawing.Point(300, 297)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(54, 16)
        Me.LabelControl23.TabIndex = 9
        Me.LabelControl23.Text = "ENG-AMT"
        '
        'LabelControl29
        '
        Me.LabelControl29.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl29.Appearance.Options.UseFont = True
        Me.LabelControl29.Location = New System.Drawing.Point(102, 193)
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Size = New System.Drawing.Size(52, 16)
        Me.LabelControl29.TabIndex = 9
        Me.LabelControl29.Text = "การศึกษา"
        '
        'LabelControl26
        '
        Me.LabelControl26.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl26.Appearance.Options.UseFont = True
        Me.LabelControl26.Location = New System.Drawing.Point(82, 115)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(72, 16)
        Me.LabelControl26.TabIndex = 9
        Me.LabelControl26.Text = "บัตรประชาชน"
        '
        'LabelControl31
        '
        Me.LabelControl31.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl31.Appearance.Options.UseFont = True
        Me.LabelControl31.Location = New System.Drawing.Point(501, 89)
        Me.LabelControl31.Name = "LabelControl31"
        Me.LabelControl31.Size = New System.Drawing.Size(36, 16)
        Me.LabelControl31.TabIndex = 9
        Me.LabelControl31.Text = "ศาสนา"
        '
        'LabelControl28
        '
        Me.LabelControl28.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl28.Appearance.Options.UseFont = True
        Me.LabelControl28.Location = New System.Drawing.Point(471, 115)
        Me.LabelControl28.Name = "LabelControl28"
        Me.LabelControl28.Size = New System.Drawing.Size(66, 16)
        Me.LabelControl28.TabIndex = 9
        Me.LabelControl28.Text = "ประกันสังคม"
        '
        'LabelControl25
        '
        Me.LabelControl25.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl25.Appearance.Options.UseFont = True
        Me.LabelControl25.Location = New System.Drawing.Point(492, 297)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(45, 16)
        Me.LabelControl25.TabIndex = 9
        Me.LabelControl25.Text = "SALARY"
        '
        'LabelControl30
        '
        Me.LabelControl30.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl30.Appearance.Options.UseFont = True
        Me.LabelControl30.Location = New System.Drawing.Point(338, 193)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(17, 16)
        Me.LabelControl30.TabIndex = 9
        Me.LabelControl30.Text = "วุฒิ"
        '
        'LabelControl37
        '
        Me.LabelControl37.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl37.Appearance.Options.UseFont = True
        Me.LabelControl37.Location = New System.Drawing.Point(333, 89)
        Me.LabelControl37.Name = "LabelControl37"
        Me.LabelControl37.Size = New System.Drawing.Size(21, 16)
        Me.LabelControl37.TabIndex = 9
        Me.LabelControl37.Text = "เพศ"
        '
        'LabelControl27
        '
        Me.LabelControl27.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl27.Appearance.Options.UseFont = True
        Me.LabelControl27.Location = New System.Drawing.Point(308, 115)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(46, 16)
        Me.LabelControl27.TabIndex = 9
        Me.LabelControl27.Text = "บัตรภาษี"
        '
        'LabelControl24
        '
        Me.LabelControl24.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl24.Appearance.Options.UseFont = True
        Me.LabelControl24.Location = New System.Drawing.Point(99, 297)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(55, 16)
        Me.LabelControl24.TabIndex = 9
        Me.LabelControl24.Text = "POS-AMT"
        '
        'LabelControl22
        '
        Me.LabelControl22.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl22.Appearance.Options.UseFont = True
        Me.LabelControl22.Location = New System.Drawing.Point(297, 271)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(57, 16)
        Me.LabelControl22.TabIndex = 9
        Me.LabelControl22.Text = "ATM-AMT"
        '
        'LabelControl21
        '
        Me.LabelControl21.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl21.Appearance.Options.UseFont = True
        Me.LabelControl21.Location = New System.Drawing.Point(100, 271)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(54, 16)
        Me.LabelControl21.TabIndex = 9
        Me.LabelControl21.Text = "ACCT-NO"
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.Location = New System.Drawing.Point(310, 245)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(44, 16)
        Me.LabelControl17.TabIndex = 9
        Me.LabelControl17.Text = "ตำแหน่ง"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Location = New System.Drawing.Point(91, 167)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(63, 16)
        Me.LabelControl9.TabIndex = 9
        Me.LabelControl9.Text = "ที่อยู่ปัจจุบัน"
        '
        'LabelControl20
        '
        Me.LabelControl20.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl20.Appearance.Options.UseFont = True
        Me.LabelControl20.Location = New System.Drawing.Point(106, 141)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(48, 16)
        Me.LabelControl20.TabIndex = 9
        Me.LabelControl20.Text = "ภูมิลำเนา"
        '
        'TbxENG_NAME
        '
        Me.TbxENG_NAME.EnterMoveNextControl = True
        Me.TbxENG_NAME.Location = New System.Drawing.Point(360, 35)
        Me.TbxENG_NAME.Name = "TbxENG_NAME"
        Me.TbxENG_NAME.Size = New System.Drawing.Size(282, 20)
        Me.TbxENG_NAME.TabIndex = 1
        '
        'TbxENG_TITLE
        '
        Me.TbxENG_TITLE.EnterMoveNextControl = True
        Me.TbxENG_TITLE.Location = New System.Drawing.Point(160, 35)
        Me.TbxENG_TITLE.Name = "TbxENG_TITLE"
        Me.TbxENG_TITLE.Size = New System.Drawing.Size(99, 20)
        Me.TbxENG_TITLE.TabIndex = 0
        '
        'TbxGNAME
        '
        Me.TbxGNAME.EnterMoveNextControl = True
        Me.TbxGNAME.Location = New System.Drawing.Point(543, 243)
        Me.TbxGNAME.Name = "TbxGNAME"
        Me.TbxGNAME.Properties.ReadOnly = True
        Me.TbxGNAME.Size = New System.Drawing.Size(203, 20)
        Me.TbxGNAME.TabIndex = 17
        Me.TbxGNAME.TabStop = False
        '
        'TbxEMPLOYEE_CLASS
        '
        Me.TbxEMPLOYEE_CLASS.EnterMoveNextControl = True
        Me.TbxEMPLOYEE_CLASS.Location = New System.Drawing.Point(160, 321)
        Me.TbxEMPLOYEE_CLASS.Name = "TbxEMPLOYEE_CLASS"
        Me.TbxEMPLOYEE_CLASS.Properties.Mask.EditMask = "[1-3]"
        Me.TbxEMPLOYEE_CLASS.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxEMPLOYEE_CLASS.Size = New System.Drawing.Size(35, 20)
        Me.TbxEMPLOYEE_CLASS.TabIndex = 23
        '
        'TbxEMPLOYEE_TYPE
        '
        Me.TbxEMPLOYEE_TYPE.EnterMoveNextControl = True
        Me.TbxEMPLOYEE_TYPE.Location = New System.Drawing.Point(160, 347)
        Me.TbxEMPLOYEE_TYPE.Name = "TbxEMPLOYEE_TYPE"
        Me.TbxEMPLOYEE_TYPE.Properties.Mask.EditMask = "[1-5]"
        Me.TbxEMPLOYEE_TYPE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxEMPLOYEE_TYPE.Size = New System.Drawing.Size(35, 20)
        Me.TbxEMPLOYEE_TYPE.TabIndex = 25
        '
        'TbxENG_AMT
        '
        Me.TbxENG_AMT.EnterMoveNextControl = True
        Me.TbxENG_AMT.Location = New System.Drawing.Point(360, 295)
        Me.TbxENG_AMT.Name = "TbxENG_AMT"
        Me.TbxENG_AMT.Size = New System.Drawing.Size(99, 20)
        Me.TbxENG_AMT.TabIndex = 21
        '
        'TbxCITIZEN_ID
        '
        Me.TbxCITIZEN_ID.EditValue = ""
        Me.TbxCITIZEN_ID.EnterMoveNextControl = True
        Me.TbxCITIZEN_ID.Location = New System.Drawing.Point(160, 113)
        Me.TbxCITIZEN_ID.Name = "TbxCITIZEN_ID"
        Me.TbxCITIZEN_ID.Size = New System.Drawing.Size(99, 20)
        Me.TbxCITIZEN_ID.TabIndex = 7
        '
        'TbxRELIGION
        '
        Me.TbxRELIGION.EnterMoveNextControl = True
        Me.TbxRELIGION.Location = New System.Drawing.Point(543, 87)
        Me.TbxRELIGION.Name = "TbxRELIGION"
        Me.TbxRELIGION.Size = New System.Drawing.Size(99, 20)
        Me.TbxRELIGION.TabIndex = 6
        '
        'TbxSW_ID
        '
        Me.TbxSW_ID.EnterMoveNextControl = True
        Me.TbxSW_ID.Location = New System.Drawing.Point(543, 113)
        Me.TbxSW_ID.Name = "TbxSW_ID"
        Me.TbxSW_ID.Size = New System.Drawing.Size(99, 20)
        Me.TbxSW_ID.TabIndex = 9
        '
        'TbxSALARY
        '
        Me.TbxSALARY.EnterMoveNextControl = True
        Me.TbxSALARY.Location = New System.Drawing.Point(543, 295)
        Me.TbxSALARY.Name = "TbxSALARY"
        Me.TbxSALARY.Size = New System.Drawing.Size(99, 20)
        Me.TbxSALARY.TabIndex = 22
        '
        'TbxED_BRANCH
        '
        Me.TbxED_BRANCH.EnterMoveNextControl = True
        Me.TbxED_BRANCH.Location = New System.Drawing.Point(543, 191)
        Me.TbxED_BRANCH.Name = "TbxED_BRANCH"
        Me.TbxED_BRANCH.Properties.ReadOnly = True
        Me.TbxED_BRANCH.Size = New System.Drawing.Size(99, 20)
        Me.TbxED_BRANCH.TabIndex = 0
        Me.TbxED_BRANCH.TabStop = False
        '
        'TbxED_NAME
        '
        Me.TbxED_NAME.EnterMoveNextControl = True
        Me.TbxED_NAME.Location = New System.Drawing.Point(360, 191)
        Me.TbxED_NAME.Name = "TbxED_NAME"
        Me.TbxED_NAME.Properties.ReadOnly = True
        Me.TbxED_NAME.Size = New System.Drawing.Size(99, 20)
        Me.TbxED_NAME.TabIndex = 0
        Me.TbxED_NAME.TabStop = False
        '
        'TbxTAX_ID
        '
        Me.TbxTAX_ID.EnterMoveNextControl = True
        Me.TbxTAX_ID.Location = New System.Drawing.Point(360, 113)
        Me.TbxTAX_ID.Name = "TbxTAX_ID"
        Me.TbxTAX_ID.Size = New System.Drawing.Size(99, 20)
        Me.TbxTAX_ID.TabIndex = 8
        '
        'TbxPOS_AMT
        '
        Me.TbxPOS_AMT.EnterMoveNextControl = True
        Me.TbxPOS_AMT.Location = New System.Drawing.Point(160, 295)
        Me.TbxPOS_AMT.Name = "TbxPOS_AMT"
        Me.TbxPOS_AMT.Size = New System.Drawing.Size(99, 20)
        Me.TbxPOS_AMT.TabIndex = 20
        '
        'TbxATM_AMT
        '
        Me.TbxATM_AMT.EnterMoveNextControl = True
        Me.TbxATM_AMT.Location = New System.Drawing.Point(360, 269)
        Me.TbxATM_AMT.Name = "TbxATM_AMT"
        Me.TbxATM_AMT.Size = New System.Drawing.Size(99, 20)
        Me.TbxATM_AMT.TabIndex = 19
        '
        'TbxACCT_NO
        '
        Me.TbxACCT_NO.EnterMoveNextControl = True
        Me.TbxACCT_NO.Location = New System.Drawing.Point(160, 269)
        Me.TbxACCT_NO.Name = "TbxACCT_NO"
        Me.TbxACCT_NO.Size = New System.Drawing.Size(99, 20)
        Me.TbxACCT_NO.TabIndex = 18
        '
        'TbxGPOSITION
        '
        Me.TbxGPOSITION.EnterMoveNextControl = True
        Me.TbxGPOSITION.Location = New System.Drawing.Point(360, 243)
        Me.TbxGPOSITION.Name = "TbxGPOSITION"
        Me.TbxGPOSITION.Properties.ReadOnly = True
        Me.TbxGPOSITION.Size = New System.Drawing.Size(100, 20)
        Me.TbxGPOSITION.TabIndex = 16
        Me.TbxGPOSITION.TabStop = False
        '
        'TbxADDRESS2
        '
        Me.TbxADDRESS2.EnterMoveNextControl = True
        Me.TbxADDRESS2.Location = New System.Drawing.Point(160, 165)
        Me.TbxADDRESS2.Name = "TbxADDRESS2"
        Me.TbxADDRESS2.Size = New System.Drawing.Size(482, 20)
        Me.TbxADDRESS2.TabIndex = 11
        '
        'TbxADDRESS
        '
        Me.TbxADDRESS.EnterMoveNextControl = True
        Me.TbxADDRESS.Location = New System.Drawing.Point(160, 139)
        Me.TbxADDRESS.Name = "TbxADDRESS"
        Me.TbxADDRESS.Size = New System.Drawing.Size(482, 20)
        Me.TbxADDRESS.TabIndex = 10
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.ReportViewerMini1)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(864, 507)
        Me.XtraTabPage2.Text = "Report"
        '
        'ReportViewerMini1
        '
        Me.ReportViewerMini1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReportViewerMini1.Location = New System.Drawing.Point(0, 0)
        Me.ReportViewerMini1.Name = "ReportViewerMini1"
        Me.ReportViewerMini1.Size = New System.Drawing.Size(864, 507)
        Me.ReportViewerMini1.TabIndex = 0
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.TbxPCODE)
        Me.PanelControl2.Controls.Add(Me.LabelControl2)
        Me.PanelControl2.Controls.Add(Me.TbxPNAME)
        Me.PanelControl2.Controls.Add(Me.LabelControl7)
        Me.PanelControl2.Location = New System.Drawing.Point(6, 43)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(873, 37)
        Me.PanelControl2.TabIndex = 0
        Me.PanelControl2.Text = "PanelControl2"
        '
        'TbxPCODE
        '
        Me.TbxPCODE.Location = New System.Drawing.Point(160, 7)
        Me.TbxPCODE.Name = "TbxPCODE"
        Me.TbxPCODE.Size = New System.Drawing.Size(124, 22)
        Me.TbxPCODE.TabIndex = 0
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(79, 10)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(75, 16)
        Me.LabelControl2.TabIndex = 11
        Me.LabelControl2.Text = "รหัสพนักงาน"
        '
        'TbxPNAME
        '
        Me.TbxPNAME.EnterMoveNextControl = True
        Me.TbxPNAME.Location = New System.Drawing.Point(360, 8)
        Me.TbxPNAME.Name = "TbxPNAME"
        Me.TbxPNAME.Size = New System.Drawing.Size(282, 20)
        Me.TbxPNAME.TabIndex = 1
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Location = New System.Drawing.Point(309, 10)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(45, 16)
        Me.LabelControl7.TabIndex = 12
        Me.LabelControl7.Text = "ชื่อ-สกุล"
        '
        'sqlconn
        '
        Me.sqlconn.FireInfoMessageEventOnUserErrors = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        Me.OpenFileDialog1.Filter = "Bitmap|*.bmp|Jpeg|*.jpeg|Jpg|*.jpg|Gif|*.gif|Png|*.png"
        '
        'PED01
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 676)
        Me.Controls.Add(Me.GroupControl1)
        Me.Name = "PED01"
        Me.Text = "PED01"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        Me.PanelControl5.PerformLayout()
        CType(Me.TbxUpdateTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxUpdateUser.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        Me.XtraTabPage1.PerformLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.PanelControl4.PerformLayout()
        CType(Me.LueMC_CODE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxFundNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RdoSEX.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LueGCODE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LueED_CODE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxEMPLOYEE_BRANCH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxFIRST_NAME.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxNUMBER.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkHEAD_FLAG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkOWN_FLAG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkSW_FLAG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkOFFICE_FLAG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkMB_FLAG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkSALARY_FLAG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkFUND_FLAG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkATM_FLAG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkFOREIGN_FLAG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxDATE_HIRE2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxDATE_HIRE1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxFUND_DATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxBIRTHDAY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CbxCancel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxCancelDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxENG_NAME.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxENG_TITLE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxGNAME.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxEMPLOYEE_CLASS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxEMPLOYEE_TYPE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxENG_AMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxCITIZEN_ID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxRELIGION.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxSW_ID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxSALARY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxED_BRANCH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxED_NAME.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxTAX_ID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxPOS_AMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxATM_AMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxACCT_NO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxGPOSITION.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxADDRESS2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxADDRESS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.TbxPNAME.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
