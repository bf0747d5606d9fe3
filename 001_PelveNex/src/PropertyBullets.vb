''' <summary>
''' Each resize of this form passes the form and pnlControls to General.CenterControls.
''' </summary>
Public Class PropertyBullets

    Private Sub PropertyBullets_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        General.CenterControls(Me, Me.pnlControls)
    End Sub
End Class
