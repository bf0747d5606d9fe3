' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors), built on System.Windows.Forms.
' Two panels with a movable splitter between them: side by side when Horizontal (the default), one above the
' other otherwise. SplitterPosition is the size of the fixed panel (Panel2's when FixedPanel is Panel2);
' SplitterPositionChanged lets a data binding store it.

Namespace DevExpress.XtraEditors

    ''' <summary>
    ''' Built on the WinForms SplitContainer, so Panel1 and Panel2 are WinForms SplitterPanels and
    ''' SplitterDistance is also exposed; in DevExpress, SplitContainerControl is a separate control
    ''' whose panels are SplitGroupPanel objects.
    ''' </summary>
    Public Class SplitContainerControl
        Inherits Global.System.Windows.Forms.SplitContainer

        Private _horizontal As Boolean = True
        Private _fixedPanel As Global.DevExpress.XtraEditors.SplitFixedPanel = Global.DevExpress.XtraEditors.SplitFixedPanel.Panel1
        Private _position As Integer = -1
        Private _applying As Boolean

        Public Sub New()
            Orientation = Global.System.Windows.Forms.Orientation.Vertical
            AddHandler SplitterMoved, AddressOf OnSplitterMovedByUser
        End Sub

        Public Shadows Property FixedPanel As Global.DevExpress.XtraEditors.SplitFixedPanel
            Get
                Return _fixedPanel
            End Get
            Set(ByVal value As Global.DevExpress.XtraEditors.SplitFixedPanel)
                _fixedPanel = value
                Select Case value
                    Case SplitFixedPanel.Panel1 : MyBase.FixedPanel = Global.System.Windows.Forms.FixedPanel.Panel1
                    Case SplitFixedPanel.Panel2 : MyBase.FixedPanel = Global.System.Windows.Forms.FixedPanel.Panel2
                    Case Else : MyBase.FixedPanel = Global.System.Windows.Forms.FixedPanel.None
                End Select
                ApplyPosition()
            End Set
        End Property

        Public Property Horizontal As Boolean
            Get
                Return _horizontal
            End Get
            Set(ByVal value As Boolean)
                _horizontal = value
                Orientation = If(value, Global.System.Windows.Forms.Orientation.Vertical, Global.System.Windows.Forms.Orientation.Horizontal)
                ApplyPosition()
            End Set
        End Property

        Private ReadOnly Property Extent As Integer
            Get
                Return If(_horizontal, Width, Height)
            End Get
        End Property

        <Global.System.ComponentModel.Bindable(True)>
        Public Property SplitterPosition As Integer
            Get
                If _position >= 0 AndAlso (Extent <= SplitterWidth OrElse _applying) Then Return _position
                If _fixedPanel = SplitFixedPanel.Panel2 Then Return Extent - SplitterDistance - SplitterWidth
                Return SplitterDistance
            End Get
            Set(ByVal value As Integer)
                If value = _position Then Return
                _position = value
                ApplyPosition()
                RaiseEvent SplitterPositionChanged(Me, Global.System.EventArgs.Empty)
            End Set
        End Property

        Public Event SplitterPositionChanged As Global.System.EventHandler

        ' Puts the splitter where SplitterPosition says, as far as the current size allows.
        Private Sub ApplyPosition()
            If _position < 0 OrElse Extent <= SplitterWidth + 2 Then Return
            Dim distance = If(_fixedPanel = SplitFixedPanel.Panel2, Extent - _position - SplitterWidth, _position)
            distance = Math.Max(Panel1MinSize, Math.Min(distance, Extent - SplitterWidth - Panel2MinSize))
            If distance < 0 Then Return
            _applying = True
            Try
                SplitterDistance = distance
            Catch ex As Global.System.Exception
            Finally
                _applying = False
            End Try
        End Sub

        Protected Overrides Sub OnSizeChanged(ByVal e As Global.System.EventArgs)
            MyBase.OnSizeChanged(e)
            If MyBase.FixedPanel = Global.System.Windows.Forms.FixedPanel.None OrElse Not IsHandleCreated Then ApplyPosition()
        End Sub

        Protected Overrides Sub OnHandleCreated(ByVal e As Global.System.EventArgs)
            MyBase.OnHandleCreated(e)
            ApplyPosition()
        End Sub

        Private Sub OnSplitterMovedByUser(ByVal sender As Object, ByVal e As Global.System.Windows.Forms.SplitterEventArgs)
            If _applying Then Return
            Dim pos = If(_fixedPanel = SplitFixedPanel.Panel2, Extent - SplitterDistance - SplitterWidth, SplitterDistance)
            If pos = _position Then Return
            _position = pos
            RaiseEvent SplitterPositionChanged(Me, Global.System.EventArgs.Empty)
        End Sub
    End Class

End Namespace
