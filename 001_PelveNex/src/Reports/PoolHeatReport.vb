''' <summary>
''' Pool heat on / off dates of bookings with pool heat (VS.Report_PoolHeatOnOff).
''' </summary>
Public Class PoolHeatReport

End Class
