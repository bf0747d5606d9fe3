''' <summary>
''' Passes itself and pnlControls to General.CenterControls each time the panel is resized.
''' </summary>
Public Class Panel360

    Private Sub Panel360_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

    ''' <summary>
    ''' Runs on every size change, so the call repeats as the panel is resized.
    ''' </summary>
    Private Sub Panel360_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        General.CenterControls(Me, Me.pnlControls)
    End Sub
End Class
