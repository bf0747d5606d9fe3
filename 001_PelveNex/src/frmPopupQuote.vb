' Lets a popup form close itself from a button and stay above other windows while a checkbox is
' ticked.
Imports DevExpress.XtraEditors
Public Class frmPopupQuote

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub


    Private Sub ckKeepOnTop_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ckKeepOnTop.CheckedChanged

        ' Unticking clears TopMost, so the form can fall behind other windows again.
        Me.TopMost = ckKeepOnTop.Checked

    End Sub

End Class
