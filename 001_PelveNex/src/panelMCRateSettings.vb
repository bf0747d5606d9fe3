' Rate-settings panel whose constructor sets grid number formats, weekday pickers and tab
' visibility, loads the general rate settings, and then restores a list of recent seasons from
' SeasonsMRU.xml in the application data folder. SaveSeasonsMRU writes that list back to the same
' file.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository

Partial Public Class panelMCRateSettings
    Inherits DevExpress.XtraEditors.XtraUserControl

    Dim dsRateSets As New DataSet
    Dim dsRateBands As New DataSet
    Dim dsPropertyRatesAssignment As New DataSet
    Dim dsGeneralRateSettings As New DataSet
    Dim CombinationMonthlyCalcs As Boolean = False

    Public Property IncludesTax As Boolean
        Get
            Return _IncludesTax
        End Get
        Set(value As Boolean)
            _IncludesTax = value
            If IncludesTax = True Then
                lblTax.Text = "Note: Rates entered must INCLUDE tax"
            Else
                lblTax.Text = "Note: Rates entered must EXCLUDE tax"
            End If
        End Set
    End Property

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        grpAddRateBand.Visible = False
        colFloorRate.Visible = True
        txtFloorPrice.Visible = True
        lblFloorRate.Visible = True

        ' When four-decimal rates are on, every rate column and the grid's calculator editor show
        ' four decimal places; otherwise the designer formats stay.
        If General.eUser.UseFourDPRates = True Then
            colWeeklyRate.DisplayFormat.FormatString = "0.0000"
            colDailyRate.DisplayFormat.FormatString = "0.0000"
            colMonthlyRate.DisplayFormat.FormatString = "0.0000"
            colFloorRate.DisplayFormat.FormatString = "0.0000"
            RepositoryItemCalcEdit1.DisplayFormat.FormatString = "0.0000"
        End If

        ' Binding the WeekDays enum as flags lets one combo hold several days at once.
        cmbArrivalDepartureDays.SetFlags(GetType(WeekDays))
        cmbRateSets_DefaultArrivalDays.Properties.SetFlags(GetType(WeekDays))
        cmbRateSets_DefaultDepartureDays.Properties.SetFlags(GetType(WeekDays))

        If Not General.eUser.MC Then
            tbGeneralRateSettings.PageVisible = False
        End If

        GetGeneralRateSettings()

        'load seasons list...
        Dim seasonsFile As String = General.ApplicationDataFolder & "SeasonsMRU.xml"
        ' If the file is missing or cannot be read, the list stays as designed, because load
        ' errors are swallowed.
        If FileIO.FileSystem.FileExists(seasonsFile) Then
            Try
                MRU35.LoadItemsFromXml(seasonsFile)
            Catch ex As Exception

            End Try
        End If

    End Sub
    Public Sub SaveSeasonsMRU()
        Dim seasonsFile As String = General.ApplicationDataFolder & "SeasonsMRU.xml"
        ' Save failures are ignored, so callers get no sign that the list was not stored.
        Try
            MRU35.SaveItemsToXml(seasonsFile)
        Catch ex As Exception

        End Try
    End Sub

End Class
