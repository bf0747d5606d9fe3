''' <summary>
''' All owner account entries in the period (VS.Report_OwnerAccountGlobal, detail).
''' </summary>
Public Class OwnerAccountGlobalDetail

End Class
