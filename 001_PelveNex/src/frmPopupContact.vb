''' <summary>
''' Shows one contact's details in a popup form. GetContact fetches a DataSet through VS.GetContact
''' using the shared Username, Password and UserID, and fills the fields only when the "Contact"
''' table holds exactly one row; any other count, or any exception, is reported through MsgBoxDX
''' instead. The website and email links hand their text to the shell after adding a missing scheme.
''' </summary>
Public Class frmPopupContact

    Public Sub GetContact(ByVal ContactID As Integer)

        Try
            ' The wait cursor is reset both after the If block and in the Catch, so a failed
            ' lookup still restores the default cursor.
            Me.Cursor = Cursors.WaitCursor
            Dim ds_contacts As DataSet = VS.GetContact(Username, Password, UserID, ContactID)
            Dim NumberOfContacts As Integer = ds_contacts.Tables("Contact").Rows.Count
            ' Both zero rows and more than one row for the ID fall through to the Else message.
            If NumberOfContacts = 1 Then
                Dim row As DataRow = ds_contacts.Tables("Contact").Rows(0)


                Me.Text = "Contact: " & row.Item("FileAs")
                ' The parts are joined with spaces and then trimmed, so an empty title with "Ann"
                ' and "Lee" gives " Ann Lee", shown as "Ann Lee".
                Me.txtName.Text = (row.Item("title") & " " & row.Item("FirstName") & " " & row.Item("LastName")).ToString.Trim
                Me.txtCompanyName.Text = row.Item("CompanyName")
                Me.txtJobTitle.Text = row.Item("JobTitle")
                Me.txtEmail.Text = row.Item("EmailAddress")
                Me.txtWebsite.Text = row.Item("website")
                Me.txtTelephone1.Text = row.Item("Telephone1")
                Me.txtTelephone2.Text = row.Item("Telephone2")
                Me.txtFax.Text = row.Item("Fax")
                Me.txtCategory.Text = row.Item("CategoryName")
                Me.txtSubCategory.Text = row.Item("SubCategoryName")

            Else
                MsgBoxDX("Error getting contact: 1 Row expected", "Error getting contact", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBoxDX("Error getting contact: " & ex.Message, "Error getting contact", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub frmPopupContact_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackgroundImageLayout = ImageLayout.None

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()

    End Sub

    Private Sub txtWebsite_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles txtWebsite.LinkClicked
        Dim URL As String = txtWebsite.Text.Trim
        If URL <> "" Then
            If Not URL.StartsWith("http://") AndAlso Not URL.StartsWith("https://") Then
                URL = "http://" & URL
            End If
            System.Diagnostics.Process.Start(URL)
        End If

    End Sub

    Private Sub txtEmail_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles txtEmail.LinkClicked
        Dim URL As String = txtEmail.Text.Trim
        If URL <> "" Then
            ' Prefixing "mailto:" makes the shell pass the address to the default mail handler.
            If Not URL.StartsWith("mailto:") Then
                URL = "mailto:" & URL
            End If
            System.Diagnostics.Process.Start(URL)
        End If
    End Sub
End Class
