' Localizes a form by replacing the text of controls and toolbar tools whose Tag holds an "<LS:"
' marker with the string LocalizedStringByKey returns. The control overload walks the control tree
' recursively and also sets ellipsis trimming on labels and buttons; the toolbar overload does the
' same for tool captions.
Imports System.Windows.Forms
Imports Ixleza.Controls
Imports IxleZa.Ciselniky
Imports Infragistics.Win.UltraWinToolbars

Partial Public Class Translator

    Public Shared Sub TranslateContainer(ByVal container As Control)
        Dim control As Control
        For Each control In container.Controls
            Dim iControl As ILabel = TryCast(control, ILabel)
            If Not iControl Is Nothing Then
                iControl.Appearance.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
            End If
            Dim iButton As IStandardButton = TryCast(control, IStandardButton)
            If Not iButton Is Nothing Then
                iButton.Appearance.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
            End If

            ' The whole Tag is passed as the key, not just the part after "<LS:". Controls without
            ' such a Tag keep their designer text.
            If TypeOf control.Tag Is String AndAlso CBool(control.Tag.Contains("<LS:")) Then control.Text = LocalizedStringByKey(CStr(control.Tag))

            ' Recursing here reaches controls nested at any depth.
            If control.Controls.Count > 0 Then
                TranslateContainer(control)
            End If
        Next control
    End Sub

    Public Shared Sub TranslateContainer(ByVal toolbar As IToolbar)
        Dim enumerator As ToolEnumerator = toolbar.Tools.GetEnumerator()
        While enumerator.MoveNext
            Dim control As ToolBase = enumerator.Current
            ' Tools with no Tag are skipped and keep their caption.
            If control.SharedProps.Tag IsNot Nothing AndAlso CBool(control.SharedProps.Tag.Contains("<LS:")) Then control.SharedProps.Caption = LocalizedStringByKey(CStr(control.SharedProps.Tag))
        End While
    End Sub

End Class
