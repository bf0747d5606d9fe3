''' <summary>
''' On load, binds gleProperty to frmCylavio.PL's data source and preselects General.PropertyID.
''' </summary>
Public Class frmAddGuestReview

  Private Sub frmAddGuestReview_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
    gleProperty.Properties.DataSource = frmCylavio.PL.Properties.DataSource
    gleProperty.EditValue = General.PropertyID
  End Sub

End Class
