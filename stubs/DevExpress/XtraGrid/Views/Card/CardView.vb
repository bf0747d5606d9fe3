' Stand-in for the DevExpress WinForms suite (DevExpress.XtraGrid.Views.Card), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraGrid.Views.Card

    Public Class CardView
        Inherits Global.DevExpress.XtraGrid.Views.Base.ColumnView

        Public Sub New()
        End Sub

        Public Property CardCaptionFormat As String = ""
        Public Function ClearColumnErrors(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Function CollapseAll(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Function ExpandAll(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Function ExpandCard(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Function Focus(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Property FocusedCardTopFieldIndex As Integer
        Public Function SelectRow(ParamArray args As Object()) As Object
            Return Nothing
        End Function
        Public Property VertScrollVisibility As Global.DevExpress.XtraGrid.Views.Base.ScrollVisibility
        Public Event HiddenEditor As Global.System.EventHandler
    End Class

End Namespace
