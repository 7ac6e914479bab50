' Localizes the texts of a form's controls, toolbar tools and tabs. A control, tool or tab whose
' Tag text contains "<LS:" gets its text or caption from LocalizedStringByKey, called with that
' Tag. The Control overload also sets ellipsis trimming on ILabel and IStandardButton controls. It
' recurses into child containers but not into UserControls.
Imports Core
Imports Core.NETCore.Produkty.Enums
Imports Ixleza

Partial Public Class Translator

#Region "Preklady formularu"

    Public Shared Sub TranslateContainer(ByVal container As System.Windows.Forms.Control)
        ' Any exception ends the walk silently. Controls after the failing one, including those in
        ' enclosing containers, are left untranslated.
        Try
            For Each control As System.Windows.Forms.Control In container.Controls

                ' Trimming is applied whatever the Tag holds, so untranslated labels and buttons
                ' also get an ellipsis when their text is too long.
                If TypeOf (control) Is Ixleza.Controls.ILabel Then
                    CType(control, Ixleza.Controls.ILabel).Appearance.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
                End If

                If TypeOf (control) Is Ixleza.Controls.IStandardButton Then
                    CType(control, Ixleza.Controls.IStandardButton).Appearance.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
                End If


                If Not control.Tag Is Nothing Then
                    ' This test is true for any non-null Tag, so only the Contains check below
                    ' does any filtering.
                    If TypeOf control.Tag Is System.Object Then
                        If control.Tag.ToString.Contains("<LS:") Then
                            ' The whole Tag is passed as the key, not only the part after "<LS:".
                            ' For example, a Tag of "<LS:Save>" is passed unchanged.
                            control.Text = LocalizedStringByKey(control.Tag)
                        End If
                    End If
                End If

                'Controls with subcontrols
                If control.Controls.Count > 0 AndAlso Not TypeOf (control) Is UserControl Then TranslateContainer(control)

            Next
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Unlike the Control overload, this one has no Try, so an error from a tool's Tag or from the
    ''' lookup reaches the caller.
    ''' </summary>
    Public Shared Sub TranslateContainer(ByVal toolbar As Ixleza.Controls.IToolbar)
        For Each obj As Infragistics.Win.UltraWinToolbars.ToolBase In toolbar.Tools

            If Not obj.SharedProps.Tag Is Nothing Then
                If TypeOf obj.SharedProps.Tag Is System.Object Then
                    If obj.SharedProps.Tag.Contains("<LS:") Then
                        obj.SharedProps.Caption = LocalizedStringByKey(obj.SharedProps.Tag)
                    End If

                End If
            End If

        Next
    End Sub
    ''' <summary>
    ''' This overload sets each tab's caption the same way. It does not recurse into the controls on
    ''' the tab pages.
    ''' </summary>
    Public Shared Sub TranslateContainer(ByVal ultratab As Ixleza.Controls.ITabControl)
        For Each obj As Infragistics.Win.UltraWinTabControl.UltraTab In ultratab.Tabs

            If Not obj.Tag Is Nothing Then
                If TypeOf obj.Tag Is System.Object Then
                    If obj.Tag.Contains("<LS:") Then
                        obj.Text = LocalizedStringByKey(obj.Tag)
                    End If
                End If
            End If

        Next
    End Sub

#End Region
End Class
