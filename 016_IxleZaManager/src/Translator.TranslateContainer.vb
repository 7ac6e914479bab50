' Swaps display text for localized strings wherever an item's Tag contains "<LS:", passing the
' whole Tag to LocalizedStringByKey. The overloads walk a control tree recursively, a toolbar's
' tools, and a tab control's tabs. Only the control walk also sets ellipsis trimming.
Imports Ixleza.Controls
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms


Partial Public Class Translator

#Region "Declaration"

    Public Shared Sub TranslateContainer(ByVal container As Control)
            For Each item As Control In container.Controls
                ' Any exception for one control, such as a Tag that is not a string, is swallowed,
                ' and the loop moves on to the next sibling.
                Try
                'Plne vicerezimove labely, a tlacitka
                If TypeOf item Is ILabel Then
                    CType(item, ILabel).Appearance.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
                End If
                If TypeOf item Is IStandardButton Then
                    CType(item, IStandardButton).Appearance.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
                End If
                If Not item.Tag Is Nothing AndAlso item.Tag.Contains("<LS:") Then
                    item.Text = LocalizedStringByKey(item.Tag)
                End If
                If item.Controls.Count > 0 Then
                    ' A UserControl still gets its own Tag translated above, but its children are
                    ' not walked from here.
                    If TypeOf item Is UserControl Then Continue For
                    TranslateContainer(item)
                End If
                Catch ex As Exception
                End Try
            Next
    End Sub

    Public Shared Sub TranslateContainer(ByVal toolbar As IxleZa.Controls.IToolbar)
        For Each item As Infragistics.Win.UltraWinToolbars.ToolBase In toolbar.Tools
            If Not item.SharedProps.Tag Is Nothing AndAlso item.SharedProps.Tag.Contains("<LS:") Then
                item.SharedProps.Caption = LocalizedStringByKey(item.SharedProps.Tag)
            End If
        Next
    End Sub

    Public Shared Sub TranslateContainer(ByVal ultratab As IxleZa.Controls.ITabControl)
        For Each item As Infragistics.Win.UltraWinTabControl.UltraTab In ultratab.Tabs
            If Not item.Tag Is Nothing AndAlso item.Tag.Contains("<LS:") Then
                item.Text = LocalizedStringByKey(item.Tag)
            End If
        Next
    End Sub


#End Region

End Class
