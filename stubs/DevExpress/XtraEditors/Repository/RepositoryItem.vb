' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors.Repository), built on System.Windows.Forms.
' The settings of an editor (an editor's Properties, or an in-place editor of a grid column or bar item).
' Changes are shown on the editor using them; CreateEditor makes the editor control for these settings, which
' then raises this item's events.

Namespace DevExpress.XtraEditors.Repository

    Public Class RepositoryItem
        Inherits Global.System.ComponentModel.Component
        Implements Global.System.ComponentModel.ISupportInitialize

        Private _readOnly As Boolean
        Private _initializing As Boolean

        ' The editor that shows these settings (the last one created for them).
        Friend OwnerEdit As Global.DevExpress.XtraEditors.BaseEdit

        Public Sub New()
            AddHandler Appearance.Changed, Sub(s, e) OnPropertiesChanged()
        End Sub
        Public Overridable Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
            _initializing = True
        End Sub
        Public Overridable Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
            _initializing = False
            OnPropertiesChanged()
        End Sub

        ' True between BeginInit and EndInit (designer code setting up the editor): no events are raised then.
        Friend ReadOnly Property IsInitializing As Boolean
            Get
                Return _initializing
            End Get
        End Property

        ' Shows changed settings on the editor using them.
        Protected Friend Sub OnPropertiesChanged()
            If Not _initializing AndAlso OwnerEdit IsNot Nothing Then OwnerEdit.OnPropertiesChanged()
        End Sub

        Public Property AllowHtmlDraw As Global.DevExpress.Utils.DefaultBoolean
        Public ReadOnly Property Appearance As New Global.DevExpress.Utils.AppearanceObject()
        Public Property AutoHeight As Boolean = True
        Public Property BorderStyle As Global.DevExpress.XtraEditors.Controls.BorderStyles
        Public Property GlyphAlignment As Global.DevExpress.Utils.HorzAlignment
        Public Property Maximum As Integer = 100
        Public Property Name As String = ""
        Public Property [ReadOnly] As Boolean
            Get
                Return _readOnly
            End Get
            Set(ByVal value As Boolean)
                _readOnly = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Event EditValueChanged As Global.System.EventHandler
        Public Event EditValueChanging As Global.DevExpress.XtraEditors.Controls.ChangingEventHandler

        Friend Sub RaiseEditValueChanged(ByVal editor As Object, ByVal e As Global.System.EventArgs)
            RaiseEvent EditValueChanged(editor, e)
        End Sub

        Friend Sub RaiseEditValueChanging(ByVal editor As Object, ByVal e As Global.DevExpress.XtraEditors.Controls.ChangingEventArgs)
            RaiseEvent EditValueChanging(editor, e)
        End Sub

        ' Makes the editor control for these settings (e.g. a CheckEdit for a RepositoryItemCheckEdit). The editor
        ' uses this item as its Properties, so it raises this item's events with itself as the sender.
        Public Overridable Function CreateEditor() As Global.DevExpress.XtraEditors.BaseEdit
            Dim editorType = FindEditorType(Me.GetType())
            Dim editor = CType(Global.System.Activator.CreateInstance(editorType), Global.DevExpress.XtraEditors.BaseEdit)
            editor.UseProperties(Me)
            Return editor
        End Function

        ' RepositoryItemX goes with the editor X, XEdit or XControl in the editor's namespace; an item kind without
        ' an editor of its own uses the editor of its base kind.
        Private Shared Function FindEditorType(ByVal itemType As Global.System.Type) As Global.System.Type
            Dim asm = GetType(RepositoryItem).Assembly
            Dim t = itemType
            While t IsNot Nothing AndAlso t IsNot GetType(RepositoryItem)
                Dim baseName = t.Name.Substring("RepositoryItem".Length)
                For Each ns As String In New String() {t.Namespace.Replace(".Repository", ""), "DevExpress.XtraEditors"}
                    For Each suffix As String In New String() {"", "Edit", "Control"}
                        Dim candidate = asm.GetType(ns & "." & baseName & suffix)
                        If candidate IsNot Nothing AndAlso GetType(Global.DevExpress.XtraEditors.BaseEdit).IsAssignableFrom(candidate) Then Return candidate
                    Next
                Next
                t = t.BaseType
            End While
            Return GetType(Global.DevExpress.XtraEditors.TextEdit)
        End Function
    End Class

End Namespace
