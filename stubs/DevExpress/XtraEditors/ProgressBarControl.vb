' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors), built on System.Windows.Forms.
' A progress bar showing EditValue out of Properties.Maximum.

Namespace DevExpress.XtraEditors

    Public Class ProgressBarControl
        Inherits Global.DevExpress.XtraEditors.BaseEdit

        Private ReadOnly _bar As New Global.System.Windows.Forms.ProgressBar()

        Public Sub New()
            InnerControl = _bar
            MyBase.EditValue = 0
        End Sub

        Protected Overrides Function CreateProperties() As Global.DevExpress.XtraEditors.Repository.RepositoryItem
            Return New Global.DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        End Function
        <Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As Global.DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
            Get
                Return CType(MyBase.Properties, Global.DevExpress.XtraEditors.Repository.RepositoryItemProgressBar)
            End Get
        End Property

        Protected Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            ' Only Maximum reaches the bar here, raised to 1 if lower; the bar's minimum stays at
            ' the WinForms default of 0, whereas DevExpress also applies Properties.Minimum.
            _bar.Maximum = Math.Max(1, Properties.Maximum)
        End Sub

        Protected Overrides Sub UpdateDisplay()
            If _bar Is Nothing Then Return
            Dim v As Double = 0
            If Not IsNullValue(EditValue) Then Double.TryParse(EditValue.ToString(), v)
            _bar.Value = CInt(Math.Max(_bar.Minimum, Math.Min(_bar.Maximum, v)))
        End Sub
    End Class

End Namespace
