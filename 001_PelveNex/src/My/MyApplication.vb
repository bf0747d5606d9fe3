' Reports any exception raised by the application's unhandled-exception event to the user, with
' its message, source and failing method's name in one dialog, then keeps the program running.
Namespace My
    Partial Friend Class MyApplication

        Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            frmCylavio.Cursor = Cursors.Default
            Dim strText As String
            strText = "The follow error has occurred." &
                          vbCrLf & vbCrLf & e.Exception.Message &
                          vbCrLf & vbCrLf & "Source: " & e.Exception.Source &
                          vbCrLf & vbCrLf & "Name: " & e.Exception.TargetSite.Name

            General.MsgBoxDX(strText, "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            ' Clearing ExitApplication stops the runtime from shutting down after this handler
            ' returns.
            e.ExitApplication = False
        End Sub
    End Class
End Namespace
