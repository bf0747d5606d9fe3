' Stand-in for the DevExpress WinForms suite (DevExpress.XtraBars.Docking2010), built on System.Windows.Forms.
' Shows the documents of its view as MDI children of MdiParent when that form loads.

Namespace DevExpress.XtraBars.Docking2010

    Public Class DocumentManager
        Inherits Global.System.ComponentModel.Component
        Implements Global.System.ComponentModel.ISupportInitialize

        Private _mdiParent As Object

        Public Sub New()
        End Sub
        Public Sub New(ByVal container As Global.System.ComponentModel.IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Property MenuManager As Object
        Public Property View As Global.DevExpress.XtraBars.Docking2010.Views.NativeMdi.NativeMdiView
        Public ReadOnly Property ViewCollection As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraBars.Docking2010.Views.BaseView)

        Public Property MdiParent As Object
            Get
                Return _mdiParent
            End Get
            Set(ByVal value As Object)
                Dim old = TryCast(_mdiParent, Form)
                If old IsNot Nothing Then RemoveHandler old.Load, AddressOf MdiParent_Load
                _mdiParent = value
                Dim form = TryCast(value, Form)
                If form IsNot Nothing Then AddHandler form.Load, AddressOf MdiParent_Load
            End Set
        End Property

        ''' <summary>
        ''' Documents open only on the MdiParent form's Load here, so a form set after loading shows
        ''' none; DevExpress attaches the view to the form at once.
        ''' </summary>
        Private Sub MdiParent_Load(ByVal sender As Object, ByVal e As Global.System.EventArgs)
            If View IsNot Nothing Then View.ShowDocuments(DirectCast(sender, Form))
        End Sub
    End Class

End Namespace
