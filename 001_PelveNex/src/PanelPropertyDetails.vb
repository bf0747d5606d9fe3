' Whenever the pool check box changes, the heatable-pool check box is enabled or disabled to match
' it.
Imports DevExpress.Utils
Imports System.Data.OleDb
Imports System.Math

Partial Public Class PanelPropertyDetails
    Inherits System.Windows.Forms.UserControl

    Private Sub ckPool_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckPool.CheckedChanged
        ' Disabling does not clear ckPrivatePoolHeatable's Checked value, so an earlier tick
        ' remains while it is greyed out.
        ckPrivatePoolHeatable.Enabled = ckPool.Checked
    End Sub
End Class
