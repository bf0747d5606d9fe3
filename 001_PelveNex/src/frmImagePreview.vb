''' <summary>
''' The borderless preview PanelImages.UploadImages lays over the main window while it uploads:
''' it places and sizes the form itself and puts each file's picture in pic1.
''' </summary>
Public Class frmImagePreview

End Class
