Imports Vintasoft.Twain
Imports DevExpress.XtraBars

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCylavio
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)

        ' disposing is True only when Dispose is called from code. On the finalizer path it is
        ' False, and the container and what it holds must not be touched because those objects may
        ' already have been finalized.
        If disposing AndAlso components IsNot Nothing Then
            ' The container owns the non-visual components the designer created with it. Child
            ' controls are not in it; the base call below releases them.
            components.Dispose()
        End If
        ' This runs whether or not disposing is True, so the form's window handle and child
        ' controls are always released, even when the container is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

End Class
