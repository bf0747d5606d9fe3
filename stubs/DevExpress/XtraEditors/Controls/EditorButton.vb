' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors.Controls), built on System.Windows.Forms.
' Declares only the types and members that 001_PelveNex and 002_DalraRex use.

Namespace DevExpress.XtraEditors.Controls

    Public Class EditorButton

        Public Sub New()
        End Sub

        Public Sub New(ByVal kind As Global.DevExpress.XtraEditors.Controls.ButtonPredefines)
            Me.Kind = kind
        End Sub

        Public Sub New(ByVal kind As Global.DevExpress.XtraEditors.Controls.ButtonPredefines, ByVal caption As String, ByVal width As Integer, ByVal enabled As Boolean, ByVal visible As Boolean, ByVal isLeft As Boolean, ByVal imageLocation As Global.DevExpress.XtraEditors.ImageLocation, ByVal image As Global.System.Drawing.Image, ByVal shortcut As Global.DevExpress.Utils.KeyShortcut, ByVal appearance As Global.DevExpress.Utils.SerializableAppearanceObject, ByVal toolTip As String, ByVal tag As Object, ByVal superTip As Global.DevExpress.Utils.SuperToolTip, ByVal enableImageTransparency As Boolean)
            Me.Kind = kind
            Me.Caption = caption
            Me.Width = width
            Me.Enabled = enabled
            Me.Visible = visible
            Me.IsLeft = isLeft
            Me.ImageLocation = imageLocation
            Me.Image = image
            Me.Shortcut = shortcut
            Me.Appearance = appearance
            Me.ToolTip = toolTip
            Me.Tag = tag
            Me.SuperTip = superTip
            Me.EnableImageTransparency = enableImageTransparency
        End Sub

        Public Property Kind As Global.DevExpress.XtraEditors.Controls.ButtonPredefines
        Public Property Caption As String
        Public Property Width As Integer
        Public Property Enabled As Boolean = True
        Public Property Visible As Boolean = True
        Public Property IsLeft As Boolean
        Public Property ImageLocation As Global.DevExpress.XtraEditors.ImageLocation
        Public Property Image As Global.System.Drawing.Image
        Public Property Shortcut As Global.DevExpress.Utils.KeyShortcut
        Public Property Appearance As Global.DevExpress.Utils.SerializableAppearanceObject
        Public Property ToolTip As String
        Public Property Tag As Object
        Public Property SuperTip As Global.DevExpress.Utils.SuperToolTip
        Public Property EnableImageTransparency As Boolean

        ''' <summary>
        ''' Stays 0 unless set in this stub; in the library it gives the button's position in the
        ''' editor's buttons collection.
        ''' </summary>
        Public Property Index As Integer
    End Class

End Namespace
