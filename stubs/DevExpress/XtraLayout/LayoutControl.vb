' Stand-in for the DevExpress WinForms suite (DevExpress.XtraLayout), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraLayout

    Public Class LayoutControl
        Inherits Global.System.Windows.Forms.Panel
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public ReadOnly Property OptionsCustomizationForm As New Global.DevExpress.XtraLayout.LayoutControlOptionsCustomizationForm()
        Public Property Root As Global.DevExpress.XtraLayout.LayoutControlGroup
    End Class

    Public Class LayoutControlOptionsCustomizationForm
        Public Property DesignTimeCustomizationFormPositionAndSize As Global.System.Drawing.Rectangle
    End Class

End Namespace
