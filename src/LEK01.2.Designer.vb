Partial Class LEK01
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
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.TbxGPOSITION = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.TbxGNAME = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl
        Me.TbxOLD_SALARY = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl
        Me.TbxOLD_POSITION = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl
        Me.TbxHOUR1 = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl
        Me.TbxHOUR2 = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl
        Me.TbxHOUR3 = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl
        Me.TbxHOUR4 = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl
        Me.TbxHOUR5 = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl
        Me.TbxHOUR6 = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl
        Me.TbxANNUAL_HOUROT = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl28 = New DevExpress.XtraEditors.LabelControl
        Me.TbxANNUAL_SALARY = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl29 = New DevExpress.XtraEditors.LabelControl
        Me.TbxANNUAL_POSITION = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl
        Me.TbxANNUAL_OT = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl31 = New DevExpress.XtraEditors.LabelControl
        Me.TbxANNUAL_MB = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl32 = New DevExpress.XtraEditors.LabelControl
        Me.TbxANNUAL_BONUS = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl33 = New DevExpress.XtraEditors.LabelControl
        Me.TbxANNUAL_SPECIAL = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl34 = New DevExpress.XtraEditors.LabelControl
        Me.TbxANNUAL_YB = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl35 = New DevExpress.XtraEditors.LabelControl
        Me.TbxANNUAL_OTHER = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl36 = New DevExpress.XtraEditors.LabelControl
        Me.TbxANNUAL_EXTRA = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl37 = New DevExpress.XtraEditors.LabelControl
        Me.TbxANNUAL_TOTAL = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl
        Me.TbxANNUAL_TAX = New DevExpress.XtraEditors.TextEdit
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl39 = New DevExpress.XtraEditors.LabelControl
        Me.TbxGRADE = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl40 = New DevExpress.XtraEditors.LabelControl
        Me.TbxINCREMENT = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl41 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl42 = New DevExpress.XtraEditors.LabelControl
        Me.TbxEXTRA_INCREMENT = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl43 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl44 = New DevExpress.XtraEditors.LabelControl
        Me.TbxNEW_SALARY = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl45 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl46 = New DevExpress.XtraEditors.LabelControl
        Me.TbxNEW_POSITION = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl47 = New DevExpress.XtraEditors.LabelControl
        Me.ChkCANCEL = New DevExpress.XtraEditors.CheckEdit
        Me.LabelControl48 = New DevExpress.XtraEditors.LabelControl
        Me.TbxOUT_DATE = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl49 = New DevExpress.XtraEditors.LabelControl
        Me.TbxIN_DATE = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl50 = New DevExpress.XtraEditors.LabelControl
        Me.TbxIN_YEAR = New DevExpress.XtraEditors.TextEdit
        Me.ChkCANCEL_IN_YEAR = New DevExpress.XtraEditors.CheckEdit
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
        CType(Me.TbxGPOSITION.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxGNAME.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxOLD_SALARY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxOLD_POSITION.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxHOUR1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxHOUR2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxHOUR3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxHOUR4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxHOUR5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxHOUR6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxANNUAL_HOUROT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.TbxANNUAL_SALARY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxANNUAL_POSITION.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxANNUAL_OT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxANNUAL_MB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxANNUAL_BONUS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxANNUAL_SPECIAL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxANNUAL_YB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxANNUAL_OTHER.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxANNUAL_EXTRA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxANNUAL_TOTAL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxANNUAL_TAX.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.TbxGRADE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxINCREMENT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxEXTRA_INCREMENT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxNEW_SALARY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxNEW_POSITION.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkCANCEL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxOUT_DATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxIN_DATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxIN_YEAR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkCANCEL_IN_YEAR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.GroupControl1.Controls.Add(Me.PanelControl3)
        Me.GroupControl1.Controls.Add(Me.PanelControl4)
        Me.GroupControl1.Controls.Add(Me.PanelControl5)
        Me.GroupControl1.Controls.Add(Me.BtnSave)
        Me.GroupControl1.Controls.Add(Me.BtnClear)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(760, 566)
        Me.GroupControl1.Text = "[LEK01] กรอกแก้ไขแฟ้มประวัติ งด."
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
        Me.PanelControl1.Size = New System.Drawing.Size(750, 49)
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
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.LabelControl3)
        Me.PanelControl2.Controls.Add(Me.LabelControl4)
        Me.PanelControl2.Controls.Add(Me.TbxGPOSITION)
        Me.PanelControl2.Controls.Add(Me.LabelControl8)
        Me.PanelControl2.Controls.Add(Me.TbxGNAME)
        Me.PanelControl2.Controls.Add(Me.LabelControl9)
        Me.PanelControl2.Controls.Add(Me.TbxOLD_SALARY)
        Me.PanelControl2.Controls.Add(Me.LabelControl10)
        Me.PanelControl2.Controls.Add(Me.LabelControl11)
        Me.PanelControl2.Controls.Add(Me.TbxOLD_POSITION)
        Me.PanelControl2.Controls.Add(Me.LabelControl12)
        Me.PanelControl2.Controls.Add(Me.LabelControl13)
        Me.PanelControl2.Controls.Add(Me.TbxHOUR1)
        Me.PanelControl2.Controls.Add(Me.LabelControl14)
        Me.PanelControl2.Controls.Add(Me.LabelControl15)
        Me.PanelControl2.Controls.Add(Me.TbxHOUR2)
        Me.PanelControl2.Controls.Add(Me.LabelControl16)
        Me.PanelControl2.Controls.Add(Me.LabelControl17)
        Me.PanelControl2.Controls.Add(Me.TbxHOUR3)
        Me.PanelControl2.Controls.Add(Me.LabelControl18)
        Me.PanelControl2.Controls.Add(Me.LabelControl19)
        Me.PanelControl2.Controls.Add(Me.TbxHOUR4)
        Me.PanelControl2.Controls.Add(Me.LabelControl20)
        Me.PanelControl2.Controls.Add(Me.LabelControl21)
        Me.PanelControl2.Controls.Add(Me.TbxHOUR5)
        Me.PanelControl2.Controls.Add(Me.LabelControl22)
        Me.PanelControl2.Controls.Add(Me.LabelControl23)
        Me.PanelControl2.Controls.Add(Me.TbxHOUR6)
        Me.PanelControl2.Controls.Add(Me.LabelControl24)
        Me.PanelControl2.Controls.Add(Me.LabelControl25)
        Me.PanelControl2.Controls.Add(Me.TbxANNUAL_HOUROT)
        Me.PanelControl2.Controls.Add(Me.LabelControl26)
        Me.PanelControl2.Location = New System.Drawing.Point(5, 98)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(372, 322)
        Me.PanelControl2.TabIndex = 1
        Me.LabelControl3.Location = New System.Drawing.Point(10, 8)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(48, 16)
        Me.LabelControl3.Text = "ข้อมูลเดิม"
        Me.LabelControl4.Location = New System.Drawing.Point(10, 32)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(42, 16)
        Me.LabelControl4.Text = "ตำแหน่ง"
        Me.TbxGPOSITION.EnterMoveNextControl = True
        Me.TbxGPOSITION.Location = New System.Drawing.Point(125, 30)
        Me.TbxGPOSITION.Name = "TbxGPOSITION"
        Me.TbxGPOSITION.Size = New System.Drawing.Size(230, 20)
        Me.TbxGPOSITION.TabIndex = 0
        Me.LabelControl8.Location = New System.Drawing.Point(10, 58)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(42, 16)
        Me.LabelControl8.Text = "ชื่อหน่วย"
        Me.TbxGNAME.EnterMoveNextControl = True
        Me.TbxGNAME.Location = New System.Drawing.Point(125, 56)
        Me.TbxGNAME.Name = "TbxGNAME"
        Me.TbxGNAME.Size = New System.Drawing.Size(230, 20)
        Me.TbxGNAME.TabIndex = 1
        Me.LabelControl9.Location = New System.Drawing.Point(10, 84)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(66, 16)
        Me.LabelControl9.Text = "เงินเดือนเดิม"
        Me.TbxOLD_SALARY.EnterMoveNextControl = True
        Me.TbxOLD_SALARY.Location = New System.Drawing.Point(125, 82)
        Me.TbxOLD_SALARY.Name = "TbxOLD_SALARY"
        Me.TbxOLD_SALARY.Properties.Mask.EditMask = "n2"
        Me.TbxOLD_SALARY.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxOLD_SALARY.Size = New System.Drawing.Size(100, 20)
        Me.TbxOLD_SALARY.TabIndex = 2
        Me.LabelControl10.Location = New System.Drawing.Point(229, 84)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(24, 16)
        Me.LabelControl10.Text = "บาท"
        Me.LabelControl11.Location = New System.Drawing.Point(10, 110)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(72, 16)
        Me.LabelControl11.Text = "ค่าตำแหน่งเดิม"
        Me.TbxOLD_POSITION.EnterMoveNextControl = True
        Me.TbxOLD_POSITION.Location = New System.Drawing.Point(125, 108)
        Me.TbxOLD_POSITION.Name = "TbxOLD_POSITION"
        Me.TbxOLD_POSITION.Properties.Mask.EditMask = "n2"
        Me.TbxOLD_POSITION.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxOLD_POSITION.Size = New System.Drawing.Size(100, 20)
        Me.TbxOLD_POSITION.TabIndex = 3
        Me.LabelControl12.Location = New System.Drawing.Point(229, 110)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(24, 16)
        Me.LabelControl12.Text = "บาท"
        Me.LabelControl13.Location = New System.Drawing.Point(10, 136)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(48, 16)
        Me.LabelControl13.Text = "ชั่วโมง 1"
        Me.TbxHOUR1.EnterMoveNextControl = True
        Me.TbxHOUR1.Location = New System.Drawing.Point(125, 134)
        Me.TbxHOUR1.Name = "TbxHOUR1"
        Me.TbxHOUR1.Size = New System.Drawing.Size(60, 20)
        Me.TbxHOUR1.TabIndex = 4
        Me.LabelControl14.Location = New System.Drawing.Point(189, 136)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(24, 16)
        Me.LabelControl14.Text = "ชม."
        Me.LabelControl15.Location = New System.Drawing.Point(10, 162)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(48, 16)
        Me.LabelControl15.Text = "ชั่วโมง 2"
        Me.TbxHOUR2.EnterMoveNextControl = True
        Me.TbxHOUR2.Location = New System.Drawing.Point(125, 160)
        Me.TbxHOUR2.Name = "TbxHOUR2"
        Me.TbxHOUR2.Size = New System.Drawing.Size(60, 20)
        Me.TbxHOUR2.TabIndex = 5
        Me.LabelControl16.Location = New System.Drawing.Point(189, 162)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(24, 16)
        Me.LabelControl16.Text = "ชม."
        Me.LabelControl17.Location = New System.Drawing.Point(10, 188)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(48, 16)
        Me.LabelControl17.Text = "ชั่วโมง 3"
        Me.TbxHOUR3.EnterMoveNextControl = True
        Me.TbxHOUR3.Location = New System.Drawing.Point(125, 186)
        Me.TbxHOUR3.Name = "TbxHOUR3"
        Me.TbxHOUR3.Size = New System.Drawing.Size(60, 20)
        Me.TbxHOUR3.TabIndex = 6
        Me.LabelControl18.Location = New System.Drawing.Point(189, 188)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(24, 16)
        Me.LabelControl18.Text = "ชม."
        Me.LabelControl19.Location = New System.Drawing.Point(10, 214)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(48, 16)
        Me.LabelControl19.Text = "ชั่วโมง 4"
        Me.TbxHOUR4.EnterMoveNextControl = True
        Me.TbxHOUR4.Location = New System.Drawing.Point(125, 212)
        Me.TbxHOUR4.Name = "TbxHOUR4"
        Me.TbxHOUR4.Size = New System.Drawing.Size(60, 20)
        Me.TbxHOUR4.TabIndex = 7
        Me.LabelControl20.Location = New System.Drawing.Point(189, 214)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(24, 16)
        Me.LabelControl20.Text = "ชม."
        Me.LabelControl21.Location = New System.Drawing.Point(10, 240)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(48, 16)
        Me.LabelControl21.Text = "ชั่วโมง 5"
        Me.TbxHOUR5.EnterMoveNextControl = True
        Me.TbxHOUR5.Location = New System.Drawing.Point(125, 238)
        Me.TbxHOUR5.Name = "TbxHOUR5"
        Me.TbxHOUR5.Size = New System.Drawing.Size(60, 20)
        Me.TbxHOUR5.TabIndex = 8
        Me.LabelControl22.Location = New System.Drawing.Point(189, 240)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(24, 16)
        Me.LabelControl22.Text = "ชม."
        Me.LabelControl23.Location = New System.Drawing.Point(10, 266)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(48, 16)
        Me.LabelControl23.Text = "ชั่วโมง 6"
        Me.TbxHOUR6.EnterMoveNextControl = True
        Me.TbxHOUR6.Location = New System.Drawing.Point(125, 264)
        Me.TbxHOUR6.Name = "TbxHOUR6"
        Me.TbxHOUR6.Size = New System.Drawing.Size(60, 20)
        Me.TbxHOUR6.TabIndex = 9
        Me.LabelControl24.Location = New System.Drawing.Point(189, 266)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(24, 16)
        Me.LabelControl24.Text = "ชม."
        Me.LabelControl25.Location = New System.Drawing.Point(10, 292)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(78, 16)
        Me.LabelControl25.Text = "ชั่วโมง OT ทั้งปี"
        Me.TbxANNUAL_HOUROT.EnterMoveNextControl = True
        Me.TbxANNUAL_HOUROT.Location = New System.Drawing.Point(125, 290)
        Me.TbxANNUAL_HOUROT.Name = "TbxANNUAL_HOUROT"
        Me.TbxANNUAL_HOUROT.Size = New System.Drawing.Size(60, 20)
        Me.TbxANNUAL_HOUROT.TabIndex = 10
        Me.LabelControl26.Location = New System.Drawing.Point(189, 292)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(24, 16)
        Me.LabelControl26.Text = "ชม."
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.LabelControl27)
        Me.PanelControl3.Controls.Add(Me.LabelControl28)
        Me.PanelControl3.Controls.Add(Me.TbxANNUAL_SALARY)
        Me.PanelControl3.Controls.Add(Me.LabelControl29)
        Me.PanelControl3.Controls.Add(Me.TbxANNUAL_POSITION)
        Me.PanelControl3.Controls.Add(Me.LabelControl30)
        Me.PanelControl3.Controls.Add(Me.TbxANNUAL_OT)
        Me.PanelControl3.Controls.Add(Me.LabelControl31)
        Me.PanelControl3.Controls.Add(Me.TbxANNUAL_MB)
        Me.PanelControl3.Controls.Add(Me.LabelControl32)
        Me.PanelControl3.Controls.Add(Me.TbxANNUAL_BONUS)
        Me.PanelControl3.Controls.Add(Me.LabelControl33)
        Me.PanelControl3.Controls.Add(Me.TbxANNUAL_SPECIAL)
        Me.PanelControl3.Controls.Add(Me.LabelControl34)
        Me.PanelControl3.Controls.Add(Me.TbxANNUAL_YB)
        Me.PanelControl3.Controls.Add(Me.LabelControl35)
        Me.PanelControl3.Controls.Add(Me.TbxANNUAL_OTHER)
        Me.PanelControl3.Controls.Add(Me.LabelControl36)
        Me.PanelControl3.Controls.Add(Me.TbxANNUAL_EXTRA)
        Me.PanelControl3.Controls.Add(Me.LabelControl37)
        Me.PanelControl3.Controls.Add(Me.TbxANNUAL_TOTAL)
        Me.PanelControl3.Controls.Add(Me.LabelControl38)
        Me.PanelControl3.Controls.Add(Me.TbxANNUAL_TAX)
        Me.PanelControl3.Location = New System.Drawing.Point(383, 98)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(372, 322)
        Me.PanelControl3.TabIndex = 2
        Me.LabelControl27.Location = New System.Drawing.Point(10, 8)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(90, 16)
        Me.LabelControl27.Text = "รายได้ทั้งปี (บาท)"
        Me.LabelControl28.Location = New System.Drawing.Point(10, 32)
        Me.LabelControl28.Name = "LabelControl28"
        Me.LabelControl28.Size = New System.Drawing.Size(48, 16)
        Me.LabelControl28.Text = "เงินเดือน"
        Me.TbxANNUAL_SALARY.EnterMoveNextControl = True
        Me.TbxANNUAL_SALARY.Location = New System.Drawing.Point(160, 30)
        Me.TbxANNUAL_SALARY.Name = "TbxANNUAL_SALARY"
        Me.TbxANNUAL_SALARY.Properties.Mask.EditMask = "n2"
        Me.TbxANNUAL_SALARY.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxANNUAL_SALARY.Size = New System.Drawing.Size(120, 20)
        Me.TbxANNUAL_SALARY.TabIndex = 0
        Me.LabelControl29.Location = New System.Drawing.Point(10, 58)
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Size = New System.Drawing.Size(54, 16)
        Me.LabelControl29.Text = "ค่าตำแหน่ง"
        Me.TbxANNUAL_POSITION.EnterMoveNextControl = True
        Me.TbxANNUAL_POSITION.Location = New System.Drawing.Point(160, 56)
        Me.TbxANNUAL_POSITION.Name = "TbxANNUAL_POSITION"
        Me.TbxANNUAL_POSITION.Properties.Mask.EditMask = "n2"
        Me.TbxANNUAL_POSITION.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxANNUAL_POSITION.Size = New System.Drawing.Size(120, 20)
        Me.TbxANNUAL_POSITION.TabIndex = 1
        Me.LabelControl30.Location = New System.Drawing.Point(10, 84)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(90, 16)
        Me.LabelControl30.Text = "ค่าล่วงเวลา (OT)"
        Me.TbxANNUAL_OT.EnterMoveNextControl = True
        Me.TbxANNUAL_OT.Location = New System.Drawing.Point(160, 82)
        Me.TbxANNUAL_OT.Name = "TbxANNUAL_OT"
        Me.TbxANNUAL_OT.Properties.Mask.EditMask = "n2"
        Me.TbxANNUAL_OT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxANNUAL_OT.Size = New System.Drawing.Size(120, 20)
        Me.TbxANNUAL_OT.TabIndex = 2
        Me.LabelControl31.Location = New System.Drawing.Point(10, 110)
        Me.LabelControl31.Name = "LabelControl31"
        Me.LabelControl31.Size = New System.Drawing.Size(42, 16)
        Me.LabelControl31.Text = "เบี้ยขยัน"
        Me.TbxANNUAL_MB.EnterMoveNextControl = True
        Me.TbxANNUAL_MB.Location = New System.Drawing.Point(160, 108)
        Me.TbxANNUAL_MB.Name = "TbxANNUAL_MB"
        Me.TbxANNUAL_MB.Properties.Mask.EditMask = "n2"
        Me.TbxANNUAL_MB.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxANNUAL_MB.Size = New System.Drawing.Size(120, 20)
        Me.TbxANNUAL_MB.TabIndex = 3
        Me.LabelControl32.Location = New System.Drawing.Point(10, 136)
        Me.LabelControl32.Name = "LabelControl32"
        Me.LabelControl32.Size = New System.Drawing.Size(30, 16)
        Me.LabelControl32.Text = "โบนัส"
        Me.TbxANNUAL_BONUS.EnterMoveNextControl = True
        Me.TbxANNUAL_BONUS.Location = New System.Drawing.Point(160, 134)
        Me.TbxANNUAL_BONUS.Name = "TbxANNUAL_BONUS"
        Me.TbxANNUAL_BONUS.Properties.Mask.EditMask = "n2"
        Me.TbxANNUAL_BONUS.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxANNUAL_BONUS.Size = New System.Drawing.Size(120, 20)
        Me.TbxANNUAL_BONUS.TabIndex = 4
        Me.LabelControl33.Location = New System.Drawing.Point(10, 162)
        Me.LabelControl33.Name = "LabelControl33"
        Me.LabelControl33.Size = New System.Drawing.Size(48, 16)
        Me.LabelControl33.Text = "เงินพิเศษ"
        Me.TbxANNUAL_SPECIAL.EnterMoveNextControl = True
        Me.TbxANNUAL_SPECIAL.Location = New System.Drawing.Point(160, 160)
        Me.TbxANNUAL_SPECIAL.Name = "TbxANNUAL_SPECIAL"
        Me.TbxANNUAL_SPECIAL.Properties.Mask.EditMask = "n2"
        Me.TbxANNUAL_SPECIAL.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxANNUAL_SPECIAL.Size = New System.Drawing.Size(120, 20)
        Me.TbxANNUAL_SPECIAL.TabIndex = 5
        Me.LabelControl34.Location = New System.Drawing.Point(10, 188)
        Me.LabelControl34.Name = "LabelControl34"
        Me.LabelControl34.Size = New System.Drawing.Size(108, 16)
        Me.LabelControl34.Text = "เงินพิเศษปลายปี (YB)"
        Me.TbxANNUAL_YB.EnterMoveNextControl = True
        Me.TbxANNUAL_YB.Location = New System.Drawing.Point(160, 186)
        Me.TbxANNUAL_YB.Name = "TbxANNUAL_YB"
        Me.TbxANNUAL_YB.Properties.Mask.EditMask = "n2"
        Me.TbxANNUAL_YB.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxANNUAL_YB.Size = New System.Drawing.Size(120, 20)
        Me.TbxANNUAL_YB.TabIndex = 6
        Me.LabelControl35.Location = New System.Drawing.Point(10, 214)
        Me.LabelControl35.Name = "LabelControl35"
        Me.LabelControl35.Size = New System.Drawing.Size(54, 16)
        Me.LabelControl35.Text = "รายได้อื่นๆ"
        Me.TbxANNUAL_OTHER.EnterMoveNextControl = True
        Me.TbxANNUAL_OTHER.Location = New System.Drawing.Point(160, 212)
        Me.TbxANNUAL_OTHER.Name = "TbxANNUAL_OTHER"
        Me.TbxANNUAL_OTHER.Properties.Mask.EditMask = "n2"
        Me.TbxANNUAL_OTHER.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxANNUAL_OTHER.Size = New System.Drawing.Size(120, 20)
        Me.TbxANNUAL_OTHER.TabIndex = 7
        Me.LabelControl36.Location = New System.Drawing.Point(10, 240)
        Me.LabelControl36.Name = "LabelControl36"
        Me.LabelControl36.Size = New System.Drawing.Size(114, 16)
        Me.LabelControl36.Text = "เงินเพิ่มพิเศษ (EXTRA)"
        Me.TbxANNUAL_EXTRA.EnterMoveNextControl = True
        Me.TbxANNUAL_EXTRA.Location = New System.Drawing.Point(160, 238)
        Me.TbxANNUAL_EXTRA.Name = "TbxANNUAL_EXTRA"
        Me.TbxANNUAL_EXTRA.Properties.Mask.EditMask = "n2"
        Me.TbxANNUAL_EXTRA.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxANNUAL_EXTRA.Size = New System.Drawing.Size(120, 20)
        Me.TbxANNUAL_EXTRA.TabIndex = 8
        Me.LabelControl37.Location = New System.Drawing.Point(10, 266)
        Me.LabelControl37.Name = "LabelControl37"
        Me.LabelControl37.Size = New System.Drawing.Size(72, 16)
        Me.LabelControl37.Text = "รวมรายได้ทั้งปี"
        Me.TbxANNUAL_TOTAL.EnterMoveNextControl = True
        Me.TbxANNUAL_TOTAL.Location = New System.Drawing.Point(160, 264)
        Me.TbxANNUAL_TOTAL.Name = "TbxANNUAL_TOTAL"
        Me.TbxANNUAL_TOTAL.Properties.Mask.EditMask = "n2"
        Me.TbxANNUAL_TOTAL.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxANNUAL_TOTAL.Size = New System.Drawing.Size(120, 20)
        Me.TbxANNUAL_TOTAL.TabIndex = 9
        Me.LabelControl38.Location = New System.Drawing.Point(10, 292)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(42, 16)
        Me.LabelControl38.Text = "ภาษีทั้งปี"
        Me.TbxANNUAL_TAX.EnterMoveNextControl = True
        Me.TbxANNUAL_TAX.Location = New System.Drawing.Point(160, 290)
        Me.TbxANNUAL_TAX.Name = "TbxANNUAL_TAX"
        Me.TbxANNUAL_TAX.Properties.Mask.EditMask = "n2"
        Me.TbxANNUAL_TAX.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxANNUAL_TAX.Size = New System.Drawing.Size(120, 20)
        Me.TbxANNUAL_TAX.TabIndex = 10
        '
        'PanelControl4
        '
        Me.PanelControl4.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PanelControl4.Controls.Add(Me.LabelControl39)
        Me.PanelControl4.Controls.Add(Me.TbxGRADE)
        Me.PanelControl4.Controls.Add(Me.LabelControl40)
        Me.PanelControl4.Controls.Add(Me.TbxINCREMENT)
        Me.PanelControl4.Controls.Add(Me.LabelControl41)
        Me.PanelControl4.Controls.Add(Me.LabelControl42)
        Me.PanelControl4.Controls.Add(Me.TbxEXTRA_INCREMENT)
        Me.PanelControl4.Controls.Add(Me.LabelControl43)
        Me.PanelControl4.Controls.Add(Me.LabelControl44)
        Me.PanelControl4.Controls.Add(Me.TbxNEW_SALARY)
        Me.PanelControl4.Controls.Add(Me.LabelControl45)
        Me.PanelControl4.Controls.Add(Me.LabelControl46)
        Me.PanelControl4.Controls.Add(Me.TbxNEW_POSITION)
        Me.PanelControl4.Controls.Add(Me.LabelControl47)
        Me.PanelControl4.Controls.Add(Me.ChkCANCEL)
        Me.PanelControl4.Controls.Add(Me.LabelControl48)
        Me.PanelControl4.Controls.Add(Me.TbxOUT_DATE)
        Me.PanelControl4.Controls.Add(Me.LabelControl49)
        Me.PanelControl4.Controls.Add(Me.TbxIN_DATE)
        Me.PanelControl4.Controls.Add(Me.LabelControl50)
        Me.PanelControl4.Controls.Add(Me.TbxIN_YEAR)
        Me.PanelControl4.Controls.Add(Me.ChkCANCEL_IN_YEAR)
        Me.PanelControl4.Location = New System.Drawing.Point(5, 426)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(750, 88)
        Me.PanelControl4.TabIndex = 3
        Me.LabelControl39.Location = New System.Drawing.Point(10, 10)
        Me.LabelControl39.Name = "LabelControl39"
        Me.LabelControl39.Size = New System.Drawing.Size(30, 16)
        Me.LabelControl39.Text = "เกรด"
        Me.TbxGRADE.EnterMoveNextControl = True
        Me.TbxGRADE.Location = New System.Drawing.Point(100, 8)
        Me.TbxGRADE.Name = "TbxGRADE"
        Me.TbxGRADE.Size = New System.Drawing.Size(50, 20)
        Me.TbxGRADE.TabIndex = 0
        Me.LabelControl40.Location = New System.Drawing.Point(200, 10)
        Me.LabelControl40.Name = "LabelControl40"
        Me.LabelControl40.Size = New System.Drawing.Size(60, 16)
        Me.LabelControl40.Text = "ขึ้นเงินเดือน"
        Me.TbxINCREMENT.EnterMoveNextControl = True
        Me.TbxINCREMENT.Location = New System.Drawing.Point(290, 8)
        Me.TbxINCREMENT.Name = "TbxINCREMENT"
        Me.TbxINCREMENT.Properties.Mask.EditMask = "n2"
        Me.TbxINCREMENT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxINCREMENT.Size = New System.Drawing.Size(90, 20)
        Me.TbxINCREMENT.TabIndex = 1
        Me.LabelControl41.Location = New System.Drawing.Point(384, 10)
        Me.LabelControl41.Name = "LabelControl41"
        Me.LabelControl41.Size = New System.Drawing.Size(24, 16)
        Me.LabelControl41.Text = "บาท"
        Me.LabelControl42.Location = New System.Drawing.Point(450, 10)
        Me.LabelControl42.Name = "LabelControl42"
        Me.LabelControl42.Size = New System.Drawing.Size(42, 16)
        Me.LabelControl42.Text = "ขึ้นพิเศษ"
        Me.TbxEXTRA_INCREMENT.EnterMoveNextControl = True
        Me.TbxEXTRA_INCREMENT.Location = New System.Drawing.Point(530, 8)
        Me.TbxEXTRA_INCREMENT.Name = "TbxEXTRA_INCREMENT"
        Me.TbxEXTRA_INCREMENT.Properties.Mask.EditMask = "n2"
        Me.TbxEXTRA_INCREMENT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxEXTRA_INCREMENT.Size = New System.Drawing.Size(90, 20)
        Me.TbxEXTRA_INCREMENT.TabIndex = 2
        Me.LabelControl43.Location = New System.Drawing.Point(624, 10)
        Me.LabelControl43.Name = "LabelControl43"
        Me.LabelControl43.Size = New System.Drawing.Size(24, 16)
        Me.LabelControl43.Text = "บาท"
        Me.LabelControl44.Location = New System.Drawing.Point(10, 36)
        Me.LabelControl44.Name = "LabelControl44"
        Me.LabelControl44.Size = New System.Drawing.Size(66, 16)
        Me.LabelControl44.Text = "เงินเดือนใหม่"
        Me.TbxNEW_SALARY.EnterMoveNextControl = True
        Me.TbxNEW_SALARY.Location = New System.Drawing.Point(100, 34)
        Me.TbxNEW_SALARY.Name = "TbxNEW_SALARY"
        Me.TbxNEW_SALARY.Properties.Mask.EditMask = "n2"
        Me.TbxNEW_SALARY.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxNEW_SALARY.Size = New System.Drawing.Size(100, 20)
        Me.TbxNEW_SALARY.TabIndex = 3
        Me.LabelControl45.Location = New System.Drawing.Point(204, 36)
        Me.LabelControl45.Name = "LabelControl45"
        Me.LabelControl45.Size = New System.Drawing.Size(24, 16)
        Me.LabelControl45.Text = "บาท"
        Me.LabelControl46.Location = New System.Drawing.Point(260, 36)
        Me.LabelControl46.Name = "LabelControl46"
        Me.LabelControl46.Size = New System.Drawing.Size(72, 16)
        Me.LabelControl46.Text = "ค่าตำแหน่งใหม่"
        Me.TbxNEW_POSITION.EnterMoveNextControl = True
        Me.TbxNEW_POSITION.Location = New System.Drawing.Point(360, 34)
        Me.TbxNEW_POSITION.Name = "TbxNEW_POSITION"
        Me.TbxNEW_POSITION.Properties.Mask.EditMask = "n2"
        Me.TbxNEW_POSITION.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxNEW_POSITION.Size = New System.Drawing.Size(100, 20)
        Me.TbxNEW_POSITION.TabIndex = 4
        Me.LabelControl47.Location = New System.Drawing.Point(464, 36)
        Me.LabelControl47.Name = "LabelControl47"
        Me.LabelControl47.Size = New System.Drawing.Size(24, 16)
        Me.LabelControl47.Text = "บาท"
        Me.ChkCANCEL.Location = New System.Drawing.Point(10, 61)
        Me.ChkCANCEL.Name = "ChkCANCEL"
        Me.ChkCANCEL.Properties.Caption = "ออกแล้ว"
        Me.ChkCANCEL.Size = New System.Drawing.Size(66, 19)
        Me.ChkCANCEL.TabIndex = 5
        Me.LabelControl48.Location = New System.Drawing.Point(100, 62)
        Me.LabelControl48.Name = "LabelControl48"
        Me.LabelControl48.Size = New System.Drawing.Size(42, 16)
        Me.LabelControl48.Text = "วันที่ออก"
        Me.TbxOUT_DATE.EnterMoveNextControl = True
        Me.TbxOUT_DATE.Location = New System.Drawing.Point(160, 60)
        Me.TbxOUT_DATE.Name = "TbxOUT_DATE"
        Me.TbxOUT_DATE.Properties.Mask.EditMask = "([012][1-9]|[123]0|31)/(0[1-9]|1[012])/[0-9]{4}"
        Me.TbxOUT_DATE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxOUT_DATE.Properties.Mask.ShowPlaceHolders = False
        Me.TbxOUT_DATE.Size = New System.Drawing.Size(80, 20)
        Me.TbxOUT_DATE.TabIndex = 6
        Me.LabelControl49.Location = New System.Drawing.Point(260, 62)
        Me.LabelControl49.Name = "LabelControl49"
        Me.LabelControl49.Size = New System.Drawing.Size(42, 16)
        Me.LabelControl49.Text = "วันที่เข้า"
        Me.TbxIN_DATE.EnterMoveNextControl = True
        Me.TbxIN_DATE.Location = New System.Drawing.Point(320, 60)
        Me.TbxIN_DATE.Name = "TbxIN_DATE"
        Me.TbxIN_DATE.Properties.Mask.EditMask = "([012][1-9]|[123]0|31)/(0[1-9]|1[012])/[0-9]{4}"
        Me.TbxIN_DATE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxIN_DATE.Properties.Mask.ShowPlaceHolders = False
        Me.TbxIN_DATE.Size = New System.Drawing.Size(80, 20)
        Me.TbxIN_DATE.TabIndex = 7
        Me.LabelControl50.Location = New System.Drawing.Point(420, 62)
        Me.LabelControl50.Name = "LabelControl50"
        Me.LabelControl50.Size = New System.Drawing.Size(36, 16)
        Me.LabelControl50.Text = "ปีที่เข้า"
        Me.TbxIN_YEAR.EnterMoveNextControl = True
        Me.TbxIN_YEAR.Location = New System.Drawing.Point(475, 60)
        Me.TbxIN_YEAR.Name = "TbxIN_YEAR"
        Me.TbxIN_YEAR.Size = New System.Drawing.Size(50, 20)
        Me.TbxIN_YEAR.TabIndex = 8
        Me.ChkCANCEL_IN_YEAR.Location = New System.Drawing.Point(545, 61)
        Me.ChkCANCEL_IN_YEAR.Name = "ChkCANCEL_IN_YEAR"
        Me.ChkCANCEL_IN_YEAR.Properties.Caption = "ยกเลิกในปี"
        Me.ChkCANCEL_IN_YEAR.Size = New System.Drawing.Size(78, 19)
        Me.ChkCANCEL_IN_YEAR.TabIndex = 9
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
        Me.PanelControl5.TabIndex = 4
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
        Me.BtnSave.TabIndex = 5
        Me.BtnSave.Text = "SAVE"
        Me.BtnClear.Anchor = CType(System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.BtnClear.Location = New System.Drawing.Point(555, 520)
        Me.BtnClear.Name = "BtnClear"
        Me.BtnClear.Size = New System.Drawing.Size(86, 41)
        Me.BtnClear.TabIndex = 6
        Me.BtnClear.Text = "CLEAR"
        '
        'LEK01
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 566)
        Me.Controls.Add(Me.GroupControl1)
        Me.Name = "LEK01"
        Me.Text = "LEK01"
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
        CType(Me.TbxGPOSITION.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxGNAME.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxOLD_SALARY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxOLD_POSITION.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxHOUR1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxHOUR2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxHOUR3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxHOUR4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxHOUR5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxHOUR6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxANNUAL_HOUROT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.TbxANNUAL_SALARY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxANNUAL_POSITION.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxANNUAL_OT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxANNUAL_MB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxANNUAL_BONUS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxANNUAL_SPECIAL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxANNUAL_YB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxANNUAL_OTHER.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxANNUAL_EXTRA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxANNUAL_TOTAL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxANNUAL_TAX.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.PanelControl4.PerformLayout()
        CType(Me.TbxGRADE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxINCREMENT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxEXTRA_INCREMENT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxNEW_SALARY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxNEW_POSITION.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkCANCEL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxOUT_DATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxIN_DATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxIN_YEAR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkCANCEL_IN_YEAR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        Me.PanelControl5.PerformLayout()
        CType(Me.TbxUpdateUser.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxUpdateTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
