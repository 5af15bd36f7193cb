Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PRD03
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LabelControl60 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl55 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl34 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl48 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl43 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl29 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl38 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl33 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl28 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxT_PLUS_INT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxT_PLUS As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxT_FUND_INT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxT_FUND As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl84 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl83 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl82 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl81 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl80 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnDelete As DevExpress.XtraEditors.SimpleButton

    ''' <summary>
    ''' Lists PCODE with employee name for every saving row whose code starts with the key, because
    ''' the PCODE match to CS_EMPLOYEE drops codes that have no employee; for example, key 12
    ''' becomes LIKE '12' + '%' and matches 120 and 1234.
    ''' </summary>
    Private SearchQueryTemplateEMPCODE As String = _
        " SELECT S.PCODE,E.PNAME FROM " & _
        "  CS_SAVING S, CS_EMPLOYEE E " & _
        "  WHERE S.PCODE = E.PCODE " & _
        " AND S.PCODE LIKE '_@KEY' + '%' " & _
        "  ORDER BY S.PCODE "

    ''' <summary>
    ''' Uses the same join and prefix filter as the search query, so the count it returns equals the
    ''' number of rows that search would list for the same key.
    ''' </summary>
    Private CountItemTemplateEMPCODE As String = _
        " SELECT COUNT(*) ITEM_COUNT FROM  " & _
        " CS_SAVING S, CS_EMPLOYEE E " & _
        "  WHERE S.PCODE = E.PCODE " & _
        " AND S.PCODE LIKE '_@KEY' + '%' "

    ''' <summary>
    ''' Gives the smallest joined PCODE, and no row when the join is empty.
    ''' </summary>
    Private GetTopQryTemplateEMPCODE As String = _
        " SELECT TOP 1 S.PCODE FROM " & _
        " CS_SAVING S, CS_EMPLOYEE E " & _
        "  WHERE S.PCODE = E.PCODE " & _
        " ORDER BY S.PCODE ASC "

    ''' <summary>
    ''' Gives the next code after the key, compared as text; from 'A05' it returns the smallest code
    ''' above it, such as 'A06', and no row when the key is already the last code.
    ''' </summary>
    Private GetUpQryTemplateEMPCODE As String = _
        " SELECT TOP 1 S.PCODE FROM " & _
        " CS_SAVING S, CS_EMPLOYEE E " & _
        "  WHERE S.PCODE = E.PCODE " & _
        " AND S.PCODE  > '_@KEY' ORDER BY S.PCODE ASC "

    ''' <summary>
    ''' Same as the first-code query but sorted descending, so it yields the largest joined PCODE.
    ''' </summary>
    Private GetLastQryTemplateEMPCODE As String = _
        " SELECT TOP 1 S.PCODE FROM " & _
        " CS_SAVING S, CS_EMPLOYEE E " & _
        "  WHERE S.PCODE = E.PCODE " & _
        " ORDER BY S.PCODE DESC "

    ''' <summary>
    ''' Mirror of the next-code query: the largest code below the key, or no row when the key is the
    ''' first code.
    ''' </summary>
    Private GetDownQryTemplateEMPCODE As String = _
        " SELECT TOP 1 S.PCODE FROM " & _
        " CS_SAVING S, CS_EMPLOYEE E " & _
        "  WHERE S.PCODE = E.PCODE " & _
        " AND S.PCODE  < '_@KEY' ORDER BY S.PCODE DESC "

    ''' <summary>
    ''' Returns one row only when the exact code exists in both tables, so an empty result means the
    ''' code has no saving row or no matching employee.
    ''' </summary>
    Private IsExistQryTemplateEMPCODE As String = _
        " SELECT TOP 1 S.PCODE FROM " & _
        " CS_SAVING S, CS_EMPLOYEE E " & _
        "  WHERE S.PCODE = E.PCODE " & _
        " AND S.PCODE = '_@KEY' "

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base form dispose even if disposing the component container
        ' throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
