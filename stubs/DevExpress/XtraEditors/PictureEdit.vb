' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors), built on System.Windows.Forms.
' Shows an image: EditValue is an Image or the bytes of one (as a database column holds it); Image is the
' image shown, sized by Properties.SizeMode.

Namespace DevExpress.XtraEditors

    Public Class PictureEdit
        Inherits Global.DevExpress.XtraEditors.BaseEdit

        Private ReadOnly _box As New Global.System.Windows.Forms.PictureBox()

        Public Sub New()
            InnerControl = _box
        End Sub

        Protected Overrides Function CreateProperties() As Global.DevExpress.XtraEditors.Repository.RepositoryItem
            Return New Global.DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit()
        End Function
        <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As Global.DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
            Get
                Return CType(MyBase.Properties, Global.DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit)
            End Get
        End Property

        Public Property Image As Global.System.Drawing.Image
            Get
                Return _box.Image
            End Get
            Set(ByVal value As Global.System.Drawing.Image)
                EditValue = value
            End Set
        End Property

        Protected Overrides Sub UpdateDisplay()
            If _box Is Nothing Then Return
            Dim v = EditValue
            Dim bytes = TryCast(v, Byte())
            If bytes IsNot Nothing Then
                Try
                    _box.Image = Global.System.Drawing.Image.FromStream(New Global.System.IO.MemoryStream(bytes))
                Catch ex As Global.System.ArgumentException
                    _box.Image = Nothing
                End Try
            Else
                _box.Image = TryCast(v, Global.System.Drawing.Image)
            End If
        End Sub

        Protected Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            Select Case Properties.SizeMode
                Case Global.DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch : _box.SizeMode = Global.System.Windows.Forms.PictureBoxSizeMode.StretchImage
                Case Global.DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom : _box.SizeMode = Global.System.Windows.Forms.PictureBoxSizeMode.Zoom
                ' Squeeze, StretchHorizontal, StretchVertical and Clip all fall back to the
                ' picture box's plain top-left drawing in this stub, while DevExpress shrinks,
                ' stretches along one axis or aligns the image by Properties.PictureAlignment.
                Case Else : _box.SizeMode = Global.System.Windows.Forms.PictureBoxSizeMode.Normal
            End Select
            _box.BorderStyle = If(Properties.BorderStyle = Global.DevExpress.XtraEditors.Controls.BorderStyles.NoBorder, Global.System.Windows.Forms.BorderStyle.None, Global.System.Windows.Forms.BorderStyle.FixedSingle)
            If Properties.Appearance.Options.UseBackColor Then _box.BackColor = Properties.Appearance.BackColor
        End Sub
    End Class

End Namespace
