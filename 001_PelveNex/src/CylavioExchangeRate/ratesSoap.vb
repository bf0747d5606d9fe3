' Declares the service contract for a SOAP exchange-rate service. Each method names one operation,
' and the framework's client channel turns a call into a SOAP message whose action header is the
' Action URI, sends it, and reads the reply back into the declared return type. Seven operations
' take and return wrapper message classes. GetMinimalDate takes nothing and returns a bare Date,
' so its message body has a different shape from the rest.
Option Strict Off
Option Explicit On

Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CylavioExchangeRate
    
    ''' <summary>
    ''' ConfigurationName is the key that an endpoint's contract setting in application
    ''' configuration must use to bind to this interface. Renaming the interface leaves that key as
    ''' it is, but changing this string breaks the lookup.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute([Namespace]:="http://mondor.org/", ConfigurationName:="CylavioExchangeRate.ratesSoap")>  _
    Public Interface ratesSoap
        
        ''' <summary>
        ''' A ReplyAction of * lets the client accept a reply carrying any action header, rather
        ''' than only the one derived from the request.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://mondor.org/GetCurrencyList", ReplyAction:="*")>  _
        Function GetCurrencyList(ByVal request As PelveNex.CylavioExchangeRate.GetCurrencyListRequest) As PelveNex.CylavioExchangeRate.GetCurrencyListResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://mondor.org/GetCurrencyCodes", ReplyAction:="*")>  _
        Function GetCurrencyCodes(ByVal request As PelveNex.CylavioExchangeRate.GetCurrencyCodesRequest) As PelveNex.CylavioExchangeRate.GetCurrencyCodesResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://mondor.org/Convert", ReplyAction:="*")>  _
        Function Convert(ByVal request As PelveNex.CylavioExchangeRate.ConvertRequest) As PelveNex.CylavioExchangeRate.ConvertResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://mondor.org/CheckBalance", ReplyAction:="*")>  _
        Function CheckBalance(ByVal request As PelveNex.CylavioExchangeRate.CheckBalanceRequest) As PelveNex.CylavioExchangeRate.CheckBalanceResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://mondor.org/CheckExpirationDate", ReplyAction:="*")>  _
        Function CheckExpirationDate(ByVal request As PelveNex.CylavioExchangeRate.CheckExpirationDateRequest) As PelveNex.CylavioExchangeRate.CheckExpirationDateResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://mondor.org/UpgradeAccessCode", ReplyAction:="*")>  _
        Function UpgradeAccessCode(ByVal request As PelveNex.CylavioExchangeRate.UpgradeAccessCodeRequest) As PelveNex.CylavioExchangeRate.UpgradeAccessCodeResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://mondor.org/ConvertByDate", ReplyAction:="*")>  _
        Function ConvertByDate(ByVal request As PelveNex.CylavioExchangeRate.ConvertByDateRequest) As PelveNex.CylavioExchangeRate.ConvertByDateResponse
        
        ''' <summary>
        ''' GetMinimalDate has no request wrapper, so the framework builds its message from the
        ''' method signature itself; changing its return type changes what the client expects to
        ''' read from the reply body.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://mondor.org/GetMinimalDate", ReplyAction:="*")>  _
        Function GetMinimalDate() As Date
    End Interface
    
End Namespace
