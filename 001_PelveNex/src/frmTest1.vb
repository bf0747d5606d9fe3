''' <summary>
''' Declares a class whose body defines no members or behavior.
''' </summary>
Public Class frmTest1

End Class
