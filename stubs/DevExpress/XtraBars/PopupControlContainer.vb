' Stand-in for the DevExpress WinForms suite (DevExpress.XtraBars), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraBars

    Public Class PopupControlContainer
        Inherits Global.System.Windows.Forms.Panel
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
        End Sub
        Public Sub New(ByVal container As Global.System.ComponentModel.IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public ReadOnly Property Appearance As New Global.DevExpress.Utils.AppearanceObject()
        Public Shadows Property BorderStyle As Global.DevExpress.XtraEditors.Controls.BorderStyles
        Public Property CloseOnLostFocus As Boolean
        Public Property CloseOnOuterMouseClick As Boolean
        Public Function HidePopup(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public ReadOnly Property LookAndFeel As New Global.DevExpress.LookAndFeel.UserLookAndFeel()
        Public Property Manager As Global.DevExpress.XtraBars.BarManager
        Public Property Ribbon As Global.DevExpress.XtraBars.Ribbon.RibbonControl
        Public Property ShowCloseButton As Boolean = True
        Public Property ShowSizeGrip As Boolean
        Public Event Popup As Global.System.EventHandler
    End Class

End Namespace
