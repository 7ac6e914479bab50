' Maps numeric keys found in tags to UI captions in the active language and writes them onto
' controls, toolbar tools and tabs whose tags carry a "<LS:n#>" marker. A tag passes from a
' TranslateContainer overload to LocalizedStringByKey, which strips the marker and parses the
' number. It then goes to LocalizedString, which swaps a blank result for a "<nolabel:…>"
' placeholder, and finally to LocalizedString2, which picks one entry from a per-key array by
' TSaver.ActiveLanguage. All members are Shared and keep no state of their own; the only shared
' input is TSaver.ActiveLanguage, read afresh on every lookup. Each tag stays in place after its
' text is replaced, so running the translation again after a language change rewrites every tagged
' caption.
Imports Ixleza.Controls

''' <summary>
''' Holds no fields. Every call reads the language at that moment, so texts already written to
''' controls stay in the earlier language until a TranslateContainer overload runs again over them.
''' </summary>
Public Class Translator
    ''' <summary>
    ''' Turns a tag such as "&lt;LS:12#&gt;" into the text for key 12 in the active language. A
    ''' malformed tag still ends in a number, usually 0, and therefore in a placeholder rather than
    ''' an exception. It throws only when the parsed number does not fit an Integer or when the
    ''' language index falls outside the eight-entry arrays.
    ''' </summary>
    Public Shared ReadOnly Property LocalizedStringByKey(ByVal IDString As String) As String
        Get
            ' Both markers are removed wherever they occur, not only at the ends. So "<LS:12#>"
            ' becomes "12", while "Save <LS:12#>" becomes "Save 12". Text around the marker
            ' survives into the next step, where it decides what Val reads.
            Dim IDStr = Replace(Replace(IDString, "<LS:", ""), "#>", "")
            ' Val reads from the left, skips spaces and stops at the first character that cannot
            ' belong to a number. So "12" gives 12, "12abc" gives 12, and "Save 12" gives 0
            ' because it starts with a letter. Val returns a Double, which is converted implicitly
            ' when passed to the Integer parameter of LocalizedString. That conversion rounds
            ' halves to even (12.5 becomes 12, 13.5 becomes 14) and throws OverflowException
            ' beyond Integer range.
            Dim i = Val(IDStr)
            ' IIf is an ordinary function, so both branches are evaluated before it chooses:
            ' LocalizedString(i) runs twice, and the placeholder string is built even when unused.
            ' LocalizedString already replaces a blank entry with the same placeholder and so
            ' never returns blank text. This test therefore always takes its first branch and
            ' returns what LocalizedString returned, converted from IIf's Object result to String.
            Return IIf(Trim(LocalizedString(i) & "").Length > 0, LocalizedString(i), "<nolabel:" & TSaver.ActiveLanguage.ToString & ">")
        End Get
    End Property
    ''' <summary>
    ''' Wraps LocalizedString2 with a placeholder. A key whose entry for the active language is
    ''' empty or only spaces comes back as "&lt;nolabel:", then the ToString text of
    ''' TSaver.ActiveLanguage, then "&gt;". Example: key 1 with ActiveLanguage 2 finds "" in slot 2
    ''' and returns the placeholder built from that language value. A missing translation thus stays
    ''' visible on screen instead of leaving a blank caption.
    ''' </summary>
    Public Shared ReadOnly Property LocalizedString(ByVal IDString As Integer) As String
        Get
            ' Appending "" turns a Nothing result into an empty string before Trim. Trim serves
            ' only the blank test; the returned text keeps its own leading or trailing spaces, as
            ' in key 201's second entry. Because IIf evaluates both branches, LocalizedString2
            ' runs twice here, building two arrays per call.
            Return IIf(Trim(LocalizedString2(IDString) & "").Length > 0, LocalizedString2(IDString), "<nolabel:" & TSaver.ActiveLanguage.ToString & ">")
        End Get
    End Property
    ''' <summary>
    ''' Holds the table itself: keys 1 to 300 each map to an array of eight strings indexed by
    ''' language, and any other key yields "". It never substitutes a placeholder; that step belongs
    ''' to LocalizedString. A caller reading this property directly therefore receives the raw
    ''' entry, which may be empty.
    ''' </summary>
    Public Shared ReadOnly Property LocalizedString2(ByVal IDString As Integer) As String
        Get
            ' Each case builds its array on every call and indexes it with TSaver.ActiveLanguage,
            ' so the usable language range is 0 to 7. A value outside that range throws
            ' IndexOutOfRangeException from whichever case matched. A new case needs all eight
            ' entries in the same slot order; a shorter array would throw for the higher language
            ' indexes.
            Select Case IDString


                ' Worked lookup: ActiveLanguage 0 returns "Nový", and 1 returns "Nowy". Indexes 2
                ' to 7 return "", which LocalizedString then turns into the placeholder.
                Case 1
                    ' In the filled cases slot 0 carries the Czech wording and slot 1 the Polish
                    ' wording, and slots 2 to 7 are empty in every case of the table. Translating
                    ' a new language therefore means filling one slot index across all cases.
                    Dim re = {"Nový", "Nowy", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                ' Select Case never falls through, and each case returns at once, so only the
                ' matching array is built on a given call.
                Case 2
                    Dim re = {"Odstranit", "Usuń", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 3
                    Dim re = {"Otevřít doklad", "Otwórz dokument", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 4
                    Dim re = {"Export", "Eksportuj", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)

                ' Keys are independent even where texts repeat. Keys 1 and 93 hold the same pair,
                ' as do keys 2, 95 and 142. Editing one case changes only the controls tagged with
                ' that number.
                Case 5
                    Dim re = {"Doklad číslo", "Dokument numer", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 6
                    Dim re = {"Datum - vystavení", "Data - wystawienie", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 7
                    Dim re = {"Datum zdanitelného plnění", "Data opodatkowania", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 8
                    Dim re = {"Datum splatnosti", "Data płatności", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 9
                    Dim re = {"Uhrazená částka", "Rozliczona kwota", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 10
                    Dim re = {"Fakturovaná částka", "Fakturowana kwota", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 11
                    Dim re = {"Zbývá uhradit", "Do rozliczenia pozozstało", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 12
                    Dim re = {"Typ dokladu", "Typ dokumentu", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 13
                    Dim re = {"Druh dokladu", "Rodzaj dokumentu", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                ' Keys 14, 49, 113, 116 and 213 all return the same pair. Lookup is by number
                ' only, so the key in a control's tag, not its visible text, picks the entry.
                Case 14
                    Dim re = {"Uhrazeno", "Rozliczono", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 15
                    Dim re = {"Měna", "Waluta", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 16
                    Dim re = {"Otevřít", "Otwórz", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 17
                    Dim re = {"Adresní karta", "Karta adresowa", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 18
                    Dim re = {"Export", "Eksportuj", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 19
                    Dim re = {"Zámek", "Zamek", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 20
                    Dim re = {"Uhradit", "Rozlicz", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 21
                    Dim re = {"komu", "komu", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                ' Keys 22, 24, 107, 109, 122 and 197 share this pair. Short fragments like this
                ' one and key 23 are separate keys; nothing in this class joins them into one
                ' caption.
                Case 22
                    Dim re = {"Datum", "Data", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 23
                    Dim re = {"vystavení", "wystawienia", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 24
                    Dim re = {"Datum", "Data", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 25
                    Dim re = {"splatnosti", "płatności", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 26
                    Dim re = {"Stav", "Stan", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 27
                    Dim re = {"splatnosti", "płatności", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 28
                    Dim re = {"Částka", "Kwota", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 29
                    Dim re = {"Měna", "Waluta", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 30
                    Dim re = {"platby", "płatności", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 31
                    Dim re = {"Na účet", "Na konto", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 32
                    Dim re = {"číslo", "numer", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 33
                    Dim re = {"Na základě", "Na podstawie", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 34
                    Dim re = {"dokladu (typ)", "dokumenty (typ)", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 35
                    Dim re = {"Na základě", "Na podstawie", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 36
                    Dim re = {"dokladu (druh)", "dokumentu (rodzaj)", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 37
                    Dim re = {"Variabilní", "Zmienny", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 38
                    Dim re = {"symbol", "symbol", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 39
                    Dim re = {"Konst.", "Stały", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                ' Slots are not cross-checked against each other: key 40 holds "symbol" in slot 0
                ' and "Numer" in slot 1. Whichever slot the active language selects is returned
                ' unchanged.
                Case 40
                    Dim re = {"symbol", "Numer", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 41
                    Dim re = {"Spec.", "Spec.", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 42
                    Dim re = {"symbol", "symbol", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 43
                    Dim re = {"poznámka", "uwaga", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 44
                    Dim re = {"Forma", "Forma", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 45
                    Dim re = {"Úhrady", "płatności", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 46
                    Dim re = {"Obvyklá", "Zwyczajowa", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 47
                    Dim re = {"doprava", "spedycja", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 48
                    Dim re = {"Fakturováno", "Fakturowano", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 49
                    Dim re = {"Uhrazeno", "Rozliczono", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 50
                    Dim re = {"Tisk", "Drukuj", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                ' Punctuation is kept per slot exactly as written. Key 51 returns "Tiskopis :",
                ' with a space before the colon, for language 0 but "Wydruk:" without one for
                ' language 1.
                Case 51
                    Dim re = {"Tiskopis :", "Wydruk:", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 52
                    Dim re = {"Tiskárna :", "Drukarka:", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 53
                    Dim re = {"Nastavení", "Ustawienia", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 54
                    Dim re = {"Kopie :", "Kopii:", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 55
                    Dim re = {"Kvalita :", "Jakość:", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 56
                    Dim re = {"Zdroj papíru :", "Źródło papieru:", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 57
                    Dim re = {"Tisk", "Drukuj", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 58
                    Dim re = {"Náhled", "Podgląd", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 59
                    Dim re = {"Zavřít", "Zamknij", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 60
                    Dim re = {"Archivace balíku pohledávek", "Archiwizacja paczki należności", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 61
                    Dim re = {"Karta je archivována", "Karta archiwizowana", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 62
                    Dim re = {"Archivaci provedl :", "Archiwizację wykonał:", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 63
                    Dim re = {"Datum archivace :", "Data archiwizacji:", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 64
                    Dim re = {"Aktivovat", "Aktywuj", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 65
                    Dim re = {"Archivace", "Archiwizacja", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 66
                    Dim re = {"Zavřít", "Zamknij", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 67
                    Dim re = {"Archivace balíku pohledávek", "Archiwizacja paczki należności", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 68
                    Dim re = {"Nástroj k archivaci balíku pohledávek.", "Narzędzie do archiwizacji paczki należności", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 69
                    Dim re = {"Balík pohledávek", "Paczka należności", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 70
                    Dim re = {"Dlužník:", "Dłużnik:", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 71
                    Dim re = {"Interní číslo :", "Numer wewnętrzny:", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 72
                    Dim re = {"Zavedl :", "Wprowadził:", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 73
                    Dim re = {"Datum zavedení :", "Data wprowadzenia", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 74
                    Dim re = {"Středisko :", "Lokalizacja", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 75
                    Dim re = {"Archivace", "Archiwizacja", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 76
                    Dim re = {"Tisk", "Drukuj", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 77
                    Dim re = {"Uložit", "Zapisz", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 78
                    Dim re = {"Zavřít", "Zamknij", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 79
                    Dim re = {"Balík pohledávek", "Paczka należności", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 80
                    Dim re = {"Balík pohledávek.", "Paczka należności.", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 81
                    Dim re = {"Rekapitulace:", "Podsumowanie:", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 82
                    Dim re = {"Částka původní :", "Kwota początkowa:", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 83
                    Dim re = {"Částka uhrazená :", "Kwota rozliczenia:", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 84
                    Dim re = {"Zbývá uhradit :", "Pozostało do rozliczenia:", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 85
                    Dim re = {"Naše závazky :", "Nasze zobowiązania:", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 86
                    Dim re = {"Nespárované platby :", "Niesparowane płatności:", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 87
                    Dim re = {"Datum aktualizace :", "Data aktualizacji:", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 88
                    Dim re = {"Aktualizovat nyní", "Aktualizuj teraz", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 89
                    Dim re = {"Balíky pohledávek", "Paczki należności", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 90
                    Dim re = {"Balíky pohledávek", "Paczki należności", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 91
                    Dim re = {"Seznam balíků pohledávek a nástroje pro práci s pohledávkami.", "Zestawienie paczek należności i narzędzia do pracy z należnościami", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 92
                    Dim re = {"Zobrazit archiv", "Pokaż archiw.", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 93
                    Dim re = {"Nový", "Nowy", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 94
                    Dim re = {"Otevřít", "Otwórz", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 95
                    Dim re = {"Odstranit", "Usuń", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 96
                    Dim re = {"Export", "Eksportuj", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 97
                    Dim re = {"Nastavení", "Ustawienia", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 98
                    Dim re = {"Aktualizovat", "Aktualizuj", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 99
                    Dim re = {"Vytvořit balíky pohledávek", "Utwórz paczki należności", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                ' Long captions are stored as single strings. No wrapping or shortening happens in
                ' this class, so how the text fits on screen is left to the control that shows it.
                Case 100
                    Dim re = {"Aktualizovat hodnotu balíků (označené položky)", "Aktualizuj wartość paczki (wybrane pozycje)", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 101
                    Dim re = {"Aktualizovat současný stav balíků (označené položky)", "Aktualizuj obecny sta paczki (wybrane pozycje)", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 102
                    Dim re = {"Interní", "Wewnętrzny", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 103
                    Dim re = {"číslo", "numer", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 104
                    Dim re = {"Dlužník", "Dłużnik", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 105
                    Dim re = {"Současná", "Aktualna", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 106
                    Dim re = {"forma úhrady", "forma płatności", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 107
                    Dim re = {"Datum", "Data", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 108
                    Dim re = {"zavedení", "wprowadzenia", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 109
                    Dim re = {"Datum", "Data", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 110
                    Dim re = {"aktualizace", "Aktualizacji", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 111
                    Dim re = {"Původní", "Początkowa", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 112
                    Dim re = {"částka", "kwota", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 113
                    Dim re = {"Uhrazeno", "Rozliczono", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 114
                    Dim re = {"Zbývá", "Pozostało", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 115
                    Dim re = {"Měna", "Waluta", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 116
                    Dim re = {"Uhrazeno", "Rozliczono", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 117
                    Dim re = {"(ANO/NE)", "(TAK/NIE)", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 118
                    Dim re = {"Poslední", "Ostatnio", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 119
                    Dim re = {"provedená akce", "prowadzone działanie", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 120
                    Dim re = {"Současná", "Aktualne", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 121
                    Dim re = {"akce (úkol)", "działanie (zadanie)", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 122
                    Dim re = {"Datum", "Data", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 123
                    Dim re = {"úkolu", "zadania", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 124
                    Dim re = {"Forma", "Forma", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 125
                    Dim re = {"úhrady", "płatności", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 126
                    Dim re = {"Počet", "Ilość", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 127
                    Dim re = {"dokladů", "dokumentów", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 128
                    Dim re = {"Počet", "Ilość", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 129
                    Dim re = {"jednání", "ustaleń", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 130
                    Dim re = {"Řešitel", "Rozwiązujący", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 131
                    Dim re = {"(osoba)", "(osoba)", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 132
                    Dim re = {"Středisko", "Lokalizacja", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 133
                    Dim re = {"Možnost řešení balíku pohledávek", "Możliwość rozwiązania paczek należności", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 134
                    Dim re = {"Název :", "Nazwa", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 135
                    Dim re = {"Uložit", "Zapisz", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 136
                    Dim re = {"Zavřít", "Zamknij", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 137
                    Dim re = {"Dohody se zákazníkem", "Uzgodnienia z klientem", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 138
                    Dim re = {"Uložit", "Zapisz", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 139
                    Dim re = {"Zavřít", "Zamknij", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 140
                    Dim re = {"Nový", "Nowy", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 141
                    Dim re = {"Otevřít", "Otwórz", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 142
                    Dim re = {"Odstranit", "Usuń", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 143
                    Dim re = {"Export", "Eksportuj", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 144
                    Dim re = {"Název", "Nazwa", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 145
                    Dim re = {"Možnost řešení balíku pohledávek", "Możliwość rozwiązania paczki należności", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 146
                    Dim re = {"Název :", "Nazwa:", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 147
                    Dim re = {"Barva řádku v seznamu :", "Kolor wiersza w zestawieniu:", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 148
                    Dim re = {"Uložit", "Zapisz", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 149
                    Dim re = {"Zavřít", "Zamknij", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 150
                    Dim re = {"Možnosti řešení balíku pohledávek", "Możliwość rozwiązania paczki należności", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 151
                    Dim re = {"Uložit", "Zapisz", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 152
                    Dim re = {"Zavřít", "Zamknij", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 153
                    Dim re = {"Nový", "Nowy", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 154
                    Dim re = {"Otevřít", "Otwórz", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 155
                    Dim re = {"Odstranit", "Usuń", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 156
                    Dim re = {"Export", "Eksportuj", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 157
                    Dim re = {"Název", "Nazwa", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 158
                    Dim re = {"Barva", "Kolor", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 159
                    Dim re = {"Generátor balíků pohledávek", "Generator paczek należności", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 160
                    Dim re = {"Počáteční datum :", "Data początkowa", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                ' Both slots hold the same text, so the caption does not change between languages
                ' 0 and 1; languages 2 to 7 still get the placeholder.
                Case 161
                    Dim re = {"UltraLabel1", "UltraLabel1", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 162
                    Dim re = {"Start", "Start", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 163
                    Dim re = {"Nastavení řešení balíku pohledávek", "Ustawienia rozwiązania paczki należności", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 164
                    Dim re = {"Pořadí tohoto kroku :", "Kolejność tego kroku:", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 165
                    Dim re = {"Název řešení :", "Nazwa rozwiązania", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 166
                    Dim re = {"Doba čekání do tohoto kroku :", "Okres oczekiwania do tego kroku:", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 167
                    Dim re = {"dní.", "dni.", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 168
                    Dim re = {"Od předchozí akce s balíkem", "Od poprzedniego działania z paczką", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 169
                    Dim re = {"Ode dne vystavení balíku", "Od dnia utworzenia paczki", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 170
                    Dim re = {"Uložit", "Zapisz", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 171
                    Dim re = {"Zavřít", "Zamknij", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 172
                    Dim re = {"Nastavení postupu řešení balíku pohledávek", "Ustawienia procedury rozwiązań paczek należności", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 173
                    Dim re = {"Uložit", "Zapisz", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 174
                    Dim re = {"Zavřít", "Zamknij", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 175
                    Dim re = {"Nový", "Nowy", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 176
                    Dim re = {"Odstranit", "Usuń", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 177
                    Dim re = {"Otevřít", "Otwórz", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 178
                    Dim re = {"Nastavení postupu řešení balíku pohledávek", "Ustawienia procedur rozwiązań paczki", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 179
                    Dim re = {"Pořadí", "Kolejność", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 180
                    Dim re = {"Řešení", "Rozwiązanie", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 181
                    Dim re = {"Nový", "Nowy", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 182
                    Dim re = {"Odstranit", "Usuń", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 183
                    Dim re = {"Otevřít", "Otwórz", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 184
                    Dim re = {"Aktualizovat", "Aktualizuj", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 185
                    Dim re = {"Řešení balíku pohledávek", "Rozwiązanie paczki należności", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 186
                    Dim re = {"Datum zavedení :", "Data wpisania:", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 187
                    Dim re = {"Zavedl :", "Wpisał:", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 188
                    Dim re = {"Datum realizace :", "Data realizacji:", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 189
                    Dim re = {"Název řešení :", "Nazwa rozwiązania:", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 190
                    Dim re = {"S dlužníkem byla učiněna dohoda", "Z dłużnikiem była zawarta ugoda", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 191
                    Dim re = {"Dohoda s dlužníkem :", "Ugoda z dłużnikiem:", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 192
                    Dim re = {"Termín splnění dohody :", "Termin wypełnienia ugody:", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 193
                    Dim re = {"Poznámka :", "Uwaga:", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 194
                    Dim re = {"Tento krok byl realizován", "Ten krok był realizowany", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 195
                    Dim re = {"Uložit", "Zapisz", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 196
                    Dim re = {"Zavřít", "Zamknij", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 197
                    Dim re = {"Datum", "Data", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 198
                    Dim re = {"úkolu", "zadania", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 199
                    Dim re = {"Název", "Nazwa", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 200
                    Dim re = {"řešení", "rozwiązania", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                ' Slot 1 ends with a space. Trim in LocalizedString is applied only to the blank
                ' test, so the space is kept in the returned caption.
                Case 201
                    Dim re = {"Dohoda s", "Ugoda z ", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 202
                    Dim re = {"dlužníkem", "dłużnikiem", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 203
                    Dim re = {"Termín", "Termin", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 204
                    Dim re = {"dohody", "ugody", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 205
                    Dim re = {"Zavedl", "Wpisał", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 206
                    Dim re = {"Zavedeno", "Wpisano", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 207
                    Dim re = {"Nový", "Nowy", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 208
                    Dim re = {"Otevřít", "Otwórz", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 209
                    Dim re = {"Odstranit", "Usuń", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 210
                    Dim re = {"Export", "Eksportuj", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 211
                    Dim re = {"Generátor", "Generator", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 212
                    Dim re = {"Dlužník", "Dłużnik", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 213
                    Dim re = {"Uhrazeno", "Rozliczono", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 214
                    Dim re = {"K úhradě", "Do rozliczenia", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 215
                    Dim re = {"Zbývá", "Pozostało", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 216
                    Dim re = {"Počet balíků", "Ilość paczek", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 217
                    Dim re = {"Možnosti", "Możliwości", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 218
                    Dim re = {"Nastavení", "Ustawienia", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 219
                    Dim re = {"Obecné", "Aktualne", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 220
                    Dim re = {"Poznámka", "Uwaga", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 221
                    Dim re = {"Postup řešení pohledávek", "Postęp rozwiązywania paczek", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 222
                    Dim re = {"Doklady v balíku pohledávek", "Dokumenty z paczki należności", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 223
                    Dim re = {"Dokumenty (přílohy)", "Dokumenty (załączniki)", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                ' Message texts like this one go through the same lookup as captions. Nothing in
                ' this class displays them; a caller decides where the returned string appears.
                Case 224
                    Dim re = {"Oprávnění k zaktivnění má pouze člen skupiny SUPERVISOR.", "Uprawnienia do aktywacji ma tylko członek grupy SUPERVISOR", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 225
                    Dim re = {"Partner musí být určen.", "Partner musi być ustalony", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 226
                    Dim re = {"Nelze archivovat neuložený balík pohledávek.", "Archiwizowanie niezapisanej paczki należności nie jest możliwe", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                ' Keys 227, 228, 240, 241 and 242 hold the same pair, and each stays a separate
                ' key with its own case.
                Case 227
                    Dim re = {"Uzamčeno pro úpravy.", "Edycja zablokowana", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 228
                    Dim re = {"Uzamčeno pro úpravy.", "Edycja zablokowana", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 229
                    Dim re = {"Opravdu odstranit vybrané doklady z balíku pohledávek?", "Usunąć zaznaczone dokumenty z paczek należności?", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 230
                    Dim re = {"Opravdu odstranit vybrané balíky pohledávek?", "Usunąć wybrane paczki należności?", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 231
                    Dim re = {"Není vybrána žádná položka.", "Nie wybrano żadnej pozycji", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 232
                    Dim re = {"Název musí být vyplněn.", "Nazwa musi być wypełniona", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                ' Keys 233, 236 and 237 hold identical text, as do keys 231 and 235, and keys 232
                ' and 234. A change to one of them does not reach the others.
                Case 233
                    Dim re = {"Opravdu si přejete odstranit vybrané položky?", "Usunąć wybrane pozycje?", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 234
                    Dim re = {"Název musí být vyplněn.", "Nazwa musi być wypełniona", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 235
                    Dim re = {"Není vybrána žádná položka.", "Nie wybrano żadnej pozycji", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 236
                    Dim re = {"Opravdu si přejete odstranit vybrané položky?", "Usunąć wybrane pozycje?", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 237
                    Dim re = {"Opravdu si přejete odstranit vybrané položky?", "Usunąć wybrane pozycje?", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                ' Slot 0 ends with a space after the colon while slot 1 does not; both are
                ' returned exactly as stored.
                Case 238
                    Dim re = {"Balík : ", "Paczka:", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 239
                    Dim re = {"Opravdu odstranit vybraný balík pohledávek?", "Usunąć wybraną paczkę należności?", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 240
                    Dim re = {"Uzamčeno pro úpravy.", "Edycja zablokowana", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 241
                    Dim re = {"Uzamčeno pro úpravy.", "Edycja zablokowana", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 242
                    Dim re = {"Uzamčeno pro úpravy.", "Edycja zablokowana", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 243
                    Dim re = {"Opravdu odstranit vybrané řešení balíku pohledávek?", "Usunąć wybrane rozwiązanie paczki należności?", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                ' From key 244 through key 300 all eight slots are empty. LocalizedString2 returns
                ' "" for every language index 0 to 7, and LocalizedString returns the placeholder.
                ' A tag such as "<LS:250#>" therefore shows "<nolabel:" plus the language text.
                ' Filling one of these keys only requires writing text into the slot for the
                ' wanted language.
                Case 244
                    Dim re = {"", "", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 245
                    Dim re = {"", "", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 246
                    Dim re = {"", "", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 247
                    Dim re = {"", "", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 248
                    Dim re = {"", "", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 249
                    Dim re = {"", "", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 250
                    Dim re = {"", "", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 251
                    Dim re = {"", "", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 252
                    Dim re = {"", "", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 253
                    Dim re = {"", "", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 254
                    Dim re = {"", "", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 255
                    Dim re = {"", "", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 256
                    Dim re = {"", "", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 257
                    Dim re = {"", "", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 258
                    Dim re = {"", "", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 259
                    Dim re = {"", "", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 260
                    Dim re = {"", "", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 261
                    Dim re = {"", "", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 262
                    Dim re = {"", "", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 263
                    Dim re = {"", "", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 264
                    Dim re = {"", "", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 265
                    Dim re = {"", "", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 266
                    Dim re = {"", "", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 267
                    Dim re = {"", "", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 268
                    Dim re = {"", "", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 269
                    Dim re = {"", "", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 270
                    Dim re = {"", "", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 271
                    Dim re = {"", "", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 272
                    Dim re = {"", "", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 273
                    Dim re = {"", "", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 274
                    Dim re = {"", "", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 275
                    Dim re = {"", "", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 276
                    Dim re = {"", "", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 277
                    Dim re = {"", "", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 278
                    Dim re = {"", "", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 279
                    Dim re = {"", "", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 280
                    Dim re = {"", "", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 281
                    Dim re = {"", "", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 282
                    Dim re = {"", "", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 283
                    Dim re = {"", "", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 284
                    Dim re = {"", "", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 285
                    Dim re = {"", "", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 286
                    Dim re = {"", "", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 287
                    Dim re = {"", "", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 288
                    Dim re = {"", "", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 289
                    Dim re = {"", "", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 290
                    Dim re = {"", "", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 291
                    Dim re = {"", "", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 292
                    Dim re = {"", "", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 293
                    Dim re = {"", "", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 294
                    Dim re = {"", "", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 295
                    Dim re = {"", "", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 296
                    Dim re = {"", "", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 297
                    Dim re = {"", "", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 298
                    Dim re = {"", "", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                Case 299
                    Dim re = {"", "", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                ' Key 300 is the highest key with its own case; "<LS:301#>" falls through to Case
                ' Else.
                Case 300
                    Dim re = {"", "", "", "", "", "", "", ""}
                    Return re(TSaver.ActiveLanguage)
                ' Keys 0, negatives and values above 300 land here and return "" without indexing
                ' any array. They never throw for an out-of-range language, though LocalizedString
                ' still turns the result into the placeholder. Key 0 is what Val yields for a tag
                ' without leading digits, so a malformed tag ends up here.
                Case Else
                    Return ""
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Walks a control tree and writes translated text into each control whose String tag contains
    ''' "&lt;LS:", descending through nested containers but not into UserControls. Each control is
    ''' handled in order: appearance first, then its own text, then its children, so a panel is
    ''' translated before the controls inside it. Text is replaced outright while the tag is kept,
    ''' so a second call after ActiveLanguage changes produces the new language.
    ''' </summary>
    Public Shared Sub TranslateContainer(ByVal container As Control)

        ' An exception ends the loop for this container only: the remaining siblings stay
        ' untranslated and nothing reaches the caller. A failure inside a nested call is caught by
        ' that call's own Try, so the parent carries on with its next child. With ActiveLanguage
        ' outside 0 to 7, the first tagged control whose key lies between 1 and 300 throws and
        ' ends its container's loop.
        Try
            ' Only the direct children of container are enumerated here; deeper levels come from
            ' the recursive call below. The loop changes properties of the children, never the
            ' collection itself.
            For Each control As Control In container.Controls

                ' Labels and standard buttons from Ixleza.Controls get TextTrimming set to
                ' enumeration value 9 whether or not they carry a tag, so this also runs on labels
                ' that are never translated. A control passing both tests is set twice to the same
                ' value.
                If TypeOf control Is Ixleza.Controls.ILabel Then
                    CType(control, Ixleza.Controls.ILabel).Appearance.TextTrimming = CType(9, Infragistics.Win.TextTrimming)
                End If
                ' Uses the same setting as for labels. The two tests are independent Ifs, so their
                ' order has no effect.
                If TypeOf control Is Ixleza.Controls.IStandardButton Then
                    CType(control, Ixleza.Controls.IStandardButton).Appearance.TextTrimming = CType(9, Infragistics.Win.TextTrimming)
                End If

                ' TypeOf on a Nothing tag is False, so untagged controls never reach the
                ' late-bound call below.
                If TypeOf control.Tag Is String Then
                    ' Tag is Object, so Contains is late bound. Only a String tag is read; a tag of
                    ' another type is skipped. The test is case-sensitive, so a tag written as "<ls:" is not
                    ' recognized and the control keeps its text.
                    If control.Tag.Contains("<LS:") Then

                        ' The whole tag goes to LocalizedStringByKey, not just the marker. A tag
                        ' "<LS:16#>" with ActiveLanguage 1 yields "Otwórz". A tag "Open <LS:16#>"
                        ' leaves "Open 16" after the markers are removed; Val reads 0 from it, and
                        ' the control shows the placeholder.
                        control.Text = LocalizedStringByKey(CStr(control.Tag))
                    End If
                End If
                ' Recursion happens for any control that has children, whether or not it was
                ' itself translated, and only after its own text has been set.
                If control.Controls.Count > 0 Then
                    ' A UserControl is translated as a single control through its own tag, but its
                    ' children are left alone. Its inner controls are reached only by calling
                    ' TranslateContainer on it directly.
                    If Not TypeOf control Is UserControl Then TranslateContainer(control)
                End If
            Next
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Translates the tools of an Ixleza toolbar, which the Control overload never visits, so each
    ''' toolbar must be passed here explicitly. Overload resolution uses the argument's declared
    ''' type, so the caller's variable type decides which overload runs. This overload has no Try:
    ''' an exception from a tag check or lookup stops at the first failing tool and propagates to
    ''' the caller.
    ''' </summary>
    Public Shared Sub TranslateContainer(ByVal toolbar As Ixleza.Controls.IToolbar)

        ' Only the tools in toolbar.Tools are visited; the loop changes tool properties, not the
        ' collection.
        For Each tool As Infragistics.Win.UltraWinToolbars.ToolBase In toolbar.Tools
            ' The tag is only tested for Nothing, not for being a String, so Contains below is a
            ' late-bound call on whatever object the tag holds. Tool tags are expected to be
            ' strings here; a type whose late-bound Contains fails raises an exception to the
            ' caller.
            If tool.SharedProps.Tag IsNot Nothing Then
                ' The marker test is case-sensitive and matches anywhere in the tag, with the same
                ' outcome as in the Control overload: text before the number makes Val read 0, and
                ' the caption becomes the placeholder.
                If tool.SharedProps.Tag.Contains("<LS:") Then
                    ' The caption is written through SharedProps, and the tag stays untouched, so
                    ' calling this again after a language change translates the tool anew.
                    tool.SharedProps.Caption = LocalizedStringByKey(CStr(tool.SharedProps.Tag))
                End If
            End If
        Next

    End Sub
    ''' <summary>
    ''' Translates the tab captions of an Ixleza tab control; tabs are reached only through this
    ''' overload because the Control overload does not enumerate them. There is no Try here either,
    ''' so the first failing tab ends the loop and its exception goes to the caller.
    ''' </summary>
    Public Shared Sub TranslateContainer(ByVal ultratab As Ixleza.Controls.ITabControl)

        ' The loop variable named Tabs holds a single UltraTab on each pass, not the collection.
        For Each Tabs As Infragistics.Win.UltraWinTabControl.UltraTab In ultratab.Tabs
            ' The Nothing check keeps untagged tabs out of the late-bound Contains; a tag of a
            ' type other than String still reaches it.
            If Tabs.Tag IsNot Nothing Then
                If Tabs.Tag.Contains("<LS:") Then
                    ' Tab Text is replaced while its Tag is kept, so rerunning after
                    ' ActiveLanguage changes picks up the new language. For example, "<LS:223#>"
                    ' with ActiveLanguage 0 gives "Dokumenty (přílohy)".
                    Tabs.Text = LocalizedStringByKey(CStr(Tabs.Tag))
                End If
            End If
        Next

    End Sub

End Class
