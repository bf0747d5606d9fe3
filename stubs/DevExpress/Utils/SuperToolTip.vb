' Stand-in for the DevExpress WinForms suite (DevExpress.Utils), built on System.Windows.Forms.
' A tool tip made of title and text items; ToString gives the text a plain WinForms tool tip shows.

Namespace DevExpress.Utils

    Public Class SuperToolTip

        Public Sub New()
        End Sub

        Public ReadOnly Property Items As New Global.DevExpress.Utils.DXCollection(Of Object)

        ' Replaces the items with the title and contents of the arguments.
        Public Sub Setup(ByVal args As SuperToolTipSetupArgs)
            Items.Clear()
            If args Is Nothing Then Return
            If Not String.IsNullOrEmpty(args.Title.Text) Then Items.Add(New ToolTipTitleItem() With {.Text = args.Title.Text, .Image = Nothing})
            If Not String.IsNullOrEmpty(args.Contents.Text) OrElse args.Contents.Image IsNot Nothing Then
                Items.Add(New ToolTipItem() With {.Text = args.Contents.Text})
            End If
        End Sub

        Public Overrides Function ToString() As String
            Dim lines As New Global.System.Collections.Generic.List(Of String)
            For Each item As Object In Items
                Dim title = TryCast(item, ToolTipTitleItem)
                Dim plain = TryCast(item, ToolTipItem)
                If title IsNot Nothing AndAlso title.Text <> "" Then lines.Add(title.Text)
                If plain IsNot Nothing AndAlso plain.Text <> "" Then lines.Add(plain.Text)
            Next
            Return String.Join(Global.System.Environment.NewLine, lines)
        End Function
    End Class

End Namespace
