' Turns numeric label keys into display text in the active language, and applies that text to
' controls and toolbar tools that carry a "<LS:n#>" marker in their Tag. The two
' TranslateContainer overloads pull the key from each Tag and call LocalizedStringByKey. That
' property parses the number and passes it through LocalizedString to the LocalizedString2 lookup
' table. TSaver.ActiveLanguage is the shared state that picks the translation at every step.
Imports Ixleza.Controls
Imports Infragistics.Win.Misc
Imports Infragistics.Win

Public Class Translator

    Shared ReadOnly Property LocalizedStringByKey(ByVal IDString As String) As String
        Get
            ' The markers are stripped and Val reads the leading number, so "<LS:12#>" becomes 12,
            ' which gives "Oprávnění" in slot 0. Text with no number yields 0, which has no case
            ' and so ends in the "<nolabel:…>" placeholder. IIf evaluates both branches, so the
            ' lookup runs twice.
            Return IIf(Trim$(LocalizedString(Val(Replace(Replace(IDString, "<LS:", ""), "#>", "")))).Length > 0, LocalizedString(Val(Replace(Replace(IDString, "<LS:", ""), "#>", ""))), "<nolabel:" & TSaver.ActiveLanguage.ToString() & ">")
        End Get
    End Property

    Shared ReadOnly Property LocalizedString(ByVal IDString As Integer) As String
        Get
            ' An empty or whitespace-only table entry is replaced by "<nolabel:" plus the active
            ' language, so a missing translation stays visible on screen.
            Return IIf(Trim$(LocalizedString2(IDString)).Length > 0, LocalizedString2(IDString), "<nolabel:" & TSaver.ActiveLanguage.ToString() & ">")
        End Get
    End Property

    Shared ReadOnly Property LocalizedString2(ByVal IDString As Integer) As String
        Get

            #Region " Home "
            Select Case IDString
                ' Each case holds eight language slots indexed by TSaver.ActiveLanguage, which
                ' must lie between 0 and 7. Only the first two slots are filled, so the other
                ' languages fall back to the placeholder.
                Case 1 : Return New String() {"Pravidelné úkoly uživatele", "Bieżące zadania Użytkownika", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 2 : Return New String() {"Vyplnit docházku", "Zarejestruj obecność", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 3 : Return New String() {"Vytisknout pokladní doklady", "Wydrukuj dokumenty kasowe", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 4 : Return New String() {"Otevřít", "Otwórz", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 5 : Return New String() {"Otevřít", "Otwórz", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 6 : Return New String() {"Uzamknout", "Zablokuj", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 7 : Return New String() {"Uzamknout", "Zablokuj", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 8 : Return New String() {"Pravidelné úkoly uživatele", "Bieżące zadania użytkownika", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 9 : Return New String() {"Přehled přístupů uživatelů", "Przegląd dostepu użytkownika", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 10 : Return New String() {"Datum", "Data", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 11 : Return New String() {"Uživatel", "Użytkownik", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 12 : Return New String() {"Oprávnění", "Uprawnienia", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 13 : Return New String() {"Úroveň", "Poziom", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 14 : Return New String() {"Oprávněn", "uprawnień", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 15 : Return New String() {"Export", "Eksport", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
            End Select

            #End Region

            ' Unknown keys return an empty string, which the calling properties turn into the
            ' placeholder.
            Return ""

        End Get
    End Property

    Public Shared Sub TranslateContainer(ByVal container As Control)
        For Each l As Control In container.Controls
            ' Errors are swallowed for each control, so one failing control does not stop the rest
            ' of the walk. One such case is a non-string Tag, where the late-bound Contains call
            ' fails.
            Try
                If TypeOf (l) Is ILabel Then
                    CType(l, ILabel).Appearance.TextTrimming = Infragistics.Win.TextTrimming.EllipsisWord
                End If
                If TypeOf (l) Is IStandardButton Then
                    CType(l, IStandardButton).Appearance.TextTrimming = Infragistics.Win.TextTrimming.EllipsisWord
                End If
                If l.Tag IsNot Nothing Then
                    If l.Tag.Contains("<LS:") Then l.Text = LocalizedStringByKey(l.Tag)
                End If
                ' The walk recurses into child containers but skips UserControls, so their
                ' contents are not translated by this pass.
                If l.Controls.Count > 0 AndAlso Not TypeOf (l) Is UserControl Then TranslateContainer(l)
            Catch
            End Try
        Next
    End Sub

    Public Shared Sub TranslateContainer(ByVal toolbar As IToolbar)
        ' The IToolbar is cast to UltraToolbarsManager, and a failed cast throws because this
        ' overload has no Try block.
        For Each t As Infragistics.Win.UltraWinToolbars.ToolBase In CType(toolbar, Infragistics.Win.UltraWinToolbars.UltraToolbarsManager).Tools
            If t.SharedProps.Tag IsNot Nothing Then
                If t.SharedProps.Tag.Contains("<LS:") Then t.SharedProps.Caption = LocalizedStringByKey(t.SharedProps.Tag)
            End If
        Next
    End Sub

End Class
