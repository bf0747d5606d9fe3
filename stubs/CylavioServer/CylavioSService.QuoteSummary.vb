' Stands in for the Cylavio web service: the Total Booking Summary's live card payment on
' /CylavioS.asmx, through the company's merchant account and the card processor stand-in, and the
' card an account keeps on file for its subscription.
Imports System.Xml.Serialization

Partial Public Class CylavioSService

#Region "Live card payment"

    ''' <summary>
    ''' Charges a guest's card for a booking of the property through the company's merchant account
    ''' (a rental payment, a security deposit authorised or charged), or cancels the booking's
    ''' authorised deposit. The payment is recorded as a card payment; an approved charge is also
    ''' entered as the booking's guest payment. The card processor stand-in declines unless the
    ''' merchant account's GatewayApproves is set.
    ''' </summary>
    Public Function TakeLiveCCPayment(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal BookingID As Integer, ByVal CardDetails As strucCardDetails, ByVal TransactionType As enumTransactionType, ByVal Comments As String, ByVal Amount As Decimal) As strucPaymentResults
        SyncLock Store.Lock
            Store.SignedIn(UserName, Password, UserID)
            Dim Result As New strucPaymentResults With {.ErrorMessage = "", .Message = "", .ApprovalCode = "", .TransactionID = "", .ResponseXML = "", .CardDetails = CardDetails}
            Dim B As DataRow = Store.BookingOf(UserID, BookingID)
            If B Is Nothing OrElse CInt(B("PropertyID")) <> PropertyID Then
                Result.ErrorMessage = "There is no booking with ID " & BookingID
                Return Result
            End If
            Dim Merchant As DataRow = Store.MerchantAccountOf(UserID)
            If Merchant Is Nothing Then
                Result.ErrorMessage = "There is no merchant account set up."
                Return Result
            End If
            Dim Payments As DataTable = Store.Table("CCPayments")

            If TransactionType = enumTransactionType.CancelSecDep Then
                Dim Deposit As DataRow = Payments.Rows.Cast(Of DataRow).FirstOrDefault(Function(P) CInt(P("BookingID")) = BookingID AndAlso CInt(P("PaymentType")) = 1 AndAlso CInt(P("Status")) = 2)
                If Deposit Is Nothing Then
                    Result.ErrorMessage = "There is no authorised security deposit to cancel."
                Else
                    Store.SetCCStatus(Deposit, 4, "Authorisation cancelled")
                    Result.Approved = True
                    Result.TransactionID = CStr(Deposit("ID"))
                    Store.Save()
                End If
                Return Result
            End If

            If CardDetails Is Nothing OrElse If(CardDetails.CardNumber, "").Trim = "" OrElse Amount <= 0 Then
                Result.ErrorMessage = "The card number and an amount above 0 are needed."
                Return Result
            End If
            Dim Payment As DataRow = Payments.NewRow
            Payment("ID") = Store.NewID(Payments)
            Payment("PropertyID") = PropertyID
            Payment("BookingID") = BookingID
            Payment("PaymentType") = If(TransactionType = enumTransactionType.Payment, 0, 1)
            Payment("DateAdded") = Date.Now
            Payment("ArrivalDate") = B("DateFrom")
            Payment("Amount") = Amount
            Payment("GuestName") = B("Name")
            Payment("Email") = B("Email")
            Payment("CardType") = If(CardDetails.CardType, "")
            Payment("CardNumber") = CardDetails.CardNumber.Trim
            Payment("ExpiryDate") = CardDetails.ExpiryMonth.ToString("00") & "/" & CardDetails.ExpiryYear
            Payment("SecurityCode") = If(CardDetails.SecurityCode, "")
            Payment("NameOnCard") = If(CardDetails.NameOnCard, "")
            Payment("BAddress") = String.Join(", ", {CardDetails.StreetAddress, CardDetails.City, CardDetails.State, CardDetails.ZipCode, CardDetails.Country}.Where(Function(S) If(S, "").Trim <> ""))
            Payment("Comments") = If(Comments, "") & If(If(Comments, "") = "", "", vbNewLine)
            Payments.Rows.Add(Payment)
            Result.TransactionID = CStr(Payment("ID"))

            If CBool(Merchant("GatewayApproves")) Then
                Dim Authorise As Boolean = TransactionType = enumTransactionType.SecDepAuthOnly
                Result.ApprovalCode = New Random().Next(100000, 1000000).ToString
                Payment("AuthCode") = Result.ApprovalCode
                Store.SetCCStatus(Payment, If(Authorise, 2, 1), If(Authorise, "Authorized ", "Approved ") & Format(Amount, "0.00") & ", approval code " & Result.ApprovalCode)
                Result.Approved = True
                Result.Message = If(Authorise, "Authorized", "Approved")
                If Not Authorise Then
                    Dim Guest As DataTable = Store.Table("GuestPayments")
                    Dim G As DataRow = Guest.NewRow
                    G("ID") = Store.NewID(Guest)
                    G("PropertyID") = PropertyID
                    G("BookingID") = BookingID
                    G("PaymentReceivedDate") = Date.Today
                    G("Description") = "Card payment, approval code " & Result.ApprovalCode
                    G("C1Amount") = Amount
                    G("PaymentType") = Payment("PaymentType")
                    G("CCPaymentID") = Payment("ID")
                    G("GuestPaymentMethod") = 0
                    G("PaymentMethod") = "CreditCard"
                    Guest.Rows.Add(G)
                    Payment("EnteredIntoGuestPayment") = True
                End If
            Else
                Result.ErrorMessage = "Declined by the card processor."
                Store.SetCCStatus(Payment, 3, Result.ErrorMessage)
            End If
            Store.Save()
            Return Result
        End SyncLock
    End Function

#End Region

#Region "Subscription card"

    ''' <summary>
    ''' The card on file for the account's subscription (Last4Digits "" for none).
    ''' </summary>
    Public Function GetCustomerCCSummary(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer) As strucCreditCardSummary
        SyncLock Store.Lock
            Store.SignedIn(UserName, Password, UserID)
            Dim Card As DataRow = Store.Table("SubscriptionCards").Rows.Cast(Of DataRow).FirstOrDefault(Function(C) CInt(C("UserID")) = UserID)
            If Card Is Nothing Then Return New strucCreditCardSummary With {.Last4Digits = "", .ExpiryMonth = "", .ExpiryYear = ""}
            Return New strucCreditCardSummary With {.Last4Digits = CStr(Card("Last4Digits")), .ExpiryMonth = CStr(Card("ExpiryMonth")), .ExpiryYear = CStr(Card("ExpiryYear"))}
        End SyncLock
    End Function

    ''' <summary>
    ''' Puts a card on file for the account's subscription in place of the one there; only its last
    ''' four digits, expiry and billing name and address are kept. "" when stored.
    ''' </summary>
    Public Function UpdateCreditCard(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal CardNumber As String, ByVal ExpiryMonth As String, ByVal ExpiryYear As String, ByVal SecCode As String, ByVal Address1 As String, ByVal NameOnCard As String, ByVal City As String, ByVal Zip As String, ByVal CardType As String) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim Digits As String = New String(If(CardNumber, "").Where(Function(C) Char.IsDigit(C)).ToArray)
            If Digits.Length < 12 OrElse Digits.Length > 19 Then Return "The card number is not valid."
            Dim Month As Integer
            If Not Integer.TryParse(ExpiryMonth, Month) OrElse Month < 1 OrElse Month > 12 Then Return "The expiry month is not valid."
            Dim Cards As DataTable = Store.Table("SubscriptionCards")
            Dim Card As DataRow = Cards.Rows.Cast(Of DataRow).FirstOrDefault(Function(C) CInt(C("UserID")) = UserID)
            If Card Is Nothing Then
                Card = Cards.NewRow
                Card("UserID") = UserID
                Cards.Rows.Add(Card)
            End If
            Card("Last4Digits") = Digits.Substring(Digits.Length - 4)
            Card("ExpiryMonth") = Month.ToString("00")
            Card("ExpiryYear") = If(ExpiryYear, "")
            Card("CardType") = If(CardType, "")
            Card("NameOnCard") = If(NameOnCard, "")
            Card("Address1") = If(Address1, "")
            Card("City") = If(City, "")
            Card("Zip") = If(Zip, "")
            Store.Save()
            Return ""
        End SyncLock
    End Function

    Public Function DeleteCreditCard(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim Card As DataRow = Store.Table("SubscriptionCards").Rows.Cast(Of DataRow).FirstOrDefault(Function(C) CInt(C("UserID")) = UserID)
            If Card Is Nothing Then Return "There is no card on file."
            Card.Delete()
            Store.Save()
            Return ""
        End SyncLock
    End Function

#End Region

End Class

<XmlType([Namespace]:="https://secure.cylavio.com/WebServices")>
Public Class strucCreditCardSummary
    Public Last4Digits As String
    Public ExpiryMonth As String
    Public ExpiryYear As String
End Class

<XmlType([Namespace]:="https://secure.cylavio.com/WebServices")>
Public Class strucCardDetails
    Public CardType As String
    Public CardNumber As String
    Public ExpiryMonth As Integer
    Public ExpiryYear As Integer
    Public SecurityCode As String
    Public StreetAddress As String
    Public City As String
    Public State As String
    Public ZipCode As String
    Public Country As String
    Public NameOnCard As String
End Class

<XmlType([Namespace]:="https://secure.cylavio.com/WebServices")>
Public Class strucPaymentResults
    Public ErrorMessage As String
    Public Approved As Boolean
    Public ApprovalCode As String
    Public TransactionID As String
    Public Message As String
    Public CardDetails As strucCardDetails
    Public ResponseXML As String
End Class

<XmlType([Namespace]:="https://secure.rentals.example/WebServices")>
Public Enum enumTransactionType
    Payment
    SecDepAuthOnly
    SecDepCharge
    CancelSecDep
End Enum
