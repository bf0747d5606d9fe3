' Stands in for the Cylavio web service: the operations of its main endpoint /Cylavio.asmx
' (001_PelveNex's CylavioWS.Cylavio proxy, SOAP namespace http://cylavio.net/).
Imports System.Globalization

Public Class CylavioService

    Private ReadOnly Store As DataStore

    Public Sub New(ByVal Store As DataStore)
        Me.Store = Store
    End Sub

    ''' <summary>
    ''' The settings table: latestversion (the newest client version) and ExchangeRate.
    ''' </summary>
    Public Function GetSettings() As DataSet
        SyncLock Store.Lock
            Dim Ds As New DataSet
            Ds.Tables.Add(Store.Table("settings").Copy)
            Return Ds
        End SyncLock
    End Function

    ''' <summary>
    ''' The logo URL of the account, or of its management company for a managed owner; "" for none.
    ''' </summary>
    Public Function GetBrandedLogo(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal DomainName As String) As String
        SyncLock Store.Lock
            Dim User As DataRow = Store.SignedIn(Username, Password, LoggedOnUserID)
            Return CStr(Store.ManagingAccount(User)("BrandedLogoURL"))
        End SyncLock
    End Function

    ''' <summary>
    ''' The website domain of the account, or of its management company for a managed owner.
    ''' </summary>
    Public Function GetDomainName(ByVal UserID As Integer) As String
        SyncLock Store.Lock
            Dim User As DataRow = Store.UserByID(UserID)
            If User Is Nothing Then Return ""
            Return CStr(Store.ManagingAccount(User)("DomainName"))
        End SyncLock
    End Function

    ''' <summary>
    ''' The Properties table of what the signed-in account sees (FetchUserID > 0: only that owner's),
    ''' with each owner's name in ownername.
    ''' </summary>
    Public Function GetPropertyList2(ByVal UserName As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal FetchUserID As Integer, ByVal XCO As Decimal, ByVal YCO As Decimal) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(UserName, Password, LoggedOnUserID)
            Dim Properties As DataTable = Store.Table("Properties").Clone
            Properties.Columns.Add("ownername", GetType(String))
            For Each R As DataRow In Store.PropertiesOf(LoggedOnUserID)
                If FetchUserID > 0 AndAlso CInt(R("UserID")) <> FetchUserID Then Continue For
                Dim Row As DataRow = Properties.Rows.Add(R.ItemArray)
                Dim Owner As DataRow = Store.UserByID(CInt(R("UserID")))
                Row("ownername") = If(Owner Is Nothing, "", (CStr(Owner("FirstName")) & " " & CStr(Owner("LastName"))).Trim)
            Next
            Dim Ds As New DataSet
            Ds.Tables.Add(Properties)
            Return Ds
        End SyncLock
    End Function

    ''' <summary>
    ''' The properties table holding the one property, when the signed-in account sees it.
    ''' </summary>
    Public Function GetPropertyDetails(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal OwnerUserID As Integer, ByVal MCUserID As Integer, ByVal WebApp As Boolean) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(UserName, Password, MCUserID)
            Dim Properties As DataTable = Store.Table("Properties").Clone
            Properties.TableName = "properties"
            For Each R As DataRow In Store.PropertiesOf(MCUserID)
                If CInt(R("ID")) = PropertyID Then Properties.Rows.Add(R.ItemArray)
            Next
            Dim Ds As New DataSet
            Ds.Tables.Add(Properties)
            Return Ds
        End SyncLock
    End Function

    ''' <summary>
    ''' The code, symbol and English name of the property's currency.
    ''' </summary>
    Public Function GetCurrencies(ByVal PropertyID As Integer, ByVal UserID As Integer) As strucCurrency
        Dim Code As String = "USD"
        SyncLock Store.Lock
            For Each R As DataRow In Store.PropertiesOf(UserID)
                If CInt(R("ID")) = PropertyID AndAlso CStr(R("Currency")) <> "" Then Code = CStr(R("Currency")).ToUpperInvariant
            Next
        End SyncLock
        Dim Result As New strucCurrency With {.C1Code = Code, .C1Symbol = Code, .C1Name = Code}
        For Each Culture As CultureInfo In CultureInfo.GetCultures(CultureTypes.SpecificCultures)
            Dim Region As RegionInfo
            Try
                Region = New RegionInfo(Culture.Name)
            Catch ex As ArgumentException
                Continue For
            End Try
            If Region.ISOCurrencySymbol = Code Then
                Result.C1Symbol = Region.CurrencySymbol
                Result.C1Name = Region.CurrencyEnglishName
                Exit For
            End If
        Next
        Return Result
    End Function

End Class
