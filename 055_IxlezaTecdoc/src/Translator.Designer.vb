Partial Public Class Translator

    ''' <summary>
    ''' Translates all the objects inside the container and calls
    ''' itself recursively for the children of the container.
    ''' </summary>
    Public Shared Sub TranslateContainer(ByVal container As Windows.Forms.Control)
        For Each o As Windows.Forms.Control In container.Controls
            'Set the trimming mode on the labels and buttons
            If TypeOf (o) Is Ixleza.Controls.ILabel Then
                CType(o, Ixleza.Controls.ILabel).Appearance.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
            End If
            If TypeOf (o) Is Ixleza.Controls.IStandardButton Then
                CType(o, Ixleza.Controls.IStandardButton).Appearance.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
            End If
            'If the tag contains <LS: then use the localised string as the text for the control
            If o.Tag IsNot Nothing AndAlso Trim(o.Tag & "").Contains("<LS:") Then
                o.Text = Translator.LocalizedStringByKey(o.Tag)
            End If
            'If the control has children translate those as well
            If o.Controls.Count > 0 Then TranslateContainer(o)
        Next
    End Sub


    ''' <summary>
    ''' Udates a toolbar with the strings from the tag property of each tool
    ''' If the tag property contains strings tagged as <LS: then use the bit inside the tag as the key
    ''' to search for the text string in the language file
    ''' </summary>
    Public Shared Sub TranslateContainer(ByVal toolbar As Ixleza.Controls.IToolbar)
        For Each oTool As Infragistics.Win.UltraWinToolbars.ToolBase In CType(toolbar, Infragistics.Win.UltraWinToolbars.UltraToolbarsManager).Tools
            If oTool.SharedProps.Tag IsNot Nothing Then
                If oTool.SharedProps.Tag.Contains("<LS:") Then 'If the tag contains <LS: then use the localised string as the text for the control
                    oTool.SharedProps.Caption = Translator.LocalizedStringByKey(oTool.SharedProps.Tag)
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Udates a ultratabcontrol with the strings from the tag property of each tool
    ''' If the tag property contains strings tagged as <LS: then use the bit inside the tag as the key
    ''' to search for the text string in the language file
    ''' </summary>
    Public Shared Sub TranslateContainer(ByVal ultratab As Ixleza.Controls.ITabControl)
        For Each tttab As Infragistics.Win.UltraWinTabControl.UltraTab In CType(ultratab, Infragistics.Win.UltraWinTabControl.UltraTabControlBase).Tabs
            If tttab.Tag IsNot Nothing Then
                If tttab.Tag.Contains("<LS:") Then 'If the tag contains <LS: then use the localised string as the text for the control
                    tttab.Text = Translator.LocalizedStringByKey(tttab.Tag)
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Udates a ultraexplorerbar with the strings from the tag property of each tool
    ''' If the tag property contains strings tagged as <LS: then use the bit inside the tag as the key
    ''' to search for the text string in the language file
    ''' </summary>
    Public Shared Sub TranslateContainer(ByVal ultraexplorerbar As Ixleza.Controls.IExplorerBar)
        For Each tttab As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup In CType(ultraexplorerbar, Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar).Groups
            If tttab.Settings.Tag IsNot Nothing Then
                If tttab.Settings.Tag.Contains("<LS:") Then 'If the tag contains <LS: then use the localised string as the text for the control
                    tttab.Text = Translator.LocalizedStringByKey(tttab.Settings.Tag)
                End If
            End If
        Next
    End Sub


End Class
