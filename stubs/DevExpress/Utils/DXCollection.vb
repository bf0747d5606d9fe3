' Stand-in for the DevExpress WinForms suite (DevExpress.Utils), built on System.Windows.Forms.
' The collection type the stand-in uses for every Items/Columns/Buttons/... collection.

Namespace DevExpress.Utils

    Public Class DXCollection(Of T)
        Inherits Global.System.Collections.ObjectModel.Collection(Of T)

        ' Raised after an element is added, replaced or removed, so that an owner control can show the change.
        Friend Event Changed As Global.System.EventHandler

        Public Sub AddRange(ByVal items As Global.System.Collections.Generic.IEnumerable(Of T))
            If items Is Nothing Then Return
            For Each item As T In items
                Add(item)
            Next
        End Sub

        ' Looks an element up by its FieldName, Name or Caption (in that order).
        Default Public Overloads ReadOnly Property Item(ByVal name As String) As T
            Get
                For Each prop As String In New String() {"FieldName", "Name", "Caption"}
                    For Each element As T In Me
                        If element Is Nothing Then Continue For
                        Dim p = element.GetType().GetProperty(prop)
                        If p IsNot Nothing AndAlso String.Equals(TryCast(p.GetValue(element, Nothing), String), name, Global.System.StringComparison.OrdinalIgnoreCase) Then
                            Return element
                        End If
                    Next
                Next
                Return Nothing
            End Get
        End Property

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As T)
            MyBase.InsertItem(index, item)
            RaiseEvent Changed(Me, Global.System.EventArgs.Empty)
        End Sub

        Protected Overrides Sub SetItem(ByVal index As Integer, ByVal item As T)
            MyBase.SetItem(index, item)
            RaiseEvent Changed(Me, Global.System.EventArgs.Empty)
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            MyBase.RemoveItem(index)
            RaiseEvent Changed(Me, Global.System.EventArgs.Empty)
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            RaiseEvent Changed(Me, Global.System.EventArgs.Empty)
        End Sub

    End Class

End Namespace
