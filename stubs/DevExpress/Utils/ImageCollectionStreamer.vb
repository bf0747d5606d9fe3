' Stand-in for the DevExpress WinForms suite (DevExpress.Utils), built on System.Windows.Forms.
' The image strip of an ImageCollection as stored in a form's .resx: the bytes are empty or a PNG strip.

Namespace DevExpress.Utils

    <Global.System.Serializable()>
    <Global.System.ComponentModel.TypeConverter(GetType(ImageCollectionStreamerConverter))>
    Public Class ImageCollectionStreamer

        Private ReadOnly _data As Byte()

        Public Sub New()
            _data = New Byte() {}
        End Sub

        Public Sub New(ByVal data As Byte())
            _data = If(data, New Byte() {})
        End Sub

        Public ReadOnly Property Data As Byte()
            Get
                Return _data
            End Get
        End Property

    End Class

    ' Lets ResXResourceReader turn the stored byte array into an ImageCollectionStreamer.
    Public Class ImageCollectionStreamerConverter
        Inherits Global.System.ComponentModel.TypeConverter

        Public Overrides Function CanConvertFrom(ByVal context As Global.System.ComponentModel.ITypeDescriptorContext, ByVal sourceType As Global.System.Type) As Boolean
            Return sourceType Is GetType(Byte()) OrElse MyBase.CanConvertFrom(context, sourceType)
        End Function

        Public Overrides Function ConvertFrom(ByVal context As Global.System.ComponentModel.ITypeDescriptorContext, ByVal culture As Global.System.Globalization.CultureInfo, ByVal value As Object) As Object
            Dim bytes = TryCast(value, Byte())
            If bytes IsNot Nothing Then Return New ImageCollectionStreamer(bytes)
            Return MyBase.ConvertFrom(context, culture, value)
        End Function

        Public Overrides Function CanConvertTo(ByVal context As Global.System.ComponentModel.ITypeDescriptorContext, ByVal destinationType As Global.System.Type) As Boolean
            Return destinationType Is GetType(Byte()) OrElse MyBase.CanConvertTo(context, destinationType)
        End Function

        Public Overrides Function ConvertTo(ByVal context As Global.System.ComponentModel.ITypeDescriptorContext, ByVal culture As Global.System.Globalization.CultureInfo, ByVal value As Object, ByVal destinationType As Global.System.Type) As Object
            Dim streamer = TryCast(value, ImageCollectionStreamer)
            If streamer IsNot Nothing AndAlso destinationType Is GetType(Byte()) Then Return streamer.Data
            Return MyBase.ConvertTo(context, culture, value, destinationType)
        End Function

    End Class

End Namespace
