''' <summary>
''' Bookings placed by supersite agents (VS.Report_AgentBookingSummary), by agent and booked date.
''' </summary>
Public Class AgentBookingSummary

End Class
