' Sets localized text on controls, toolbar tools and tabs whose Tag is a string containing "<LS:",
' passing the whole tag to LocalizedStringByKey. The control overload walks the control tree
' recursively; the toolbar and tab overloads handle only their own items.
Imports Ixleza.Controls
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTabControl

''' <summary>
''' Překladač pro textové hodnoty z lokalizačních souborů.
''' </summary>
Partial Public Class Translator

#Region "Fields"

#End Region


#Region "Translate Methods"


    Public Shared Sub TranslateContainer(ByVal container As Control)
        ' Errors on one control are written to debug output and the loop moves on to the next
        ' sibling.
        For Each ctrl As Control In container.Controls
            Try

                If TypeOf ctrl Is ILabel Then

                    ' This trimming is applied to every label and button, whether or not its tag
                    ' is translated.
                    CType(ctrl, ILabel).Appearance.TextTrimming = Infragistics.Win.TextTrimming.NoneWithLineLimit
                End If

                If TypeOf ctrl Is IStandardButton Then

                    CType(ctrl, IStandardButton).Appearance.TextTrimming = Infragistics.Win.TextTrimming.NoneWithLineLimit
                End If

                If Not ctrl.Tag Is Nothing Then
                    If TypeOf ctrl.Tag Is String AndAlso CStr(ctrl.Tag).Contains("<LS:") Then

                        ctrl.Text = LocalizedStringByKey(CStr(ctrl.Tag))
                    End If
                End If

                If ctrl.Controls.Count > 0 Then
                    ' Children of a UserControl are never visited.
                    If TypeOf ctrl Is UserControl = False Then
                        TranslateContainer(ctrl)
                    End If
                End If
            Catch ex As Exception
                System.Diagnostics.Debug.WriteLine(ex)
            End Try
        Next
    End Sub

    Public Shared Sub TranslateContainer(toolbar As IToolbar)
        ' Unlike the control overload, there is no Try here, so a failing tool ends the loop and
        ' the exception reaches the caller.
        For Each tool As ToolBase In toolbar.Tools
            If Not tool.SharedProps.Tag Is Nothing Then
                If tool.SharedProps.Tag.Contains("<LS:") Then
                    tool.SharedProps.Caption = LocalizedStringByKey(CStr(tool.SharedProps.Tag))
                End If
            End If
        Next
    End Sub

    Public Shared Sub TranslateContainer(ultratab As ITabControl)
        ' Only tab captions change; this overload does not visit the controls on the tab pages.
        For Each tab As UltraTab In ultratab.Tabs
            If Not tab.Tag Is Nothing Then
                If tab.Tag.Contains("<LS:") Then
                    tab.Text = LocalizedStringByKey(CStr(tab.Tag))
                End If
            End If
        Next
    End Sub

#End Region


End Class
