' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraEditors

    Public Class TextEdit
        Inherits Global.DevExpress.XtraEditors.BaseEdit

        Protected ReadOnly InnerTextBox As New Global.System.Windows.Forms.TextBox()
        Private _syncing As Boolean

        Public Sub New()
            InnerTextBox.Dock = Global.System.Windows.Forms.DockStyle.Fill
            Controls.Add(InnerTextBox)
            AddHandler InnerTextBox.TextChanged, AddressOf InnerTextChanged
        End Sub

        Public Function DoValidate(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Property ErrorText As String = ""
        Protected Overrides Function CreateProperties() As Global.DevExpress.XtraEditors.Repository.RepositoryItem
            Return New Global.DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        End Function
        <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As Global.DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
            Get
                Return CType(MyBase.Properties, Global.DevExpress.XtraEditors.Repository.RepositoryItemTextEdit)
            End Get
        End Property
        Public Event CustomDisplayText As Global.DevExpress.XtraEditors.Controls.CustomDisplayTextEventHandler
        Public Event EditValueChanging As Global.DevExpress.XtraEditors.Controls.ChangingEventHandler
        Public Event InvalidValue As Global.DevExpress.XtraEditors.Controls.InvalidValueExceptionEventHandler

        Public Overrides Property Text As String
            Get
                Return InnerTextBox.Text
            End Get
            Set(ByVal value As String)
                InnerTextBox.Text = value
            End Set
        End Property

        Public Overrides Property EditValue As Object
            Get
                Return MyBase.EditValue
            End Get
            Set(ByVal value As Object)
                _syncing = True
                Try
                    InnerTextBox.Text = If(value Is Nothing OrElse TypeOf value Is Global.System.DBNull, "", value.ToString())
                Finally
                    _syncing = False
                End Try
                MyBase.EditValue = value
            End Set
        End Property

        Private Sub InnerTextChanged(ByVal sender As Object, ByVal e As Global.System.EventArgs)
            If Not _syncing Then MyBase.EditValue = InnerTextBox.Text
            OnTextChanged(e)
        End Sub

        Public Sub SelectAll()
            InnerTextBox.SelectAll()
        End Sub

        Public Sub Paste()
            InnerTextBox.Paste()
        End Sub
    End Class

End Namespace
