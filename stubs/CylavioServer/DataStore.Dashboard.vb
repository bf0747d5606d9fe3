' Stands in for 001's web service: the tables of the dashboard job area (notifications, voicemail).

Partial Public Class DataStore

    ''' <summary>
    ''' The notifications sent to an account (Type 0 alert, 1 works order, 2 booking, 3 admin, 4
    ''' maintenance, 5 inspection; ForcePopup shows it in a window of its own until read; Message
    ''' holds the text with &lt;br&gt; line breaks) and the voicemails left on a company's phone
    ''' numbers (MessageURL is the recording without its .wav), each maybe about a property, a
    ''' clean, a works order or from a contact; the company's balance-due reminder settings.
    ''' </summary>
    Private Sub CreateDashboardAreaTables()
        Dim T As DataTable

        T = Define("Notifications")
        Column(T, "ID", GetType(Integer))
        Column(T, "UserID", GetType(Integer))
        Column(T, "Type", GetType(Integer), 3)
        Column(T, "Subject", GetType(String), "")
        Column(T, "Message", GetType(String), "")
        Column(T, "URL", GetType(String), "")
        Column(T, "BookingID", GetType(Integer), 0)
        Column(T, "DateAdded", GetType(Date))
        Column(T, "Read", GetType(Boolean), False)
        Column(T, "ForcePopup", GetType(Boolean), False)

        ' The company's balance-due reminders: DefaultBalanceDueWeeks Nothing leaves each property's
        ' own number of weeks.
        T = Define("MCSettings")
        Column(T, "SendAutoBalanceDueReminder", GetType(Boolean), False)
        Column(T, "BalanceDueTemplateID", GetType(Integer), 0)
        Column(T, "CopyBalanceDueReminderTo", GetType(String), "")
        Column(T, "DefaultBalanceDueWeeks", GetType(Integer))
        Column(T, "RemindEveryXHours", GetType(Integer), 0)

        T = Define("Voicemails")
        Column(T, "ID", GetType(Integer))
        Column(T, "MCUserID", GetType(Integer))
        Column(T, "DateReceived", GetType(Date))
        Column(T, "FromNumber", GetType(String), "")
        Column(T, "ToNumber", GetType(String), "")
        Column(T, "MessageURL", GetType(String), "")
        For Each Name As String In {"PropertyID", "CleanID", "WorkOrderID", "ContactID"}
            Column(T, Name, GetType(Integer), 0)
        Next
        Column(T, "Comments", GetType(String), "")
        Column(T, "Listened", GetType(Boolean), False)
    End Sub

End Class
