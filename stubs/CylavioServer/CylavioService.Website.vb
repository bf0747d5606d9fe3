' Stands in for the Cylavio web service: the operations of the Web Site and Marketing job area on its
' main endpoint /Cylavio.asmx (description sets, photos and uploads, display and media-player
' options, embed codes and HomeAway, themes, domain names, general website settings, currency
' conversions, search locations, image library, property sort order), and their result types.
Imports System.Xml.Serialization

Partial Public Class CylavioService

    ''' <summary>
    ''' The account the credentials name, or a fault.
    ''' </summary>
    Private Function AccountOf(ByVal UserName As String, ByVal Password As String) As DataRow
        Dim User As DataRow = Store.FindUser(UserName, Password)
        If User Is Nothing OrElse CBool(User("Locked")) Then Throw New Exception("Username or password incorrect")
        Return User
    End Function

    ''' <summary>
    ''' A property the account sees, or Nothing.
    ''' </summary>
    Private Function SeenProperty(ByVal UserID As Integer, ByVal PropertyID As Integer) As DataRow
        Return Store.PropertiesOf(UserID).FirstOrDefault(Function(P) CInt(P("ID")) = PropertyID)
    End Function

#Region "Description sets"

    Private Function DescriptionSetOf(ByVal PropertyID As Integer, ByVal DescriptionSetID As Integer) As DataRow
        Return Store.Table("DescriptionSets").Rows.Cast(Of DataRow).FirstOrDefault(Function(S) CInt(S("ID")) = DescriptionSetID AndAlso CInt(S("PropertyID")) = PropertyID)
    End Function

    Private Function DefaultSetOf(ByVal PropertyID As Integer) As DataRow
        Return Store.Table("DescriptionSets").Rows.Cast(Of DataRow).Where(Function(S) CInt(S("PropertyID")) = PropertyID).
                   OrderBy(Function(S) If(CBool(S("DefaultSet")), 0, 1)).ThenBy(Function(S) CInt(S("ID"))).FirstOrDefault
    End Function

    ''' <summary>
    ''' Makes a set its property's only default set.
    ''' </summary>
    Private Sub MakeDefaultSet(ByVal DescriptionSet As DataRow)
        For Each S As DataRow In Store.Table("DescriptionSets").Rows
            If CInt(S("PropertyID")) = CInt(DescriptionSet("PropertyID")) Then S("DefaultSet") = S Is DescriptionSet
        Next
    End Sub

    Private Function AddDescriptionSetRow(ByVal PropertyID As Integer, ByVal SetName As String) As DataRow
        Dim Sets As DataTable = Store.Table("DescriptionSets")
        Dim R As DataRow = Sets.NewRow
        R("ID") = Store.NewID(Sets)
        R("PropertyID") = PropertyID
        R("SetName") = SetName
        Sets.Rows.Add(R)
        Return R
    End Function

    Private Function DescriptionsOfSet(ByVal DescriptionSetID As Integer) As List(Of DataRow)
        Return Store.Table("Descriptions").Rows.Cast(Of DataRow).Where(Function(D) CInt(D("DescriptionSetID")) = DescriptionSetID).
                   OrderBy(Function(D) CInt(D("SortOrder"))).ThenBy(Function(D) CInt(D("ID"))).ToList
    End Function

    ''' <summary>
    ''' Replaces the descriptions of one set by copies of another set's, in their order.
    ''' </summary>
    Private Sub CopyDescriptions(ByVal FromSetID As Integer, ByVal ToSet As DataRow)
        Dim Descriptions As DataTable = Store.Table("Descriptions")
        ' Removed rather than deleted, so that the new IDs can be worked out from the rows left.
        For Each D As DataRow In DescriptionsOfSet(CInt(ToSet("ID")))
            Descriptions.Rows.Remove(D)
        Next
        For Each D As DataRow In DescriptionsOfSet(FromSetID)
            Dim R As DataRow = Descriptions.NewRow
            R.ItemArray = D.ItemArray
            R("ID") = Store.NewID(Descriptions)
            R("PropertyID") = ToSet("PropertyID")
            R("DescriptionSetID") = ToSet("ID")
            Descriptions.Rows.Add(R)
        Next
    End Sub

    ''' <summary>
    ''' Adds a description set to a property the account sees, holding its Overview; the new set's ID,
    ''' or in ResultText why it was not added (no name, a name the property already has).
    ''' </summary>
    Public Function AddNewDescriptionSet(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal SetName As String, ByVal DefaultSet As Boolean, ByVal BulletTitle As String, ByVal B1 As String, ByVal B2 As String, ByVal B3 As String, ByVal B4 As String, ByVal B5 As String, ByVal PageTitle As String, ByVal MetaDescription As String, ByVal MetaKeywords As String, ByVal ShowContactForm As Boolean) As ReturnResult
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            If SeenProperty(UserID, PropertyID) Is Nothing Then Return New ReturnResult With {.ResultText = "There is no property with ID " & PropertyID}
            SetName = Trim(If(SetName, ""))
            If SetName = "" Then Return New ReturnResult With {.ResultText = "You must enter a set name"}
            If Store.Table("DescriptionSets").Rows.Cast(Of DataRow).Any(Function(S) CInt(S("PropertyID")) = PropertyID AndAlso String.Equals(CStr(S("SetName")), SetName, StringComparison.OrdinalIgnoreCase)) Then
                Return New ReturnResult With {.ResultText = "This property already has a set called " & SetName}
            End If
            Dim R As DataRow = AddDescriptionSetRow(PropertyID, SetName)
            SetDescriptionSetValues(R, BulletTitle, B1, B2, B3, B4, B5, PageTitle, MetaDescription, MetaKeywords, ShowContactForm)
            If DefaultSet OrElse DefaultSetOf(PropertyID) Is R Then MakeDefaultSet(R)
            Dim Descriptions As DataTable = Store.Table("Descriptions")
            Dim Overview As DataRow = Descriptions.NewRow
            Overview("ID") = Store.NewID(Descriptions)
            Overview("PropertyID") = PropertyID
            Overview("DescriptionSetID") = R("ID")
            Overview("Title") = "Overview"
            Descriptions.Rows.Add(Overview)
            Store.Save()
            Return New ReturnResult With {.ID = CInt(R("ID")), .ResultText = ""}
        End SyncLock
    End Function

    Private Shared Sub SetDescriptionSetValues(ByVal R As DataRow, ByVal BulletTitle As String, ByVal B1 As String, ByVal B2 As String, ByVal B3 As String, ByVal B4 As String, ByVal B5 As String, ByVal PageTitle As String, ByVal MetaDescription As String, ByVal MetaKeywords As String, ByVal ShowContactForm As Boolean)
        R("ConfigXMLTitleText") = If(BulletTitle, "")
        R("ConfigXMLBullet1") = If(B1, "")
        R("ConfigXMLBullet2") = If(B2, "")
        R("ConfigXMLBullet3") = If(B3, "")
        R("ConfigXMLBullet4") = If(B4, "")
        R("ConfigXMLBullet5") = If(B5, "")
        R("PageTitle") = If(PageTitle, "")
        R("MetaDescription") = If(MetaDescription, "")
        R("MetaKeywords") = If(MetaKeywords, "")
        R("ShowContactForm") = ShowContactForm
    End Sub

    ''' <summary>
    ''' Stores a set's name, default flag, title, bullet points, search-grid overview, page tags and
    ''' headline. A property keeps one default set: setting it here clears the others'. "" when
    ''' stored.
    ''' </summary>
    Public Function UpdateDescriptionSet(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal DescriptionSetID As Integer, ByVal SetName As String, ByVal DefaultSet As Boolean, ByVal BulletTitle As String, ByVal B1 As String, ByVal B2 As String, ByVal B3 As String, ByVal B4 As String, ByVal B5 As String, ByVal SearchGridOverview As String, ByVal PageTitle As String, ByVal MetaDescription As String, ByVal MetaKeywords As String, ByVal ShowContactForm As Boolean, ByVal Headline As String) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            If SeenProperty(UserID, PropertyID) Is Nothing Then Return "There is no property with ID " & PropertyID
            Dim R As DataRow = DescriptionSetOf(PropertyID, DescriptionSetID)
            If R Is Nothing Then Return "There is no such description set for this property."
            SetName = Trim(If(SetName, ""))
            If SetName = "" Then Return "You must enter a set name"
            R("SetName") = SetName
            SetDescriptionSetValues(R, BulletTitle, B1, B2, B3, B4, B5, PageTitle, MetaDescription, MetaKeywords, ShowContactForm)
            R("SearchGridOverview") = If(SearchGridOverview, "")
            R("Headline") = If(Headline, "")
            If DefaultSet Then MakeDefaultSet(R)
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' One set of a property the account sees (table DescriptionSet; no row for another).
    ''' </summary>
    Public Function GetDescriptionSet(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal DescriptionSetID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim Result As DataTable = Store.Table("DescriptionSets").Clone
            Result.TableName = "DescriptionSet"
            Dim R As DataRow = DescriptionSetOf(PropertyID, DescriptionSetID)
            If R IsNot Nothing AndAlso SeenProperty(UserID, PropertyID) IsNot Nothing Then Result.Rows.Add(R.ItemArray)
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' The properties whose descriptions serve as templates (Templates: PropertyID, Name, and the
    ''' URL of the property's page).
    ''' </summary>
    Public Function GetPropertyTemplateList(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim Result As DataTable = NewTable("Templates", "PropertyID:Int32 Name:String URL:String")
            For Each P As DataRow In Store.Table("Properties").Rows.Cast(Of DataRow).Where(Function(R) CBool(R("DescriptionTemplate"))).OrderBy(Function(R) Store.NameOfProperty(R))
                Result.Rows.Add(P("ID"), Store.NameOfProperty(P), P("PropertyLink"))
            Next
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' Replaces the descriptions of one of a property's sets by those of a template's default set.
    ''' "" when replaced.
    ''' </summary>
    Public Function ResetDescriptions(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal SourcePropertyID As Integer, ByVal DestinationPropertyID As Integer, ByVal DestinationSetID As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            If SeenProperty(UserID, DestinationPropertyID) Is Nothing Then Return "There is no property with ID " & DestinationPropertyID
            Dim Target As DataRow = DescriptionSetOf(DestinationPropertyID, DestinationSetID)
            If Target Is Nothing Then Return "There is no such description set for this property."
            Dim Template As DataRow = Store.Table("Properties").Rows.Cast(Of DataRow).FirstOrDefault(Function(P) CInt(P("ID")) = SourcePropertyID AndAlso CBool(P("DescriptionTemplate")))
            If Template Is Nothing Then Return "Choose a template."
            Dim Source As DataRow = DefaultSetOf(SourcePropertyID)
            If Source Is Nothing Then Return "The template has no descriptions."
            CopyDescriptions(CInt(Source("ID")), Target)
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' Copies the default set of one property the account sees into another: into a new set, or over
    ''' the destination's default set. The data holds the company's sets only, so SourceMCSet and
    ''' DestinationMCSet name those; AdminOnly is not used. "" when imported.
    ''' </summary>
    Public Function ImportDescriptions(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal SourcePropertyID As Integer, ByVal DestinationPropertyID As Integer, ByVal SourceMCSet As Boolean, ByVal DestinationMCSet As Boolean, ByVal CreateNewDestinationSet As Boolean, ByVal AdminOnly As Boolean) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim SourceProperty As DataRow = SeenProperty(UserID, SourcePropertyID)
            If SourceProperty Is Nothing Then Return "There is no property with ID " & SourcePropertyID
            If SeenProperty(UserID, DestinationPropertyID) Is Nothing Then Return "There is no property with ID " & DestinationPropertyID
            If SourcePropertyID = DestinationPropertyID Then Return "A property can not import its own descriptions."
            Dim Source As DataRow = DefaultSetOf(SourcePropertyID)
            If Source Is Nothing Then Return "Property " & SourcePropertyID & " has no descriptions."
            Dim Target As DataRow = If(CreateNewDestinationSet, Nothing, DefaultSetOf(DestinationPropertyID))
            If Target Is Nothing Then
                Target = AddDescriptionSetRow(DestinationPropertyID, "Imported from " & Store.NameOfProperty(SourceProperty))
                If DefaultSetOf(DestinationPropertyID) Is Target Then MakeDefaultSet(Target)
            End If
            CopyDescriptions(CInt(Source("ID")), Target)
            Store.Save()
            Return ""
        End SyncLock
    End Function

    Private Const AgentSetName As String = "Agent Description Set"

    ''' <summary>
    ''' Copies a set, with its descriptions, to the property's set for agents; the new set's ID, -1
    ''' when the property already has one, 0 when the set is not the property's.
    ''' </summary>
    Public Function CopyDescriptionSetForAgent(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer, ByVal DescriptionSetID As Integer) As Integer
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            If SeenProperty(UserID, PropertyID) Is Nothing Then Return 0
            Dim Source As DataRow = DescriptionSetOf(PropertyID, DescriptionSetID)
            If Source Is Nothing Then Return 0
            If Store.Table("DescriptionSets").Rows.Cast(Of DataRow).Any(Function(S) CInt(S("PropertyID")) = PropertyID AndAlso CStr(S("SetName")) = AgentSetName) Then Return -1
            Dim Copy As DataRow = AddDescriptionSetRow(PropertyID, AgentSetName)
            For Each C As DataColumn In Copy.Table.Columns
                If C.ColumnName <> "ID" AndAlso C.ColumnName <> "SetName" AndAlso C.ColumnName <> "DefaultSet" Then Copy(C) = Source(C)
            Next
            Copy("DefaultSet") = False
            CopyDescriptions(DescriptionSetID, Copy)
            Store.Save()
            Return CInt(Copy("ID"))
        End SyncLock
    End Function

#End Region

#Region "Photos and uploads"

    ''' <summary>
    ''' The photos of a property the account (named by its credentials) sees (Images: ID, FileName,
    ''' Description, SortOrder), in their order. UserID, the property's owner, is not needed.
    ''' </summary>
    Public Function GetImageList(ByVal PropertyID As Integer, ByVal UserID As Integer, ByVal UserName As String, ByVal Password As String) As DataSet
        SyncLock Store.Lock
            Dim User As DataRow = AccountOf(UserName, Password)
            Dim Result As DataTable = NewTable("Images", "ID:Int32 FileName:String Description:String SortOrder:Int32")
            If SeenProperty(CInt(User("ID")), PropertyID) IsNot Nothing Then
                For Each I As DataRow In ImagesOf(PropertyID)
                    Result.Rows.Add(I("ID"), I("FileName"), I("Description"), I("SortOrder"))
                Next
            End If
            Return Pack(Result)
        End SyncLock
    End Function

    Private Function ImagesOf(ByVal PropertyID As Integer) As List(Of DataRow)
        Return Store.Table("PropertyImages").Rows.Cast(Of DataRow).Where(Function(I) CInt(I("PropertyID")) = PropertyID).
                   OrderBy(Function(I) CInt(I("SortOrder"))).ThenBy(Function(I) CInt(I("ID"))).ToList
    End Function

    ''' <summary>
    ''' The captions (Description) of a property's photos by FileName, the rows' order being the
    ''' photos' new order. "" when stored.
    ''' </summary>
    Public Function SaveImages(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal dsImages As DataSet, ByVal UserID As Integer) As String
        SyncLock Store.Lock
            Dim User As DataRow = AccountOf(UserName, Password)
            If SeenProperty(CInt(User("ID")), PropertyID) Is Nothing Then Return "There is no property with ID " & PropertyID
            Dim Images As List(Of DataRow) = ImagesOf(PropertyID)
            SaveOrderAndCaptions(Images, dsImages)
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' Gives each listed image, found by FileName (any case), its caption and its place in the list.
    ''' </summary>
    Private Shared Sub SaveOrderAndCaptions(ByVal Images As List(Of DataRow), ByVal Changes As DataSet)
        If Changes Is Nothing OrElse Changes.Tables.Count = 0 Then Exit Sub
        Dim Order As Integer = 0
        For Each R As DataRow In Changes.Tables(0).Rows
            If R.RowState = DataRowState.Deleted Then Continue For
            Dim Name As String = R("FileName").ToString
            Dim Image As DataRow = Images.FirstOrDefault(Function(I) String.Equals(CStr(I("FileName")), Name, StringComparison.OrdinalIgnoreCase))
            If Image Is Nothing Then Continue For
            Image("Description") = Left(R("Description").ToString, 100)
            Image("SortOrder") = Order
            Order += 1
        Next
    End Sub

    ''' <summary>
    ''' Removes a photo of a property the account sees, with its uploaded files. HasVideo is not
    ''' used. "" when removed.
    ''' </summary>
    Public Function DeleteImage(ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal FileName As String, ByVal HasVideo As Boolean, ByVal UserID As Integer) As String
        SyncLock Store.Lock
            Dim User As DataRow = AccountOf(UserName, Password)
            If SeenProperty(CInt(User("ID")), PropertyID) Is Nothing Then Return "There is no property with ID " & PropertyID
            Dim Image As DataRow = ImagesOf(PropertyID).FirstOrDefault(Function(I) String.Equals(CStr(I("FileName")), FileName, StringComparison.OrdinalIgnoreCase))
            If Image Is Nothing Then Return "There is no image " & FileName & " of this property."
            Image.Delete()
            For Each F As DataRow In Store.Table("UploadedFiles").Rows.Cast(Of DataRow).Where(Function(X) CInt(X("PropertyID")) = PropertyID AndAlso CInt(X("ImageType")) <= 2 AndAlso
                                                                                             String.Equals(CStr(X("FileName")), FileName, StringComparison.OrdinalIgnoreCase)).ToList
                F.Delete()
            Next
            Store.Save()
            Return ""
        End SyncLock
    End Function

    Private Shared ReadOnly PropertyFileTypes() As Integer = {0, 1, 2, 6}

    ''' <summary>
    ''' Stores an uploaded file (f) under its name and ImageType, replacing an earlier upload of the
    ''' same name and type by the account for the same property, invoice or booking. A property's
    ''' large photo (type 0) joins the end of its photo list; a library image (7) the account's
    ''' library; a bill's scanned invoice (3) becomes the scan (ImageURL) of the bill InvoiceRowID.
    ''' Photos and booking forms (types 0-2, 6) need a property the account sees. "" when stored.
    ''' </summary>
    Public Function UploadFile(ByVal f() As Byte, ByVal fileName As String, ByVal PropertyID As Integer, ByVal UserName As String, ByVal Password As String, ByVal ImageType As Integer, ByVal UserID As Integer, ByVal TopBanner As Boolean, ByVal InvoiceRowID As Integer, ByVal BookingID As Integer, ByVal FileUploadComment As String) As String
        SyncLock Store.Lock
            Dim User As DataRow = AccountOf(UserName, Password)
            Dim AccountID As Integer = CInt(User("ID"))
            fileName = IO.Path.GetFileName(Trim(If(fileName, "")))
            If fileName = "" OrElse f Is Nothing OrElse f.Length = 0 Then Return "The file is empty."
            If Array.IndexOf(PropertyFileTypes, ImageType) >= 0 AndAlso SeenProperty(AccountID, PropertyID) Is Nothing Then Return "There is no property with ID " & PropertyID

            Dim Files As DataTable = Store.Table("UploadedFiles")
            Dim Stored As DataRow = Files.Rows.Cast(Of DataRow).FirstOrDefault(
                Function(X) CInt(X("UserID")) = AccountID AndAlso CInt(X("PropertyID")) = PropertyID AndAlso CInt(X("ImageType")) = ImageType AndAlso
                            CInt(X("InvoiceRowID")) = InvoiceRowID AndAlso CInt(X("BookingID")) = BookingID AndAlso String.Equals(CStr(X("FileName")), fileName, StringComparison.OrdinalIgnoreCase))
            If Stored Is Nothing Then
                Stored = Files.NewRow
                Stored("ID") = Store.NewID(Files)
                Stored("UserID") = AccountID
                Stored("PropertyID") = PropertyID
                Stored("ImageType") = ImageType
                Stored("InvoiceRowID") = InvoiceRowID
                Stored("BookingID") = BookingID
                Files.Rows.Add(Stored)
            End If
            Stored("FileName") = fileName
            Stored("Content") = f
            Stored("TopBanner") = TopBanner
            Stored("Comments") = If(FileUploadComment, "")
            Stored("DateUploaded") = Date.Now

            If ImageType = 0 AndAlso Not ImagesOf(PropertyID).Any(Function(I) String.Equals(CStr(I("FileName")), fileName, StringComparison.OrdinalIgnoreCase)) Then
                Dim Images As DataTable = Store.Table("PropertyImages")
                Dim Existing As List(Of DataRow) = ImagesOf(PropertyID)
                Images.Rows.Add(Store.NewID(Images), PropertyID, fileName, "", If(Existing.Any, Existing.Max(Function(I) CInt(I("SortOrder"))) + 1, 0), Date.Now)
            End If
            If ImageType = 7 AndAlso Not LibraryOf(AccountID).Any(Function(I) String.Equals(CStr(I("FileName")), fileName, StringComparison.OrdinalIgnoreCase)) Then
                Dim Library As DataTable = Store.Table("ImageLibrary")
                Dim Existing As List(Of DataRow) = LibraryOf(AccountID)
                Library.Rows.Add(Store.NewID(Library), AccountID, fileName, "", If(Existing.Any, Existing.Max(Function(I) CInt(I("SortOrder"))) + 1, 0))
            End If
            Dim Bill As DataRow = If(ImageType = 3, Store.InvoiceOf(AccountID, InvoiceRowID), Nothing)
            If Bill IsNot Nothing Then Bill("ImageURL") = fileName
            Store.Save()
            Return ""
        End SyncLock
    End Function

#End Region

#Region "Image library"

    Private Function LibraryOf(ByVal UserID As Integer) As List(Of DataRow)
        Return Store.Table("ImageLibrary").Rows.Cast(Of DataRow).Where(Function(I) CInt(I("UserID")) = UserID).
                   OrderBy(Function(I) CInt(I("SortOrder"))).ThenBy(Function(I) CInt(I("ID"))).ToList
    End Function

    ''' <summary>
    ''' The account's library images (Images: ID, UserID, FileName, Description, SortOrder) and, for a
    ''' property it sees (PropertyID > 0), that property's photos with UserID 0.
    ''' </summary>
    Public Function GetImageLibraryList(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal PropertyID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(UserName, Password, UserID)
            Dim Result As DataTable = NewTable("Images", "ID:Int32 UserID:Int32 FileName:String Description:String SortOrder:Int32")
            For Each I As DataRow In LibraryOf(UserID)
                Result.Rows.Add(I("ID"), UserID, I("FileName"), I("Description"), I("SortOrder"))
            Next
            If PropertyID > 0 AndAlso SeenProperty(UserID, PropertyID) IsNot Nothing Then
                For Each I As DataRow In ImagesOf(PropertyID)
                    Result.Rows.Add(I("ID"), 0, I("FileName"), I("Description"), I("SortOrder"))
                Next
            End If
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' The captions of the account's library images by FileName, in their new order. "" when stored.
    ''' </summary>
    Public Function SaveWebImageDescriptions(ByVal UserName As String, ByVal Password As String, ByVal UserID As Integer, ByVal dsImages As DataSet) As String
        SyncLock Store.Lock
            Store.SignedIn(UserName, Password, UserID)
            SaveOrderAndCaptions(LibraryOf(UserID), dsImages)
            Store.Save()
            Return ""
        End SyncLock
    End Function

    Public Function DeleteImageLibraryImage(ByVal UserName As String, ByVal Password As String, ByVal FileName As String, ByVal UserID As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(UserName, Password, UserID)
            Dim Image As DataRow = LibraryOf(UserID).FirstOrDefault(Function(I) String.Equals(CStr(I("FileName")), FileName, StringComparison.OrdinalIgnoreCase))
            If Image Is Nothing Then Return "There is no image " & FileName & " in your library."
            Image.Delete()
            For Each F As DataRow In Store.Table("UploadedFiles").Rows.Cast(Of DataRow).Where(Function(X) CInt(X("UserID")) = UserID AndAlso (CInt(X("ImageType")) = 7 OrElse CInt(X("ImageType")) = 8) AndAlso
                                                                                             String.Equals(CStr(X("FileName")), FileName, StringComparison.OrdinalIgnoreCase)).ToList
                F.Delete()
            Next
            Store.Save()
            Return ""
        End SyncLock
    End Function

#End Region

#Region "Property display options and media players"

    Private Shared ReadOnly DisplayOptionColumns() As String = {"HP_ShowAvailability", "HP_CalendarRows", "HP_CalendarColumns", "HP_ShowRates", "HP_RatesNotes",
                                                                 "HP_ShowQuoter", "HP_ShowLocation", "HP_BookingForm", "AllowReviews"}

    ''' <summary>
    ''' What a property's web page shows (one row of PropertyWebDisplayOptions: ID and the options),
    ''' for a property the account sees.
    ''' </summary>
    Public Function GetPropertyWebDisplayOptions(ByVal Username As String, ByVal Password As String, ByVal PropertyID As Integer) As DataSet
        SyncLock Store.Lock
            Dim User As DataRow = AccountOf(Username, Password)
            Dim Result As New DataTable("PropertyWebDisplayOptions")
            Result.Columns.Add("ID", GetType(Integer))
            For Each Name As String In DisplayOptionColumns
                Result.Columns.Add(Name, Store.Table("Properties").Columns(Name).DataType)
            Next
            Dim P As DataRow = SeenProperty(CInt(User("ID")), PropertyID)
            If P IsNot Nothing Then
                Dim Row As DataRow = Result.Rows.Add(PropertyID)
                For Each Name As String In DisplayOptionColumns
                    Row(Name) = P(Name)
                Next
            End If
            Return Pack(Result)
        End SyncLock
    End Function

    Public Function SavePropertyWebDisplayOptionsDS(ByVal Username As String, ByVal Password As String, ByVal PropertyID As Integer, ByVal ds As DataSet) As String
        SyncLock Store.Lock
            Dim User As DataRow = AccountOf(Username, Password)
            Dim P As DataRow = SeenProperty(CInt(User("ID")), PropertyID)
            If P Is Nothing Then Return "There is no property with ID " & PropertyID
            If ds Is Nothing OrElse ds.Tables.Count = 0 Then Return ""
            For Each R As DataRow In ds.Tables(0).Rows
                If R.RowState = DataRowState.Deleted Then Continue For
                For Each Name As String In DisplayOptionColumns
                    If R.Table.Columns.Contains(Name) AndAlso Not IsDBNull(R(Name)) Then P(Name) = R(Name)
                Next
            Next
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' The media players a property's page can use (MediaPlayers: ID, Description).
    ''' </summary>
    Public Function GetMediaPlayers(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Return Pack(Store.Table("MediaPlayers").Copy)
        End SyncLock
    End Function

#End Region

#Region "Embed codes and HomeAway"

    ''' <summary>
    ''' The HTML the account's embedded availability calendars include (EmbedCodes:
    ''' EmbedAvailabilityHTML).
    ''' </summary>
    Public Function GetEmbedCodesIncludeHTML(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As DataSet
        Return GetSettingsRow("EmbedCodes", Username, Password, UserID)
    End Function

    Public Function SaveEmbedCodesIncludeHTML(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As DataSet) As String
        Return SaveSettingsRow("EmbedCodes", Username, Password, UserID, ds)
    End Function

    ''' <summary>
    ''' The account's properties with their HomeAway link (Properties: ID, MCPropertyName,
    ''' HomeAwayPropertyID, HomeAwaySync, HomeAwayRateSetID, HomeAwayDescriptionSetID), the
    ''' properties' description sets (DescriptionSets: ID, PropertyID, SetName) and the rate sets
    ''' there are (RateSets: ID, SetName).
    ''' </summary>
    Public Function GetHAPropertyList(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim Properties As DataTable = NewTable("Properties", "ID:Int32 MCPropertyName:String HomeAwayPropertyID:String HomeAwaySync:Boolean HomeAwayRateSetID:Int32 HomeAwayDescriptionSetID:Int32")
            Dim Sets As DataTable = NewTable("DescriptionSets", "ID:Int32 PropertyID:Int32 SetName:String")
            Dim IDs As New HashSet(Of Integer)
            For Each P As DataRow In Store.PropertiesOf(UserID).OrderBy(Function(R) Store.NameOfProperty(R))
                Properties.Rows.Add(P("ID"), Store.NameOfProperty(P), P("HomeAwayPropertyID"), P("HomeAwaySync"), P("HomeAwayRateSetID"), P("HomeAwayDescriptionSetID"))
                IDs.Add(CInt(P("ID")))
            Next
            For Each S As DataRow In Store.Table("DescriptionSets").Rows.Cast(Of DataRow).Where(Function(R) IDs.Contains(CInt(R("PropertyID")))).OrderBy(Function(R) CInt(R("ID")))
                Sets.Rows.Add(S("ID"), S("PropertyID"), S("SetName"))
            Next
            Dim RateSets As DataTable = NewTable("RateSets", "ID:Int32 SetName:String")
            Dim Stored As DataTable = Store.Table("RateSets")
            If Stored IsNot Nothing AndAlso Stored.Columns.Contains("ID") AndAlso Stored.Columns.Contains("SetName") Then
                For Each R As DataRow In Stored.Rows.Cast(Of DataRow).Where(Function(X) Not Stored.Columns.Contains("MCUserID") OrElse CInt(X("MCUserID")) = UserID)
                    RateSets.Rows.Add(R("ID"), R("SetName"))
                Next
            End If
            Return Pack(Properties, Sets, RateSets)
        End SyncLock
    End Function

    ''' <summary>
    ''' The changed HomeAway links of the account's properties. "" when stored.
    ''' </summary>
    Public Function SaveHAPropertyList(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As DataSet) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            If ds Is Nothing OrElse ds.Tables.Count = 0 Then Return ""
            For Each R As DataRow In ds.Tables(0).Rows
                If R.RowState <> DataRowState.Modified AndAlso R.RowState <> DataRowState.Added Then Continue For
                Dim P As DataRow = SeenProperty(UserID, CInt(R("ID")))
                If P Is Nothing Then Return "There is no property with ID " & CInt(R("ID"))
                For Each Name As String In {"HomeAwayPropertyID", "HomeAwaySync", "HomeAwayRateSetID", "HomeAwayDescriptionSetID"}
                    If R.Table.Columns.Contains(Name) AndAlso Not IsDBNull(R(Name)) Then P(Name) = R(Name)
                Next
            Next
            Store.Save()
            Return ""
        End SyncLock
    End Function

#End Region

#Region "Themes"

    ''' <summary>
    ''' The banners (websitethemes) and page themes (websitethemes2) to choose from (ID, DisplayName).
    ''' </summary>
    Public Function GetWebSiteThemes(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim Banners As DataTable = NewTable("websitethemes", "ID:Int32 DisplayName:String")
            Dim Pages As DataTable = NewTable("websitethemes2", "ID:Int32 DisplayName:String")
            For Each R As DataRow In Store.Table("WebsiteThemes").Rows.Cast(Of DataRow).OrderBy(Function(X) CInt(X("ID")))
                If CInt(R("ThemeType")) = 1 Then Banners.Rows.Add(R("ID"), R("DisplayName")) Else Pages.Rows.Add(R("ID"), R("DisplayName"))
            Next
            Return Pack(Banners, Pages)
        End SyncLock
    End Function

    ''' <summary>
    ''' The company's theme choices (one row of WebThemeSettings).
    ''' </summary>
    Public Function GetWebSiteThemeSettings(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer) As DataSet
        Return GetSettingsRow("WebThemeSettings", Username, Password, LoggedOnUserID)
    End Function

    Public Function SaveWebSiteThemeSettingsDS(ByVal Username As String, ByVal Password As String, ByVal LoggedOnUserID As Integer, ByVal DS As DataSet) As String
        Return SaveSettingsRow("WebThemeSettings", Username, Password, LoggedOnUserID, DS)
    End Function

    ''' <summary>
    ''' The languages a website can be shown in (LanguageID, LanguageName). The program sends no
    ''' account ID here, so the credentials alone name the account.
    ''' </summary>
    Public Function GetWebsiteLanguages(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As DataSet
        SyncLock Store.Lock
            AccountOf(Username, Password)
            Return Pack(Store.Table("WebsiteLanguages").Copy)
        End SyncLock
    End Function

#End Region

#Region "Domain names"

    Private Function DomainsOf(ByVal UserID As Integer) As List(Of DataRow)
        Return Store.Table("DomainNames").Rows.Cast(Of DataRow).Where(Function(D) CInt(D("UserID")) = UserID).OrderBy(Function(D) CInt(D("ID"))).ToList
    End Function

    ''' <summary>
    ''' Makes one of the account's domains its default (or none) and the account's website domain.
    ''' </summary>
    Private Sub SetDefaultDomain(ByVal UserID As Integer, ByVal Domain As DataRow)
        For Each D As DataRow In DomainsOf(UserID)
            D("DefaultDomain") = D Is Domain
        Next
        Store.UserByID(UserID)("DomainName") = If(Domain Is Nothing, "", Domain("DomainName"))
    End Sub

    ''' <summary>
    ''' The account's domain names (DomainNames: ID, DomainName, DefaultDomain).
    ''' </summary>
    Public Function GetDomainNames(ByVal UserID As Integer, ByVal UserName As String, ByVal Password As String) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(UserName, Password, UserID)
            Dim Result As DataTable = NewTable("DomainNames", "ID:Int32 DomainName:String DefaultDomain:Boolean")
            For Each D As DataRow In DomainsOf(UserID)
                Result.Rows.Add(D("ID"), D("DomainName"), D("DefaultDomain"))
            Next
            Return Pack(Result)
        End SyncLock
    End Function

    ''' <summary>
    ''' Adds a domain name (without "http://" or a path, lower case) to the account; its first one
    ''' becomes its default. A name without a dot or with spaces, or one an account already has, is
    ''' refused with the reason; "" when added.
    ''' </summary>
    Public Function AddDomainName(ByVal UserName As String, ByVal UserID As Integer, ByVal Password As String, ByVal DomainName As String) As String
        SyncLock Store.Lock
            Store.SignedIn(UserName, Password, UserID)
            Dim Name As String = Trim(If(DomainName, "")).ToLowerInvariant
            For Each Prefix As String In {"http://", "https://"}
                If Name.StartsWith(Prefix) Then Name = Name.Substring(Prefix.Length)
            Next
            Name = Name.TrimEnd("/"c)
            If Name = "" OrElse Not Name.Contains(".") OrElse Name.Contains(" ") OrElse Name.Contains("/") Then Return "'" & DomainName & "' is not a valid domain name."
            If Store.Table("DomainNames").Rows.Cast(Of DataRow).Any(Function(D) String.Equals(CStr(D("DomainName")), Name, StringComparison.OrdinalIgnoreCase)) Then
                Return Name & " is already in use."
            End If
            Dim Domains As DataTable = Store.Table("DomainNames")
            Dim R As DataRow = Domains.Rows.Add(Store.NewID(Domains), UserID, Name, False)
            If DomainsOf(UserID).Count = 1 Then SetDefaultDomain(UserID, R)
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' Removes one of the account's domains (by DomainID); when it was the default, the next one
    ''' left becomes the default. "" when removed.
    ''' </summary>
    Public Function DeleteDomainName(ByVal UserID As Integer, ByVal UserName As String, ByVal Password As String, ByVal DomainName As String, ByVal DomainID As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(UserName, Password, UserID)
            Dim Domain As DataRow = DomainsOf(UserID).FirstOrDefault(Function(D) CInt(D("ID")) = DomainID)
            If Domain Is Nothing Then Return "There is no domain name " & DomainName & " on your account."
            Dim WasDefault As Boolean = CBool(Domain("DefaultDomain"))
            Store.Table("DomainNames").Rows.Remove(Domain)
            If WasDefault Then SetDefaultDomain(UserID, DomainsOf(UserID).FirstOrDefault)
            Store.Save()
            Return ""
        End SyncLock
    End Function

    Public Function SetDomainNameAsDefault(ByVal UserID As Integer, ByVal UserName As String, ByVal Password As String, ByVal DomainNameID As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(UserName, Password, UserID)
            Dim Domain As DataRow = DomainsOf(UserID).FirstOrDefault(Function(D) CInt(D("ID")) = DomainNameID)
            If Domain Is Nothing Then Return "There is no such domain name on your account."
            SetDefaultDomain(UserID, Domain)
            Store.Save()
            Return ""
        End SyncLock
    End Function

#End Region

#Region "General website settings"

    ''' <summary>
    ''' The company's general website settings (one row of WebGeneralSettings: base currency, menu
    ''' labels and which menus show).
    ''' </summary>
    Public Function GetWebGeneralSettings(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer) As DataSet
        Return GetSettingsRow("WebGeneralSettings", Username, Password, MCUserID)
    End Function

    Public Function SaveWebGeneralSettings(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal ds As DataSet) As String
        Return SaveSettingsRow("WebGeneralSettings", Username, Password, MCUserID, ds)
    End Function

    ''' <summary>
    ''' The company's page layout (AdvancedSettings) and its website's HTML, date picker, gallery,
    ''' featured properties and online booker options (WebsiteSettings), one row each.
    ''' </summary>
    Public Function GetWebAdvancedSettings(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            Dim Advanced As DataTable = Store.Table("WebAdvancedSettings").Clone
            Advanced.TableName = "AdvancedSettings"
            Advanced.Rows.Add(Store.SettingsRowOf("WebAdvancedSettings", MCUserID).ItemArray)
            Dim Website As DataTable = Store.Table("WebsiteSettings").Clone
            Website.Rows.Add(Store.SettingsRowOf("WebsiteSettings", MCUserID).ItemArray)
            Return Pack(Advanced, Website)
        End SyncLock
    End Function

    ''' <summary>
    ''' Stores the sent rows of AdvancedSettings and WebsiteSettings in the company's rows. "" when
    ''' stored.
    ''' </summary>
    Public Function SaveWebAdvancedSettings(ByVal Username As String, ByVal Password As String, ByVal MCUserID As Integer, ByVal ds As DataSet) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, MCUserID)
            If ds Is Nothing Then Return ""
            For Each Pair As String() In {New String() {"AdvancedSettings", "WebAdvancedSettings"}, New String() {"WebsiteSettings", "WebsiteSettings"}}
                If Not ds.Tables.Contains(Pair(0)) Then Continue For
                Dim Stored As DataRow = Store.SettingsRowOf(Pair(1), MCUserID)
                For Each R As DataRow In ds.Tables(Pair(0)).Rows
                    If R.RowState = DataRowState.Deleted Then Continue For
                    DataStore.CopyValues(R, Stored)
                Next
                Stored("MCUserID") = MCUserID
                If Stored.RowState = DataRowState.Detached Then Stored.Table.Rows.Add(Stored)
            Next
            Store.Save()
            Return ""
        End SyncLock
    End Function

#End Region

#Region "Currency conversions"

    ''' <summary>
    ''' The account's currency conversions (CurrencyConversions: ID, UserID, FromCurrency,
    ''' ToCurrency, Rate, UserDefault).
    ''' </summary>
    Public Function GetCurrencyConversions(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim Result As DataTable = Store.Table("CurrencyConversions").Clone
            For Each R As DataRow In ConversionsOf(UserID)
                Result.Rows.Add(R.ItemArray)
            Next
            Return Pack(Result)
        End SyncLock
    End Function

    Private Function ConversionsOf(ByVal UserID As Integer) As List(Of DataRow)
        Return Store.Table("CurrencyConversions").Rows.Cast(Of DataRow).Where(Function(R) CInt(R("UserID")) = UserID).OrderBy(Function(R) CInt(R("ID"))).ToList
    End Function

    ''' <summary>
    ''' The added, changed and removed conversions of the account; a rate must be above zero. "" when
    ''' stored.
    ''' </summary>
    Public Function SaveCurrencyConversions(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As DataSet) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            If ds Is Nothing OrElse ds.Tables.Count = 0 Then Return ""
            If ds.Tables(0).Rows.Cast(Of DataRow).Any(Function(R) R.RowState <> DataRowState.Deleted AndAlso Not IsDBNull(R("Rate")) AndAlso CDec(R("Rate")) <= 0) Then
                Return "The rate must be greater than zero."
            End If
            Store.SaveRowsOfCompany("CurrencyConversions", UserID, ds.Tables(0), "UserID")
            Store.Save()
            Return ""
        End SyncLock
    End Function

    Public Function DeleteCurrencyConversion(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal RowID As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim R As DataRow = ConversionsOf(UserID).FirstOrDefault(Function(C) CInt(C("ID")) = RowID)
            If R Is Nothing Then Return "There is no currency conversion with ID " & RowID
            R.Delete()
            Store.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>
    ''' Makes one conversion the account's default (the others not).
    ''' </summary>
    Public Function SetDefaultCurrencyConversion(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal RowID As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim Conversions As List(Of DataRow) = ConversionsOf(UserID)
            If Not Conversions.Any(Function(C) CInt(C("ID")) = RowID) Then Return "There is no currency conversion with ID " & RowID
            For Each C As DataRow In Conversions
                C("UserDefault") = CInt(C("ID")) = RowID
            Next
            Store.Save()
            Return ""
        End SyncLock
    End Function

#End Region

#Region "Website search locations"

    ''' <summary>
    ''' The locations the company's website search offers (WebsiteLocations: ID, MCUserID,
    ''' LocationName, CountryID, StateID, CityID, CommunityID, LocationDescription, LocationSummary).
    ''' </summary>
    Public Function GetWebsiteLocationLists(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As DataSet
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Return Store.RowsOfCompany("WebsiteLocations", UserID)
        End SyncLock
    End Function

    ''' <summary>
    ''' Adds a search location: a name and at least one of country, state, city or community. Its
    ''' ID, 0 when refused.
    ''' </summary>
    Public Function AddWebsiteLocation(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal LocationName As String, ByVal CountryID As Integer, ByVal StateID As Integer, ByVal CityID As Integer, ByVal CommunityID As Integer) As Integer
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            LocationName = Trim(If(LocationName, ""))
            If LocationName = "" OrElse (CountryID <= 0 AndAlso StateID <= 0 AndAlso CityID <= 0 AndAlso CommunityID <= 0) Then Return 0
            Dim Locations As DataTable = Store.Table("WebsiteLocations")
            Dim R As DataRow = Locations.NewRow
            R("ID") = Store.NewID(Locations)
            R("MCUserID") = UserID
            R("LocationName") = LocationName
            R("CountryID") = Math.Max(CountryID, 0)
            R("StateID") = Math.Max(StateID, 0)
            R("CityID") = Math.Max(CityID, 0)
            R("CommunityID") = Math.Max(CommunityID, 0)
            Locations.Rows.Add(R)
            Store.Save()
            Return CInt(R("ID"))
        End SyncLock
    End Function

    Public Function SaveWebsiteLocations(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal ds As DataSet) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            If ds Is Nothing OrElse ds.Tables.Count = 0 Then Return ""
            Store.SaveRowsOfCompany("WebsiteLocations", UserID, ds.Tables(0))
            Store.Save()
            Return ""
        End SyncLock
    End Function

    Public Function DeleteWebsiteLocation(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal RowID As Integer) As String
        SyncLock Store.Lock
            Store.SignedIn(Username, Password, UserID)
            Dim R As DataRow = Store.Table("WebsiteLocations").Rows.Cast(Of DataRow).FirstOrDefault(Function(L) CInt(L("ID")) = RowID AndAlso CInt(L("MCUserID")) = UserID)
            If R Is Nothing Then Return "There is no location with ID " & RowID
            R.Delete()
            Store.Save()
            Return ""
        End SyncLock
    End Function

#End Region

#Region "Property sort order"

    ''' <summary>
    ''' How the company's website orders its properties, and the properties (Properties: ID,
    ''' MCPropertyName) in the company's order.
    ''' </summary>
    Public Function GetPropertyWebsiteSortOrder(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer) As strucPropertySortOrderSettings
        SyncLock Store.Lock
            Dim User As DataRow = Store.SignedIn(Username, Password, UserID)
            Dim Result As DataTable = NewTable("Properties", "ID:Int32 MCPropertyName:String")
            For Each P As DataRow In Store.PropertiesOf(UserID).OrderBy(Function(R) CInt(R("WebSortOrder"))).ThenBy(Function(R) Store.NameOfProperty(R))
                Result.Rows.Add(P("ID"), Store.NameOfProperty(P))
            Next
            Return New strucPropertySortOrderSettings With {.ds = Pack(Result), .SortType = CType(CInt(User("WebSortType")), eSortType)}
        End SyncLock
    End Function

    ''' <summary>
    ''' Stores the sort type and each listed property's place (Sort: PropertyID, SortOrder). "" when
    ''' stored.
    ''' </summary>
    Public Function SavePropertyWebsiteSortOrder(ByVal Username As String, ByVal Password As String, ByVal UserID As Integer, ByVal SortDetails As strucPropertySortOrderSettings) As String
        SyncLock Store.Lock
            Dim User As DataRow = Store.SignedIn(Username, Password, UserID)
            If SortDetails Is Nothing Then Return ""
            If SortDetails.ds IsNot Nothing AndAlso SortDetails.ds.Tables.Count > 0 Then
                For Each R As DataRow In SortDetails.ds.Tables(0).Rows
                    Dim P As DataRow = SeenProperty(UserID, CInt(R("PropertyID")))
                    If P Is Nothing Then Return "There is no property with ID " & CInt(R("PropertyID"))
                    P("WebSortOrder") = R("SortOrder")
                Next
            End If
            User("WebSortType") = CInt(SortDetails.SortType)
            Store.Save()
            Return ""
        End SyncLock
    End Function

#End Region

End Class

<XmlType([Namespace]:="http://cylavio.net/")>
Public Class ReturnResult
    Public ID As Integer
    Public ResultText As String
End Class

<XmlType([Namespace]:="http://cylavio.net/")>
Public Enum eSortType
    ByPropertyList
    ByAvailability
End Enum

<XmlType([Namespace]:="http://cylavio.net/")>
Public Class strucPropertySortOrderSettings
    Public ds As DataSet
    Public SortType As eSortType
End Class
