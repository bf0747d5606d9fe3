' Stands in for the Cylavio web service: the operations of the dashboard job area (notifications,
' voicemail and balance-due reminders).

Partial Public Class CylavioService

#Region "Notifications"

    ''' <summary>
    ''' The newest TopX notifications of the account (unless IncludeRead only unread ones; FromDate
    ''' and ToDate, when given, bound the day added), newest first (table Notifications: ID, Type,
    ''' Subject, URL, BookingID, DateAdded, Read, ForcePopup and Popup). After the first poll DS is
    ''' Nothing when none was added since LastReadDate.
    ''' </summary>
    Public Function GetNotifications(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal TopX As Integer, ByVal IncludeRead As Boolean, ByVal FromDate As Date, ByVal ToDate As Date, ByVal LastReadDate As Date, ByVal InitialPoll As Boolean) As sGetNotifications
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim Mine As List(Of DataRow) = Store.Table("Notifications").Rows.Cast(Of DataRow).Where(Function(N) CInt(N("UserID")) = UserID).
                                               OrderByDescending(Function(N) CDate(N("DateAdded"))).ThenByDescending(Function(N) CInt(N("ID"))).ToList
            Dim Result As New sGetNotifications
            If Mine.Count > 0 Then
                Result.DateLastNotification = CDate(Mine(0)("DateAdded"))
                Result.LastNotificationID = CInt(Mine(0)("ID"))
                Result.LastNotficationType = CInt(Mine(0)("Type"))
            End If
            If Not InitialPoll AndAlso Not Mine.Any(Function(N) CDate(N("DateAdded")) > LastReadDate) Then Return Result

            Dim Table As DataTable = NewTable("Notifications", "ID:Int32 Type:Int32 Subject:String URL:String BookingID:Int32 DateAdded:DateTime Read:Boolean ForcePopup:Boolean Popup:Boolean")
            For Each N As DataRow In Mine.Where(Function(R) (IncludeRead OrElse Not CBool(R("Read"))) AndAlso
                                                    (FromDate = Date.MinValue OrElse CDate(R("DateAdded")).Date >= FromDate.Date) AndAlso
                                                    (ToDate = Date.MinValue OrElse CDate(R("DateAdded")).Date <= ToDate.Date)).Take(If(TopX > 0, TopX, Integer.MaxValue))
                Table.Rows.Add(N("ID"), N("Type"), N("Subject"), N("URL"), N("BookingID"), N("DateAdded"), N("Read"), N("ForcePopup"), N("ForcePopup"))
            Next
            Result.DS = Pack(Table)
            Return Result
        End SyncLock
    End Function

    Private Function NotificationOf(ByVal UserID As Integer, ByVal NotificationRowID As Integer) As DataRow
        Dim N As DataRow = Store.Table("Notifications").Rows.Cast(Of DataRow).FirstOrDefault(Function(R) CInt(R("ID")) = NotificationRowID AndAlso CInt(R("UserID")) = UserID)
        If N Is Nothing Then Throw New Exception("There is no notification with ID " & NotificationRowID)
        Return N
    End Function

    ''' <summary>
    ''' The text of one of the account's notifications; MarkAsRead marks it read.
    ''' </summary>
    Public Function GetNotificationMessage(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal NotificationRowID As Integer, ByVal MarkAsRead As Boolean) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim N As DataRow = NotificationOf(UserID, NotificationRowID)
            If MarkAsRead AndAlso Not CBool(N("Read")) Then
                N("Read") = True
                Store.Save()
            End If
            Return CStr(N("Message"))
        End SyncLock
    End Function

    ''' <summary>
    ''' Marks one of the account's notifications read (its pop-up no longer shows). "" when done.
    ''' </summary>
    Public Function MarkNotificationMessageAsRead(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal NotificationRowID As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim N As DataRow = NotificationOf(UserID, NotificationRowID)
            N("Read") = True
            N("ForcePopup") = False
            Store.Save()
            Return ""
        End SyncLock
    End Function

#End Region

#Region "Voicemail"

    ''' <summary>
    ''' The company's voicemails received since FromDate (ToNumber, FromNumber, PropertyID and
    ''' ContactID narrow them when given), newest first, each with its property's name
    ''' (MCPropertyName) and its caller's (FileAs).
    ''' </summary>
    Public Function GetVoicemails(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal FromDate As Date, ByVal ToNumber As String, ByVal FromNumber As String, ByVal PropertyID As Integer, ByVal ContactID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim Properties As Dictionary(Of Integer, DataRow) = Store.PropertiesOf(MCUserID).ToDictionary(Function(P) CInt(P("ID")))
            Dim Result As DataTable = NewTable("Voicemails", "ID:Int32 DateReceived:DateTime FromNumber:String ToNumber:String MessageURL:String PropertyID:Int32 MCPropertyName:String " &
                                                             "CleanID:Int32 WorkOrderID:Int32 ContactID:Int32 FileAs:String Comments:String Listened:Boolean")
            For Each V As DataRow In Store.Table("Voicemails").Rows.Cast(Of DataRow).Where(
                Function(R) CInt(R("MCUserID")) = MCUserID AndAlso CDate(R("DateReceived")) >= FromDate AndAlso
                            (String.IsNullOrEmpty(ToNumber) OrElse CStr(R("ToNumber")) = ToNumber) AndAlso (String.IsNullOrEmpty(FromNumber) OrElse CStr(R("FromNumber")) = FromNumber) AndAlso
                            (PropertyID <= 0 OrElse CInt(R("PropertyID")) = PropertyID) AndAlso (ContactID <= 0 OrElse CInt(R("ContactID")) = ContactID)).
                OrderByDescending(Function(R) CDate(R("DateReceived")))
                Dim P As DataRow = Nothing
                Properties.TryGetValue(CInt(V("PropertyID")), P)
                Dim Caller As DataRow = Store.ContactOf(MCUserID, CInt(V("ContactID")))
                Result.Rows.Add(V("ID"), V("DateReceived"), V("FromNumber"), V("ToNumber"), V("MessageURL"), V("PropertyID"), If(P Is Nothing, "", Store.NameOfProperty(P)),
                                V("CleanID"), V("WorkOrderID"), V("ContactID"), If(Caller Is Nothing, "", Caller("FileAs")), V("Comments"), V("Listened"))
            Next
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' Applies the comments and heard flags of the changed rows of the voicemails GetVoicemails
    ''' gave. "" when saved, else what is wrong (and nothing is saved).
    ''' </summary>
    Public Function SaveVoicemail(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal dsVoicemail As DataSet) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            If dsVoicemail Is Nothing OrElse dsVoicemail.Tables.Count = 0 Then Return ""
            Dim Changed As List(Of DataRow) = dsVoicemail.Tables(0).Rows.Cast(Of DataRow).Where(Function(R) R.RowState = DataRowState.Modified).ToList
            For Each R As DataRow In Changed
                If VoicemailOf(MCUserID, CInt(R("ID"))) Is Nothing Then Return "There is no voicemail with ID " & CInt(R("ID"))
            Next
            For Each R As DataRow In Changed
                Dim V As DataRow = VoicemailOf(MCUserID, CInt(R("ID")))
                If R.Table.Columns.Contains("Comments") Then V("Comments") = If(IsDBNull(R("Comments")), "", R("Comments"))
                If R.Table.Columns.Contains("Listened") Then V("Listened") = Not IsDBNull(R("Listened")) AndAlso CBool(R("Listened"))
            Next
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' Deletes one of the company's voicemails. "" when deleted, else what is wrong.
    ''' </summary>
    Public Function DeleteVoicemail(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal VoicemailID As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim V As DataRow = VoicemailOf(MCUserID, VoicemailID)
            If V Is Nothing Then Return "There is no voicemail with ID " & VoicemailID
            V.Delete()
            Store.Save()
            Return ""
        End SyncLock
    End Function

    Private Function VoicemailOf(ByVal MCUserID As Integer, ByVal VoicemailID As Integer) As DataRow
        Return Store.Table("Voicemails").Rows.Cast(Of DataRow).FirstOrDefault(Function(R) R.RowState <> DataRowState.Deleted AndAlso CInt(R("ID")) = VoicemailID AndAlso CInt(R("MCUserID")) = MCUserID)
    End Function

#End Region

#Region "Balance-due reminders"

    Private Shared ReadOnly ReminderColumns() As String = {"SendAutoBalanceDueReminder", "BalanceDueTemplateID", "CopyBalanceDueReminderTo", "DefaultBalanceDueWeeks", "RemindEveryXHours"}

    ''' <summary>
    ''' The company's balance-due reminder settings (table MC_Settings, one row: whether reminders
    ''' are sent, with which e-mail template, to whom a copy goes, how many weeks before arrival a
    ''' balance is due unless the property says otherwise, and how often to remind) and its e-mail
    ''' templates to choose from (EmailTemplates: ID, TemplateName).
    ''' </summary>
    Public Function GetBalanceDueEmailSettings(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim Stored As DataRow = Store.SettingsRowOf("MCSettings", UserID)
            Dim Settings As New DataTable("MC_Settings")
            Settings.Columns.Add("MCUserID", GetType(Integer))
            For Each Name As String In ReminderColumns
                Settings.Columns.Add(Name, Store.Table("MCSettings").Columns(Name).DataType)
            Next
            Settings.Rows.Add(New Object() {UserID}.Concat(ReminderColumns.Select(Function(Name) Stored(Name))).ToArray)
            Dim Templates As DataTable = NewTable("EmailTemplates", "ID:Int32 TemplateName:String")
            For Each T As DataRow In Store.Table("EmailTemplates").Rows.Cast(Of DataRow).Where(Function(R) CInt(R("MCUserID")) = UserID).OrderBy(Function(R) CStr(R("TemplateName")))
                Templates.Rows.Add(T("ID"), T("TemplateName"))
            Next
            Return Pack(Settings, Templates)
        End SyncLock
    End Function

    ''' <summary>
    ''' Saves the changed row of the reminder settings GetBalanceDueEmailSettings gave. "" when
    ''' saved, else what is wrong.
    ''' </summary>
    Public Function SaveBalanceDueEmailSettings(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As DataSet) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            If ds Is Nothing OrElse Not ds.Tables.Contains("MC_Settings") OrElse ds.Tables("MC_Settings").Rows.Count = 0 Then Return ""
            Dim R As DataRow = ds.Tables("MC_Settings").Rows(0)
            If R.Table.Columns.Contains("BalanceDueTemplateID") AndAlso Not IsDBNull(R("BalanceDueTemplateID")) AndAlso CInt(R("BalanceDueTemplateID")) > 0 AndAlso
               Not Store.Table("EmailTemplates").Rows.Cast(Of DataRow).Any(Function(T) CInt(T("ID")) = CInt(R("BalanceDueTemplateID")) AndAlso CInt(T("MCUserID")) = UserID) Then
                Return "There is no e-mail template with ID " & CInt(R("BalanceDueTemplateID"))
            End If
            Dim Stored As DataRow = Store.SettingsRowOf("MCSettings", UserID)
            For Each Name As String In ReminderColumns
                If R.Table.Columns.Contains(Name) Then Stored(Name) = If(IsDBNull(R(Name)) AndAlso Name <> "DefaultBalanceDueWeeks", Store.Table("MCSettings").Columns(Name).DefaultValue, R(Name))
            Next
            If Stored.RowState = DataRowState.Detached Then Store.Table("MCSettings").Rows.Add(Stored)
            Store.Save()
            Return ""
        End SyncLock
    End Function

#End Region

End Class
