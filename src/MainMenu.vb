' The main window form, whose designer-built layout is set up by the constructor; a login form is
' created along with it, and disposal releases the designer's component container before the base
' form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainMenu
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents NavPRR04A_HALF As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR47A As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRP46 As DevExpress.XtraNavBar.NavBarItem

    ''' <summary>
    ''' This field initializer runs before the constructor body, so each MainMenu instance gets its
    ''' own LoginForm.
    ''' </summary>
    Dim FormLogin As New LoginForm

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form is disposed even if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
