' Stand-in for the DevExpress WinForms suite (DevExpress.XtraWizard), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraWizard

    Public Class WizardControl
        Inherits Global.System.Windows.Forms.Panel
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public ReadOnly Property Pages As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraWizard.BaseWizardPage)
        Public Property TitleImage As Global.System.Drawing.Image
        Public Property WizardStyle As Global.DevExpress.XtraWizard.WizardStyle
        Public Event NextClick As Global.DevExpress.XtraWizard.WizardCommandButtonClickEventHandler
        Public Event SelectedPageChanged As Global.DevExpress.XtraWizard.WizardPageChangedEventHandler
        Public Event SelectedPageChanging As Global.DevExpress.XtraWizard.WizardPageChangingEventHandler
    End Class

End Namespace
