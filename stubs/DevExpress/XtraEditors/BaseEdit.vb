' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraEditors

    Public Class BaseEdit
        Inherits Global.System.Windows.Forms.Control
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Property MenuManager As Object
        Private ReadOnly _properties As Global.DevExpress.XtraEditors.Repository.RepositoryItem = CreateProperties()
        Protected Overridable Function CreateProperties() As Global.DevExpress.XtraEditors.Repository.RepositoryItem
            Return New Global.DevExpress.XtraEditors.Repository.RepositoryItem()
        End Function
        <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Properties As Global.DevExpress.XtraEditors.Repository.RepositoryItem
            Get
                Return _properties
            End Get
        End Property
        Public Property SelectedIndex As Integer
        Public Property StyleController As Object
        Public Property SuperTip As Global.DevExpress.Utils.SuperToolTip
        Public Property ToolTip As String = ""
        Public Property Value As Object
        Public Event SelectedIndexChanged As Global.System.EventHandler
        Public Event ValueChanged As Global.System.EventHandler

        Private _editValue As Object

        ' The edited value; setting it raises EditValueChanged (data bindings to EditValue listen to it).
        <Global.System.ComponentModel.Bindable(True)>
        Public Overridable Property EditValue As Object
            Get
                Return _editValue
            End Get
            Set(ByVal value As Object)
                If Object.Equals(_editValue, value) Then Return
                _editValue = value
                OnEditValueChanged(Global.System.EventArgs.Empty)
            End Set
        End Property

        Public Event EditValueChanged As Global.System.EventHandler

        Protected Overridable Sub OnEditValueChanged(ByVal e As Global.System.EventArgs)
            RaiseEvent EditValueChanged(Me, e)
        End Sub
    End Class

End Namespace
