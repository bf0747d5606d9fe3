' Stands in for the exceptions and enums of VintaSoft's TWAIN library (Vintasoft.Twain): TwainException for a
' device session gone wrong, ImagingException for an acquired image that cannot be saved.
Namespace Vintasoft.Twain

    Public Class TwainException
        Inherits Exception

        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub

    End Class

    Public Class ImagingException
        Inherits Exception

        Public Sub New(ByVal message As String, ByVal innerException As Exception)
            MyBase.New(message, innerException)
        End Sub

    End Class

    ''' <summary>The unit Resolution is given in (dots per unit).</summary>
    Public Enum UnitOfMeasure
        Inches
    End Enum

    Public Enum PixelType
        RGB
    End Enum

End Namespace
