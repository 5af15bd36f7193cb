' Designer-managed part of a Windows Forms form built on DevExpress editors, declaring its labels,
' text and lookup editors, tab page, panel, SQL Server connection, file dialog, report viewer and
' image box as fields. The constructor calls InitializeComponent before anything else, and Dispose
' releases the component container before the base form tears itself down.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PED01
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The container is released only on an explicit dispose (disposing is True), not from
            ' a finalizer, and the Nothing check covers a form whose container was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' In Finally so the base Form still frees its handle and child controls even if
            ' disposing the container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets other partial parts handle these controls' events with Handles clauses, and
    ''' each field is Nothing until assigned.
    ''' </summary>
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxENG_NAME As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxENG_TITLE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxGNAME As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxEMPLOYEE_CLASS As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxEMPLOYEE_TYPE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxENG_AMT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxCITIZEN_ID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxRELIGION As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxSW_ID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxSALARY As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxED_BRANCH As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxED_NAME As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxTAX_ID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxPOS_AMT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxATM_AMT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxACCT_NO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxGPOSITION As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxADDRESS2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxADDRESS As DevExpress.XtraEditors.TextEdit
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TbxPCODE As TextBoxSearchPFRF
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxPNAME As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A WithEvents SqlConnection, so events such as StateChange can be handled declaratively.
    ''' </summary>
    Friend WithEvents sqlconn As System.Data.SqlClient.SqlConnection
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ReportViewerMini1 As ReportViewerMini
    Friend WithEvents TbxFundNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl39 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ImageBox1 As ImageBox
    Friend WithEvents LueMC_CODE As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl40 As DevExpress.XtraEditors.LabelControl
End Class
