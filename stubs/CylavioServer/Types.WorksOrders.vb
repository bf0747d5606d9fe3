' Stands in for the Cylavio web service: the result and parameter types of the WorksOrders and
' dashboard job areas' operations (and the schedule's cut bookings), in the XML shape of
' 001_PelveNex's proxy classes.
Imports System.Xml.Serialization

''' <summary>
''' An account's notifications (DS, or Nothing when none came since the last poll) with the date,
''' ID and type of the newest.
''' </summary>
<XmlType([Namespace]:="http://cylavio.net/")>
Public Class sGetNotifications
    Public DateLastNotification As Date
    Public DS As DataSet
    Public LastNotificationID As Integer
    Public LastNotficationType As Integer
End Class

''' <summary>
''' A booking cut from the schedule: from its property to the company's holding (AOA) property;
''' BookingID 0 for one that stays.
''' </summary>
<XmlType([Namespace]:="http://cylavio.net/")>
Public Class sCutBookings
    Public BookingID As Integer
    Public OldPropertyID As Integer
    Public NewPropertyID As Integer
End Class
