' Stands in for the exchange-rate web service that 001_PelveNex's CylavioExchangeRate.ratesSoapClient
' calls (endpoint /rates.asmx, SOAP namespace http://mondor.org/); rates come from the rates table.

Public Class RatesService

    Private ReadOnly Store As DataStore

    Public Sub New(ByVal Store As DataStore)
        Me.Store = Store
    End Sub

    ''' <summary>
    ''' ValueFrom in CurrencyFrom, converted to CurrencyTo through the units per US dollar of each.
    ''' </summary>
    Public Function Convert(ByVal CurrencyFrom As String, ByVal CurrencyTo As String, ByVal ValueFrom As Double, ByVal UserKey As String) As Double
        SyncLock Store.Lock
            Return ValueFrom / UnitsPerUSD(CurrencyFrom) * UnitsPerUSD(CurrencyTo)
        End SyncLock
    End Function

    Private Function UnitsPerUSD(ByVal Currency As String) As Double
        For Each R As DataRow In Store.Table("rates").Rows
            If String.Equals(CStr(R("Currency")), Trim(Currency), StringComparison.OrdinalIgnoreCase) Then Return CDbl(R("UnitsPerUSD"))
        Next
        Throw New Exception("No exchange rate for currency " & Currency)
    End Function

End Class
