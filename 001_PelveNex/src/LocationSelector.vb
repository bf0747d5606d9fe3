''' <summary>
''' Lets the user pick a country, state, city and community from four grid lookup editors, each fed
''' by a binding source over one table of the dataset from General.VS.GetLocations. Changing a
''' higher level clears the editors below it and filters the next binding source by the new parent
''' ID. Setting CommunityID works the other way, walking up from a community to its city, state and
''' country and setting every editor, with CascadeUpdates off so the changing handlers don't clear
''' those values. The add buttons fill NewLocation and a text box with the chosen path, and btnAdd
''' raises LocationSearchAdded_Click with it.
''' </summary>
Public Class LocationSelector
    ''' <summary>
    ''' When False, the three EditValueChanging handlers skip clearing and refiltering. Only the
    ''' CommunityID setter turns it off, and its Finally block turns it back on.
    ''' </summary>
    Private CascadeUpdates As Boolean = True

    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Each popup is as wide as its editor was at construction, and 200 pixels high.
        gleCountry.Properties.PopupFormSize = New Size(gleCountry.Width, 200)
        gleState.Properties.PopupFormSize = New Size(gleState.Width, 200)
        gleCity.Properties.PopupFormSize = New Size(gleCity.Width, 200)
        gleCommunity.Properties.PopupFormSize = New Size(gleCommunity.Width, 200)
        ' Add any initialization after the InitializeComponent() call.
        If General.Username.Trim <> "" And General.Password.Trim <> "" And General.UserID > 0 Then
            GetLocations()
        End If
    End Sub

    Private _CommunityID As Integer

    Public Property CommunityID() As Integer
        Get
            Return _CommunityID
        End Get
        Set(ByVal value As Integer)
            ' The field is stored before the Try block, so it keeps the new value even if syncing
            ' the editors fails.
            _CommunityID = value
            Try
                CascadeUpdates = False
                gleCommunity.EditValue = value

                ' The filter is cleared before Find so the community is found among all rows, not
                ' just those of the current city. The list is then filtered to that city's
                ' communities. For example, community 12 with CityID 5 leaves communities filtered
                ' to CityID=5 and gleCity set to 5, and the same steps repeat for city 5's state.
                BSCommunities.Filter = ""
                BSCommunities.Position = BSCommunities.Find("ID", value)
                ' If the ID isn't found, Position is negative and the parent ID becomes 0. That
                ' gives filters such as "CityID=0" and zero for every editor above.
                Dim CityID As Integer = If(BSCommunities.Position < 0, 0, BSCommunities.Current("CityID"))
                BSCommunities.Filter = "CityID=" & CityID
                gleCity.EditValue = CityID

                BSCities.Filter = ""
                BSCities.Position = BSCities.Find("ID", CityID)
                Dim StateID As Integer = If(BSCities.Position < 0, 0, BSCities.Current("StateID"))
                BSCities.Filter = "StateID=" & StateID
                gleState.EditValue = StateID

                BSStates.Filter = ""
                BSStates.Position = BSStates.Find("ID", StateID)
                Dim CountryID As Integer = If(BSStates.Position < 0, 0, BSStates.Current("CountryID"))
                BSStates.Filter = "CountryID=" & CountryID
                gleCountry.EditValue = CountryID

                ' Countries are never filtered, so Find here searches every row.
                BSCountries.Position = BSCountries.Find("ID", CountryID)


                CascadeUpdates = True


            Catch ex As Exception

            Finally
                ' Any exception in the walk is swallowed, and this still restores cascading so
                ' later user edits clear the lower levels again.
                CascadeUpdates = True
            End Try
        End Set
    End Property

    Private _EnableAddLocationToSearch As Boolean = False
    Public Property EnableAddLocationToSearch() As Boolean
        Get
            Return _EnableAddLocationToSearch
        End Get
        Set(ByVal value As Boolean)
            _EnableAddLocationToSearch = value
            btnAddCountry.Visible = value
            btnAddState.Visible = value
            btnAddCity.Visible = value
            btnAddCommunity.Visible = value
        End Set
    End Property
    ''' <summary>
    ''' Loads all four tables in one call and binds them by table name. It then sets the country
    ''' editor to 1, which runs the country changing handler while cascading is on.
    ''' </summary>
    Public Sub GetLocations()
        Me.Cursor = Cursors.WaitCursor
        General.Status("Reading Locations")
        Dim dsLocation As DataSet = General.VS.GetLocations(General.Username, General.Password, General.UserID)
        BSCountries.DataSource = dsLocation.Tables("Location_Countries")
        BSCities.DataSource = dsLocation.Tables("Location_Cities")
        BSStates.DataSource = dsLocation.Tables("Location_States")
        BSCommunities.DataSource = dsLocation.Tables("Communities")
        General.Status("")

        'Set default location
        gleCountry.EditValue = 1
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' BindingSource.Find searches only rows that pass the current filter, so an ID hidden by the
    ''' filter returns "" just like an unknown one. Each lookup also moves the binding source's
    ''' Position as a side effect.
    ''' </summary>
    Public Function GetCountryNameFromCountryID(ByVal CountryID) As String
        BSCountries.Position = BSCountries.Find("ID", CountryID)
        Try
            Return If(BSCountries.Position < 0, "", BSCountries.Current("Country"))
        Catch ex As Exception
            Return "Error getting Country"
        End Try
    End Function
    Public Function GetStateNameFromStateID(ByVal StateID) As String
        BSStates.Position = BSStates.Find("ID", StateID)
        Try
            Return If(BSStates.Position < 0, "", BSStates.Current("State"))
        Catch ex As Exception
            Return "Error getting State"
        End Try
    End Function
    Public Function GetCityNameFromCityID(ByVal CityID) As String
        BSCities.Position = BSCities.Find("ID", CityID)
        Try
            Return If(BSCities.Position < 0, "", BSCities.Current("City"))
        Catch ex As Exception
            Return "Error getting City"
        End Try
    End Function

    Public Function GetCommunityNameFromCommunityID(ByVal CommunityID) As String
        BSCommunities.Position = BSCommunities.Find("ID", CommunityID)
        Try
            Return If(BSCommunities.Position < 0, "", BSCommunities.Current("Community"))
        Catch ex As Exception
            Return "Error getting Community"
        End Try
    End Function

    Private Sub gleCountry_EditValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles gleCountry.EditValueChanging
        Try
            ' This runs before the new value is committed. Clearing the state and city editors
            ' fires their own handlers too, and the filters set just below then override what
            ' those handlers set.
            If CascadeUpdates And (e.OldValue <> e.NewValue) Then
                gleState.EditValue = 0
                gleCity.EditValue = 0
                gleCommunity.EditValue = 0

                BSStates.Filter = "CountryID=" & e.NewValue
                ' The filter "ID=0" keeps only rows whose ID is 0 until a state is chosen.
                BSCities.Filter = "ID=0" 'Reset to zero
                BSCommunities.Filter = "ID=0" 'Reset to zero
            End If
        Catch ex As Exception
            Debug.Print("gleCountry_EditValueChanging Error")
        End Try

    End Sub

    Private Sub gleState_EditValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles gleState.EditValueChanging
        Try
            If CascadeUpdates And (e.OldValue <> e.NewValue) Then
                gleCity.EditValue = 0
                gleCommunity.EditValue = 0

                ' The community list is again limited to ID 0 until a city is picked.
                BSCities.Filter = "StateID=" & e.NewValue
                BSCommunities.Filter = "ID=0" 'Reset to zero
            End If
        Catch ex As Exception
            Debug.Print("gleState_EditValueChanging Error")
        End Try
    End Sub

    Private Sub gleCity_EditValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles gleCity.EditValueChanging
        Try
            If CascadeUpdates And (e.OldValue <> e.NewValue) Then
                gleCommunity.EditValue = 0
                BSCommunities.Filter = "CityID=" & e.NewValue
            End If
        Catch ex As Exception
            Debug.Print("gleCity_EditValueChanging Error")
        End Try

    End Sub
    Public Structure sAddLocation
        Dim LocationName As String
        Dim Country As Integer
        Dim State As Integer
        Dim City As Integer
        Dim Community As Integer
    End Structure
    Public Event LocationSearchAdded_Click(ByVal Location As sAddLocation)
    Dim NewLocation As sAddLocation
    ''' <summary>
    ''' Shared by the four add buttons. Only the clicked level's field in NewLocation is set, and
    ''' the other fields stay 0. The text is the joined path of editor texts, cut to 100 characters.
    ''' </summary>
    Private Sub AddLocationPopup(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddCommunity.Click, btnAddCountry.Click, btnAddCity.Click, btnAddState.Click
        NewLocation = New sAddLocation
        If sender Is btnAddCountry Then
            NewLocation.Country = gleCountry.EditValue
            txtNewLocation.Text = Strings.Left(gleCountry.Text, 100)
        End If

        If sender Is btnAddState Then
            ' A state, city or community value of 1 or less closes the dropdown without filling
            ' NewLocation or the text. Only the community case also hides the popup. The country
            ' button has no such check.
            If gleState.EditValue <= 1 Then
                sender.HideDropDown()
                Exit Sub
            End If
            NewLocation.State = gleState.EditValue
            txtNewLocation.Text = Strings.Left(gleCountry.Text & " -> " & gleState.Text, 100)
        End If

        If sender Is btnAddCity Then
            If gleCity.EditValue <= 1 Then
                sender.HideDropDown()
                Exit Sub
            End If
            NewLocation.City = gleCity.EditValue
            txtNewLocation.Text = Strings.Left(gleCountry.Text & " -> " & gleState.Text & " -> " & gleCity.Text, 100)
        End If

        If sender Is btnAddCommunity Then
            If gleCommunity.EditValue <= 1 Then
                sender.HideDropDown()
                popupAddLocation.HidePopup()
                Exit Sub
            End If
            NewLocation.Community = gleCommunity.EditValue
            txtNewLocation.Text = Strings.Left(gleCountry.Text & " -> " & gleState.Text & " -> " & gleCity.Text & " -> " & gleCommunity.Text, 100)
        End If
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' Needs non-blank text. It sends whatever NewLocation the last add-button click built,
        ' with the trimmed text as its name.
        If Not txtNewLocation.EditValue Is Nothing AndAlso txtNewLocation.EditValue.ToString.Trim <> "" Then
            NewLocation.LocationName = txtNewLocation.EditValue.ToString.Trim
            RaiseEvent LocationSearchAdded_Click(NewLocation)
            popupAddLocation.HidePopup()
        End If
    End Sub

    Private Sub gleCommunity_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gleCommunity.EditValueChanged
        ' A zero value resets only the field, skipping the setter's upward walk. Any other value
        ' goes through the setter, which brings the city, state and country editors in line.
        If gleCommunity.EditValue = 0 Then
            _CommunityID = 0
        Else
            CommunityID = gleCommunity.EditValue
        End If
    End Sub

    ''' <summary>
    ''' Shared by all four check boxes. Each checked box enables its own level and every level above
    ''' it. Because the checks run from country down to community, the lowest checked level decides
    ''' the final state if several are checked.
    ''' </summary>
    Private Sub ckCommunity_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckCountry.CheckedChanged, ckState.CheckedChanged, ckCity.CheckedChanged, ckCommunity.CheckedChanged
        If ckCountry.Checked Then
            gleCountry.Enabled = True
            gleState.Enabled = False
            gleCity.Enabled = False
            gleCommunity.Enabled = False
        End If

        If ckState.Checked Then
            gleCountry.Enabled = True
            gleState.Enabled = True
            gleCity.Enabled = False
            gleCommunity.Enabled = False
        End If

        If ckCity.Checked Then
            gleCountry.Enabled = True
            gleState.Enabled = True
            gleCity.Enabled = True
            gleCommunity.Enabled = False
        End If

        If ckCommunity.Checked Then
            gleCountry.Enabled = True
            gleState.Enabled = True
            gleCity.Enabled = True
            gleCommunity.Enabled = True
        End If
    End Sub
End Class
