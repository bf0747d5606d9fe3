Imports DevExpress.XtraBars.Docking2010.Views
Public Class frmConcepts

    Private Sub MDIView1_QueryControl(sender As Object, e As DevExpress.XtraBars.Docking2010.Views.QueryControlEventArgs) Handles MDIView1.QueryControl
        ' When the parent MDIView is activated, the QueryControl  
        ' event is raised. Set its Control property to the control  
        ' to display it within a document. 

        Dim p1 As New Panel
        ' The 16-pixel padding insets the filled editor from every edge of the document.
        p1.Padding = New Padding(16)
        With Me
            Dim p2 As New panelNewsLettersTemplates
            p1.Controls.Add(p2)
            p2.Dock = DockStyle.Fill

        End With
        ' Each query builds a fresh panel and editor.
        e.Control = p1
    End Sub

    ' Validates on close as Windows does, as the main window does (frmCylavio.FormEventsAndPanels.vb): Mono's close
    ' validates every field, the templates panel's hidden, empty new-template box too.
    Public Overrides Function ValidateChildren() As Boolean
        Return If(Type.GetType("Mono.Runtime") Is Nothing, MyBase.ValidateChildren(), Validate())
    End Function
End Class
