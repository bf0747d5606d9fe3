' Stands in for the Cylavio web service: the operations of the Settings job area on its secure
' endpoint /CylavioS.asmx (SecureTrack staff users with their permissions, new SuperSite agents,
' the IP address list).

Partial Public Class CylavioSService

#Region "Access control"

    ''' <summary>
    ''' The account's staff users: ID, Description (the user name), Password, Administrator, Locked
    ''' and one column per permission.
    ''' </summary>
    Public Function GetAccessControlList(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim Staff As DataTable = Store.Table("AccessControl").Clone
            Staff.TableName = "AccessControl"
            Staff.Columns("AccessControlID").ColumnName = "ID"
            Staff.Columns("UserPassword").ColumnName = "Password"
            For Each R As DataRow In StaffOf(UserID)
                Staff.Rows.Add(R.ItemArray)
            Next
            Dim Ds As New DataSet
            Ds.Tables.Add(Staff)
            Ds.AcceptChanges()
            Return Ds
        End SyncLock
    End Function

    ''' <summary>
    ''' Adds a staff user with no permissions. "" when added.
    ''' </summary>
    Public Function AddAccessControlList(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal Description As String, ByVal UserPassword As String, ByVal Administrator As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Description = Trim(Description)
            If Description = "" OrElse If(UserPassword, "") = "" Then Return "Username or Password cannot be blank"
            Dim Taken As String = TakenBy(UserID, 0, Description, UserPassword)
            If Taken <> "" Then Return Taken

            Dim Staff As DataTable = Store.Table("AccessControl")
            Dim R As DataRow = Staff.NewRow
            Dim MaxID As Integer = 0
            For Each S As DataRow In Staff.Rows
                MaxID = Math.Max(MaxID, CInt(S("AccessControlID")))
            Next
            R("AccessControlID") = MaxID + 1
            R("UserID") = UserID
            R("Description") = Description
            R("UserPassword") = UserPassword
            R("Administrator") = Administrator <> 0
            Staff.Rows.Add(R)
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' Renames a staff user, changes its password and administrator flag. "" when changed.
    ''' </summary>
    Public Function UpdateAccessControl(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal AccessControlID As Integer, ByVal Description As String, ByVal UserPassword As String, ByVal Administrator As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim R As DataRow = StaffOf(UserID).FirstOrDefault(Function(S) CInt(S("AccessControlID")) = AccessControlID)
            If R Is Nothing Then Return "There is no user with ID " & AccessControlID
            Description = Trim(Description)
            If Description = "" OrElse If(UserPassword, "") = "" Then Return "Username or Password cannot be blank"
            Dim Taken As String = TakenBy(UserID, AccessControlID, Description, UserPassword)
            If Taken <> "" Then Return Taken
            R("Description") = Description
            R("UserPassword") = UserPassword
            R("Administrator") = Administrator <> 0
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' Saves the changed rows of the list: the permission ticks, the administrator and locked flags.
    ''' "" when saved.
    ''' </summary>
    Public Function UpdateAccessControlList(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal dsA As DataSet) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            If dsA Is Nothing OrElse dsA.Tables.Count = 0 Then Return ""
            Dim Flags As List(Of String) = DataStore.AccessFlags()
            Flags.Add("Administrator")
            Flags.Add("Locked")
            For Each Changed As DataRow In dsA.Tables(0).Rows
                If Changed.RowState <> DataRowState.Modified Then Continue For
                Dim R As DataRow = StaffOf(UserID).FirstOrDefault(Function(S) CInt(S("AccessControlID")) = CInt(Changed("ID")))
                If R Is Nothing Then Return "There is no user with ID " & CInt(Changed("ID"))
                For Each Flag As String In Flags
                    If Changed.Table.Columns.Contains(Flag) AndAlso Not IsDBNull(Changed(Flag)) Then R(Flag) = CBool(Changed(Flag))
                Next
            Next
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' Deletes the staff user of this ID and password. "" when deleted.
    ''' </summary>
    Public Function DeleteAccessControlList(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal UserPassword As String, ByVal AccessControlID As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim R As DataRow = StaffOf(UserID).FirstOrDefault(Function(S) CInt(S("AccessControlID")) = AccessControlID AndAlso CStr(S("UserPassword")) = If(UserPassword, ""))
            If R Is Nothing Then Return "There is no user with ID " & AccessControlID
            R.Delete()
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' Whether another staff user of the account (not AccessControlID) has this user name.
    ''' </summary>
    Public Function UserControlUsernameAlreadyExists(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal UserControlUsername As String, ByVal AccessControlID As Integer) As Boolean
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Return TakenBy(MCUserID, AccessControlID, Trim(UserControlUsername), Nothing) <> ""
        End SyncLock
    End Function

    ''' <summary>
    ''' Whether another staff user of the account (not AccessControlID) has this password; the
    ''' password alone picks the staff user at logon.
    ''' </summary>
    Public Function UserControlPasswordAlreadyExists(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal UserPassword As String, ByVal AccessControlID As Integer) As Boolean
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Return TakenBy(MCUserID, AccessControlID, Nothing, UserPassword) <> ""
        End SyncLock
    End Function

    Private Function StaffOf(ByVal UserID As Integer) As List(Of DataRow)
        Return Store.Table("AccessControl").Rows.Cast(Of DataRow).Where(Function(S) CInt(S("UserID")) = UserID).OrderBy(Function(S) CInt(S("AccessControlID"))).ToList
    End Function

    ''' <summary>
    ''' Why another staff user of the account than AccessControlID stands in the way of this name
    ''' (any case) or password; "" when none does. Nothing skips that check.
    ''' </summary>
    Private Function TakenBy(ByVal UserID As Integer, ByVal AccessControlID As Integer, ByVal Description As String, ByVal UserPassword As String) As String
        For Each S As DataRow In StaffOf(UserID)
            If CInt(S("AccessControlID")) = AccessControlID Then Continue For
            If Description IsNot Nothing AndAlso String.Equals(CStr(S("Description")), Description, StringComparison.OrdinalIgnoreCase) Then Return "This username already exists"
            If UserPassword IsNot Nothing AndAlso CStr(S("UserPassword")) = UserPassword Then Return "This password already exists"
        Next
        Return ""
    End Function

#End Region

#Region "SuperSite agents"

    ''' <summary>
    ''' Creates a SuperSite agent's account and makes it the company's agent: its ID, or 1 when the
    ''' user name is taken, 2 when details are missing (so no agent gets an ID below 3).
    ''' </summary>
    Public Function AddSuperSiteAgent(ByVal UserName As String, ByVal Password As String, ByVal Email As String, ByVal Telephone As String, ByVal Title As String, ByVal FirstName As String, ByVal LastName As String, ByVal MCUserID As Integer, ByVal CompanyName As String) As Integer
        UserName = Trim(UserName)
        SyncLock Store.Lock
            If Store.UserByID(MCUserID) Is Nothing Then Return 0
            Dim Users As DataTable = Store.Table("Users")
            If Users.Rows.Cast(Of DataRow).Any(Function(R) String.Equals(CStr(R("UserName")), UserName, StringComparison.OrdinalIgnoreCase)) Then Return 1
            If UserName = "" OrElse Trim(Password) = "" OrElse Trim(FirstName) = "" OrElse Trim(LastName) = "" OrElse Not If(Email, "").Contains("@") OrElse Trim(CompanyName) = "" Then
                Return 2
            End If

            Dim Agent As DataRow = Users.NewRow
            Agent("ID") = Math.Max(Store.NewID(Users), 3)
            Agent("UserName") = UserName
            Agent("Password") = Password
            Agent("Email") = Trim(Email)
            Agent("Telephone") = If(Telephone, "")
            Agent("Title") = If(Title, "")
            Agent("FirstName") = Trim(FirstName)
            Agent("LastName") = Trim(LastName)
            Agent("mcname") = Trim(CompanyName)
            Agent("UserType") = "SuperSiteAgent"
            Agent("DateAdded") = Date.Now
            Users.Rows.Add(Agent)

            Dim Link As DataRow = Store.Table("SuperSiteAgents").NewRow
            Link("MCUserID") = MCUserID
            Link("AgentUserID") = Agent("ID")
            Link("DateAdded") = Date.Now
            Store.Table("SuperSiteAgents").Rows.Add(Link)
            Store.Save()
            Return CInt(Agent("ID"))
        End SyncLock
    End Function

#End Region

#Region "IP restrictions"

    ''' <summary>
    ''' The addresses the account's logons may come from (IPRestrictions: ID, UserID, IPAddress).
    ''' </summary>
    Public Function GetIPList(ByVal UserName As String, ByVal password As String, ByVal UserID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(UserName, password, UserID)
            Dim List As DataTable = Store.Table("IPRestrictions").Clone
            For Each R As DataRow In Store.Table("IPRestrictions").Rows
                If CInt(R("UserID")) = UserID Then List.Rows.Add(R.ItemArray)
            Next
            Dim Ds As New DataSet
            Ds.Tables.Add(List)
            Ds.AcceptChanges()
            Return Ds
        End SyncLock
    End Function

    ''' <summary>
    ''' Saves the added and removed addresses. "" when saved.
    ''' </summary>
    Public Function SaveIPList(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal dsIP As DataSet) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            If dsIP Is Nothing OrElse dsIP.Tables.Count = 0 Then Return ""
            Store.SaveRowsOfCompany("IPRestrictions", UserID, dsIP.Tables(0), "UserID")
            Store.Save()
            Return ""
        End SyncLock
    End Function

#End Region

End Class
