' Stands in for the Cylavio web service: the operations of the WorksOrders job area on its secure
' endpoint /CylavioS.asmx (a forgotten password, a property's accounts with its suppliers).

Partial Public Class CylavioSService

    ''' <summary>
    ''' E-mails an account its password, when the user name and e-mail address are those of one
    ''' account. "" when sent, else what is wrong.
    ''' </summary>
    Public Function ForgotPassword(ByVal EmailAddress As String, ByVal Username As String) As String
        SyncLock Store.Lock
            Dim User As DataRow = Store.Table("Users").Rows.Cast(Of DataRow).FirstOrDefault(
                Function(U) String.Equals(CStr(U("UserName")), Trim(Username), StringComparison.OrdinalIgnoreCase) AndAlso String.Equals(CStr(U("Email")), Trim(EmailAddress), StringComparison.OrdinalIgnoreCase))
            If User Is Nothing Then Return "No account has this user name and email address."
            Store.AddEmail(CInt(Store.ManagingAccount(User)("ID")), CStr(User("Email")), "Your Cylavio password", "User name: " & CStr(User("UserName")) & vbNewLine & "Password: " & CStr(User("Password")))
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' Applies the added, changed and deleted rows of the secure details of a property the company
    ''' sees (the table GetPropertyDetails gave): item, owner-account category, account reference
    ''' and supplier (one of the company's contacts, or 0). "" when saved, else what is wrong (and
    ''' nothing is saved).
    ''' </summary>
    Public Function SaveSecurePropertyDetails(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal PropertyID As Integer, ByVal dsSecurePropertyDetailsRow As DataSet) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            If Not Store.PropertiesOf(MCUserID).Any(Function(P) CInt(P("ID")) = PropertyID) Then Return "There is no property with ID " & PropertyID
            If dsSecurePropertyDetailsRow Is Nothing OrElse dsSecurePropertyDetailsRow.Tables.Count = 0 Then Return ""
            Dim Details As DataTable = Store.Table("SecurePropertyDetails")
            Dim Stored = Function(R As DataRow) Details.Rows.Cast(Of DataRow).FirstOrDefault(
                             Function(D) D.RowState <> DataRowState.Deleted AndAlso CInt(D("PropertyID")) = PropertyID AndAlso
                                         CInt(D("ID")) = CInt(R("ID", If(R.RowState = DataRowState.Deleted, DataRowVersion.Original, DataRowVersion.Current))))
            Dim Value = Function(R As DataRow, Name As String) As Object
                            Return If(R.Table.Columns.Contains(Name) AndAlso Not IsDBNull(R(Name)), R(Name), Details.Columns(Name).DefaultValue)
                        End Function

            For Each R As DataRow In dsSecurePropertyDetailsRow.Tables(0).Rows
                If R.RowState = DataRowState.Deleted OrElse R.RowState = DataRowState.Modified Then
                    If Stored(R) Is Nothing Then Return "There is no property detail with ID " & CInt(R("ID", If(R.RowState = DataRowState.Deleted, DataRowVersion.Original, DataRowVersion.Current)))
                End If
                If R.RowState = DataRowState.Added OrElse R.RowState = DataRowState.Modified Then
                    Dim ContactID As Integer = CInt(Value(R, "ContactID"))
                    If ContactID > 0 AndAlso Store.ContactOf(MCUserID, ContactID) Is Nothing Then Return "There is no contact with ID " & ContactID
                End If
            Next

            For Each R As DataRow In dsSecurePropertyDetailsRow.Tables(0).Rows
                Dim D As DataRow
                Select Case R.RowState
                    Case DataRowState.Deleted
                        Stored(R).Delete()
                        Continue For
                    Case DataRowState.Added
                        D = Details.NewRow
                        D("ID") = Store.NewID(Details)
                        D("PropertyID") = PropertyID
                        Details.Rows.Add(D)
                    Case DataRowState.Modified
                        D = Stored(R)
                    Case Else
                        Continue For
                End Select
                For Each Name As String In {"CategoryID", "Item", "AccountReference", "ContactID"}
                    D(Name) = Value(R, Name)
                Next
            Next
            Store.Save()
            Return ""
        End SyncLock
    End Function

End Class
