' Stand-in for the DevExpress WinForms suite (DevExpress.XtraLayout), built on System.Windows.Forms.
' An item of a layout: the control it places; Visibility Never hides the control.

Namespace DevExpress.XtraLayout

    Public Class LayoutControlItem
        Inherits Global.DevExpress.XtraLayout.BaseLayoutItem

        Private _visibility As Global.DevExpress.XtraLayout.Utils.LayoutVisibility

        Public Sub New()
        End Sub

        Public Property Control As Object
        Public Property FillControlToClientArea As Boolean
        Public Property Image As Global.System.Drawing.Image
        Public Property MaxSize As Global.System.Drawing.Size
        Public Property MinSize As Global.System.Drawing.Size
        Public Property SizeConstraintsType As Global.DevExpress.XtraLayout.SizeConstraintsType
        Public Property TextToControlDistance As Integer

        ''' <summary>
        ''' Hiding an item leaves its space empty here, since other items keep their designed
        ''' places; DevExpress lets neighbouring items take the freed space.
        ''' </summary>
        Public Property Visibility As Global.DevExpress.XtraLayout.Utils.LayoutVisibility
            Get
                Return _visibility
            End Get
            Set(ByVal value As Global.DevExpress.XtraLayout.Utils.LayoutVisibility)
                _visibility = value
                Dim shown = TryCast(Control, Global.System.Windows.Forms.Control)
                If shown Is Nothing Then Return
                shown.Visible = value = Utils.LayoutVisibility.Always
                If shown.Parent IsNot Nothing Then shown.Parent.PerformLayout()
            End Set
        End Property
    End Class

End Namespace
