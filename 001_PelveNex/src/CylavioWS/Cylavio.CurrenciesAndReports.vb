Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CylavioWS
    
    Partial Public Class Cylavio
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Overloads Sub WEBSaveQuoteOptionAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal ShortStayDailyRateThreshold As Integer, ByVal ShortStayDailyRateFactor As Decimal, ByVal LongStayDailyRateFactor As Decimal, ByVal CleaningFeeDollars As Decimal, ByVal ShortStayCleanThreshold As Integer, ByVal WeeklyPoolHeatDollars As Decimal, ByVal DailyPoolHeatDollars As Decimal, ByVal MinPoolHeatDays As Integer, ByVal RatesIncludePoolHeat As Integer, ByVal ChargeCleaningFee As Integer, ByVal PoolHeatWeekly As Integer, ByVal MinimumNightsStay As Integer, ByVal BalanceDueWeeks As Integer, ByVal Currency As String, ByVal ChargeBookingFee As Integer, ByVal BookingFeeAmount As Decimal, ByVal ChargeBookingFeeOnlyWhenCC As Boolean, ByVal DiscountPercent As Decimal, ByVal DiscountIfOverDays As Integer, ByVal DaysQuotesValidFor As Integer, ByVal AllowQuoteWithinCylavio As Boolean, ByVal PropertyTaxRateLocation As Integer, ByVal ChargeTax1OnRental As Boolean, ByVal ChargeTax2OnRental As Boolean, ByVal ChargeTax3OnRental As Boolean, ByVal ChargeTax1OnPoolHeat As Boolean, ByVal ChargeTax2OnPoolHeat As Boolean, ByVal ChargeTax3OnPoolHeat As Boolean, ByVal ChargeTax1OnCleanFee As Boolean, ByVal ChargeTax2OnCleanFee As Boolean, ByVal ChargeTax3OnCleanFee As Boolean, ByVal ChargeTax1OnBookingFee As Boolean, ByVal ChargeTax2OnBookingFee As Boolean, ByVal ChargeTax3OnBookingFee As Boolean, ByVal EnforceGapDays As Integer, ByVal OnlineBookerAllowGuestToSetLBC As Boolean, ByVal OnlineBookerLBCMaxLength As Integer, ByVal userState As Object)
            If (Me.WEBSaveQuoteOptionOperationCompleted Is Nothing) Then
                Me.WEBSaveQuoteOptionOperationCompleted = AddressOf Me.OnWEBSaveQuoteOptionOperationCompleted
            End If
            Me.InvokeAsync("WEBSaveQuoteOption", New Object() {Username, Password, MCUserID, PropertyID, ShortStayDailyRateThreshold, ShortStayDailyRateFactor, LongStayDailyRateFactor, CleaningFeeDollars, ShortStayCleanThreshold, WeeklyPoolHeatDollars, DailyPoolHeatDollars, MinPoolHeatDays, RatesIncludePoolHeat, ChargeCleaningFee, PoolHeatWeekly, MinimumNightsStay, BalanceDueWeeks, Currency, ChargeBookingFee, BookingFeeAmount, ChargeBookingFeeOnlyWhenCC, DiscountPercent, DiscountIfOverDays, DaysQuotesValidFor, AllowQuoteWithinCylavio, PropertyTaxRateLocation, ChargeTax1OnRental, ChargeTax2OnRental, ChargeTax3OnRental, ChargeTax1OnPoolHeat, ChargeTax2OnPoolHeat, ChargeTax3OnPoolHeat, ChargeTax1OnCleanFee, ChargeTax2OnCleanFee, ChargeTax3OnCleanFee, ChargeTax1OnBookingFee, ChargeTax2OnBookingFee, ChargeTax3OnBookingFee, EnforceGapDays, OnlineBookerAllowGuestToSetLBC, OnlineBookerLBCMaxLength}, Me.WEBSaveQuoteOptionOperationCompleted, userState)
        End Sub
        
        Private Sub OnWEBSaveQuoteOptionOperationCompleted(ByVal arg As Object)
            If (Not (Me.WEBSaveQuoteOptionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent WEBSaveQuoteOptionCompleted(Me, New WEBSaveQuoteOptionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/WEBSavePropertyDetails", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function WEBSavePropertyDetails(ByVal DS As System.Data.DataSet, ByVal PropertyID As Integer, ByVal MCUserID As Integer, ByVal OwnerUserID As Integer, ByVal Username As String, ByVal Password As String) As Boolean
            Dim results() As Object = Me.Invoke("WEBSavePropertyDetails", New Object() {DS, PropertyID, MCUserID, OwnerUserID, Username, Password})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub WEBSavePropertyDetailsAsync(ByVal DS As System.Data.DataSet, ByVal PropertyID As Integer, ByVal MCUserID As Integer, ByVal OwnerUserID As Integer, ByVal Username As String, ByVal Password As String)
            Me.WEBSavePropertyDetailsAsync(DS, PropertyID, MCUserID, OwnerUserID, Username, Password, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub WEBSavePropertyDetailsAsync(ByVal DS As System.Data.DataSet, ByVal PropertyID As Integer, ByVal MCUserID As Integer, ByVal OwnerUserID As Integer, ByVal Username As String, ByVal Password As String, ByVal userState As Object)
            If (Me.WEBSavePropertyDetailsOperationCompleted Is Nothing) Then
                Me.WEBSavePropertyDetailsOperationCompleted = AddressOf Me.OnWEBSavePropertyDetailsOperationCompleted
            End If
            Me.InvokeAsync("WEBSavePropertyDetails", New Object() {DS, PropertyID, MCUserID, OwnerUserID, Username, Password}, Me.WEBSavePropertyDetailsOperationCompleted, userState)
        End Sub
        
        Private Sub OnWEBSavePropertyDetailsOperationCompleted(ByVal arg As Object)
            If (Not (Me.WEBSavePropertyDetailsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent WEBSavePropertyDetailsCompleted(Me, New WEBSavePropertyDetailsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetTaxRates", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTaxRates(ByVal MCUserID As Integer, ByVal OwnerUserID As Integer) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetTaxRates", New Object() {MCUserID, OwnerUserID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetTaxRatesAsync(ByVal MCUserID As Integer, ByVal OwnerUserID As Integer)
            Me.GetTaxRatesAsync(MCUserID, OwnerUserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetTaxRatesAsync(ByVal MCUserID As Integer, ByVal OwnerUserID As Integer, ByVal userState As Object)
            If (Me.GetTaxRatesOperationCompleted Is Nothing) Then
                Me.GetTaxRatesOperationCompleted = AddressOf Me.OnGetTaxRatesOperationCompleted
            End If
            Me.InvokeAsync("GetTaxRates", New Object() {MCUserID, OwnerUserID}, Me.GetTaxRatesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetTaxRatesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetTaxRatesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetTaxRatesCompleted(Me, New GetTaxRatesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetMediaPlayers", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMediaPlayers(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetMediaPlayers", New Object() {Username, Password, MCUserID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetMediaPlayersAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer)
            Me.GetMediaPlayersAsync(Username, Password, MCUserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetMediaPlayersAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal userState As Object)
            If (Me.GetMediaPlayersOperationCompleted Is Nothing) Then
                Me.GetMediaPlayersOperationCompleted = AddressOf Me.OnGetMediaPlayersOperationCompleted
            End If
            Me.InvokeAsync("GetMediaPlayers", New Object() {Username, Password, MCUserID}, Me.GetMediaPlayersOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetMediaPlayersOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetMediaPlayersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetMediaPlayersCompleted(Me, New GetMediaPlayersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/WEBGetQuoteOptions", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function WEBGetQuoteOptions(ByVal Username As String, ByVal Password As String, ByVal OwnerUserID As Integer, ByVal MCUserID As Integer, ByVal PropertyID As Integer) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("WEBGetQuoteOptions", New Object() {Username, Password, OwnerUserID, MCUserID, PropertyID})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub WEBGetQuoteOptionsAsync(ByVal Username As String, ByVal Password As String, ByVal OwnerUserID As Integer, ByVal MCUserID As Integer, ByVal PropertyID As Integer)
            Me.WEBGetQuoteOptionsAsync(Username, Password, OwnerUserID, MCUserID, PropertyID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub WEBGetQuoteOptionsAsync(ByVal Username As String, ByVal Password As String, ByVal OwnerUserID As Integer, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal userState As Object)
            If (Me.WEBGetQuoteOptionsOperationCompleted Is Nothing) Then
                Me.WEBGetQuoteOptionsOperationCompleted = AddressOf Me.OnWEBGetQuoteOptionsOperationCompleted
            End If
            Me.InvokeAsync("WEBGetQuoteOptions", New Object() {Username, Password, OwnerUserID, MCUserID, PropertyID}, Me.WEBGetQuoteOptionsOperationCompleted, userState)
        End Sub
        
        Private Sub OnWEBGetQuoteOptionsOperationCompleted(ByVal arg As Object)
            If (Not (Me.WEBGetQuoteOptionsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent WEBGetQuoteOptionsCompleted(Me, New WEBGetQuoteOptionsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetCurrencyList", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCurrencyList() As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetCurrencyList", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetCurrencyListAsync()
            Me.GetCurrencyListAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetCurrencyListAsync(ByVal userState As Object)
            If (Me.GetCurrencyListOperationCompleted Is Nothing) Then
                Me.GetCurrencyListOperationCompleted = AddressOf Me.OnGetCurrencyListOperationCompleted
            End If
            Me.InvokeAsync("GetCurrencyList", New Object(-1) {}, Me.GetCurrencyListOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCurrencyListOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCurrencyListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCurrencyListCompleted(Me, New GetCurrencyListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetCurrencies", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCurrencies(ByVal PropertyID As Integer, ByVal UserID As Integer) As strucCurrency
            Dim results() As Object = Me.Invoke("GetCurrencies", New Object() {PropertyID, UserID})
            Return CType(results(0),strucCurrency)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetCurrenciesAsync(ByVal PropertyID As Integer, ByVal UserID As Integer)
            Me.GetCurrenciesAsync(PropertyID, UserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetCurrenciesAsync(ByVal PropertyID As Integer, ByVal UserID As Integer, ByVal userState As Object)
            If (Me.GetCurrenciesOperationCompleted Is Nothing) Then
                Me.GetCurrenciesOperationCompleted = AddressOf Me.OnGetCurrenciesOperationCompleted
            End If
            Me.InvokeAsync("GetCurrencies", New Object() {PropertyID, UserID}, Me.GetCurrenciesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCurrenciesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCurrenciesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCurrenciesCompleted(Me, New GetCurrenciesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetGuestPaymentsAndBalanceDateInfo", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetGuestPaymentsAndBalanceDateInfo(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer, ByVal IncludeSecurityDeposits As Boolean) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetGuestPaymentsAndBalanceDateInfo", New Object() {Username, Password, UserID, PropertyID, BookingID, IncludeSecurityDeposits})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetGuestPaymentsAndBalanceDateInfoAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer, ByVal IncludeSecurityDeposits As Boolean)
            Me.GetGuestPaymentsAndBalanceDateInfoAsync(Username, Password, UserID, PropertyID, BookingID, IncludeSecurityDeposits, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetGuestPaymentsAndBalanceDateInfoAsync(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer, ByVal IncludeSecurityDeposits As Boolean, ByVal userState As Object)
            If (Me.GetGuestPaymentsAndBalanceDateInfoOperationCompleted Is Nothing) Then
                Me.GetGuestPaymentsAndBalanceDateInfoOperationCompleted = AddressOf Me.OnGetGuestPaymentsAndBalanceDateInfoOperationCompleted
            End If
            Me.InvokeAsync("GetGuestPaymentsAndBalanceDateInfo", New Object() {Username, Password, UserID, PropertyID, BookingID, IncludeSecurityDeposits}, Me.GetGuestPaymentsAndBalanceDateInfoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetGuestPaymentsAndBalanceDateInfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetGuestPaymentsAndBalanceDateInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetGuestPaymentsAndBalanceDateInfoCompleted(Me, New GetGuestPaymentsAndBalanceDateInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/Report_BookedAdditions", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report_BookedAdditions(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal CartItemIDs() As Integer, ByVal SpecificCartItemsOnly As Boolean) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("Report_BookedAdditions", New Object() {Username, Password, MCUserID, StartDate, EndDate, CartItemIDs, SpecificCartItemsOnly})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report_BookedAdditionsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal CartItemIDs() As Integer, ByVal SpecificCartItemsOnly As Boolean)
            Me.Report_BookedAdditionsAsync(Username, Password, MCUserID, StartDate, EndDate, CartItemIDs, SpecificCartItemsOnly, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report_BookedAdditionsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal CartItemIDs() As Integer, ByVal SpecificCartItemsOnly As Boolean, ByVal userState As Object)
            If (Me.Report_BookedAdditionsOperationCompleted Is Nothing) Then
                Me.Report_BookedAdditionsOperationCompleted = AddressOf Me.OnReport_BookedAdditionsOperationCompleted
            End If
            Me.InvokeAsync("Report_BookedAdditions", New Object() {Username, Password, MCUserID, StartDate, EndDate, CartItemIDs, SpecificCartItemsOnly}, Me.Report_BookedAdditionsOperationCompleted, userState)
        End Sub
        
        Private Sub OnReport_BookedAdditionsOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report_BookedAdditionsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report_BookedAdditionsCompleted(Me, New Report_BookedAdditionsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/Report_HotelLicenses", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report_HotelLicenses(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("Report_HotelLicenses", New Object() {Username, Password, MCUserID, StartDate, EndDate})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report_HotelLicensesAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date)
            Me.Report_HotelLicensesAsync(Username, Password, MCUserID, StartDate, EndDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report_HotelLicensesAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal userState As Object)
            If (Me.Report_HotelLicensesOperationCompleted Is Nothing) Then
                Me.Report_HotelLicensesOperationCompleted = AddressOf Me.OnReport_HotelLicensesOperationCompleted
            End If
            Me.InvokeAsync("Report_HotelLicenses", New Object() {Username, Password, MCUserID, StartDate, EndDate}, Me.Report_HotelLicensesOperationCompleted, userState)
        End Sub
        
        Private Sub OnReport_HotelLicensesOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report_HotelLicensesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report_HotelLicensesCompleted(Me, New Report_HotelLicensesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/Report_PaymentsDue", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report_PaymentsDue(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal IncludeBookingsWithNoPayment As Boolean) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("Report_PaymentsDue", New Object() {Username, Password, MCUserID, StartDate, EndDate, IncludeBookingsWithNoPayment})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report_PaymentsDueAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal IncludeBookingsWithNoPayment As Boolean)
            Me.Report_PaymentsDueAsync(Username, Password, MCUserID, StartDate, EndDate, IncludeBookingsWithNoPayment, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report_PaymentsDueAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal IncludeBookingsWithNoPayment As Boolean, ByVal userState As Object)
            If (Me.Report_PaymentsDueOperationCompleted Is Nothing) Then
                Me.Report_PaymentsDueOperationCompleted = AddressOf Me.OnReport_PaymentsDueOperationCompleted
            End If
            Me.InvokeAsync("Report_PaymentsDue", New Object() {Username, Password, MCUserID, StartDate, EndDate, IncludeBookingsWithNoPayment}, Me.Report_PaymentsDueOperationCompleted, userState)
        End Sub
        
        Private Sub OnReport_PaymentsDueOperationCompleted(ByVal arg As Object)
            If (Not (Me.Report_PaymentsDueCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report_PaymentsDueCompleted(Me, New Report_PaymentsDueCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/Report_EmptyProperties", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report_EmptyProperties(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("Report_EmptyProperties", New Object() {Username, Password, MCUserID, StartDate, EndDate})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report_EmptyPropertiesAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date)
            Me.Report_EmptyPropertiesAsync(Username, Password, MCUserID, StartDate, EndDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report_EmptyPropertiesAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal userState As Object)
            If (Me.Report_EmptyPropertiesOperationCompleted Is Nothing) Then
                Me.Report_EmptyPropertiesOperationCompleted = AddressOf Me.OnReport_EmptyPropertiesOperationCompleted
            End If
            Me.InvokeAsync("Report_EmptyProperties", New Object() {Username, Password, MCUserID, StartDate, EndDate}, Me.Report_EmptyPropertiesOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
