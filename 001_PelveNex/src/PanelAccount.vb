' Runs the account area of the main form: it logs on from command-line arguments, opens the
' user-details panel for editing, and logs off. It reads and resets shared state such as UserID,
' LoggedOn, the datasets and eUser, and shows or hides controls on frmCylavio. LogOff undoes what
' a logon shows, with LoggingOn held True while it resets.
Imports System.Windows.Forms

Partial Public Class PanelAccount
    Inherits DevExpress.XtraEditors.XtraUserControl

    Public Sub New()

        ' This call is required by designer.
        InitializeComponent()
        ' Add your initialization code after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Lets code outside the control show or hide the new-user panel.
    ''' </summary>
    Public Property IsNewUserPanelVisible() As Boolean
        Get
            Return pnlNewUser.Visible
        End Get
        Set(ByVal value As Boolean)
            pnlNewUser.Visible = value
        End Set
    End Property

    Private Sub PanelAccount_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Puts the logged-on panel exactly over the login panel, so the two share one spot and
        ' swap by visibility alone.
        pnlLoggedOn.Left = pnlLogin.Left
        pnlLoggedOn.Top = pnlLogin.Top
    End Sub

    Public Sub ProcessCommandLine()
        ' incase want to do something with command line later on....
        Dim CommandLine As String
        Dim userName As String = ""
        Dim userPassword As String = ""
        Dim password As String = ""
        Dim tableName As String = ""
        Dim autologin As Boolean = False

        Dim args As System.Collections.ObjectModel.ReadOnlyCollection(Of String) = My.Application.CommandLineArgs
        Try
            ' Any error from reading the arguments is swallowed by the Catch below, and the empty
            ' defaults are kept.
            Dim argCount As Integer = args.Count

            If argCount >= 1 Then
                userName = args.Item(0).ToString
            End If
            ' A second argument turns on auto-login and sets radAccount to 1. For example, "bob
            ' secret" logs on, while "bob" alone does not.
            If argCount >= 2 Then
                userPassword = args.Item(1).ToString
                autologin = True
                radAccount.EditValue = 1
            End If


            If argCount >= 3 Then
                password = args.Item(2).ToString
            End If
        Catch ex As Exception
            ' thats ok, just means arnt any/enough!
        End Try

        ' The fields are filled only when both name and password are non-empty, so a single
        ' argument leaves them untouched.
        If userName <> "" And userPassword <> "" Then
            txtUserName.Text = userName
            txtPassword.Text = userPassword
            txtUserPassword.Text = password
        End If
        ' autologin depends only on how many arguments there are, so Login(True) runs even when
        ' the fields above were not filled.
        If (autologin) Then
            Login(True)
        End If

    End Sub

    Public Sub EditAccount()
        ' Editing needs a logged-on user, and LogOff sets UserID to 0.
        If (UserID > 0) Then
            Cursor = Cursors.WaitCursor
            btnUpdateUser.Visible = True
            btnCancelUpdateUser.Visible = True
            frmCylavio.navCreateUser.Visible = False
            pnlNewUser.Visible = True
            pnlLogin.Enabled = False
            Cursor = Cursors.Default
        Else
            MessageBox.Show("Please log in first before editing your user details", "Can not edit user details", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Public Sub LogOff()
        ' Settings are saved before any user state is cleared below.
        frmCylavio.SaveAllSettings()

        LoggingOn = True
        frmCylavio.RibbonControl.ApplicationCaption = "Cylavio Property Manager"
        frmCylavio.btnSaveAll.Visible = False
        frmCylavio.navCreateUser.Caption = "Create New User Account"
        frmCylavio.navCreditCardDetails.Visible = False

        Username = ""
        Password = ""
        ' Fresh empty datasets drop the previous user's property data.
        dsPropertyList = New DataSet
        dsProperty = New DataSet
        dsEscrowAccount = New DataSet
        frmCylavio.PL.EditValue = 0
        frmCylavio.BSPropertyList.DataSource = Nothing

        ' deal with user record
        eUser.ID = 0
        eUser.MC = False
        eUser.OVOwner = False
        eUser.IsUserManaged = False
        eUser.NumProps = 0
        eUser.Password = ""
        eUser.UserName = ""

        pnlLoggedOn.Visible = False
        LoggedOn = False
        frmCylavio.navEditAccount.Visible = False
        frmCylavio.navCreateUser.Visible = True
        frmCylavio.navOverview.Visible = False
        frmCylavio.navUpgrade.Visible = False
        frmCylavio.navIP.Visible = False
        frmCylavio.navAnnouncements.Visible = False
        frmCylavio.BarButtonQuote.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        frmCylavio.barShowGettingStarted.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        frmCylavio.btnDeleteProperty.Visible = False

        pnlNewUser.Visible = False
        frmCylavio.pnlCurrentProperty.Visible = False
        pnlLogin.Enabled = True
        PropertyID = 0
        UserID = 0
        OwnerUserID = 0
        Status("Not Logged On")
        LoggingOn = False
        ' Ready for the next logon.
        txtUserName.SelectAll()
        txtUserName.Focus()

    End Sub

End Class
