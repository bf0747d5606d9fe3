' Stands in for the Cylavio web service: the operations of its secure endpoint /CylavioS.asmx that the
' e-mail templates job area calls.

Partial Public Class CylavioSService

    ''' <summary>
    ''' Gives the account a guest booking confirmation (category 10), an owner booking confirmation
    ''' (11) and a quote template (7, its default quote template) where it has none of that
    ''' category. "" when done.
    ''' </summary>
    Public Function CreateDefaultGuestOwnerQuoteTemplates(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim Templates As DataTable = Store.Table("EmailTemplates")
            For Each Template As Object() In {New Object() {10, "Guest booking confirmation", "Your booking with [MCCompanyName]", "<p>Dear [FirstName],</p><p>Thank you for your booking.</p>"},
                                             New Object() {11, "Owner booking confirmation", "A booking of your property", "<p>Dear [FirstName],</p><p>Your property has a new booking.</p>"},
                                             New Object() {7, "Quote", "Your quote from [MCCompanyName]", "<p>Dear [FirstName],</p><p>Thank you for your enquiry.</p>"}}
                If Templates.Rows.Cast(Of DataRow).Any(Function(T) CInt(T("MCUserID")) = UserID AndAlso CInt(T("TemplateCategory")) = CInt(Template(0))) Then Continue For
                Dim R As DataRow = Templates.NewRow
                R("ID") = Store.NewID(Templates)
                R("MCUserID") = UserID
                R("TemplateCategory") = Template(0)
                R("TemplateName") = Template(1)
                R("Subject") = Template(2)
                R("Template") = Template(3)
                R("IsDefault") = CInt(Template(0)) = 7
                Templates.Rows.Add(R)
            Next
            Store.Save()
            Return ""
        End SyncLock
    End Function

End Class
