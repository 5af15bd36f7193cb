<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PRD02
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.TbxPCODE = New RenvaLin.TextBoxSearchPFRF
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.TbxPAY_DATE = New DevExpress.XtraEditors.TextEdit
        Me.LblSALARY = New DevExpress.XtraEditors.LabelControl
        Me.TbxSALARY = New DevExpress.XtraEditors.TextEdit
        Me.LblLEAVE_DAY = New DevExpress.XtraEditors.LabelControl
        Me.TbxLEAVE_DAY = New DevExpress.XtraEditors.TextEdit
        Me.LblOT_HOUR = New DevExpress.XtraEditors.LabelControl
        Me.TbxOT_HOUR = New DevExpress.XtraEditors.TextEdit
        Me.LblOT_INC = New DevExpress.XtraEditors.LabelControl
        Me.TbxOT_INC = New DevExpress.XtraEditors.TextEdit
        Me.LblOT_PLUS_INC = New DevExpress.XtraEditors.LabelControl
        Me.TbxOT_PLUS_INC = New DevExpress.XtraEditors.TextEdit
        Me.LblMB_INC = New DevExpress.XtraEditors.LabelControl
        Me.TbxMB_INC = New DevExpress.XtraEditors.TextEdit
        Me.LblTOTAL_INC = New DevExpress.XtraEditors.LabelControl
        Me.TbxTOTAL_INC = New DevExpress.XtraEditors.TextEdit
        Me.LblEXP1 = New DevExpress.XtraEditors.LabelControl
        Me.TbxEXP1 = New DevExpress.XtraEditors.TextEdit
        Me.LblEXP7 = New DevExpress.XtraEditors.LabelControl
        Me.TbxEXP7 = New DevExpress.XtraEditors.TextEdit
        Me.LblEXP9 = New DevExpress.XtraEditors.LabelControl
        Me.TbxEXP9 = New DevExpress.XtraEditors.TextEdit
        Me.LblTAX = New DevExpress.XtraEditors.LabelControl
        Me.TbxTAX = New DevExpress.XtraEditors.TextEdit
        Me.LblNET_INC = New DevExpress.XtraEditors.LabelControl
        Me.TbxNET_INC = New DevExpress.XtraEditors.TextEdit
        Me.BtnLoad = New DevExpress.XtraEditors.SimpleButton
        Me.BtnClear = New DevExpress.XtraEditors.SimpleButton
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton
        Me.sqlconn = New System.Data.SqlClient.SqlConnection
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("EucrosiaUPC", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.PanelControl1)
        Me.GroupControl1.Controls.Add(Me.BtnLoad)
        Me.GroupControl1.Controls.Add(Me.BtnClear)
        Me.GroupControl1.Controls.Add(Me.BtnSave)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(600, 340)
        Me.GroupControl1.Text = "[PRD02] ปรับปรุงแฟ้มการจ่ายค่าแรง ปจง."
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.TbxPCODE)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.TbxPAY_DATE)
        Me.PanelControl1.Controls.Add(Me.LblSALARY)
        Me.PanelControl1.Controls.Add(Me.TbxSALARY)
        Me.PanelControl1.Controls.Add(Me.LblLEAVE_DAY)
        Me.PanelControl1.Controls.Add(Me.TbxLEAVE_DAY)
        Me.PanelControl1.Controls.Add(Me.LblOT_HOUR)
        Me.PanelControl1.Controls.Add(Me.TbxOT_HOUR)
        Me.PanelControl1.Controls.Add(Me.LblOT_INC)
        Me.PanelControl1.Controls.Add(Me.TbxOT_INC)
        Me.PanelControl1.Controls.Add(Me.LblOT_PLUS_INC)
        Me.PanelControl1.Controls.Add(Me.TbxOT_PLUS_INC)
        Me.PanelControl1.Controls.Add(Me.LblMB_INC)
        Me.PanelControl1.Controls.Add(Me.TbxMB_INC)
        Me.PanelControl1.Controls.Add(Me.LblTOTAL_INC)
        Me.PanelControl1.Controls.Add(Me.TbxTOTAL_INC)
        Me.PanelControl1.Controls.Add(Me.LblEXP1)
        Me.PanelControl1.Controls.Add(Me.TbxEXP1)
        Me.PanelControl1.Controls.Add(Me.LblEXP7)
        Me.PanelControl1.Controls.Add(Me.TbxEXP7)
        Me.PanelControl1.Controls.Add(Me.LblEXP9)
        Me.PanelControl1.Controls.Add(Me.TbxEXP9)
        Me.PanelControl1.Controls.Add(Me.LblTAX)
        Me.PanelControl1.Controls.Add(Me.TbxTAX)
        Me.PanelControl1.Controls.Add(Me.LblNET_INC)
        Me.PanelControl1.Controls.Add(Me.TbxNET_INC)
        Me.PanelControl1.Location = New System.Drawing.Point(5, 43)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(590, 240)
        Me.PanelControl1.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(20, 16)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Text = "รหัสพนักงาน"
        '
        'TbxPCODE
        '
        Me.TbxPCODE.Location = New System.Drawing.Point(120, 14)
        Me.TbxPCODE.Name = "TbxPCODE"
        Me.TbxPCODE.Size = New System.Drawing.Size(128, 22)
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(280, 16)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Text = "วันที่จ่าย"
        '
        'TbxPAY_DATE
        '
        Me.TbxPAY_DATE.EnterMoveNextControl = True
        Me.TbxPAY_DATE.Location = New System.Drawing.Point(360, 14)
        Me.TbxPAY_DATE.Name = "TbxPAY_DATE"
        Me.TbxPAY_DATE.Properties.Mask.EditMask = "([012][1-9]|[123]0|31)/(0[1-9]|1[012])/[0-9]{4}"
        Me.TbxPAY_DATE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxPAY_DATE.Size = New System.Drawing.Size(90, 20)
        '
        'LblSALARY
        '
        Me.LblSALARY.Location = New System.Drawing.Point(20, 58)
        Me.LblSALARY.Name = "LblSALARY"
        Me.LblSALARY.Text = "เงินเดือน"
        '
        'TbxSALARY
        '
        Me.TbxSALARY.EnterMoveNextControl = True
        Me.TbxSALARY.Location = New System.Drawing.Point(140, 56)
        Me.TbxSALARY.Name = "TbxSALARY"
        Me.TbxSALARY.Properties.Mask.EditMask = "n2"
        Me.TbxSALARY.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        '
        'LblLEAVE_DAY
        '
        Me.LblLEAVE_DAY.Location = New System.Drawing.Point(20, 88)
        Me.LblLEAVE_DAY.Name = "LblLEAVE_DAY"
        Me.LblLEAVE_DAY.Text = "วันลา"
        '
        'TbxLEAVE_DAY
        '
        Me.TbxLEAVE_DAY.EnterMoveNextControl = True
        Me.TbxLEAVE_DAY.Location = New System.Drawing.Point(140, 86)
        Me.TbxLEAVE_DAY.Name = "TbxLEAVE_DAY"
        Me.TbxLEAVE_DAY.Properties.Mask.EditMask = "n2"
        Me.TbxLEAVE_DAY.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        '
        'LblOT_HOUR
        '
        Me.LblOT_HOUR.Location = New System.Drawing.Point(20, 118)
        Me.LblOT_HOUR.Name = "LblOT_HOUR"
        Me.LblOT_HOUR.Text = "ชั่วโมง OT"
        '
        'TbxOT_HOUR
        '
        Me.TbxOT_HOUR.EnterMoveNextControl = True
        Me.TbxOT_HOUR.Location = New System.Drawing.Point(140, 116)
        Me.TbxOT_HOUR.Name = "TbxOT_HOUR"
        Me.TbxOT_HOUR.Properties.Mask.EditMask = "n2"
        Me.TbxOT_HOUR.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        '
        'LblOT_INC
        '
        Me.LblOT_INC.Location = New System.Drawing.Point(20, 148)
        Me.LblOT_INC.Name = "LblOT_INC"
        Me.LblOT_INC.Text = "ค่าล่วงเวลา"
        '
        'TbxOT_INC
        '
        Me.TbxOT_INC.EnterMoveNextControl = True
        Me.TbxOT_INC.Location = New System.Drawing.Point(140, 146)
        Me.TbxOT_INC.Name = "TbxOT_INC"
        Me.TbxOT_INC.Properties.Mask.EditMask = "n2"
        Me.TbxOT_INC.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        '
        'LblOT_PLUS_INC
        '
        Me.LblOT_PLUS_INC.Location = New System.Drawing.Point(20, 178)
        Me.LblOT_PLUS_INC.Name = "LblOT_PLUS_INC"
        Me.LblOT_PLUS_INC.Text = "ค่าล่วงเวลาเพิ่ม"
        '
        'TbxOT_PLUS_INC
        '
        Me.TbxOT_PLUS_INC.EnterMoveNextControl = True
        Me.TbxOT_PLUS_INC.Location = New System.Drawing.Point(140, 176)
        Me.TbxOT_PLUS_INC.Name = "TbxOT_PLUS_INC"
        Me.TbxOT_PLUS_INC.Properties.Mask.EditMask = "n2"
        Me.TbxOT_PLUS_INC.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        '
        'LblMB_INC
        '
        Me.LblMB_INC.Location = New System.Drawing.Point(20, 208)
        Me.LblMB_INC.Name = "LblMB_INC"
        Me.LblMB_INC.Text = "เบี้ยขยัน"
        '
        'TbxMB_INC
        '
        Me.TbxMB_INC.EnterMoveNextControl = True
        Me.TbxMB_INC.Location = New System.Drawing.Point(140, 206)
        Me.TbxMB_INC.Name = "TbxMB_INC"
        Me.TbxMB_INC.Properties.Mask.EditMask = "n2"
        Me.TbxMB_INC.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        '
        'LblTOTAL_INC
        '
        Me.LblTOTAL_INC.Location = New System.Drawing.Point(300, 58)
        Me.LblTOTAL_INC.Name = "LblTOTAL_INC"
        Me.LblTOTAL_INC.Text = "รวมรายได้"
        '
        'TbxTOTAL_INC
        '
        Me.TbxTOTAL_INC.EnterMoveNextControl = True
        Me.TbxTOTAL_INC.Location = New System.Drawing.Point(420, 56)
        Me.TbxTOTAL_INC.Name = "TbxTOTAL_INC"
        Me.TbxTOTAL_INC.Properties.Mask.EditMask = "n2"
        Me.TbxTOTAL_INC.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        '
        'LblEXP1
        '
        Me.LblEXP1.Location = New System.Drawing.Point(300, 88)
        Me.LblEXP1.Name = "LblEXP1"
        Me.LblEXP1.Text = "เงินหักอื่น"
        '
        'TbxEXP1
        '
        Me.TbxEXP1.EnterMoveNextControl = True
        Me.TbxEXP1.Location = New System.Drawing.Point(420, 86)
        Me.TbxEXP1.Name = "TbxEXP1"
        Me.TbxEXP1.Properties.Mask.EditMask = "n2"
        Me.TbxEXP1.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        '
        'LblEXP7
        '
        Me.LblEXP7.Location = New System.Drawing.Point(300, 118)
        Me.LblEXP7.Name = "LblEXP7"
        Me.LblEXP7.Text = "เงินสะสมกองทุน"
        '
        'TbxEXP7
        '
        Me.TbxEXP7.EnterMoveNextControl = True
        Me.TbxEXP7.Location = New System.Drawing.Point(420, 116)
        Me.TbxEXP7.Name = "TbxEXP7"
        Me.TbxEXP7.Properties.Mask.EditMask = "n2"
        Me.TbxEXP7.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        '
        'LblEXP9
        '
        Me.LblEXP9.Location = New System.Drawing.Point(300, 148)
        Me.LblEXP9.Name = "LblEXP9"
        Me.LblEXP9.Text = "ประกันสังคม"
        '
        'TbxEXP9
        '
        Me.TbxEXP9.EnterMoveNextControl = True
        Me.TbxEXP9.Location = New System.Drawing.Point(420, 146)
        Me.TbxEXP9.Name = "TbxEXP9"
        Me.TbxEXP9.Properties.Mask.EditMask = "n2"
        Me.TbxEXP9.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        '
        'LblTAX
        '
        Me.LblTAX.Location = New System.Drawing.Point(300, 178)
        Me.LblTAX.Name = "LblTAX"
        Me.LblTAX.Text = "ภาษี"
        '
        'TbxTAX
        '
        Me.TbxTAX.EnterMoveNextControl = True
        Me.TbxTAX.Location = New System.Drawing.Point(420, 176)
        Me.TbxTAX.Name = "TbxTAX"
        Me.TbxTAX.Properties.Mask.EditMask = "n2"
        Me.TbxTAX.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        '
        'LblNET_INC
        '
        Me.LblNET_INC.Location = New System.Drawing.Point(300, 208)
        Me.LblNET_INC.Name = "LblNET_INC"
        Me.LblNET_INC.Text = "รายได้สุทธิ"
        '
        'TbxNET_INC
        '
        Me.TbxNET_INC.EnterMoveNextControl = True
        Me.TbxNET_INC.Location = New System.Drawing.Point(420, 206)
        Me.TbxNET_INC.Name = "TbxNET_INC"
        Me.TbxNET_INC.Properties.Mask.EditMask = "n2"
        Me.TbxNET_INC.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        '
        'BtnSave
        '
        Me.BtnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnSave.Location = New System.Drawing.Point(509, 294)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(86, 41)
        Me.BtnSave.TabIndex = 1
        Me.BtnSave.Text = "SAVE"
        '
        'BtnClear
        '
        Me.BtnClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnClear.Location = New System.Drawing.Point(417, 294)
        Me.BtnClear.Name = "BtnClear"
        Me.BtnClear.Size = New System.Drawing.Size(86, 41)
        Me.BtnClear.TabIndex = 2
        Me.BtnClear.Text = "CLEAR"
        '
        'BtnLoad
        '
        Me.BtnLoad.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnLoad.Location = New System.Drawing.Point(303, 294)
        Me.BtnLoad.Name = "BtnLoad"
        Me.BtnLoad.Size = New System.Drawing.Size(108, 41)
        Me.BtnLoad.TabIndex = 3
        Me.BtnLoad.Text = "LOAD DATA"
        '
        'PRD02
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 340)
        Me.Controls.Add(Me.GroupControl1)
        Me.Name = "PRD02"
        Me.Text = "PRD02"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxPCODE As RenvaLin.TextBoxSearchPFRF
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxPAY_DATE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblSALARY As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxSALARY As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblLEAVE_DAY As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxLEAVE_DAY As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblOT_HOUR As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxOT_HOUR As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblOT_INC As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxOT_INC As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblOT_PLUS_INC As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxOT_PLUS_INC As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblMB_INC As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxMB_INC As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblTOTAL_INC As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxTOTAL_INC As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblEXP1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxEXP1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblEXP7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxEXP7 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblEXP9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxEXP9 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblTAX As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxTAX As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblNET_INC As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxNET_INC As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BtnLoad As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sqlconn As System.Data.SqlClient.SqlConnection
End Class
