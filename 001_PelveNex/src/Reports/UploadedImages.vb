''' <summary>
''' The uploaded photos of a property or booking (VS.GetUploadedImages rows, with the user's edits):
''' each image with its upload date and comments.
''' </summary>
Public Class UploadedImages

End Class
