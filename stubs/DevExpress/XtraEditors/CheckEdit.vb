' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraEditors

    Public Class CheckEdit
        Inherits Global.DevExpress.XtraEditors.BaseEdit

        Protected ReadOnly InnerCheckBox As New Global.System.Windows.Forms.CheckBox()

        Public Sub New()
            InnerCheckBox.Dock = Global.System.Windows.Forms.DockStyle.Fill
            Controls.Add(InnerCheckBox)
            AddHandler InnerCheckBox.CheckedChanged, AddressOf InnerCheckedChanged
        End Sub

        Protected Overrides Function CreateProperties() As Global.DevExpress.XtraEditors.Repository.RepositoryItem
            Return New Global.DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        End Function
        <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As Global.DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
            Get
                Return CType(MyBase.Properties, Global.DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit)
            End Get
        End Property

        Public Property Checked As Boolean
            Get
                Return InnerCheckBox.Checked
            End Get
            Set(ByVal value As Boolean)
                InnerCheckBox.Checked = value
            End Set
        End Property

        Public Event CheckedChanged As Global.System.EventHandler

        Public Overrides Property EditValue As Object
            Get
                Return MyBase.EditValue
            End Get
            Set(ByVal value As Object)
                If value IsNot Nothing AndAlso Not TypeOf value Is Global.System.DBNull Then
                    InnerCheckBox.Checked = Global.System.Convert.ToBoolean(value)
                End If
                MyBase.EditValue = value
            End Set
        End Property

        Private Sub InnerCheckedChanged(ByVal sender As Object, ByVal e As Global.System.EventArgs)
            MyBase.EditValue = InnerCheckBox.Checked
            RaiseEvent CheckedChanged(Me, e)
        End Sub
    End Class

End Namespace
