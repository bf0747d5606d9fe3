''' <summary>
''' Lets a user insert bracketed placeholder tags, such as [GuestName] or [AmountPaid], into an
''' email subject line and into guest and owner template boxes by clicking tag controls. Focus
''' events on the three text boxes set or clear one flag each, so the control knows which box the
''' user is editing. Each tag click hands its tag text to DoPaste, which puts it on the clipboard
''' and pastes it into every box whose flag is set. Two properties show or hide the bottom panel and
''' the owner template group through their Visible state.
''' </summary>
Public Class ccEmailTemplate

    ''' <summary>
    ''' Each flag is True only between its box's GotFocus and LostFocus events, and DoPaste reads
    ''' them to pick the paste target.
    ''' </summary>
    Dim SubjectFocussed As Boolean = False
    Dim GuestTemplateFocused As Boolean = False
    Dim OwnerTemplateFocused As Boolean = False

    Public Property ShowBottomPanel() As Boolean
        Get
            Return bottomPanel.Visible
        End Get
        Set(ByVal value As Boolean)
            bottomPanel.Visible = value
        End Set
    End Property


    Public Property ShowOwnerEmailTemplate() As Boolean
        Get
            Return grpOwnerTemplate.Visible
        End Get
        Set(ByVal togglePanel As Boolean)
            grpOwnerTemplate.Visible = togglePanel
        End Set
    End Property
    Private Sub tagGuestName_Click(sender As Object, e As System.EventArgs) Handles tagGuestName.Click
        DoPaste("[GuestName]")
    End Sub

    Private Sub tagAmountPaid_Click(sender As Object, e As System.EventArgs) Handles tagAmountPaid.Click
        DoPaste("[AmountPaid]")
    End Sub

    Private Sub tagTodaysDate_Click(sender As Object, e As System.EventArgs) Handles tagTodaysDate.Click
        DoPaste("[TodaysDate]")
    End Sub

    Private Sub tagLast4Digits_Click(sender As Object, e As System.EventArgs) Handles tagLast4Digits.Click
        DoPaste("[Last4Digits]")
    End Sub

    Private Sub tagPropertyID_Click(sender As Object, e As System.EventArgs) Handles tagPropertyID.Click
        DoPaste("[PropertyID]")
    End Sub

    Private Sub tagPropertyName_Click(sender As Object, e As System.EventArgs) Handles tagPropertyName.Click
        DoPaste("[PropertyName]")
    End Sub

    ''' <summary>
    ''' The arrival date, company and currency tags come from lbl-named controls but take the same
    ''' DoPaste path as the tag-named ones.
    ''' </summary>
    Private Sub lblArrivalDate_Click(sender As Object, e As System.EventArgs) Handles lblArrivalDate.Click
        DoPaste("[ArrivalDate]")
    End Sub

    Private Sub lblMCCompanyName_Click(sender As Object, e As System.EventArgs) Handles lblMCCompanyName.Click
        DoPaste("[MCCompanyName]")
    End Sub

    Private Sub lblCurrencySymbol_Click(sender As Object, e As System.EventArgs) Handles lblCurrencySymbol.Click
        DoPaste("[CurrencySymbol]")
    End Sub

    Private Sub lblCurrencyName_Click(sender As Object, e As System.EventArgs) Handles lblCurrencyName.Click
        DoPaste("[CurrencyName]")
    End Sub

    Private Sub txtSubjectLine_GotFocus(sender As Object, e As System.EventArgs) Handles txtSubjectLine.GotFocus
        SubjectFocussed = True
    End Sub

    Private Sub txtTemplate_GotFocus(sender As Object, e As System.EventArgs) Handles txtTemplate.GotFocus
        GuestTemplateFocused = True
    End Sub

    Private Sub txtSubjectLine_LostFocus(sender As Object, e As System.EventArgs) Handles txtSubjectLine.LostFocus
        SubjectFocussed = False
    End Sub

    Private Sub txtTemplate_LostFocus(sender As Object, e As System.EventArgs) Handles txtTemplate.LostFocus
        GuestTemplateFocused = False
    End Sub

    Private Sub txtTemplateOwner_GotFocus(sender As Object, e As System.EventArgs) Handles txtTemplateOwner.GotFocus
        OwnerTemplateFocused = True
    End Sub

    Private Sub txtTemplateOwner_LostFocus(sender As Object, e As System.EventArgs) Handles txtTemplateOwner.LostFocus
        OwnerTemplateFocused = False
    End Sub

    ''' <summary>
    ''' The tag goes through the clipboard so that Paste inserts it at the caret and replaces any
    ''' selected text, and whatever the clipboard held before is lost. If no flag is set, nothing is
    ''' pasted and the tag stays on the clipboard.
    ''' </summary>
    Public Sub DoPaste(ByVal txtTag As String)
        Clipboard.SetText(txtTag)
        ' The three checks are independent, so if more than one flag were set, the tag would be
        ' pasted into each of those boxes.
        If SubjectFocussed Then
            txtSubjectLine.Paste()
        End If
        If GuestTemplateFocused Then
            txtTemplate.Paste()
        End If
        If OwnerTemplateFocused Then
            txtTemplateOwner.Paste()
        End If
    End Sub
End Class
