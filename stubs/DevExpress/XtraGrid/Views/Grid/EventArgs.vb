' Stand-in for the DevExpress WinForms suite (DevExpress.XtraGrid.Views.Grid), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraGrid.Views.Grid

    Public Class InitNewRowEventArgs
        Inherits Global.System.EventArgs

        Public Sub New()
        End Sub

        Public Property RowHandle As Integer
    End Class

    Public Class PopupMenuShowingEventArgs
        Inherits Global.System.EventArgs

        Public Sub New()
        End Sub

        Public Property Allow As Boolean = True
        Public Property MenuType As Global.DevExpress.XtraGrid.Views.Grid.GridMenuType
    End Class

    ''' <summary>
    ''' Plain EventArgs in this stub, so there is no mouse button, click count or location; in
    ''' DevExpress this class is a mouse event args that carries them.
    ''' </summary>
    Public Class RowCellClickEventArgs
        Inherits Global.System.EventArgs

        Public Sub New()
        End Sub

        Public Property Column As Global.DevExpress.XtraGrid.Columns.GridColumn

        Public Property RowHandle As Integer
    End Class

    Public Class RowCellStyleEventArgs
        Inherits Global.System.EventArgs

        Public Sub New()
        End Sub

        Public Property Appearance As Global.DevExpress.Utils.AppearanceObject = New Global.DevExpress.Utils.AppearanceObject()
        Public Property Column As Global.DevExpress.XtraGrid.Columns.GridColumn
        Public Property RowHandle As Integer
    End Class

    ''' <summary>
    ''' Likewise carries no mouse data here, unlike DevExpress.
    ''' </summary>
    Public Class RowClickEventArgs
        Inherits Global.System.EventArgs

        Public Sub New()
        End Sub

        Public Property RowHandle As Integer
    End Class

    Public Class RowStyleEventArgs
        Inherits Global.System.EventArgs

        Public Sub New()
        End Sub

        Public Property Appearance As Global.DevExpress.Utils.AppearanceObject = New Global.DevExpress.Utils.AppearanceObject()
        Public Property RowHandle As Integer
    End Class

    Public Delegate Sub InitNewRowEventHandler(ByVal sender As Object, ByVal e As InitNewRowEventArgs)

    Public Delegate Sub PopupMenuShowingEventHandler(ByVal sender As Object, ByVal e As PopupMenuShowingEventArgs)

    Public Delegate Sub RowCellClickEventHandler(ByVal sender As Object, ByVal e As RowCellClickEventArgs)

    Public Delegate Sub RowCellStyleEventHandler(ByVal sender As Object, ByVal e As RowCellStyleEventArgs)

    Public Delegate Sub RowClickEventHandler(ByVal sender As Object, ByVal e As RowClickEventArgs)

    Public Delegate Sub RowStyleEventHandler(ByVal sender As Object, ByVal e As RowStyleEventArgs)

End Namespace
