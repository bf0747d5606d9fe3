' Exercises the backup viewer form end to end: each test writes a sample backup to a fresh temp
' folder, shows frmCylavioViewer on it, then changes filter text or a radio choice and checks the
' rows its binding sources and grids hold. OpenViewer owns one shown form and its folder, and
' reaches the form's controls and sources by name through reflection. Names reads a binding
' source's rows, while Shown first pumps the message loop so that a grid's drawn rows can be
' compared too. The missing-backup test instead points the form at an empty folder and catches the
' message box with a timer.
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports DalraRex

''' <summary>
''' The jobs of the offline backup viewer: it reads the Backup.xml that 001's Data Backup writes
''' (here written by the test in a folder of its own) and filters the owners, the contacts and
''' the bookings.
''' </summary>
Public Class ViewerTests

    <Fact>
    Public Sub OwnersFilterKeepsTheOwnersWhoseFullNameHoldsTheText()
        Using Viewer As New OpenViewer(WriteBackup())
            Dim BSUsers As BindingSource = Viewer.Member(Of BindingSource)("BSUsers")
            Assert.Equal(3, BSUsers.Count)
            ' The quote is taken literally.
            Viewer.Member(Of Control)("txtFilterOwners").Text = "o'h"
            ' Lower case "o'h" finding only "Eve O'Hara" shows that the match also ignores case.
            Assert.Equal({"Eve O'Hara"}, Names(BSUsers, "FullName"))
            Viewer.Member(Of Control)("txtFilterOwners").Text = ""
            Assert.Equal(3, BSUsers.Count)
        End Using
    End Sub

    <Fact>
    Public Sub ContactsFilterMatchesFirstLastCompanyOrFileAsName()
        Using Viewer As New OpenViewer(WriteBackup())
            Dim BSContacts As BindingSource = Viewer.Member(Of BindingSource)("BSContacts")
            Dim Filter As Control = Viewer.Member(Of Control)("txtFilter")
            ' The Contacts tab is selected before typing, so txtFilter is tried with that page
            ' showing.
            Viewer.Member(Of DevExpress.XtraTab.XtraTabControl)("XtraTabControl1").SelectedTabPage = Viewer.Member(Of DevExpress.XtraTab.XtraTabPage)("Contacts")
            ' "green" is in Tom's last name and FileAs and in no other contact's fields.
            Filter.Text = "green"
            Assert.Equal({"Tom"}, Names(BSContacts, "FirstName"))
            ' Only Sue's company "Bright Electric" holds this, written in another case.
            Filter.Text = "BRIGHT"
            Assert.Equal({"Sue"}, Names(BSContacts, "FirstName"))
            ' The comma makes this match only Pete's FileAs "Plumb, Pete", not his first name,
            ' last name or "Plumb Bros".
            Filter.Text = "plumb, p"
            Assert.Equal({"Pete"}, Names(BSContacts, "FirstName"))
            Assert.Equal({"Pete"}, Shown(Viewer.Member(Of Control)("GridMCContacts")))
            ' The category is not searched, and a % is no wildcard.
            Filter.Text = "trades"
            Assert.Equal(0, BSContacts.Count)
            ' The grid must draw no rows as well, not only the binding source being empty.
            Assert.Empty(Shown(Viewer.Member(Of Control)("GridMCContacts")))
            Filter.Text = "%"
            Assert.Equal(0, BSContacts.Count)
            Filter.Text = ""
            Assert.Equal(3, BSContacts.Count)
            ' Filtering again after a clear checks that the grid follows a second filter as well
            ' as the first.
            Filter.Text = "green"
            Assert.Equal({"Tom"}, Shown(Viewer.Member(Of Control)("GridMCContacts")))
        End Using
    End Sub

    <Fact>
    Public Sub CurrentGuestsAreTheBookingsThatSpanToday()
        Using Viewer As New OpenViewer(WriteBackup())
            Dim BSBookings As BindingSource = Viewer.Member(Of BindingSource)("BSBookings")
            Dim Choice As DevExpress.XtraEditors.RadioGroup = Viewer.Member(Of DevExpress.XtraEditors.RadioGroup)("radShowBookings")
            ' With 1 chosen, a booking counts when DateFrom <= today <= DateTo: "Gone home" ended
            ' yesterday and "Not yet come" starts tomorrow, so both drop out, while "Departs
            ' today" and "Arrives today" show that both ends count.
            Choice.EditValue = 1
            ' The names are sorted because the order of the filtered rows is not what is being
            ' checked.
            Assert.Equal({"Arrives today", "Departs today", "Smith family"}, Names(BSBookings, "Name").OrderBy(Function(N) N))
            Choice.EditValue = 0
            Assert.Equal(5, BSBookings.Count)
        End Using
    End Sub

    <Fact>
    Public Sub MissingBackupShowsTheMessageAndEnds()
        Dim Folder As String = NewFolder()
        Dim Captions As New List(Of String)
        Dim Reason As CloseReason = CloseReason.None
        ' The asserts after Show rely on the box being shown and closed during Show; this WinForms
        ' timer ticks while that box's message loop runs, records the caption of any form whose
        ' type is named MessageBoxForm, and closes it.
        Dim Ticker As New Timer With {.Interval = 200}
        AddHandler Ticker.Tick, Sub()
                                    For Each F As Form In Application.OpenForms.Cast(Of Form).ToList
                                        If F.GetType().Name = "MessageBoxForm" Then
                                            Captions.Add(F.Text)
                                            F.Close()
                                        End If
                                    Next
                                End Sub
        Dim Viewer As New frmCylavioViewer
        Try
            ' The folder is empty, so no Backup.xml is found there.
            Viewer.ApplicationDataFolder = Folder & "/"
            AddHandler Viewer.FormClosing, Sub(s, e) Reason = e.CloseReason
            Ticker.Start()
            Viewer.Show()
            Assert.Equal({"No Backup Found"}, Captions)
            ' ApplicationExitCall shows the form closed through Application.Exit rather than by
            ' the user.
            Assert.Equal(CloseReason.ApplicationExitCall, Reason)
        Finally
            Ticker.Dispose()
            Viewer.Dispose()
            Directory.Delete(Folder, True)
        End Try
    End Sub

    ''' <summary>
    ''' The viewer shown on a backup folder; disposing it closes it and removes the folder.
    ''' </summary>
    Private Class OpenViewer
        Implements IDisposable

        Private ReadOnly Folder As String
        Public ReadOnly Form As New frmCylavioViewer

        Public Sub New(ByVal Folder As String)
            Me.Folder = Folder
            Form.ApplicationDataFolder = Folder & "/"
            Form.Show()
        End Sub

        Public Function Member(Of T)(ByVal Name As String) As T
            ' Members are looked up as instance properties, public or not; a wrong name makes
            ' GetProperty return Nothing, and GetValue then throws NullReferenceException.
            Return CType(Form.GetType().GetProperty(Name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(Form), T)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Form.Dispose()
            ' Deleting recursively removes the Backup.xml written into the folder as well.
            Directory.Delete(Folder, True)
        End Sub
    End Class

    Private Shared Function Names(ByVal Source As BindingSource, ByVal Column As String) As IEnumerable(Of String)
        ' Reads the rows the source shows now, in its order, as DataRowView; ToList takes them at
        ' once, before any later filter change.
        Return Source.Cast(Of DataRowView).Select(Function(R) CStr(R(Column))).ToList
    End Function

    ''' <summary>
    ''' The first column's text on each row the grid draws, once it has caught up with its source.
    ''' </summary>
    Private Shared Function Shown(ByVal Grid As Control) As IEnumerable(Of String)
        ' Pumps pending messages so that the grid applies the latest filter before its rows are
        ' read.
        For Pass As Integer = 1 To 5
            Application.DoEvents()
        Next
        ' Single throws unless the grid control holds exactly one DataGridView.
        Dim Drawn As DataGridView = Grid.Controls.OfType(Of DataGridView).Single
        Return Drawn.Rows.Cast(Of DataGridViewRow).Select(Function(R) CStr(R.Cells(0).FormattedValue)).ToList
    End Function

    Private Shared Function NewFolder() As String
        ' The "N" format gives 32 hex digits without hyphens, so each call gets a folder of its
        ' own.
        Dim Folder As String = Path.Combine(Path.GetTempPath(), "dalrarex-test-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Folder)
        Return Folder
    End Function

    ''' <summary>
    ''' Writes a Backup.xml with its schema as 001's Data Backup does, with the tables and columns
    ''' the service returns, and gives its folder.
    ''' </summary>
    Private Shared Function WriteBackup() As String
        ' Every date is set relative to today, so the current-guests test holds on whatever day it
        ' runs.
        Dim Today As Date = Date.Today
        Dim Backup As New DataSet
        Dim Users As DataTable = Table(Backup, "Users", "FullName", "Address1", "City", "Email")
        Users.Rows.Add("Anna Bell", "1 Lake Rd", "Orlando", "anna@example.com")
        Users.Rows.Add("Carl Dunn", "22 Palm Ave", "Kissimmee", "carl@example.com")
        Users.Rows.Add("Eve O'Hara", "3 High St", "Leeds", "eve@example.com")
        Dim Properties As DataTable = Table(Backup, "Properties", "MCPropertyName", "PropertyAddress1")
        ' Typed columns are added after the string ones that Table makes, so each row gives its
        ' strings first, e.g. ("Sunset Villa", "10 Sunset Blvd", 10).
        Properties.Columns.Add("PropertyID", GetType(Integer))
        Properties.Rows.Add("Sunset Villa", "10 Sunset Blvd", 10)
        Properties.Rows.Add("Palm Cottage", "11 Palm Ave", 11)
        Dim Bookings As DataTable = Table(Backup, "Bookings", "MCPropertyName", "Name")
        Bookings.Columns.Add("DateFrom", GetType(Date))
        Bookings.Columns.Add("DateTo", GetType(Date))
        Bookings.Rows.Add("Sunset Villa", "Smith family", Today.AddDays(-3), Today.AddDays(4))
        Bookings.Rows.Add("Palm Cottage", "Gone home", Today.AddDays(-20), Today.AddDays(-1))
        Bookings.Rows.Add("Palm Cottage", "Departs today", Today.AddDays(-7), Today)
        Bookings.Rows.Add("Sunset Villa", "Arrives today", Today, Today.AddDays(7))
        Bookings.Rows.Add("Palm Cottage", "Not yet come", Today.AddDays(1), Today.AddDays(8))
        Table(Backup, "Cleans", "Property", "Cleaner").Rows.Add("Sunset Villa", "Maria")
        Table(Backup, "WorksOrders", "MCPropertyName", "Name").Rows.Add("Sunset Villa", "Fix pool pump")
        Dim Contacts As DataTable = Table(Backup, "Contacts", "FirstName", "LastName", "CompanyName", "FileAs", "CategoryName")
        Contacts.Rows.Add("Pete", "Plumb", "Plumb Bros", "Plumb, Pete", "Trades")
        Contacts.Rows.Add("Sue", "Sparks", "Bright Electric", "Bright Electric", "Trades")
        Contacts.Rows.Add("Tom", "Green", "", "Green, Tom", "Gardeners")
        Dim Schedule As DataTable = Table(Backup, "Schedule", "Subject")
        Schedule.Columns.Add("ResourceID", GetType(Integer))
        Schedule.Columns.Add("StartDate", GetType(Date))
        Schedule.Columns.Add("EndDate", GetType(Date))
        ' ResourceID 10 is the PropertyID of Sunset Villa, and the dates match the Smith family
        ' booking.
        Schedule.Rows.Add("Smith family", 10, Today.AddDays(-3), Today.AddDays(4))

        Dim Folder As String = NewFolder()
        ' WriteSchema stores the column types, so Date and Integer columns come back typed when
        ' the file is read.
        Backup.WriteXml(Path.Combine(Folder, "Backup.xml"), XmlWriteMode.WriteSchema)
        Return Folder
    End Function

    Private Shared Function Table(ByVal Backup As DataSet, ByVal Name As String, ParamArray Columns As String()) As DataTable
        ' Every column named here is added as String.
        Dim Result As DataTable = Backup.Tables.Add(Name)
        For Each Column As String In Columns
            Result.Columns.Add(Column, GetType(String))
        Next
        Return Result
    End Function

End Class
