' Client-side SOAP proxy calls for rate bands, rate sets and reports, sent over HTTP through the
' SoapHttpClientProtocol base class. Each operation has three parts. A blocking function calls
' Invoke and casts the first element of the returned array. A short Async overload forwards to a
' longer one with a Nothing user state, and the longer one caches a completion delegate in a
' per-operation field and calls InvokeAsync. When a request finishes, that delegate's handler
' wraps the base class's InvokeCompletedEventArgs into a typed args object and raises the matching
' Completed event. Username, Password and MCUserID go out as ordinary body parameters on every
' call, so no login state is kept between calls.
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
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveMCRateBand", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveMCRateBand(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal RateBandID As Integer, ByVal SeasonName As String, ByVal DateFrom As Date, ByVal dateto As Date, ByVal USRate As Decimal, ByVal MinNightsStay As Integer, ByVal DailyRate As Decimal, ByVal MonthlyRate As Decimal, ByVal FloorRate As Decimal, ByVal ArrivalDays As Integer, ByVal DepartureDays As Integer, ByVal RateSetID As Integer) As String
            ' Invoke finds the SOAP metadata by the method name string, so the string must match
            ' this method's name exactly. The array is written by position into the wrapped
            ' request element, and each value goes under the element named after the parameter in
            ' that position. For example, index 9 goes out as DailyRate and index 10 as
            ' MonthlyRate. Swapping those two Decimal entries still compiles, but each value would
            ' land in the other field. Parameter names such as the lowercase dateto are XML
            ' element names, so renaming them changes the wire format.
            Dim results() As Object = Me.Invoke("SaveMCRateBand", New Object() {Username, Password, MCUserID, RateBandID, SeasonName, DateFrom, dateto, USRate, MinNightsStay, DailyRate, MonthlyRate, FloorRate, ArrivalDays, DepartureDays, RateSetID})
            ' results(0) holds the deserialized return value, and this operation has no ByRef
            ' parameters that would add more entries. A SOAP fault or HTTP failure is thrown from
            ' Invoke before this line runs.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SaveMCRateBandAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal RateBandID As Integer, ByVal SeasonName As String, ByVal DateFrom As Date, ByVal dateto As Date, ByVal USRate As Decimal, ByVal MinNightsStay As Integer, ByVal DailyRate As Decimal, ByVal MonthlyRate As Decimal, ByVal FloorRate As Decimal, ByVal ArrivalDays As Integer, ByVal DepartureDays As Integer, ByVal RateSetID As Integer)
            ' The short overload passes Nothing as the user state. The base class tracks pending
            ' calls by user state, so overlapping calls made through this form can clash. Use the
            ' longer overload with distinct userState objects to run calls concurrently.
            Me.SaveMCRateBandAsync(Username, Password, MCUserID, RateBandID, SeasonName, DateFrom, dateto, USRate, MinNightsStay, DailyRate, MonthlyRate, FloorRate, ArrivalDays, DepartureDays, RateSetID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SaveMCRateBandAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal RateBandID As Integer, ByVal SeasonName As String, ByVal DateFrom As Date, ByVal dateto As Date, ByVal USRate As Decimal, ByVal MinNightsStay As Integer, ByVal DailyRate As Decimal, ByVal MonthlyRate As Decimal, ByVal FloorRate As Decimal, ByVal ArrivalDays As Integer, ByVal DepartureDays As Integer, ByVal RateSetID As Integer, ByVal userState As Object)
            ' The delegate is built only on the first asynchronous call and kept in the field.
            ' Later calls reuse the same instance instead of allocating a new one.
            If (Me.SaveMCRateBandOperationCompleted Is Nothing) Then
                Me.SaveMCRateBandOperationCompleted = AddressOf Me.OnSaveMCRateBandOperationCompleted
            End If
            ' InvokeAsync returns at once. The answer arrives later through the cached delegate,
            ' which the base class runs on the synchronization context captured when the call
            ' started, such as the UI thread of a Windows Forms app.
            Me.InvokeAsync("SaveMCRateBand", New Object() {Username, Password, MCUserID, RateBandID, SeasonName, DateFrom, dateto, USRate, MinNightsStay, DailyRate, MonthlyRate, FloorRate, ArrivalDays, DepartureDays, RateSetID}, Me.SaveMCRateBandOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This is the callback handed to InvokeAsync. Its arg is the base class's
        ''' InvokeCompletedEventArgs, which carries the raw results array, any exception, the cancel
        ''' flag and the caller's user state.
        ''' </summary>
        Private Sub OnSaveMCRateBandOperationCompleted(ByVal arg As Object)
            ' SaveMCRateBandCompletedEvent is the hidden backing field that Visual Basic creates
            ' for the SaveMCRateBandCompleted event. It is Nothing when no handler is attached,
            ' and in that case the result and any error are discarded without notice.
            If (Not (Me.SaveMCRateBandCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The results array and the error are forwarded unchanged, so a failed call still
                ' raises the event, with Error set, instead of throwing here. Handlers should
                ' check Error and Cancelled before reading any result.
                RaiseEvent SaveMCRateBandCompleted(Me, New SaveMCRateBandCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/SaveMCRateBands", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveMCRateBands(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dsRateBands As System.Data.DataSet) As String
            ' dsRateBands travels as one DataSet, which the XML serializer writes with its schema
            ' and rows. The server therefore sees the table and column names the caller built.
            ' SaveMCRateBand, by contrast, sends each field as its own parameter.
            Dim results() As Object = Me.Invoke("SaveMCRateBands", New Object() {Username, Password, MCUserID, dsRateBands})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SaveMCRateBandsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dsRateBands As System.Data.DataSet)
            ' This overload forwards with a Nothing user state, under the same sharing rule as the
            ' other short overloads.
            Me.SaveMCRateBandsAsync(Username, Password, MCUserID, dsRateBands, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SaveMCRateBandsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dsRateBands As System.Data.DataSet, ByVal userState As Object)
            If (Me.SaveMCRateBandsOperationCompleted Is Nothing) Then
                Me.SaveMCRateBandsOperationCompleted = AddressOf Me.OnSaveMCRateBandsOperationCompleted
            End If
            ' The DataSet reference itself is placed in the argument array, not a snapshot.
            ' Changing the DataSet while this call is pending can affect what is sent.
            Me.InvokeAsync("SaveMCRateBands", New Object() {Username, Password, MCUserID, dsRateBands}, Me.SaveMCRateBandsOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveMCRateBandsOperationCompleted(ByVal arg As Object)
            ' When nothing handles SaveMCRateBandsCompleted, the reply of an asynchronous batch
            ' save is dropped.
            If (Not (Me.SaveMCRateBandsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveMCRateBandsCompleted(Me, New SaveMCRateBandsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/DeleteRateBand", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteRateBand(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal RateBandID As Integer) As String
            ' Both integer IDs are positional: MCUserID comes third and RateBandID fourth. Passing
            ' them swapped is not caught at compile time.
            Dim results() As Object = Me.Invoke("DeleteRateBand", New Object() {Username, Password, MCUserID, RateBandID})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteRateBandAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal RateBandID As Integer)
            ' This overload forwards with a Nothing user state to the overload below.
            Me.DeleteRateBandAsync(Username, Password, MCUserID, RateBandID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteRateBandAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal RateBandID As Integer, ByVal userState As Object)
            If (Me.DeleteRateBandOperationCompleted Is Nothing) Then
                Me.DeleteRateBandOperationCompleted = AddressOf Me.OnDeleteRateBandOperationCompleted
            End If
            ' The four arguments go into the array in the same order as in the blocking
            ' DeleteRateBand, because the base class serializes both paths by the same metadata.
            Me.InvokeAsync("DeleteRateBand", New Object() {Username, Password, MCUserID, RateBandID}, Me.DeleteRateBandOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteRateBandOperationCompleted(ByVal arg As Object)
            ' The DeleteRateBandCompleted event is raised only when a handler is attached.
            If (Not (Me.DeleteRateBandCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteRateBandCompleted(Me, New DeleteRateBandCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/GetRateSets", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetRateSets(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer) As System.Data.DataSet
            ' Only the credentials and MCUserID are sent. No filter is passed, so the server
            ' decides what the returned DataSet contains for that user id.
            Dim results() As Object = Me.Invoke("GetRateSets", New Object() {Username, Password, MCUserID})
            ' CType fails with InvalidCastException only if the deserialized value is not a
            ' DataSet. A Nothing result passes through as Nothing, so callers should test for it.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetRateSetsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer)
            Me.GetRateSetsAsync(Username, Password, MCUserID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetRateSetsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal userState As Object)
            If (Me.GetRateSetsOperationCompleted Is Nothing) Then
                Me.GetRateSetsOperationCompleted = AddressOf Me.OnGetRateSetsOperationCompleted
            End If
            ' The DataSet reaches subscribers through GetRateSetsCompletedEventArgs, built from
            ' the results array in the handler below.
            Me.InvokeAsync("GetRateSets", New Object() {Username, Password, MCUserID}, Me.GetRateSetsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetRateSetsOperationCompleted(ByVal arg As Object)
            ' Without a GetRateSetsCompleted handler, the fetched DataSet is discarded.
            If (Not (Me.GetRateSetsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetRateSetsCompleted(Me, New GetRateSetsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/CopyRateSetBands", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CopyRateSetBands(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal SourceRateSetID As Integer, ByVal DestinationRateSetID As Integer, ByVal SelectCopy As Integer) As String
            ' SourceRateSetID comes before DestinationRateSetID in both the signature and the
            ' array. With the values 5 and 9, the request carries SourceRateSetID=5 and
            ' DestinationRateSetID=9, and reversing the arguments reverses those elements.
            ' SelectCopy is an Integer passed through untouched, and its accepted values are set
            ' by the server.
            Dim results() As Object = Me.Invoke("CopyRateSetBands", New Object() {Username, Password, MCUserID, SourceRateSetID, DestinationRateSetID, SelectCopy})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CopyRateSetBandsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal SourceRateSetID As Integer, ByVal DestinationRateSetID As Integer, ByVal SelectCopy As Integer)
            ' This overload forwards all six arguments plus a Nothing user state, keeping the same
            ' source-then-destination order.
            Me.CopyRateSetBandsAsync(Username, Password, MCUserID, SourceRateSetID, DestinationRateSetID, SelectCopy, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CopyRateSetBandsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal SourceRateSetID As Integer, ByVal DestinationRateSetID As Integer, ByVal SelectCopy As Integer, ByVal userState As Object)
            If (Me.CopyRateSetBandsOperationCompleted Is Nothing) Then
                Me.CopyRateSetBandsOperationCompleted = AddressOf Me.OnCopyRateSetBandsOperationCompleted
            End If
            ' The array order must stay identical to the blocking CopyRateSetBands, since
            ' InvokeAsync serializes by the same operation metadata.
            Me.InvokeAsync("CopyRateSetBands", New Object() {Username, Password, MCUserID, SourceRateSetID, DestinationRateSetID, SelectCopy}, Me.CopyRateSetBandsOperationCompleted, userState)
        End Sub
        
        Private Sub OnCopyRateSetBandsOperationCompleted(ByVal arg As Object)
            ' The CopyRateSetBandsCompleted event is raised only when someone has subscribed.
            If (Not (Me.CopyRateSetBandsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CopyRateSetBandsCompleted(Me, New CopyRateSetBandsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/DeleteRateSet", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteRateSet(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal RateSetID As Integer) As String
            ' The request is sent directly, with no prior call to CheckIfRateSetUsed. If the two
            ' calls need to happen in order, the caller must arrange it.
            Dim results() As Object = Me.Invoke("DeleteRateSet", New Object() {Username, Password, MCUserID, RateSetID})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteRateSetAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal RateSetID As Integer)
            ' This overload forwards with a Nothing user state.
            Me.DeleteRateSetAsync(Username, Password, MCUserID, RateSetID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteRateSetAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal RateSetID As Integer, ByVal userState As Object)
            If (Me.DeleteRateSetOperationCompleted Is Nothing) Then
                Me.DeleteRateSetOperationCompleted = AddressOf Me.OnDeleteRateSetOperationCompleted
            End If
            ' The four arguments here match the blocking DeleteRateSet one for one.
            Me.InvokeAsync("DeleteRateSet", New Object() {Username, Password, MCUserID, RateSetID}, Me.DeleteRateSetOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteRateSetOperationCompleted(ByVal arg As Object)
            ' Without a DeleteRateSetCompleted handler, the asynchronous delete still runs but its
            ' reply is dropped.
            If (Not (Me.DeleteRateSetCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteRateSetCompleted(Me, New DeleteRateSetCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/UpdateRateSet", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateRateSet(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal RateSetID As Integer, ByVal RateSetName As String, ByVal DaysInMonth As Integer, ByVal BasedOnArrivalDateBandOnly As Boolean, ByVal CombinationMonthlyCalcs As Boolean, ByVal WeeklyDailyMonthly As Integer, ByVal IncludesTax As Boolean, ByVal CurrencyCode As String) As String
            ' Eleven values go out in this exact order. BasedOnArrivalDateBandOnly,
            ' CombinationMonthlyCalcs and IncludesTax are all Boolean, and DaysInMonth and
            ' WeeklyDailyMonthly are Integer, so moving any of them within the array still
            ' compiles but writes the value into a neighbouring element. This class does no range
            ' checks on DaysInMonth, WeeklyDailyMonthly or CurrencyCode.
            Dim results() As Object = Me.Invoke("UpdateRateSet", New Object() {Username, Password, MCUserID, RateSetID, RateSetName, DaysInMonth, BasedOnArrivalDateBandOnly, CombinationMonthlyCalcs, WeeklyDailyMonthly, IncludesTax, CurrencyCode})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateRateSetAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal RateSetID As Integer, ByVal RateSetName As String, ByVal DaysInMonth As Integer, ByVal BasedOnArrivalDateBandOnly As Boolean, ByVal CombinationMonthlyCalcs As Boolean, ByVal WeeklyDailyMonthly As Integer, ByVal IncludesTax As Boolean, ByVal CurrencyCode As String)
            ' This overload forwards all eleven values and a Nothing user state.
            Me.UpdateRateSetAsync(Username, Password, MCUserID, RateSetID, RateSetName, DaysInMonth, BasedOnArrivalDateBandOnly, CombinationMonthlyCalcs, WeeklyDailyMonthly, IncludesTax, CurrencyCode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateRateSetAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal RateSetID As Integer, ByVal RateSetName As String, ByVal DaysInMonth As Integer, ByVal BasedOnArrivalDateBandOnly As Boolean, ByVal CombinationMonthlyCalcs As Boolean, ByVal WeeklyDailyMonthly As Integer, ByVal IncludesTax As Boolean, ByVal CurrencyCode As String, ByVal userState As Object)
            If (Me.UpdateRateSetOperationCompleted Is Nothing) Then
                Me.UpdateRateSetOperationCompleted = AddressOf Me.OnUpdateRateSetOperationCompleted
            End If
            ' Keep this array in step with the blocking UpdateRateSet whenever a parameter is
            ' added or moved.
            Me.InvokeAsync("UpdateRateSet", New Object() {Username, Password, MCUserID, RateSetID, RateSetName, DaysInMonth, BasedOnArrivalDateBandOnly, CombinationMonthlyCalcs, WeeklyDailyMonthly, IncludesTax, CurrencyCode}, Me.UpdateRateSetOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateRateSetOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateRateSetCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateRateSetCompleted(Me, New UpdateRateSetCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/AddRateSet", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddRateSet(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal RateSetName As String, ByVal WeeklyDailyMonthly As Integer, ByVal CurrencyCode As String) As Integer
            ' Unlike the other save and update calls, this one converts the reply to Integer.
            ' CType unboxes a returned Integer, and a Nothing result becomes 0 instead of failing.
            Dim results() As Object = Me.Invoke("AddRateSet", New Object() {Username, Password, MCUserID, RateSetName, WeeklyDailyMonthly, CurrencyCode})
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AddRateSetAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal RateSetName As String, ByVal WeeklyDailyMonthly As Integer, ByVal CurrencyCode As String)
            ' This overload forwards with a Nothing user state.
            Me.AddRateSetAsync(Username, Password, MCUserID, RateSetName, WeeklyDailyMonthly, CurrencyCode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddRateSetAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal RateSetName As String, ByVal WeeklyDailyMonthly As Integer, ByVal CurrencyCode As String, ByVal userState As Object)
            If (Me.AddRateSetOperationCompleted Is Nothing) Then
                Me.AddRateSetOperationCompleted = AddressOf Me.OnAddRateSetOperationCompleted
            End If
            ' WeeklyDailyMonthly and CurrencyCode take the same positions relative to each other
            ' as in UpdateRateSet. RateSetID is not sent, because the server supplies the Integer
            ' returned here.
            Me.InvokeAsync("AddRateSet", New Object() {Username, Password, MCUserID, RateSetName, WeeklyDailyMonthly, CurrencyCode}, Me.AddRateSetOperationCompleted, userState)
        End Sub
        
        Private Sub OnAddRateSetOperationCompleted(ByVal arg As Object)
            ' The AddRateSetCompleted event is raised only when a handler is attached. Otherwise
            ' the returned Integer is lost for asynchronous callers.
            If (Not (Me.AddRateSetCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddRateSetCompleted(Me, New AddRateSetCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/CheckIfRateSetUsed", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckIfRateSetUsed(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal RateSetID As Integer) As String
            ' The answer comes back as a String, not a Boolean, so callers must interpret whatever
            ' text the server returns.
            Dim results() As Object = Me.Invoke("CheckIfRateSetUsed", New Object() {Username, Password, MCUserID, RateSetID})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CheckIfRateSetUsedAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal RateSetID As Integer)
            ' This overload forwards with a Nothing user state.
            Me.CheckIfRateSetUsedAsync(Username, Password, MCUserID, RateSetID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CheckIfRateSetUsedAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal RateSetID As Integer, ByVal userState As Object)
            If (Me.CheckIfRateSetUsedOperationCompleted Is Nothing) Then
                Me.CheckIfRateSetUsedOperationCompleted = AddressOf Me.OnCheckIfRateSetUsedOperationCompleted
            End If
            ' The argument shape is the same as DeleteRateSet's, which keeps the two requests easy
            ' to pair.
            Me.InvokeAsync("CheckIfRateSetUsed", New Object() {Username, Password, MCUserID, RateSetID}, Me.CheckIfRateSetUsedOperationCompleted, userState)
        End Sub
        
        Private Sub OnCheckIfRateSetUsedOperationCompleted(ByVal arg As Object)
            ' The CheckIfRateSetUsedCompleted event is raised only when subscribed.
            If (Not (Me.CheckIfRateSetUsedCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CheckIfRateSetUsedCompleted(Me, New CheckIfRateSetUsedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/Report_MonthEndSummary", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report_MonthEndSummary(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date) As System.Data.DataSet
            ' StartDate and EndDate are serialized as XML dateTime values. The Kind of each Date
            ' (local, UTC or unspecified) decides whether a time zone offset is written, so the
            ' same clock time can be read differently by the server. No check is made here that
            ' StartDate precedes EndDate.
            Dim results() As Object = Me.Invoke("Report_MonthEndSummary", New Object() {Username, Password, MCUserID, StartDate, EndDate})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report_MonthEndSummaryAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date)
            ' This overload forwards both dates unchanged with a Nothing user state.
            Me.Report_MonthEndSummaryAsync(Username, Password, MCUserID, StartDate, EndDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report_MonthEndSummaryAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal userState As Object)
            If (Me.Report_MonthEndSummaryOperationCompleted Is Nothing) Then
                Me.Report_MonthEndSummaryOperationCompleted = AddressOf Me.OnReport_MonthEndSummaryOperationCompleted
            End If
            ' The dates are placed in the array as Date values. Any time-of-day part is sent along
            ' with them.
            Me.InvokeAsync("Report_MonthEndSummary", New Object() {Username, Password, MCUserID, StartDate, EndDate}, Me.Report_MonthEndSummaryOperationCompleted, userState)
        End Sub
        
        Private Sub OnReport_MonthEndSummaryOperationCompleted(ByVal arg As Object)
            ' The Report_MonthEndSummaryCompleted event is raised only when a handler exists.
            If (Not (Me.Report_MonthEndSummaryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report_MonthEndSummaryCompleted(Me, New Report_MonthEndSummaryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/Report_MCRates", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report_MCRates(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal FutureRateBandsOnly As Boolean) As System.Data.DataSet
            ' FutureRateBandsOnly is the only filter argument, and it is written as an XML
            ' boolean. Any cutoff date it implies is applied by the server, not by this class.
            Dim results() As Object = Me.Invoke("Report_MCRates", New Object() {Username, Password, MCUserID, FutureRateBandsOnly})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report_MCRatesAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal FutureRateBandsOnly As Boolean)
            ' This overload forwards with a Nothing user state.
            Me.Report_MCRatesAsync(Username, Password, MCUserID, FutureRateBandsOnly, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report_MCRatesAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal FutureRateBandsOnly As Boolean, ByVal userState As Object)
            If (Me.Report_MCRatesOperationCompleted Is Nothing) Then
                Me.Report_MCRatesOperationCompleted = AddressOf Me.OnReport_MCRatesOperationCompleted
            End If
            ' The Boolean keeps fourth position, after the credentials and MCUserID.
            Me.InvokeAsync("Report_MCRates", New Object() {Username, Password, MCUserID, FutureRateBandsOnly}, Me.Report_MCRatesOperationCompleted, userState)
        End Sub
        
        Private Sub OnReport_MCRatesOperationCompleted(ByVal arg As Object)
            ' The Report_MCRatesCompleted event is raised only when subscribed.
            If (Not (Me.Report_MCRatesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Report_MCRatesCompleted(Me, New Report_MCRatesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://cylavio.net/Report_FullPaymentDetails", RequestNamespace:="http://cylavio.net/", ResponseNamespace:="http://cylavio.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Report_FullPaymentDetails(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date) As System.Data.DataSet
            ' This takes the same arguments in the same order as Report_MonthEndSummary, including
            ' the handling of Date kinds for StartDate and EndDate.
            Dim results() As Object = Me.Invoke("Report_FullPaymentDetails", New Object() {Username, Password, MCUserID, StartDate, EndDate})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Report_FullPaymentDetailsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date)
            ' This overload forwards both dates with a Nothing user state.
            Me.Report_FullPaymentDetailsAsync(Username, Password, MCUserID, StartDate, EndDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Report_FullPaymentDetailsAsync(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal userState As Object)
            ' The delegate is created on the first asynchronous call and reused afterwards, as
            ' with every other operation here.
            If (Me.Report_FullPaymentDetailsOperationCompleted Is Nothing) Then
                Me.Report_FullPaymentDetailsOperationCompleted = AddressOf Me.OnReport_FullPaymentDetailsOperationCompleted
            End If
            ' The cached delegate set just above receives the result once the request completes.
            Me.InvokeAsync("Report_FullPaymentDetails", New Object() {Username, Password, MCUserID, StartDate, EndDate}, Me.Report_FullPaymentDetailsOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
