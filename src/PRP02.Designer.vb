<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PRP02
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
        Me.TbxPAY_DATE = New DevExpress.XtraEditors.TextEdit
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colPCODE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPNAME = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colLEAVE_DAY = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colOT_HOUR = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colOT_PLUS_INC = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colEXP1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.BtnLoad = New DevExpress.XtraEditors.SimpleButton
        Me.BtnClear = New DevExpress.XtraEditors.SimpleButton
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton
        Me.sqlconn = New System.Data.SqlClient.SqlConnection
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("EucrosiaUPC", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.PanelControl1)
        Me.GroupControl1.Controls.Add(Me.PanelControl2)
        Me.GroupControl1.Controls.Add(Me.BtnLoad)
        Me.GroupControl1.Controls.Add(Me.BtnClear)
        Me.GroupControl1.Controls.Add(Me.BtnSave)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(760, 560)
        Me.GroupControl1.Text = "[PRP02] กรอกลาหยุด ล่วงเวลา เงินหัก"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.TbxPAY_DATE)
        Me.PanelControl1.Location = New System.Drawing.Point(5, 43)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(750, 48)
        Me.PanelControl1.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(20, 16)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Text = "วันที่จ่าย"
        '
        'TbxPAY_DATE
        '
        Me.TbxPAY_DATE.EnterMoveNextControl = True
        Me.TbxPAY_DATE.Location = New System.Drawing.Point(120, 14)
        Me.TbxPAY_DATE.Name = "TbxPAY_DATE"
        Me.TbxPAY_DATE.Properties.Mask.EditMask = "([012][1-9]|[123]0|31)/(0[1-9]|1[012])/[0-9]{4}"
        Me.TbxPAY_DATE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxPAY_DATE.Size = New System.Drawing.Size(90, 20)
        '
        'PanelControl2
        '
        Me.PanelControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl2.Controls.Add(Me.GridControl1)
        Me.PanelControl2.Location = New System.Drawing.Point(5, 97)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(750, 411)
        Me.PanelControl2.TabIndex = 1
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colPCODE, Me.colPNAME, Me.colLEAVE_DAY, Me.colOT_HOUR, Me.colOT_PLUS_INC, Me.colEXP1})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colPCODE
        '
        Me.colPCODE.Caption = "รหัส"
        Me.colPCODE.FieldName = "PCODE"
        Me.colPCODE.Name = "colPCODE"
        Me.colPCODE.OptionsColumn.AllowEdit = False
        Me.colPCODE.Visible = True
        Me.colPCODE.VisibleIndex = 0
        '
        'colPNAME
        '
        Me.colPNAME.Caption = "ชื่อ-สกุล"
        Me.colPNAME.FieldName = "PNAME"
        Me.colPNAME.Name = "colPNAME"
        Me.colPNAME.OptionsColumn.AllowEdit = False
        Me.colPNAME.Visible = True
        Me.colPNAME.VisibleIndex = 1
        '
        'colLEAVE_DAY
        '
        Me.colLEAVE_DAY.Caption = "วันลา"
        Me.colLEAVE_DAY.FieldName = "LEAVE_DAY"
        Me.colLEAVE_DAY.Name = "colLEAVE_DAY"
        Me.colLEAVE_DAY.Visible = True
        Me.colLEAVE_DAY.VisibleIndex = 2
        '
        'colOT_HOUR
        '
        Me.colOT_HOUR.Caption = "ชั่วโมง OT"
        Me.colOT_HOUR.FieldName = "OT_HOUR"
        Me.colOT_HOUR.Name = "colOT_HOUR"
        Me.colOT_HOUR.Visible = True
        Me.colOT_HOUR.VisibleIndex = 3
        '
        'colOT_PLUS_INC
        '
        Me.colOT_PLUS_INC.Caption = "ค่าล่วงเวลาเพิ่ม"
        Me.colOT_PLUS_INC.FieldName = "OT_PLUS_INC"
        Me.colOT_PLUS_INC.Name = "colOT_PLUS_INC"
        Me.colOT_PLUS_INC.Visible = True
        Me.colOT_PLUS_INC.VisibleIndex = 4
        '
        'colEXP1
        '
        Me.colEXP1.Caption = "เงินหักอื่น"
        Me.colEXP1.FieldName = "EXP1"
        Me.colEXP1.Name = "colEXP1"
        Me.colEXP1.Visible = True
        Me.colEXP1.VisibleIndex = 5
        '
        'BtnSave
        '
        Me.BtnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnSave.Location = New System.Drawing.Point(669, 514)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(86, 41)
        Me.BtnSave.TabIndex = 1
        Me.BtnSave.Text = "SAVE"
        '
        'BtnClear
        '
        Me.BtnClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnClear.Location = New System.Drawing.Point(577, 514)
        Me.BtnClear.Name = "BtnClear"
        Me.BtnClear.Size = New System.Drawing.Size(86, 41)
        Me.BtnClear.TabIndex = 2
        Me.BtnClear.Text = "CLEAR"
        '
        'BtnLoad
        '
        Me.BtnLoad.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnLoad.Location = New System.Drawing.Point(463, 514)
        Me.BtnLoad.Name = "BtnLoad"
        Me.BtnLoad.Size = New System.Drawing.Size(108, 41)
        Me.BtnLoad.TabIndex = 3
        Me.BtnLoad.Text = "LOAD DATA"
        '
        'PRP02
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 560)
        Me.Controls.Add(Me.GroupControl1)
        Me.Name = "PRP02"
        Me.Text = "PRP02"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxPAY_DATE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colPCODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPNAME As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLEAVE_DAY As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOT_HOUR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOT_PLUS_INC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colEXP1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BtnLoad As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sqlconn As System.Data.SqlClient.SqlConnection
End Class
