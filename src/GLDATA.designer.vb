<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GLDATA
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.BtnViewData = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.TbxBranch = New DevExpress.XtraEditors.TextEdit
        Me.btnClear = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.TbxPayDate = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.TbxGCodeFrom = New DevExpress.XtraEditors.TextEdit
        Me.btnToExcel = New DevExpress.XtraEditors.SimpleButton
        Me.TbxGCodeTo = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.DataSet1 = New System.Data.DataSet
        Me.DataTable1 = New System.Data.DataTable
        Me.DataColumn1 = New System.Data.DataColumn
        Me.DataColumn2 = New System.Data.DataColumn
        Me.DataColumn3 = New System.Data.DataColumn
        Me.DataColumn4 = New System.Data.DataColumn
        Me.DataColumn5 = New System.Data.DataColumn
        Me.DataColumn6 = New System.Data.DataColumn
        Me.DataColumn7 = New System.Data.DataColumn
        Me.DataColumn8 = New System.Data.DataColumn
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colBRANCH = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colGCODE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colGName = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colOT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colOT_PLUS = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSALARY = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colFUND = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSSO = New DevExpress.XtraGrid.Columns.GridColumn
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.sqlconn = New System.Data.SqlClient.SqlConnection
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.TbxBranch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxPayDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxGCodeFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxGCodeTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BackgroundImage = My.Resources.Resources.header_3
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.LabelControl1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1016, 94)
        Me.Panel1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.BtnViewData)
        Me.GroupBox1.Controls.Add(Me.LabelControl6)
        Me.GroupBox1.Controls.Add(Me.LabelControl5)
        Me.GroupBox1.Controls.Add(Me.TbxBranch)
        Me.GroupBox1.Controls.Add(Me.btnClear)
        Me.GroupBox1.Controls.Add(Me.LabelControl4)
        Me.GroupBox1.Controls.Add(Me.TbxPayDate)
        Me.GroupBox1.Controls.Add(Me.LabelControl2)
        Me.GroupBox1.Controls.Add(Me.TbxGCodeFrom)
        Me.GroupBox1.Controls.Add(Me.btnToExcel)
        Me.GroupBox1.Controls.Add(Me.TbxGCodeTo)
        Me.GroupBox1.Controls.Add(Me.LabelControl3)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(470, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(534, 78)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Serach"
        '
        'BtnViewData
        '
        Me.BtnViewData.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnViewData.Appearance.Options.UseFont = True
        Me.BtnViewData.Location = New System.Drawing.Point(357, 42)
        Me.BtnViewData.Name = "BtnViewData"
        Me.BtnViewData.Size = New System.Drawing.Size(96, 30)
        Me.BtnViewData.TabIndex = 10
        Me.BtnViewData.Text = "View Data"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Appearance.Options.UseForeColor = True
        Me.LabelControl6.Location = New System.Drawing.Point(109, 48)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(157, 13)
        Me.LabelControl6.TabIndex = 8
        Me.LabelControl6.Text = "[0=สำโรง, 1=เวลโกรว์, 2=นวนคร]"
        Me.LabelControl6.Visible = False
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Appearance.Options.UseForeColor = True
        Me.LabelControl5.Location = New System.Drawing.Point(23, 47)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(25, 13)
        Me.LabelControl5.TabIndex = 6
        Me.LabelControl5.Text = "สาขา:"
        Me.LabelControl5.Visible = False
        '
        'TbxBranch
        '
        Me.TbxBranch.EditValue = "0"
        Me.TbxBranch.EnterMoveNextControl = True
        Me.TbxBranch.Location = New System.Drawing.Point(54, 43)
        Me.TbxBranch.Name = "TbxBranch"
        Me.TbxBranch.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.TbxBranch.Properties.Mask.EditMask = "n0"
        Me.TbxBranch.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxBranch.Properties.MaxLength = 1
        Me.TbxBranch.Size = New System.Drawing.Size(49, 22)
        Me.TbxBranch.TabIndex = 7
        Me.TbxBranch.Visible = False
        '
        'btnClear
        '
        Me.btnClear.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear.Appearance.Options.UseFont = True
        Me.btnClear.Location = New System.Drawing.Point(459, 11)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(69, 30)
        Me.btnClear.TabIndex = 11
        Me.btnClear.Text = "Clear"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Appearance.Options.UseForeColor = True
        Me.LabelControl4.Location = New System.Drawing.Point(6, 22)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(42, 13)
        Me.LabelControl4.TabIndex = 0
        Me.LabelControl4.Text = "งวดวันที่:"
        '
        'TbxPayDate
        '
        Me.TbxPayDate.EnterMoveNextControl = True
        Me.TbxPayDate.Location = New System.Drawing.Point(54, 17)
        Me.TbxPayDate.Name = "TbxPayDate"
        Me.TbxPayDate.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.TbxPayDate.Properties.Mask.EditMask = "([012][1-9]|[123]0|31)/(0[1-9]|1[012])/[0-9]{4}"
        Me.TbxPayDate.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxPayDate.Size = New System.Drawing.Size(88, 22)
        Me.TbxPayDate.TabIndex = 1
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.Location = New System.Drawing.Point(148, 21)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(52, 13)
        Me.LabelControl2.TabIndex = 2
        Me.LabelControl2.Text = "รหัสแผนก:"
        '
        'TbxGCodeFrom
        '
        Me.TbxGCodeFrom.EnterMoveNextControl = True
        Me.TbxGCodeFrom.Location = New System.Drawing.Point(206, 19)
        Me.TbxGCodeFrom.Name = "TbxGCodeFrom"
        Me.TbxGCodeFrom.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.TbxGCodeFrom.Size = New System.Drawing.Size(65, 22)
        Me.TbxGCodeFrom.TabIndex = 3
        '
        'btnToExcel
        '
        Me.btnToExcel.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnToExcel.Appearance.Options.UseFont = True
        Me.btnToExcel.Location = New System.Drawing.Point(357, 11)
        Me.btnToExcel.Name = "btnToExcel"
        Me.btnToExcel.Size = New System.Drawing.Size(96, 30)
        Me.btnToExcel.TabIndex = 9
        Me.btnToExcel.Text = "To Excel"
        '
        'TbxGCodeTo
        '
        Me.TbxGCodeTo.EnterMoveNextControl = True
        Me.TbxGCodeTo.Location = New System.Drawing.Point(291, 18)
        Me.TbxGCodeTo.Name = "TbxGCodeTo"
        Me.TbxGCodeTo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.TbxGCodeTo.Size = New System.Drawing.Size(60, 22)
        Me.TbxGCodeTo.TabIndex = 5
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.Location = New System.Drawing.Point(277, 15)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(8, 25)
        Me.LabelControl3.TabIndex = 4
        Me.LabelControl3.Text = "-"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("JasmineUPC", 27.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.Location = New System.Drawing.Point(12, 20)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(452, 42)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "(GLDATA)  ข้อมูลสำหรับบัญชีเงินเดือน"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.PanelControl2)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 94)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1016, 585)
        Me.PanelControl1.TabIndex = 11
        Me.PanelControl1.Text = "PanelControl1"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.GridControl1)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(2, 2)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1012, 581)
        Me.PanelControl2.TabIndex = 7
        Me.PanelControl2.Text = "PanelControl2"
        '
        'GridControl1
        '
        Me.GridControl1.DataMember = "Table1"
        Me.GridControl1.DataSource = Me.DataSet1
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.EmbeddedNavigator.Name = ""
        Me.GridControl1.Location = New System.Drawing.Point(2, 2)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(1008, 577)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "NewDataSet"
        Me.DataSet1.Tables.AddRange(New System.Data.DataTable() {Me.DataTable1})
        '
        'DataTable1
        '
        Me.DataTable1.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5, Me.DataColumn6, Me.DataColumn7, Me.DataColumn8})
        Me.DataTable1.TableName = "Table1"
        '
        'DataColumn1
        '
        Me.DataColumn1.ColumnName = "BRANCH"
        '
        'DataColumn2
        '
        Me.DataColumn2.ColumnName = "GCODE"
        '
        'DataColumn3
        '
        Me.DataColumn3.ColumnName = "OT_INC"
        Me.DataColumn3.DataType = GetType(Decimal)
        '
        'DataColumn4
        '
        Me.DataColumn4.ColumnName = "OT_PLUS_INC"
        Me.DataColumn4.DataType = GetType(Decimal)
        '
        'DataColumn5
        '
        Me.DataColumn5.ColumnName = "TOTAL_INC"
        Me.DataColumn5.DataType = GetType(Decimal)
        '
        'DataColumn6
        '
        Me.DataColumn6.ColumnName = "FUND"
        Me.DataColumn6.DataType = GetType(Decimal)
        '
        'DataColumn7
        '
        Me.DataColumn7.ColumnName = "SSO"
        Me.DataColumn7.DataType = GetType(Decimal)
        '
        'DataColumn8
        '
        Me.DataColumn8.ColumnName = "GNAME"
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView1.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView1.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView1.Appearance.Row.Options.UseFont = True
        Me.GridView1.AppearancePrint.GroupFooter.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView1.AppearancePrint.GroupFooter.Options.UseFont = True
        Me.GridView1.AppearancePrint.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView1.AppearancePrint.HeaderPanel.Options.UseFont = True
        Me.GridView1.AppearancePrint.Row.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.GridView1.AppearancePrint.Row.Options.UseFont = True
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colBRANCH, Me.colGCODE, Me.colGName, Me.colOT, Me.colOT_PLUS, Me.colSALARY, Me.colFUND, Me.colSSO})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsPrint.ExpandAllDetails = True
        Me.GridView1.OptionsPrint.PrintFooter = False
        Me.GridView1.OptionsPrint.PrintGroupFooter = False
        Me.GridView1.OptionsPrint.UsePrintStyles = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colBRANCH
        '
        Me.colBRANCH.AppearanceHeader.Options.UseTextOptions = True
        Me.colBRANCH.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colBRANCH.Caption = "สาขา"
        Me.colBRANCH.FieldName = "BRANCH"
        Me.colBRANCH.Name = "colBRANCH"
        Me.colBRANCH.Visible = True
        Me.colBRANCH.VisibleIndex = 0
        '
        'colGCODE
        '
        Me.colGCODE.AppearanceHeader.Options.UseTextOptions = True
        Me.colGCODE.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colGCODE.Caption = "รหัสแผนก"
        Me.colGCODE.FieldName = "GCODE"
        Me.colGCODE.Name = "colGCODE"
        Me.colGCODE.Visible = True
        Me.colGCODE.VisibleIndex = 1
        '
        'colGName
        '
        Me.colGName.AppearanceHeader.Options.UseTextOptions = True
        Me.colGName.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colGName.Caption = "ชื่อแผนก"
        Me.colGName.FieldName = "GNAME"
        Me.colGName.Name = "colGName"
        Me.colGName.Visible = True
        Me.colGName.VisibleIndex = 2
        '
        'colOT
        '
        Me.colOT.AppearanceHeader.Options.UseTextOptions = True
        Me.colOT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colOT.Caption = "OT"
        Me.colOT.DisplayFormat.FormatString = "#,##0.00"
        Me.colOT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colOT.FieldName = "OT_INC"
        Me.colOT.Name = "colOT"
        Me.colOT.SummaryItem.DisplayFormat = "{0:#,##0.00}"
        Me.colOT.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colOT.Visible = True
        Me.colOT.VisibleIndex = 3
        '
        'colOT_PLUS
        '
        Me.colOT_PLUS.AppearanceCell.Options.UseTextOptions = True
        Me.colOT_PLUS.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colOT_PLUS.AppearanceHeader.Options.UseTextOptions = True
        Me.colOT_PLUS.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colOT_PLUS.Caption = "ช่วยเหลือ OT"
        Me.colOT_PLUS.DisplayFormat.FormatString = "#,##0.00"
        Me.colOT_PLUS.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colOT_PLUS.FieldName = "OT_PLUS_INC"
        Me.colOT_PLUS.Name = "colOT_PLUS"
        Me.colOT_PLUS.SummaryItem.DisplayFormat = "{0:#,##0.00}"
        Me.colOT_PLUS.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colOT_PLUS.Visible = True
        Me.colOT_PLUS.VisibleIndex = 4
        '
        'colSALARY
        '
        Me.colSALARY.AppearanceCell.Options.UseTextOptions = True
        Me.colSALARY.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colSALARY.AppearanceHeader.Options.UseTextOptions = True
        Me.colSALARY.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colSALARY.Caption = "เงินเดือน"
        Me.colSALARY.DisplayFormat.FormatString = "#,##0.00"
        Me.colSALARY.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colSALARY.FieldName = "TOTAL_INC"
        Me.colSALARY.Name = "colSALARY"
        Me.colSALARY.SummaryItem.DisplayFormat = "{0:#,##0.00}"
        Me.colSALARY.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colSALARY.Visible = True
        Me.colSALARY.VisibleIndex = 5
        '
        'colFUND
        '
        Me.colFUND.AppearanceCell.Options.UseTextOptions = True
        Me.colFUND.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colFUND.AppearanceHeader.Options.UseTextOptions = True
        Me.colFUND.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colFUND.Caption = "เงินสะสม"
        Me.colFUND.DisplayFormat.FormatString = "#,##0.00"
        Me.colFUND.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colFUND.FieldName = "FUND"
        Me.colFUND.Name = "colFUND"
        Me.colFUND.SummaryItem.DisplayFormat = "{0:#,##0.00}"
        Me.colFUND.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colFUND.Visible = True
        Me.colFUND.VisibleIndex = 6
        '
        'colSSO
        '
        Me.colSSO.AppearanceCell.Options.UseTextOptions = True
        Me.colSSO.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colSSO.AppearanceHeader.Options.UseTextOptions = True
        Me.colSSO.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colSSO.Caption = "ประกันสังคม"
        Me.colSSO.DisplayFormat.FormatString = "#,##0.00"
        Me.colSSO.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colSSO.FieldName = "SSO"
        Me.colSSO.Name = "colSSO"
        Me.colSSO.SummaryItem.DisplayFormat = "{0:#,##0.00}"
        Me.colSSO.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colSSO.Visible = True
        Me.colSSO.VisibleIndex = 7
        '
        'sqlconn
        '
        Me.sqlconn.FireInfoMessageEventOnUserErrors = False
        '
        'GLDATA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 679)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "GLDATA"
        Me.Text = "GLDATA"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.TbxBranch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxPayDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxGCodeFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxGCodeTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DataSet1 As System.Data.DataSet
    Friend WithEvents DataTable1 As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents DataColumn5 As System.Data.DataColumn
    Friend WithEvents DataColumn6 As System.Data.DataColumn
    Friend WithEvents DataColumn7 As System.Data.DataColumn
    Friend WithEvents colBRANCH As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGCODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOT_PLUS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSALARY As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFUND As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSSO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxPayDate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxGCodeFrom As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnToExcel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TbxGCodeTo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents sqlconn As System.Data.SqlClient.SqlConnection
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxBranch As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BtnViewData As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DataColumn8 As System.Data.DataColumn
    Friend WithEvents colGName As DevExpress.XtraGrid.Columns.GridColumn
End Class
