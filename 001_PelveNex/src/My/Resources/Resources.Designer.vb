Option Strict On
Option Explicit On


Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("PelveNex.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AccessControl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AccessControl", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AccessControl32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AccessControl32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property add_SM_state_0() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("add_SM_state_0", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property add_SM_state_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("add_SM_state_1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property add_SM_state_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("add_SM_state_2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property add_state_0() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("add_state_0", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property add_state_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("add_state_1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property add_state_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("add_state_2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AgentBooking() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("AgentBooking", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property arrive() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("arrive", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property blank_ico_32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("blank_ico_32x32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property booked() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("booked", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property btnCylavioMouseOver() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnCylavioMouseOver", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property btnCRS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnCRS", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property btnWelcomeMouseOver32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btnWelcomeMouseOver32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Bullet_Points() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Bullet_Points", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property CheckBoxBg16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CheckBoxBg16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property CheckGreen16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CheckGreen16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property cylavio_logo() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("cylavio_logo", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property CylavioLogo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CylavioLogo", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property CylavioLogoBlue() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CylavioLogoBlue", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property CylavioLogoYellow() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CylavioLogoYellow", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property comm_20px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("comm_20px", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ConceptLabsIco1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ConceptLabsIco1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property CRS_Logo_App165x67() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CRS_Logo_App165x67", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property DashBoardLayoutCustom() As String
            Get
                Return ResourceManager.GetString("DashBoardLayoutCustom", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DashBoardLayoutDefault() As String
            Get
                Return ResourceManager.GetString("DashBoardLayoutDefault", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DashBoardLayoutTabbed() As String
            Get
                Return ResourceManager.GetString("DashBoardLayoutTabbed", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property delete_SM_state_0() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("delete_SM_state_0", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property delete_SM_state_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("delete_SM_state_1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property delete_SM_state_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("delete_SM_state_2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property delete_state_0() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("delete_state_0", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property delete_state_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("delete_state_1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property delete_state_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("delete_state_2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property delete_trans_menu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("delete_trans_menu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property depart() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("depart", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Description_Box() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Description_Box", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property DialogBox() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DialogBox", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property DialogBox1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DialogBox1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Dishwasher() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Dishwasher", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property divider() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("divider", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Dock() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Dock", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property down_state_0() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("down_state_0", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property down_state_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("down_state_1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property down_state_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("down_state_2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property dragAndDrop() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("dragAndDrop", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property DragDropBanner() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DragDropBanner", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property edit_toolbar2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("edit_toolbar2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property editUser_state_0() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("editUser_state_0", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property editUser_state_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("editUser_state_1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property editUser_state_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("editUser_state_2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Elevator() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Elevator", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property exit_state_0() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("exit_state_0", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property exit_state_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("exit_state_1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property exit_state_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("exit_state_2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property exit_trans_menu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("exit_trans_menu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property file_menu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("file_menu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property footer_bannerDragDrop() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("footer_bannerDragDrop", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Grill() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Grill", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property HomeAwayIcon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("HomeAwayIcon", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoActivitiesLarge() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoActivitiesLarge", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoAirCon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoAirCon", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoAitHockeyTable() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoAitHockeyTable", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoBBQ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoBBQ", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoBeachOnSite() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoBeachOnSite", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoBigScreenTV() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoBigScreenTV", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoCDPlayer() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCDPlayer", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoClubhouse() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoClubhouse", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoCommunalGym() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCommunalGym", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoCommunalPool() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCommunalPool", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoConservationView() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoConservationView", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoCot() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoCot", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IcoCurrencySymbol16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IcoCurrencySymbol16px", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoDVDPlayer() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoDVDPlayer", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoElectricFireplace() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoElectricFireplace", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoExtrabed() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoExtrabed", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoFishing() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFishing", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoFoosballTable() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFoosballTable", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoFreeCalls() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFreeCalls", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoFreeSolarHeatedPool() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFreeSolarHeatedPool", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoFullKitchen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoFullKitchen", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoGamesRoom() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoGamesRoom", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoGasFireplace() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoGasFireplace", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoGasFireplaceLarge() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoGasFireplaceLarge", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoGolfIncluded() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoGolfIncluded", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoGolfView() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoGolfView", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoGrill() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoGrill", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoHairDryer() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoHairDryer", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoHighChair() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoHighChair", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoIndoorHotTub() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoIndoorHotTub", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoIndoorJacuzziTub() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoIndoorJacuzziTub", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoInternet() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoInternet", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoInternetLarge() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoInternetLarge", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoJaccuzzi1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoJaccuzzi1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoLaundryInUnit() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoLaundryInUnit", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoLaundryOnSite() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoLaundryOnSite", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoMicrowave() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoMicrowave", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoMiniKitchen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoMiniKitchen", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icon_test() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icon_test", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icon_test1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icon_test1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoNoOfBathrooms() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoNoOfBathrooms", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoNoOfBedrooms() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoNoOfBedrooms", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoOtherLarge() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoOtherLarge", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoOutdoorHotTub() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoOutdoorHotTub", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoPacknPlay() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoPacknPlay", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoPartialKitchen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoPartialKitchen", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoPavedParking() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoPavedParking", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoPetsAllowed() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoPetsAllowed", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoPool() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoPool", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoPoolAccess() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoPoolAccess", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoPoolLarge() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoPoolLarge", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoPoolTable() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoPoolTable", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoPrivacyFence() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoPrivacyFence", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoResortAmenities() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoResortAmenities", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoRockingChairs() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoRockingChairs", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoSeaView() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoSeaView", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoSleepGuest() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoSleepGuest", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoSofabed() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoSofabed", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoSouthFacingPool() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoSouthFacingPool", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoStroller() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoStroller", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoStrollerLarge() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoStrollerLarge", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoTableTennis() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoTableTennis", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoTennisCourts() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoTennisCourts", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoTVInEveryBedroom() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoTVInEveryBedroom", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoUnderFloorHeating() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoUnderFloorHeating", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoUnitAmenities() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoUnitAmenities", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoVCR() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoVCR", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoVideoGames() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoVideoGames", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoViewLarge() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoViewLarge", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoWaterView() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoWaterView", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoWiFi() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoWiFi", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoWiredInternetAccess() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoWiredInternetAccess", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property icoWoodBurningFireplace() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icoWoodBurningFireplace", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ImportDescriptions() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ImportDescriptions", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property info() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("info", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property infoChannel() As String
            Get
                Return ResourceManager.GetString("infoChannel", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property installer_screen_not_transp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("installer_screen_not_transp", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property loginBackground() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("loginBackground", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property loginBackground317() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("loginBackground317", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property LogoDD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("LogoDD", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property logon_state_0() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("logon_state_0", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property logon_state_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("logon_state_1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property logon_state_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("logon_state_2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Marketplace() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Marketplace", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property mcComingSoon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mcComingSoon", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property MotorCycle() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MotorCycle", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property nav_quote_save() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("nav_quote_save", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property nav360Tour16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("nav360Tour16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navAboutSecureTrack() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navAboutSecureTrack", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navAdd40px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navAdd40px", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navAdd40px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navAdd40px1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navAddBatch16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navAddBatch16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navAddBooking16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navAddBooking16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navAddInventoryItem20() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navAddInventoryItem20", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navAddRate16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navAddRate16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navAddRate25() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navAddRate25", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navAddRate251() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navAddRate251", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navAddress16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navAddress16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navAnnouncement16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navAnnouncement16px", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navArrowDown16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navArrowDown16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navArrowUp16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navArrowUp16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navAttach16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navAttach16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navAudioPreviewBtn40() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navAudioPreviewBtn40", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navAudioPreviewBtn401() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navAudioPreviewBtn401", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navBackToBack16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navBackToBack16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navBackup16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navBackup16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navBalanceRecived20() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navBalanceRecived20", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navBath20() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navBath20", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navBath32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navBath32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navBed16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navBed16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navBed20() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navBed20", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navBed32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navBed32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navBlank16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navBlank16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navBookingAgent16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navBookingAgent16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navBookingCancelled20() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navBookingCancelled20", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navBookingConfirmation24px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navBookingConfirmation24px", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navBookingFormRecived20() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navBookingFormRecived20", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navBookingOverlap16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navBookingOverlap16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navBookings16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navBookings16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navBookings161() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navBookings161", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navBookings32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navBookings32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navBottomParagraph16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navBottomParagraph16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navBottomWebBanner565x56() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navBottomWebBanner565x56", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navButtonBarBg() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navButtonBarBg", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navCalculator() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navCalculator", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navCancel16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navCancel16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navCart16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navCart16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navCCApproved20() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navCCApproved20", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navCCApproved201() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navCCApproved201", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navCCComment20() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navCCComment20", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navCCDeclined20() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navCCDeclined20", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navCCDeclined201() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navCCDeclined201", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navCCDetails16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navCCDetails16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navCCRefunded20() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navCCRefunded20", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navCylavioIcon32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navCylavioIcon32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navCleaning16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navCleaning16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navClose() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navClose", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navCommunityDescription16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navCommunityDescription16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navContactForm16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navContactForm16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navContactFormV2_16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navContactFormV2_16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navCopy16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navCopy16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property NavCreateUser16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("NavCreateUser16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navCRS16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navCRS16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navCurrency1Template16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navCurrency1Template16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navCurrency2Template16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navCurrency2Template16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navCurrencyTax16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navCurrencyTax16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navCustomizeReports16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navCustomizeReports16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navDailyRate16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navDailyRate16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navDashboard16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navDashboard16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navDel40px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navDel40px", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navDel40px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navDel40px1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navDeleteBooking16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navDeleteBooking16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navDeleteContact16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navDeleteContact16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navDeleteInventoryItem20() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navDeleteInventoryItem20", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navDeleteRate16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navDeleteRate16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navDeleteRate25() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navDeleteRate25", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navDeleteRate251() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navDeleteRate251", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navDeleteTrasaction20() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navDeleteTrasaction20", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navDelRate25() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navDelRate25", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navDepositRecived20() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navDepositRecived20", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navDescription16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navDescription16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navDirectionsSent20() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navDirectionsSent20", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navDistributionModule16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navDistributionModule16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navDollar16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navDollar16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navDomainName16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navDomainName16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navDownArrow40px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navDownArrow40px", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navDownArrow40px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navDownArrow40px1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property NavEditRateBand() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("NavEditRateBand", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property NavEditUser() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("NavEditUser", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navEmail20() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navEmail20", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navEmailTemplate16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navEmailTemplate16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navEmbedCode16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navEmbedCode16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navEscrowAccount16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navEscrowAccount16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navEscrowAccount20() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navEscrowAccount20", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navEscrowAccount32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navEscrowAccount32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navEscrowReccuringPayments16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navEscrowReccuringPayments16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navExtrasAdd() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navExtrasAdd", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navExtrasDelete() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navExtrasDelete", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navExtrasEdit() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navExtrasEdit", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navFinalizeMonth16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navFinalizeMonth16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navFutureBookingsToMC16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navFutureBookingsToMC16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navGamesRoom20() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navGamesRoom20", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navGasFree20_v2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navGasFree20_v2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navGeneralSettings16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navGeneralSettings16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navGeneralWebSettings16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navGeneralWebSettings16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navGeneralWebSettings32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navGeneralWebSettings32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navGetBooking16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navGetBooking16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navGoogleLocationBtn() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navGoogleLocationBtn", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navHideCancelledBookings16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navHideCancelledBookings16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navHomeAutomation32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navHomeAutomation32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navImageGallery16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navImageGallery16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navImageGallery20() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navImageGallery20", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navImageLibrary16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navImageLibrary16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navImageSettings16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navImageSettings16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navInfo16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navInfo16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navInfo32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navInfo32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navInventory16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navInventory16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navIP16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navIP16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navLiveBroadcasy16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navLiveBroadcasy16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navLiveViewMediaPlayer16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navLiveViewMediaPlayer16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navLiveViewWebSite16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navLiveViewWebSite16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navManageProperty16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navManageProperty16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navManageProperty32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navManageProperty32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navMcBookingShedule16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navMcBookingShedule16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navMcBookingShedule32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navMcBookingShedule32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navMcCCProcessing16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navMcCCProcessing16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navMcCCProcessing32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navMcCCProcessing32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navMcContact16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navMcContact16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navMcContact32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navMcContact32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navMcManageOwners16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navMcManageOwners16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navMcManageOwners32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navMcManageOwners32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navMcManageShedule16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navMcManageShedule16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navMcManageShedule32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navMcManageShedule32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navMcSalesTouristTaxReport16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navMcSalesTouristTaxReport16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navMcSalesTouristTaxReport32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navMcSalesTouristTaxReport32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navMCServces16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navMCServces16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navMediaPlayerSettings16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navMediaPlayerSettings16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navOnlineBookingsSettings16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navOnlineBookingsSettings16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navOtherWebPages16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navOtherWebPages16px", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navOverdrawn16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navOverdrawn16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navOverview16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navOverview16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navOverview20() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navOverview20", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navOwnerBooking20() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navOwnerBooking20", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navPadlock() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navPadlock", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navPool16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navPool16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navPool20() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navPool20", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navPoolSpaHeat() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navPoolSpaHeat", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navPoolSpaHeat20() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navPoolSpaHeat20", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navPound16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navPound16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navPreview16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navPreview16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navPrintCheck16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navPrintCheck16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navPrintIcon20px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navPrintIcon20px", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navPropertyClass16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navPropertyClass16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navPropertyDetalsIcon16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navPropertyDetalsIcon16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navPropertyDetalsIcon32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navPropertyDetalsIcon32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navPropertyName16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navPropertyName16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navPublishIcon16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navPublishIcon16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navQuote16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navQuote16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navQuote25() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navQuote25", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navQuoteSettings32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navQuoteSettings32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navQuoteTemplate32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navQuoteTemplate32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navRateBand32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navRateBand32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navRefresh16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navRefresh16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navRename16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navRename16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navReportWriter16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navReportWriter16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navReset16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navReset16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navSave() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navSave", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navSavedEnquiries16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navSavedEnquiries16px", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navSaveRed() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navSaveRed", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navScanner16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navScanner16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navScreenDown16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navScreenDown16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navScreenLayout16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navScreenLayout16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navScreenLeft16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navScreenLeft16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navSearchEngineOptimization16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navSearchEngineOptimization16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navSecureTrack32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navSecureTrack32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navSecurityDepositRecived20() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navSecurityDepositRecived20", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navSecurityDepositRetured20() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navSecurityDepositRetured20", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navSendListToMC32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navSendListToMC32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navSendTotForTax32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navSendTotForTax32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navShowCancelledBookings16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navShowCancelledBookings16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navSleepsGuests20() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navSleepsGuests20", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navSortImages16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navSortImages16px", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navSpeakingAssistant16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navSpeakingAssistant16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navTaxReportToMC16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navTaxReportToMC16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navTestimonials16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navTestimonials16px", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navThemeMusic16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navThemeMusic16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navThemes16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navThemes16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navTitleBulletPoints16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navTitleBulletPoints16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navTopParagraph16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navTopParagraph16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navTopWebBanner565x56() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navTopWebBanner565x56", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navTotalBookingSummary() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navTotalBookingSummary", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navUpArrow40px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navUpArrow40px", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navUpArrow40px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navUpArrow40px1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navUpgrade16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navUpgrade16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navUpgrade20() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navUpgrade20", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navUpgrade32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navUpgrade32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navUserAccount16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navUserAccount16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navUserAccount32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navUserAccount32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navUserChangeTracking16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navUserChangeTracking16x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navValidateRateBand() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navValidateRateBand", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navVideo16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navVideo16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navVideo20() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navVideo20", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navView16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navView16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navViewFutureBookingsReport16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navViewFutureBookingsReport16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navViewTaxReport16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navViewTaxReport16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navWorksOrderAdd20() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navWorksOrderAdd20", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navWorksOrderDelete20() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navWorksOrderDelete20", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property navWorksOrderToEscrow20() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("navWorksOrderToEscrow20", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property NoOfBedrooms() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("NoOfBedrooms", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property notepad() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("notepad", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property Notification_Admin() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("Notification_Admin", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property Notification_Alert() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("Notification_Alert", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property Notification_Generic() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("Notification_Generic", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property Notification_NewBooking() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("Notification_NewBooking", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property Notification_WorkOrder() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("Notification_WorkOrder", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property OceanFront() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("OceanFront", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property OutboundBooking() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("OutboundBooking", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property paleGreen20px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("paleGreen20px", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property paleRed20px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("paleRed20px", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property paste() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("paste", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property property_manager_splash_screen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("property_manager_splash_screen", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property QB_CheckBillPayments16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("QB_CheckBillPayments16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property QB_DepositFromGuest16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("QB_DepositFromGuest16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property QB_OwnerAccount16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("QB_OwnerAccount16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property QB_PaymentFromOwner16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("QB_PaymentFromOwner16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property QB_WorksOrder16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("QB_WorksOrder16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ReportGeneratorPrintBanner() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ReportGeneratorPrintBanner", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Reports_Custom16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Reports_Custom16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Reports_QuickBooks16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Reports_QuickBooks16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Reports_Standard16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Reports_Standard16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property sameday() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sameday", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property save_button_trans() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("save_button_trans", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property save_trans_menu() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("save_trans_menu", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Search16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Search16px", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Search24px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Search24px", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SideView() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SideView", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property sign_in_screen_340__x317_white() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sign_in_screen_340__x317_white", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property sign_in_screen_340__x317_white2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("sign_in_screen_340__x317_white2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SS", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Status_Done() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Status_Done", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Status_InProgress() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Status_InProgress", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Status_OverDue() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Status_OverDue", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property tag_state_0() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tag_state_0", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property top_bannerDragDrop() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("top_bannerDragDrop", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Training() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Training", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Trash() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Trash", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property up_state_0() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("up_state_0", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property up_state_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("up_state_1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property up_state_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("up_state_2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ViewSavedQuotes16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ViewSavedQuotes16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property VisaMastercardSm() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("VisaMastercardSm", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property vsIcon01() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("vsIcon01", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property vsIconNoGlow() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("vsIconNoGlow", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property webIcon16x16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("webIcon16x16", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property webIcon16x161() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("webIcon16x161", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property webIcon32x32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("webIcon32x32", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property WheelChairAccessible() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("WheelChairAccessible", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Wizard() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Wizard", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Wizard_sceen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Wizard_sceen", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
