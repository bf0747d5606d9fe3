' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors), built on System.Windows.Forms.
' An editor whose drop-down is the PopupContainerControl set in Properties.PopupControl: the container is
' moved into the drop-down while it is open and put back afterwards.

Namespace DevExpress.XtraEditors

    Public Class PopupContainerEdit
        Inherits Global.DevExpress.XtraEditors.PopupBaseEdit

        Private _home As Global.System.Windows.Forms.Control
        Private _homeBounds As Global.System.Drawing.Rectangle

        Public Sub New()
        End Sub

        Protected Overrides Function CreateProperties() As Global.DevExpress.XtraEditors.Repository.RepositoryItem
            Return New Global.DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit()
        End Function
        <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As Global.DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit
            Get
                Return CType(MyBase.Properties, Global.DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit)
            End Get
        End Property

        Protected Overrides Function CreatePopupControl() As Global.System.Windows.Forms.Control
            Dim container = Properties.PopupControl
            If container Is Nothing Then Return Nothing
            _home = container.Parent
            _homeBounds = container.Bounds
            If _home IsNot Nothing Then _home.Controls.Remove(container)
            container.Visible = True
            Return container
        End Function

        ''' <summary>
        ''' Closing only moves the container back to its parent and bounds; EditValue stays as it
        ''' was, because this stub raises no QueryResultValue event as DevExpress's
        ''' PopupContainerEdit does.
        ''' </summary>
        Protected Overrides Sub OnPopupClosed()
            Dim container = Properties.PopupControl
            If container Is Nothing Then Return
            If container.Parent IsNot Nothing Then container.Parent.Controls.Remove(container)
            container.Dock = Global.System.Windows.Forms.DockStyle.None
            container.Visible = False
            container.Bounds = _homeBounds
            If _home IsNot Nothing Then _home.Controls.Add(container)
        End Sub
    End Class

End Namespace
