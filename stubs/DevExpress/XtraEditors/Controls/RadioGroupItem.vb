' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors.Controls), built on System.Windows.Forms.
' An entry of a radio group: the value it stands for and the text shown. Changes are shown on the radio group.

Namespace DevExpress.XtraEditors.Controls

    Public Class RadioGroupItem

        Private _value As Object
        Private _description As String
        Private _enabled As Boolean = True

        ' The items collection the entry is in (it tells the radio group of changes).
        Friend Owner As Global.DevExpress.XtraEditors.Repository.RepositoryItem

        Public Sub New()
        End Sub

        Public Sub New(ByVal value As Object, ByVal description As String, Optional ByVal enabled As Boolean = True)
            _value = value
            _description = description
            _enabled = enabled
        End Sub

        Private Sub Notify()
            If Owner IsNot Nothing Then Owner.OnPropertiesChanged()
        End Sub

        Public Property Value As Object
            Get
                Return _value
            End Get
            Set(ByVal v As Object)
                _value = v
                Notify()
            End Set
        End Property
        Public Property Description As String
            Get
                Return _description
            End Get
            Set(ByVal v As String)
                _description = v
                Notify()
            End Set
        End Property
        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(ByVal v As Boolean)
                _enabled = v
                Notify()
            End Set
        End Property
    End Class

End Namespace
