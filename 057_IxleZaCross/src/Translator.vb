' Turns numeric label keys into text for the active language and applies that text to controls,
' toolbar tools and tabs. LocalizedString2 holds one eight-entry array per key and indexes it with
' TSaver.ActiveLanguage. LocalizedString and LocalizedStringByKey replace an empty or unknown
' entry with a "<nolabel:language>" marker. The TranslateContainer overloads find items whose Tag
' contains "<LS:" and pass that tag through LocalizedStringByKey.
Imports Ixleza.Controls

Public Class Translator
    Public Shared ReadOnly Property LocalizedStringByKey(ByVal IDString As String) As String
        Get
            ' The key is taken by deleting "<LS:" and "#>" and reading the leading number with
            ' Val. For example, "<LS:8#>" becomes "8", then 8. A tag with no leading digits gives
            ' 0, and 0 falls to the nolabel marker. IIf evaluates both branches, so the lookup
            ' runs twice.
            Return IIf(Trim(LocalizedString(CInt(Val(Replace(Replace(IDString, "<LS:", ""), "#>", "")))) & "").Length > 0, LocalizedString(CInt(Val(Replace(Replace(IDString, "<LS:", ""), "#>", "")))), "<nolabel:" & TSaver.ActiveLanguage.ToString & ">")
        End Get
    End Property

    Public Shared ReadOnly Property LocalizedString(ByVal IDString As Integer) As String
        Get
            ' Appending "" turns Nothing into an empty string, and Trim makes a whitespace-only
            ' entry count as missing.
            Return IIf(Trim(LocalizedString2(IDString) & "").Length > 0, LocalizedString2(IDString), "<nolabel:" & TSaver.ActiveLanguage.ToString & ">")
        End Get
    End Property
    Public Shared ReadOnly Property LocalizedString2(ByVal IDString As Integer) As String
        Get
            ' TSaver.ActiveLanguage is used directly as the array index. A value outside 0 to 7
            ' throws IndexOutOfRangeException instead of returning the marker.
            Select Case IDString
                Case 1
                    Dim translation() As String = {"Čislo", "Kod indeksu", "", "", "", "", "", ""}
                    Return translation(TSaver.ActiveLanguage)
                Case 2
                    Dim translation() As String = {"Název", "Nazwa", "", "", "", "", "", ""}
                    Return translation(TSaver.ActiveLanguage)
                Case 3
                    Dim translation() As String = {"Výrobce", "Producent", "", "", "", "", "", ""}
                    Return translation(TSaver.ActiveLanguage)
                Case 4
                    Dim translation() As String = {"Číslo skupiny", "Kod produktu", "", "", "", "", "", ""}
                    Return translation(TSaver.ActiveLanguage)
                Case 5
                    Dim translation() As String = {"Výrobce/značka", "Marka", "", "", "", "", "", ""}
                    Return translation(TSaver.ActiveLanguage)
                Case 6
                    Dim translation() As String = {"Název skupiny", "Nazwa grupy", "", "", "", "", "", ""}
                    Return translation(TSaver.ActiveLanguage)
                Case 7
                    Dim translation() As String = {"Sortiment", "Asortyment", "", "", "", "", "", ""}
                    Return translation(TSaver.ActiveLanguage)
                Case 8
                    Dim translation() As String = {"Odstranit spojení", "Usunąć powiązanie", "", "", "", "", "", ""}
                    Return translation(TSaver.ActiveLanguage)
                Case 9
                    Dim translation() As String = {"Nová", "Nowy", "", "", "", "", "", ""}
                    Return translation(TSaver.ActiveLanguage)
                Case 10
                    Dim translation() As String = {"Otevřít", "Otwórz", "", "", "", "", "", ""}
                    Return translation(TSaver.ActiveLanguage)
                Case 11
                    Dim translation() As String = {"Export", "Eksportuj", "", "", "", "", "", ""}
                    Return translation(TSaver.ActiveLanguage)
                Case 12
                    Dim translation() As String = {"Aktualizovat", "Aktualizuj", "", "", "", "", "", ""}
                    Return translation(TSaver.ActiveLanguage)
                Case 13
                    Dim translation() As String = {"OEM celky - Vlastní díly", "OEM celky - Vlastní díly ???", "", "", "", "", "", ""}
                    Return translation(TSaver.ActiveLanguage)
                Case 14
                    Dim translation() As String = {"Vlastní celky - Vlastní díly", "Vlastní celky - Vlastní díly ???", "", "", "", "", "", ""}
                    Return translation(TSaver.ActiveLanguage)
                Case 15
                    Dim translation() As String = {"Není zadán celek pro zobrazení dílů celku.", "Není zadán celek pro zobrazení dílů celku. ???", "", "", "", "", "", ""}
                    Return translation(TSaver.ActiveLanguage)
                Case 16
                    Dim translation() As String = {"Není zadán celek pro zobrazení dílů celku.", "Není zadán celek pro zobrazení dílů celku. ???", "", "", "", "", "", ""}
                    Return translation(TSaver.ActiveLanguage)
                ' Unknown keys return an empty string, which LocalizedString turns into the
                ' nolabel marker.
                Case Else
                    Return ""
            End Select
        End Get
    End Property

#Region "container"

    ''' <summary>
    ''' Walks the control tree depth first. Labels and standard buttons get character trimming
    ''' whether or not they are translated. An exception ends the walk at that point with nothing
    ''' reported, so later siblings keep their current text.
    ''' </summary>
    Public Shared Sub TranslateContainer(ByVal container As Windows.Forms.Control)
        Dim curControl As Control
        Try
            For Each curControl In container.Controls
                If TypeOf curControl Is Ixleza.Controls.ILabel Then CType(curControl, Ixleza.Controls.ILabel).Appearance.TextTrimming = Infragistics.Win.TextTrimming.Character
                If TypeOf curControl Is Ixleza.Controls.IStandardButton Then CType(curControl, Ixleza.Controls.IStandardButton).Appearance.TextTrimming = Infragistics.Win.TextTrimming.Character
                If TypeOf curControl.Tag Is String Then

                    ' Tag is read late-bound as a string. A tag of another type is skipped.
                    If curControl.Tag.Contains("<LS:") Then curControl.Text = LocalizedStringByKey(curControl.Tag)
                End If
                ' Child controls are only visited when the parent is not a UserControl, so a
                ' UserControl's inner controls are left untranslated by this pass.
                If curControl.Controls.Count > 0 AndAlso Not TypeOf curControl Is UserControl Then TranslateContainer(curControl)
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Only the toolbar's Tools collection is scanned, and a matching tool gets its shared caption
    ''' replaced. A Tag that is not Nothing is called late bound with Contains.
    ''' </summary>
    Public Shared Sub TranslateContainer(ByVal toolbar As Ixleza.Controls.IToolbar)
        Dim tool As Infragistics.Win.UltraWinToolbars.ToolBase
        For Each tool In toolbar.Tools
            If Not tool.SharedProps.Tag Is Nothing Then
                If tool.SharedProps.Tag.Contains("<LS:") Then tool.SharedProps.Caption = LocalizedStringByKey(tool.SharedProps.Tag)
            End If

        Next tool
    End Sub

    ''' <summary>
    ''' Each tab with a Tag containing "&lt;LS:" gets its Text replaced. Unlike the control
    ''' overload, there is no Try block here, so an exception reaches the caller.
    ''' </summary>
    Public Shared Sub TranslateContainer(ByVal ultratab As Ixleza.Controls.ITabControl)
        Dim tool As Infragistics.Win.UltraWinTabControl.UltraTab
        For Each tool In ultratab.Tabs
            If Not tool.Tag Is Nothing Then
                If tool.Tag.Contains("<LS:") Then tool.Text = LocalizedStringByKey(tool.Tag)
            End If

        Next tool
    End Sub

#End Region

End Class
