''' <summary>
''' Owner account balances today (VS.GetOwnerAccountBalance).
''' </summary>
Public Class OwnerAccountBalancesReport

End Class
