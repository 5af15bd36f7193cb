<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PRP46
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.TbxYEAR = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.TbxMONTH = New DevExpress.XtraEditors.TextEdit
        Me.BtnSaveFile = New DevExpress.XtraEditors.SimpleButton
        Me.sqlconn = New System.Data.SqlClient.SqlConnection
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.TbxYEAR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxMONTH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("EucrosiaUPC", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.PanelControl1)
        Me.GroupControl1.Controls.Add(Me.BtnSaveFile)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(520, 170)
        Me.GroupControl1.Text = "[PRP46] บันทึกข้อมูลภงด.1 สำหรับส่ง E-Filing"
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.TbxYEAR)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.TbxMONTH)
        Me.PanelControl1.Location = New System.Drawing.Point(5, 43)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(510, 60)
        Me.PanelControl1.TabIndex = 0
        Me.LabelControl2.Location = New System.Drawing.Point(15, 22)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(60, 16)
        Me.LabelControl2.Text = "เดือน"
        Me.TbxMONTH.EnterMoveNextControl = True
        Me.TbxMONTH.Location = New System.Drawing.Point(90, 20)
        Me.TbxMONTH.Name = "TbxMONTH"
        Me.TbxMONTH.Properties.Mask.EditMask = "\d\d?"
        Me.TbxMONTH.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxMONTH.Properties.Mask.ShowPlaceHolders = False
        Me.TbxMONTH.Size = New System.Drawing.Size(40, 20)
        Me.TbxMONTH.TabIndex = 0
        Me.LabelControl1.Location = New System.Drawing.Point(170, 22)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(40, 16)
        Me.LabelControl1.Text = "ปี"
        Me.TbxYEAR.EnterMoveNextControl = True
        Me.TbxYEAR.Location = New System.Drawing.Point(220, 20)
        Me.TbxYEAR.Name = "TbxYEAR"
        Me.TbxYEAR.Properties.Mask.EditMask = "\d\d\d\d"
        Me.TbxYEAR.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxYEAR.Properties.Mask.ShowPlaceHolders = False
        Me.TbxYEAR.Size = New System.Drawing.Size(56, 20)
        Me.TbxYEAR.TabIndex = 1
        Me.BtnSaveFile.Anchor = CType(System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.BtnSaveFile.Location = New System.Drawing.Point(397, 118)
        Me.BtnSaveFile.Name = "BtnSaveFile"
        Me.BtnSaveFile.Size = New System.Drawing.Size(118, 41)
        Me.BtnSaveFile.TabIndex = 1
        Me.BtnSaveFile.Text = "SAVE FILE"
        '
        'PRP46
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(520, 170)
        Me.Controls.Add(Me.GroupControl1)
        Me.Name = "PRP46"
        Me.Text = "[PRP46] บันทึกข้อมูลภงด.1 สำหรับส่ง E-Filing"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.TbxYEAR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxMONTH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxYEAR As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxMONTH As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BtnSaveFile As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sqlconn As System.Data.SqlClient.SqlConnection
End Class
