''' <summary>
''' Loads one property's location record from the VS web service into a DataSet, shows its columns
''' in editors through BSPropertyLocation, and sends only the changed rows back on save.
''' GetPropertyLocationDetails has to run before SavePropertyLocationDetails, because it fills
''' dsPropertyLocation and calls BindPropertyLocation, which adds the bindings once per instance.
''' GetXY builds an address from the editors, asks the service for coordinates and writes them into
''' the bound X/Y boxes. Several event handlers copy edits into the shared dsPropertyList
''' "properties" row whose ID matches PropertyID, so the property list shows them without a reload.
''' </summary>
Public Class PropertyAddress

    ''' <summary>
    ''' Starts as an empty DataSet, so a save before any load finds no changes and does nothing.
    ''' Each load replaces it.
    ''' </summary>
    Dim dsPropertyLocation As New DataSet

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If (eUser.IsCylavioAdmin) Then
            ' Only admins can see the BookingsOnly checkbox. For other users it is hidden, but
            ' BindPropertyLocation still binds it.
            ckBookingsOnly.Visible = True
            ckBookingsOnly.Enabled = True
        Else
            ckBookingsOnly.Visible = False
        End If

    End Sub

    Public Sub GetPropertyLocationDetails()

        Me.Cursor = Cursors.WaitCursor

        Try

            ' The returned set must contain the "PropertyLocation" and "PropertyTypes" tables, or
            ' the lines below throw and the catch shows the message.
            dsPropertyLocation = VS.GetPropertyLocation(Username, Password, UserID, PropertyID)
            BSPropertyLocation.DataSource = dsPropertyLocation.Tables("PropertyLocation")
            ' The controls bind to the binding source, not to the table. On a later load, changing
            ' the DataSource above is enough for the existing bindings to show the new record.
            BindPropertyLocation()
            glePropertyType.Properties.DataSource = dsPropertyLocation.Tables("PropertyTypes")

        Catch ex As Exception

            Me.Cursor = Cursors.Default
            MsgBoxDX("Error loading Property Details: " & ex.Message, "Oops!",
                      MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try

        Me.Cursor = Cursors.Default

    End Sub

    Public Sub SavePropertyLocationDetails()

        If DemoMode Then Exit Sub

        ' Pushes any edit still pending in a bound control into the row, so HasChanges can see it.
        BSPropertyLocation.EndEdit()

        If dsPropertyLocation.HasChanges Then

            Try

                Me.Cursor = Cursors.WaitCursor
                ' Only the changed rows are sent. An empty return string means success.
                Dim sMsg As String = VS.SavePropertyLocationDS(Username, Password, UserID,
                                                               dsPropertyLocation.GetChanges)
                Me.Cursor = Cursors.Default

                If sMsg = "" Then
                    ' Marks the rows unchanged so the next save does not send them again. On an
                    ' error message the changes stay pending, and a later save retries them.
                    dsPropertyLocation.AcceptChanges()
                Else
                    MsgBoxDX("Error saving property location details: " & sMsg, "Oops!", _
                             MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            Catch ex As Exception

                Me.Cursor = Cursors.Default
                MsgBoxDX("Error saving property location details: " & ex.Message, "Oops!", _
                         MessageBoxButtons.OK, MessageBoxIcon.Information)

            End Try

        End If

    End Sub

    Public Sub BindPropertyLocation()

        ' A Static local in an instance method keeps its value for each form instance. Adding the
        ' same bindings a second time would throw, because a control property cannot be bound
        ' twice.
        Static bFirstLoad As Boolean = False

        If Not bFirstLoad Then

            ' The name column depends on eUser.MC. The TextChanged handler below makes the same
            ' choice when it updates the property list.
            If eUser.MC Then
                txtPropertyName.DataBindings.Add("text", BSPropertyLocation, "mcpropertyname")
            Else
                txtPropertyName.DataBindings.Add("text", BSPropertyLocation, "propertyname")
            End If

            ckBookingsOnly.DataBindings.Add("Checked", BSPropertyLocation, "BookingsOnly")

            ckCommercial.DataBindings.Add("Checked", BSPropertyLocation, "Commercial")
            ckFurnished.DataBindings.Add("Checked", BSPropertyLocation, "Furnished")
            ckLongTerm.DataBindings.Add("EditValue", BSPropertyLocation, "LongTerm")
            txtLongTermMonthlyRent.DataBindings.Add("EditValue", BSPropertyLocation, "LongTermMonthlyRent")

            txtPropertyAddress1.DataBindings.Add("text", BSPropertyLocation, "propertyAddress1")
            txtPropertyAddress2.DataBindings.Add("text", BSPropertyLocation, "propertyAddress2")
            txtPropertyCity.DataBindings.Add("text", BSPropertyLocation, "propertycity")
            txtPropertyCounty.DataBindings.Add("text", BSPropertyLocation, "propertycounty")
            txtPropertyState.DataBindings.Add("text", BSPropertyLocation, "propertystate")
            txtPropertyCountry.DataBindings.Add("text", BSPropertyLocation, "propertycountry")
            txtPropertyZip.DataBindings.Add("text", BSPropertyLocation, "propertyzipcode")

            ' GetXY fills X with latitude and Y with longitude.
            txtX.DataBindings.Add("Text", BSPropertyLocation, "xco")
            txtY.DataBindings.Add("Text", BSPropertyLocation, "yco")

            txtTelephone.DataBindings.Add("Text", BSPropertyLocation, "telephone")
            txtCommunity.DataBindings.Add("Text", BSPropertyLocation, "community")

            glePropertyType.DataBindings.Add("EditValue", BSPropertyLocation, "PropertyType")
            LocationSelector1.gleCommunity.DataBindings.Add("EditValue", BSPropertyLocation, "CommunityID")

            bFirstLoad = True

        End If

    End Sub

    Public Sub GetXY()

        Try

            Dim sAdd As String = ""

            ' Blank fields still get their comma. For example, only address1 "12 High St", city
            ' "Leeds" and zip "LS1" give "12 High St,,Leeds,,,,LS1".
            sAdd &= txtPropertyAddress1.Text & ","
            sAdd &= txtPropertyAddress2.Text & ","
            sAdd &= txtPropertyCity.Text & ","
            sAdd &= txtPropertyCounty.Text & ","
            sAdd &= txtPropertyState.Text & ","
            sAdd &= txtPropertyCountry.Text & ","
            sAdd &= txtPropertyZip.Text

            Me.Cursor = Cursors.WaitCursor
            ' Every '#' in the address becomes '.' before it is sent.
            Dim xyAddress As CylavioWS.sGeoCordinates = VS.GeoCode2(Username,
                                                                      Password, sAdd.Replace("#", "."), PropertyID)
            Me.Cursor = Cursors.Default

            ' If either coordinate comes back empty, the user gets advice and the existing X/Y
            ' values are left as they are.
            If xyAddress.Lat = "" Or xyAddress.Lng = "" Then

                Dim sMsg As String = "The co-ordinates returned could not be determined." & vbNewLine & vbNewLine
                sMsg &= "This may be as a result of your address not being exactly as the post office "
                sMsg &= "has it in their database." _
                    & vbNewLine & vbNewLine
                sMsg &= "In gereral, a house number is required. If you only have a house name, then "
                sMsg &= "use a house number of a nearby property." & vbNewLine & vbNewLine
                sMsg &= "Often community names should not be included (just the street and town/city)."

                XtraMessageBox.Show(sMsg, "Co-Ordinates", MessageBoxButtons.OK,
                            MessageBoxIcon.Information)

            Else

                ' Setting Text on a bound box reaches the row when the binding writes back. It
                ' also reaches it at the EndEdit in SavePropertyLocationDetails.
                txtX.Text = xyAddress.Lat
                txtY.Text = xyAddress.Lng

            End If

        Catch ex As Exception

            Me.Cursor = Cursors.Default
            MsgBoxDX("Error getting co-ordinate. This may be due to inaccurate address " _
                    & "information or an Web Service Error: " & ex.Message, "Oops!", _
                             MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try


    End Sub

    Private Sub txtPropertyAddress1_Validated(sender As System.Object, e As System.EventArgs) Handles _
    txtPropertyAddress1.Validated

        ' Property list updated by bind to grid as the wizard may not be open
        For Each r As DataRow In dsPropertyList.Tables("properties").Rows
            ' Only the first row whose ID matches PropertyID is updated. If no row matches, the
            ' list is left as it is.
            If r.Item("ID") = PropertyID Then
                r.Item("address1") = txtPropertyAddress1.Text
                r.EndEdit()
                Exit For
            End If
        Next

    End Sub

    Private Sub btnAuto_Click(sender As System.Object, e As System.EventArgs) Handles btnGetXY.Click
        GetXY()
    End Sub

    Private Sub txtPropertyName_TextChanged(sender As System.Object, e As System.EventArgs) Handles _
    txtPropertyName.TextChanged

        ' Property list updated by bind to grid as the wizard may not be open
        For Each r As DataRow In dsPropertyList.Tables("properties").Rows
            ' TextChanged fires on every keystroke and when the binding loads a value, so the list
            ' row stays the same as the box.
            If r.Item("ID") = PropertyID Then
                If eUser.MC Then
                    r.Item("mcpropertyname") = txtPropertyName.Text
                Else
                    r.Item("propertyname") = txtPropertyName.Text
                End If

                r.EndEdit()
                Exit For

            End If
        Next

    End Sub

    Private Sub ckBookingsOnly_CheckedChanged(sender As System.Object, e As System.EventArgs) _
    Handles ckBookingsOnly.CheckedChanged

        ' Sets the shared BookingsOnly flag and colours frmCylavio.PL: red when the box is
        ' checked, green when it is not. This also runs when the binding loads the value.
        If ckBookingsOnly.Checked Then
            BookingsOnly = True
            frmCylavio.PL.ForeColor = Color.Red
        Else
            BookingsOnly = False
            frmCylavio.PL.ForeColor = Color.Green
        End If

        ' Property list updated by bind to grid as the wizard may not be open
        For Each r As DataRow In dsPropertyList.Tables("properties").Rows
            If r.Item("ID") = PropertyID Then
                If BookingsOnly Then
                    ' The list row stores the flag as -1 or 0 rather than as True or False.
                    r.Item("BookingsOnly") = -1
                Else
                    r.Item("BookingsOnly") = 0
                End If
                r.EndEdit()
                Exit For
            End If
        Next

    End Sub

    Private Sub ckLongTerm_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles _
    ckLongTerm.CheckedChanged

        ' The long-term rent panel is visible only while the long-term box is checked.
        pnlLongTerm.Visible = ckLongTerm.Checked

    End Sub
End Class
