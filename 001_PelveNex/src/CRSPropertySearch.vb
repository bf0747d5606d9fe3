''' <summary>
''' The search bar of panelCRS's QuaraVan page: dates, size, type, community, class and features,
''' and whether to search only CRS-enabled properties or all of them. Search asks the service for
''' the properties free for the stay and hands the result to the page through SearchComplete.
''' </summary>
Public Class CRSPropertySearch

    Public Event SearchComplete(ByVal Result As DataSet)

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        dteArrival.EditValue = Date.Today
        dteDeparture.EditValue = Date.Today.AddDays(7)
    End Sub

    ''' <summary>
    ''' The opposite of radQuaraVanSearchProperties: True searches all properties, False only the
    ''' CRS-enabled ones.
    ''' </summary>
    Public Property SearchAllProperties() As Boolean
        Set(value As Boolean)
            radQuaraVanSearchProperties.EditValue = Not value
        End Set
        Get
            Return Not CBool(radQuaraVanSearchProperties.EditValue)
        End Get
    End Property

    ''' <summary>
    ''' Fills the type, community and class lookups. Called each time the page is opened; the
    ''' chosen values stay.
    ''' </summary>
    Public Sub GetDropdownBoxFields()
        Try
            Me.Cursor = Cursors.WaitCursor
            glePropertyType.Properties.DataSource = General.VS.GetPropertyTypes().Tables(0)
            gleCommunity.Properties.DataSource = General.VS.GetCommunityList(General.Username, General.Password, General.UserID).Tables(0)
            glePropertyClass.Properties.DataSource = General.VS.GetPropertyClasses().Tables(0)
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            General.MsgBoxDX("Error reading search lists: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' An empty lookup or spin box means "any" and is sent as 0; a ticked feature is sent as 1.
    ''' </summary>
    Private Function ToID(ByVal Value As Object) As Integer
        If IsNumeric(Value) Then Return CInt(Value)
        Return 0
    End Function

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        If dteArrival.EditValue Is Nothing Or dteDeparture.EditValue Is Nothing Then Exit Sub
        Dim ArrivalDate As Date = CDate(dteArrival.EditValue).Date
        Dim DepartureDate As Date = CDate(dteDeparture.EditValue).Date
        If DepartureDate <= ArrivalDate Then
            General.MsgBoxDX("The departure date must be after the arrival date.", "Search", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim Result As DataSet = General.VS.GetCRSGlobalAvailability(General.Username, General.Password, General.UserID, _
                General.ConvertDateKindToUnspecified(ArrivalDate), General.ConvertDateKindToUnspecified(DepartureDate), _
                ToID(spnBedrooms.EditValue), ToID(spnSleeps.EditValue), ToID(glePropertyType.EditValue), ToID(gleCommunity.EditValue), _
                ToID(glePropertyClass.EditValue), If(ckPool.Checked, 1, 0), If(ckSpa.Checked, 1, 0), If(ckGasFree.Checked, 1, 0), _
                If(ckGamesRoom.Checked, 1, 0), CBool(radQuaraVanSearchProperties.EditValue))
            Me.Cursor = Cursors.Default
            RaiseEvent SearchComplete(Result)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            General.MsgBoxDX("Error searching properties: " & ex.Message, "Oops!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
End Class
