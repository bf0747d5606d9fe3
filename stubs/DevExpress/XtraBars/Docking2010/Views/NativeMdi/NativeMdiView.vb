' Stand-in for the DevExpress WinForms suite (DevExpress.XtraBars.Docking2010.Views.NativeMdi), built on System.Windows.Forms.
' A view of MDI documents: each document asks QueryControl for its control and shows it in an MDI child window.

Namespace DevExpress.XtraBars.Docking2010.Views.NativeMdi

    Public Class NativeMdiView
        Inherits Global.DevExpress.XtraBars.Docking2010.Views.BaseView

        Public Sub New()
        End Sub
        Public Sub New(ByVal container As Global.System.ComponentModel.IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public ReadOnly Property Documents As New Global.DevExpress.Utils.DXCollection(Of Global.DevExpress.XtraBars.Docking2010.Views.BaseDocument)
        Public Event QueryControl As Global.DevExpress.XtraBars.Docking2010.Views.QueryControlEventHandler

        ' Opens an MDI child of the parent for each document whose QueryControl gives a control.
        Friend Sub ShowDocuments(ByVal parent As Form)
            For Each entry As BaseDocument In Documents
                Dim document = TryCast(entry, Document)
                If document Is Nothing OrElse (document.Form IsNot Nothing AndAlso Not document.Form.IsDisposed) Then Continue For
                Dim e As New Global.DevExpress.XtraBars.Docking2010.Views.QueryControlEventArgs()
                RaiseEvent QueryControl(Me, e)
                Dim content = TryCast(e.Control, Control)
                If content Is Nothing Then Continue For
                Dim child As New Form() With {.Text = document.Caption, .MdiParent = parent}
                If Not document.Bounds.IsEmpty Then child.Size = document.Bounds.Size
                content.Dock = DockStyle.Fill
                child.Controls.Add(content)
                document.Form = child
                child.Show()
            Next
        End Sub
    End Class

End Namespace
