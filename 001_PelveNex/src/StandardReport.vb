''' <summary>
''' Base form for date-range reports. Callers set dates and limits through write-only properties
''' that keep only the date part, and the View button calls the overridable GetReport with Export
''' set to False. Changing the start date raises the end date's minimum and moves the end date
''' forward if it is earlier, so the range never runs backwards.
''' </summary>
Public Class StandardReport

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public WriteOnly Property StartDate() As DateTime
        Set(ByVal Value As DateTime)
            dteStartDate.EditValue = Value.Date
        End Set
    End Property

    Public WriteOnly Property EndDate() As DateTime
        Set(ByVal Value As DateTime)
            dteEndDate.EditValue = Value.Date
        End Set
    End Property

    Public WriteOnly Property MinStartDate() As DateTime
        Set(ByVal value As DateTime)
            dteStartDate.Properties.MinValue = value.Date
        End Set
    End Property

    Public WriteOnly Property MaxEndDate() As DateTime
        Set(ByVal value As DateTime)
            dteEndDate.Properties.MaxValue = value.Date
        End Set
    End Property

    ''' <summary>
    ''' The title is kept here so it can be read back; the label only displays it.
    ''' </summary>
    Private _ReportTitle As String
    Public Property ReportTitle() As String
        Get
            Return _ReportTitle
        End Get
        Set(ByVal value As String)
            _ReportTitle = value
            lblReportTitle.Text = value
        End Set
    End Property

    'Overridden in each report to generate report
    Public Overridable Sub GetReport(ByVal Export As Boolean)


    End Sub

    Private Sub btnView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnView.Click
        GetReport(False)
    End Sub

    ''' <summary>
    ''' For example, with a start of 10 March and an end of 5 March, the end becomes 10 March.
    ''' </summary>
    Private Sub dteStartDate_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dteStartDate.EditValueChanged
        dteEndDate.Properties.MinValue = CDate(dteStartDate.EditValue)
        If CDate(dteEndDate.EditValue) < CDate(dteStartDate.EditValue) Then
            dteEndDate.EditValue = CDate(dteStartDate.EditValue)
        End If
    End Sub

End Class
