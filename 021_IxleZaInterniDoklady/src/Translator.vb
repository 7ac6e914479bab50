' Maps numeric label IDs to interface text in the current language and puts that text onto
' WinForms controls and toolbar tools. Controls and tools are marked through their Tag, which
' holds a key such as "<LS:12#>". The TranslateContainer overloads find these keys.
' LocalizedStringByKey turns a key into an ID, LocalizedString substitutes a placeholder for
' missing text, and LocalizedString2 holds the text table itself as one array per ID, indexed by
' TSaver.ActiveLanguage. No state is kept here: each lookup reads TSaver.ActiveLanguage at the
' moment of the call, so controls show a new language only after they are translated again.
Imports Infragistics.Win.UltraWinGrid
Imports Ixleza.Controls


''' <summary>
''' Every member is Shared, so the class is used without creating instances, and it has no fields
''' that calls could share.
''' </summary>
Public Class Translator

#Region "Element by key"

    ''' <summary>
    ''' Vrací překlad nalezený v databázi pro daný řetězec
    ''' </summary>
    Public Shared ReadOnly Property LocalizedStringByKey(ByVal IDString As String) As String
        Get
            ' The key is reduced to its number by deleting the "<LS:" and "#>" markers and reading
            ' the rest with Val, which takes leading digits and stops at the first other
            ' character. For example, "<LS:12#>" becomes "12" and gives ID 12, while text before
            ' the marker, as in "x<LS:12#>", leaves "x12", which Val reads as 0. An ID of 0, like
            ' any number with no table entry, ends in the placeholder.
            Dim ID As Integer = Val(Replace(Replace(IDString, "<LS:", ""), "#>", ""))
            ' LocalizedString never returns blank text, because it already replaces blank entries
            ' with "<nolabel:...>". This check therefore passes on every call, and the result
            ' equals LocalizedString(ID). IIf evaluates both of its arguments before choosing, so
            ' the table is read twice and the placeholder string is built even when it is not
            ' used.
            Return IIf(Trim(LocalizedString(ID) & "").Length > 0, LocalizedString(ID), "<nolabel:" & TSaver.ActiveLanguage.ToString() & ">")
        End Get
    End Property

    ''' <summary>
    ''' Vrací překlad podle jeho ID a aktuálního jazyka
    ''' </summary>
    Public Shared ReadOnly Property LocalizedString(ByVal IDString As Integer) As String
        Get
            ' Blank covers both an empty table entry and an unknown ID. With language slot 2
            ' active, ID 5 gives "" from the table, and this returns "<nolabel:" plus the text of
            ' ActiveLanguage plus ">". ID 500 reaches the same result through Case Else. Appending
            ' "" turns a Nothing result into an empty string before Trim, so the length check
            ' always works on a string.
            Return IIf(Trim(LocalizedString2(IDString) & "").Length > 0, LocalizedString2(IDString), "<nolabel:" & TSaver.ActiveLanguage.ToString() & ">")
        End Get
    End Property

    ''' <summary>
    ''' Vrací preklady
    ''' </summary>
    Public Shared ReadOnly Property LocalizedString2(ByVal IDString As Integer) As String
        Get
            ' Each case builds an eight-slot array and picks the slot numbered
            ' TSaver.ActiveLanguage. Slot 0 holds the Czech text, slot 1 the Polish text, and
            ' slots 2 to 7 are empty strings, which the callers turn into the "<nolabel:...>"
            ' placeholder. A language value below 0 or above 7 lies outside every array, so the
            ' indexing throws IndexOutOfRangeException. The new array is built on each call, so
            ' nothing is cached between lookups.
            Select Case IDString
                Case 1 : Return New String() {"Interní doklad", "Dokument wewnętrzny", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 2 : Return New String() {"Vazba dokladu", "Powiązanie dokumentu", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                ' Several IDs carry the same text; for example, 37, 78, 81 and 93 all read
                ' "Uložit". Each screen element therefore keeps its own ID, and the text for one
                ' place can be changed without touching the others. An added entry needs all eight
                ' slots, or the indexing for the higher language values throws.
                Case 3 : Return New String() {"Vazba na adresní kartu", "Powiązanie z kartą adresową", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 4 : Return New String() {"Vazba na kartu zaměstnance", "Powiazanie z kartą pracownika", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 5 : Return New String() {"Bez vazby", "Bez powiązań", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 6 : Return New String() {"Typ a účel dokladu", "Typ i cel dokumentu", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 7 : Return New String() {"INFO : Podpisem kroku zároveň podepíšete všechny předchozí nepodepsané kroky.", "INFO: Podpisując ten krok równocześnie podpisujesz wszystkie poprzedzajace a niepodpisane kroki", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 8 : Return New String() {"Provedl / ověřil :", "Wykonał/zatwierdził:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 9 : Return New String() {"Datum :", "Data:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 10 : Return New String() {"Zavedení dokladu :", "Rejestracja dokumentu:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 11 : Return New String() {"Formální správnost :", "Poprawność formalna:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 12 : Return New String() {"Zaúčtování :", "Ksiegowanie:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 13 : Return New String() {"Shchválení úhrady :", "Zatwierdzenie rozliczenia:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 14 : Return New String() {"Podepsat", "Podpisz", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 15 : Return New String() {"Zaúčtovat", "Zaksięguj", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 16 : Return New String() {"Podepsat", "Podpisz", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 17 : Return New String() {"Interní číslo :", "Numer wewnętrzny:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 18 : Return New String() {"Typ interního dokladu :", "Typ dokumentu wewnętrznego:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 19 : Return New String() {"Typ dokladu :", "Typ dokumentu:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 20 : Return New String() {"Neutrální doklad", "Dokument neutralny", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 21 : Return New String() {"Náš závazek", "Nasze zobowiązanie", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 22 : Return New String() {"Naše pohledávka", "Nasza należność", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 23 : Return New String() {"Datum vystavení :", "Data wystawienia:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 24 : Return New String() {"Datum splatnosti :", "Data płatności:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 25 : Return New String() {"Platební informace", "Informacje o płatności", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 26 : Return New String() {"Forma úhrady :", "Forma rozliczenia:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 27 : Return New String() {"Konstantní symbol :", "Numer stały:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 28 : Return New String() {"Variabilní symbol :", "Numer zmienny:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 29 : Return New String() {"Specifický symbol :", "Numer specyficzny:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 30 : Return New String() {"Částka k úhradě :", "Kwota do rozliczenia:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 31 : Return New String() {"Cizí měna :", "Waluta obca:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 32 : Return New String() {"Kurz :", "Kurs:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 33 : Return New String() {"Částka k úhradě v cizí měně :", "Kwota do rozliczenia w walucie obcej", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 34 : Return New String() {"Likvidace", "Likwidacja", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 35 : Return New String() {"Úhrady", "Rozliczenia", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 36 : Return New String() {"Tisk", "Drukuj", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 37 : Return New String() {"Uložit", "Zapisz", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 38 : Return New String() {"Zavřít", "Zamknij", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 39 : Return New String() {"Interní doklady", "Dokumenty wewnętrzne", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 40 : Return New String() {"Interní doklad", "Dokument wewnętrzny", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 41 : Return New String() {"Interní doklady", "Dokumenty wewnętrzne", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 42 : Return New String() {"Seznam interních dokladů.", "Zestawienie dokumentów wewnętrznych", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 43 : Return New String() {"Interní", "Wewnętrzny", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 44 : Return New String() {"číslo", "numer", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 45 : Return New String() {"Typ interního", "Typ dokumentu", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 46 : Return New String() {"dokladu", "wewnętrznego", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 47 : Return New String() {"Druh", "Rodzaj", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 48 : Return New String() {"Vazba", "Powiązanie", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 49 : Return New String() {"Datum", "Data", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 50 : Return New String() {"zavedení", "rejestracji", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 51 : Return New String() {"Datum", "Data", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 52 : Return New String() {"splatnosti", "płatności", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 53 : Return New String() {"K úhradě", "Do rozliczenia", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 54 : Return New String() {"Uhrazeno", "Rozliczono", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 55 : Return New String() {"Zbývá uhradit", "Pozostało do rozliczenia", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 56 : Return New String() {"Měna", "Waluta", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 57 : Return New String() {"K úhradě (Cizí)", "Do rozliczenia (w.obca)", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 58 : Return New String() {"Uhrazeno (Cizí)", "Rozliczono (w.obca)", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 59 : Return New String() {"Zbývá uhradit (Cizí)", "Pozostało do rozliczenia (w.obca)", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 60 : Return New String() {"Kurz", "Kurs", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 61 : Return New String() {"Měna", "Waluta", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 62 : Return New String() {"(cizí)", "(obca)", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 63 : Return New String() {"Variabilní", "zmienny", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 64 : Return New String() {"symbol", "symbol", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 65 : Return New String() {"Tisk", "Drukuj", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 66 : Return New String() {"Tiskopis :", "Wydruk:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 67 : Return New String() {"Tiskárna :", "Drukarka:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 68 : Return New String() {"Nastavení", "Ustawienia", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 69 : Return New String() {"Kopie :", "Kopii:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 70 : Return New String() {"Tisk", "Drukuj", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 71 : Return New String() {"Náhled", "Podgląd", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 72 : Return New String() {"Zavřít", "Zamknij", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 73 : Return New String() {"Kvalita :", "Jakość:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 74 : Return New String() {"Zdroj papíru :", "Źródło papieru:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 75 : Return New String() {"Typ interního dokladu", "Typ dokumentu wewnętrznego", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 76 : Return New String() {"Název :", "Nazwa:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 77 : Return New String() {"Účet pro úhradu int. dokladu :", "Konto do rozliczenia dokumentu wew.:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 78 : Return New String() {"Uložit", "Zapisz", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 79 : Return New String() {"Zavřít", "Zamknij", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 80 : Return New String() {"Typy interních dokladů", "Typy dokumentów wewnętrznych", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 81 : Return New String() {"Uložit", "Zapisz", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 82 : Return New String() {"Zavřít", "Zamknij", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 83 : Return New String() {"Název typu interního dokladu", "Nazwa typu dokumentu wewnętrznego", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 84 : Return New String() {"Indiv. předkont.", "Indywid. przypisanie", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 85 : Return New String() {"dokladu", "dokumentu", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 86 : Return New String() {"Idiv. předkont.", "Indyw. przypisanie", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 87 : Return New String() {"úhrady", "rozliczenia", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 88 : Return New String() {"Položka účetního deníku", "Pozycja dziennika ksiegowego", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 89 : Return New String() {"Částka :", "Kwota:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 90 : Return New String() {"Popis :", "Opis:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 91 : Return New String() {"Účet MD :", "Konto MD:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 92 : Return New String() {"Účet DL :", "Konto DL:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 93 : Return New String() {"Uložit", "Zapisz", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 94 : Return New String() {"Zavřít", "Zamknij", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 95 : Return New String() {"Typ záznamu", "Typ rejestru", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 96 : Return New String() {"MD", "MD", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 97 : Return New String() {"DL", "DL", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 98 : Return New String() {"Text", "Tekst", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 99 : Return New String() {"Částka", "Kwota", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 100 : Return New String() {"Otevřít", "Otwórz", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 101 : Return New String() {"Export", "Eksportuj", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 102 : Return New String() {"Nový", "Nowy", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 103 : Return New String() {"Odstranit", "Usuń", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 104 : Return New String() {"Aktualizovat", "Aktualizuj", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 105 : Return New String() {"Otevřít", "Otwórz", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 106 : Return New String() {"Export", "Eksportuj", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 107 : Return New String() {"Nový", "Nowy", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 108 : Return New String() {"Odstranit", "Usuń", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 109 : Return New String() {"Aktualizovat", "Aktualizuj", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 110 : Return New String() {"Nový", "Nowy", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 111 : Return New String() {"Otevřít", "Otwórz", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 112 : Return New String() {"Odstranit", "Usuń", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 113 : Return New String() {"Export", "Eksportuj", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 114 : Return New String() {"Úhrady dokladu", "Rozliczenia dokumentu", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 115 : Return New String() {"Aktualizovat seznam", "Aktualizuj zestawienie", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                ' Entries 116 to 118 are questions that share one pattern and differ only in the
                ' action named: viewing payments, viewing postings, and printing. Each asks
                ' whether the document should be saved now, so the code showing them has to handle
                ' the answer.
                Case 116 : Return New String() {"Doklad není uložen. Před prohlížením nebo editací úhrad je doklad potřeba uložit. Přejete si doklad uložit nyní?", "Dokument nie jest zapisany. Przed przeglądem lub edytowaniem rozliczeń należy dokument zapisać. Zapisać teraz?", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 117 : Return New String() {"Doklad není uložen. Před prohlížením nebo editací zaúčtování je doklad potřeba uložit. Přejete si doklad uložit nyní?", "Dokument nie jest zapisany. Przed przeglądem lub edytowaniem księgowania należy dokument zapisać. Zapisać teraz?", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 118 : Return New String() {"Doklad není uložen. Před tiskem je doklad potřeba uložit. Přejete si doklad uložit nyní?", "Dukument nie jest zapisany. Przed wydrukiem należy dokument zapisać. Zapisać teraz?", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 119 : Return New String() {"Datum vystavení interního dokladu bylo změněno. Přejete si opravit datum proúčtování dokladu?", "Data wystawienia dokumentu wewnętrznego została zmieniona. Zmienić datę księgowania dokumentu?", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                ' This entry joins two sentences with vbCrLf, so wherever it is shown it breaks
                ' onto two lines. Every other entry in the table is a single line.
                Case 120 : Return New String() {"Typ interního dokladu byl změněn. Přejete si vytvořit proúčtování dokladu podle šablony?" & vbCrLf & "UPOZORŇENÍ : Pokud zvolíte ANO, bude původní proúčtování interního dokladu odstraněno a nahrazeno tímto novým.", "Typ dokumentu wewnętrznego został zmieniony. Wytworzyć ksiegowanie zgodnie z szablonem?" & vbCrLf & "Uwaga: jeśli wybierzesz TAK, poprzednie księgowanie zostanie usunięte i zastąpione nowym", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 121 : Return New String() {"Není vybrán typ interního dokladu.", "Nie wybrałeś typu dokumentu wewnętrznego", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 122 : Return New String() {"Musí být vybrán jen jeden typ interního dokladu.", "Może być wybrany tylko jeden typ dok. wew.", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                ' IDs outside 1 to 122 land here, including the 0 that an unparsable key produces.
                ' They return an empty string instead of raising an error, so a bad key appears on
                ' screen as the placeholder rather than as an exception.
                Case Else
                    Return ""
            End Select
        End Get
    End Property

#End Region

#Region "Containers"

    ''' <summary>
    ''' Přeloží texty na kontejneru a všech jeho podkontejnerech
    ''' </summary>
    Public Shared Sub TranslateContainer(ByVal container As Control)

        ' Any exception while walking this container is swallowed and ends the loop, so the
        ' controls after the failing one keep their old text. A failure inside a nested container
        ' stops only that nested call, because each recursive call has its own Try.
        Try
            ' Children are visited in the order of the Controls collection. Each child is first
            ' styled, then translated, then descended into, so a child's own children are handled
            ' before its next sibling.
            For Each SubControl As Control In container.Controls
                If TypeOf (SubControl) Is ILabel Then
                    ' Labels and standard buttons get their TextTrimming set from the value 9 cast
                    ' to the Infragistics TextTrimming enum. This happens whether or not the
                    ' control carries a translation key, and it happens before the Tag is
                    ' examined.
                    CType(SubControl, ILabel).Appearance.TextTrimming = CType(9, Infragistics.Win.TextTrimming)
                End If

                If TypeOf (SubControl) Is IStandardButton Then
                    CType(SubControl, IStandardButton).Appearance.TextTrimming = CType(9, Infragistics.Win.TextTrimming)
                End If

                ' Tag is an Object. The Nothing check skips untagged controls, and Contains is
                ' then called late-bound on whatever the Tag holds. A Tag without a Contains
                ' member can therefore throw here, which ends the loop through the Catch above.
                If Not SubControl.Tag Is Nothing Then
                    ' Only a Tag containing the "<LS:" marker replaces the control's Text; other
                    ' tags are left alone, and the control keeps its current text. The whole Tag
                    ' is passed on, so any text around the key goes through the parsing in
                    ' LocalizedStringByKey.
                    If SubControl.Tag.Contains("<LS:") Then
                        SubControl.Text = LocalizedStringByKey(SubControl.Tag)
                    End If
                End If

                ' Recursion enters any control that has children, but it stops at a UserControl.
                ' The controls inside a UserControl are not translated by this walk, even when
                ' they carry keys. The Count check only avoids a call that would find nothing to
                ' do.
                If SubControl.Controls.Count > 0 AndAlso Not TypeOf (SubControl) Is UserControl Then
                    TranslateContainer(SubControl)
                End If

            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Přeloží texty na kontejneru a všech jeho podkontejnerech
    ''' </summary>
    Public Shared Sub TranslateContainer(ByVal toolbar As Ixleza.Controls.IToolbar)
        ' Only the toolbar's Tools collection is walked, with no recursion and no Try. Unlike the
        ' Control overload, an exception from a tool's Tag propagates to the caller, and the tools
        ' after it stay untranslated. Labels and buttons on this path get no TextTrimming change.
        For Each tool As Infragistics.Win.UltraWinToolbars.ToolBase In toolbar.Tools
            ' The same Tag rules apply as in the Control overload: untagged tools are skipped,
            ' Contains runs late-bound on the Tag object, and only tags containing "<LS:" lead to
            ' a new caption.
            If Not tool.SharedProps.Tag Is Nothing Then
                If tool.SharedProps.Tag.Contains("<LS:") Then
                    ' The translated text goes into the Caption of SharedProps, the property set
                    ' the Infragistics toolbar shares among all instances of a tool. The caption
                    ' therefore changes for that tool wherever it is placed.
                    tool.SharedProps.Caption = LocalizedStringByKey(tool.SharedProps.Tag)
                End If
            End If
        Next

    End Sub


#End Region

End Class
