' Stand-in for the DevExpress WinForms suite (DevExpress.Utils), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.Utils

    Public Class OptionsLayoutGrid
        Inherits Global.DevExpress.Utils.OptionsLayoutBase

        Public Sub New()
        End Sub

        Public Property StoreAllOptions As Boolean
        Public Property StoreAppearance As Boolean
        Public Property StoreDataSettings As Boolean
        Public Property StoreVisualOptions As Boolean
    End Class

End Namespace
