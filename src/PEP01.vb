' Designer-generated half of a Windows Forms form that declares DevExpress text editors for
' employee details such as names, IDs, salary, amounts, account and address, plus one
' TextBoxSearchPFRF box and a SqlConnection field. The constructor runs InitializeComponent, and
' Dispose releases the components container before handing off to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PEP01
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base form's Dispose run even if releasing the components
        ' container throws.
        Try
            ' When disposing is False the call comes from the finalizer, so other managed objects
            ' are left alone and only the base cleanup runs.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers elsewhere in the partial class bind to these editors' events
    ''' through Handles clauses.
    ''' </summary>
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
    ''' <summary>
    ''' Unlike the other inputs, the postal code field is a TextBoxSearchPFRF instead of a plain
    ''' DevExpress TextEdit.
    ''' </summary>
    Friend WithEvents TbxPCODE As TextBoxSearchPFRF
    Friend WithEvents sqlconn As System.Data.SqlClient.SqlConnection

End Class
