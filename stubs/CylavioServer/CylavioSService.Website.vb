' Stands in for the Cylavio web service: the operations of the Web Site and Marketing job area on its
' secure endpoint /CylavioS.asmx (the account's HomeAway link-up).

Partial Public Class CylavioSService

    ''' <summary>
    ''' Whether the account's properties are synchronised with HomeAway (HomeAwayAccount: UserID,
    ''' HomeAwayEnabled).
    ''' </summary>
    Public Function GetHAAccountDetails(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As DataSet
        SyncLock Store.Lock
            Dim User As DataRow = Store.SignedIn(Username, Password, UserID)
            Dim Account As New DataTable("HomeAwayAccount")
            Account.Columns.Add("UserID", GetType(Integer))
            Account.Columns.Add("HomeAwayEnabled", GetType(Boolean))
            Account.Rows.Add(UserID, User("HomeAwayEnabled"))
            Dim Ds As New DataSet
            Ds.Tables.Add(Account)
            Ds.AcceptChanges()
            Return Ds
        End SyncLock
    End Function

    Public Function SaveHAAccountDetails(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As DataSet) As String
        SyncLock Store.Lock
            Dim User As DataRow = Store.SignedIn(Username, Password, UserID)
            If ds Is Nothing OrElse ds.Tables.Count = 0 Then Return ""
            For Each R As DataRow In ds.Tables(0).Rows
                If R.RowState <> DataRowState.Deleted AndAlso R.Table.Columns.Contains("HomeAwayEnabled") AndAlso Not IsDBNull(R("HomeAwayEnabled")) Then
                    User("HomeAwayEnabled") = R("HomeAwayEnabled")
                End If
            Next
            Store.Save()
            Return ""
        End SyncLock
    End Function

End Class
