' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors), built on System.Windows.Forms.
' A list box (items, or rows of DataSource shown by DisplayMember). Without a DataSource, SelectedValue is
' the selected item itself.

Namespace DevExpress.XtraEditors

    Public Class ListBoxControl
        Inherits Global.System.Windows.Forms.ListBox
        Implements Global.System.ComponentModel.ISupportInitialize

        Public Sub New()
            IntegralHeight = False
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public ReadOnly Property Appearance As New Global.DevExpress.Utils.AppearanceObject()
        Public Property HotTrackSelectMode As Global.DevExpress.XtraEditors.HotTrackSelectMode
        Public Property SortOrder As Global.System.Windows.Forms.SortOrder

        Public Shadows Property SelectedValue As Object
            Get
                If DataSource Is Nothing Then Return SelectedItem
                Return MyBase.SelectedValue
            End Get
            Set(ByVal value As Object)
                If DataSource Is Nothing Then
                    SelectedItem = value
                Else
                    MyBase.SelectedValue = value
                End If
            End Set
        End Property
    End Class

End Namespace
