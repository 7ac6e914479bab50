' Maps numeric text keys to display strings and applies them to Windows Forms controls,
' Infragistics toolbar tools and tab captions. LocalizedString2 holds every text: each key selects
' an inline array of language slots, and the slot is chosen by ActiveLanguage. LocalizedString and
' LocalizedStringByKey add a fallback marker when the slot is blank, and LocalizedStringByKey also
' parses keys written as "<LS:n#>". The three TranslateContainer overloads look for such keys in
' the Tag of controls, tools or tabs and overwrite their visible text. The only shared state is
' ActiveLanguage, which must be set before any lookup runs.
Imports IxleZa.Controls
Imports IxleZa.Controls.TSaver
Imports IxleZa.Client


''' <summary>
''' All members are Shared, so the class needs no instance and keeps no state of its own; every
''' lookup reads ActiveLanguage at the moment it is called, so text already applied to a control
''' does not change when the language changes until TranslateContainer is run again.
''' </summary>
Public Class Translator
    ''' <summary>
    ''' Accepts a tag string in the "&lt;LS:n#&gt;" form and returns the text for n in the active
    ''' language, or a "&lt;nolabel:...&gt;" marker when there is none.
    ''' </summary>
    Public Shared ReadOnly Property LocalizedStringByKey(ByVal IDString As String) As String
        Get
            ' Removes the "<LS:" and "#>" markers and lets Val read the leading digits that
            ' remain, so "<LS:12#>" becomes "12" and then 12. Val stops at the first character
            ' that is not part of a number, so "<LS:12x#>" also gives 12. An empty or non-numeric
            ' remainder gives 0, which no Case matches, so the result is the marker. The markers
            ' are removed wherever they occur, not only at the ends of the string.
            Dim ID As Integer = CInt(Val(Replace(Replace(IDString, "<LS:", ""), "#>", "")))
            ' IIf evaluates all three arguments, so LocalizedString runs twice and the marker is
            ' always built, even when it is not used. LocalizedString already replaces blank text
            ' with the marker and never returns a blank, so this check always takes the first
            ' branch and the marker seen by callers comes from LocalizedString.
            Return IIf(Trim(LocalizedString(ID) & "").Length > 0, LocalizedString(ID), "<nolabel:" & ActiveLanguage.ToString & ">").ToString
        End Get
    End Property

    ''' <summary>
    ''' Takes an already numeric key and returns its text, substituting "&lt;nolabel:" plus
    ''' ActiveLanguage.ToString plus "&gt;" when the slot for the active language is empty or
    ''' whitespace.
    ''' </summary>
    Public Shared ReadOnly Property LocalizedString(ByVal IDString As Integer) As String
        Get
            ' Appending "" turns a Nothing result into an empty string, so Trim and Length cannot
            ' fail on it. Trim makes a whitespace-only entry count as missing. Because IIf is a
            ' function and not a short-circuit operator, LocalizedString2 is called twice for
            ' every lookup: once for the test and once for the value.
            Return IIf(Trim(LocalizedString2(IDString) & "").Length > 0, LocalizedString2(IDString), "<nolabel:" & ActiveLanguage.ToString & ">").ToString
        End Get
    End Property

    ''' <summary>
    ''' Contains the whole text table. Each Case builds a fresh array on every call and indexes it
    ''' with ActiveLanguage, so the slot position is the language number. Slot 0 is filled for every
    ''' key. Slot 1 is filled for many keys, and slots 2 to 7 are empty throughout. A value outside
    ''' the array bounds (0 to 7 for the eight-slot arrays) throws IndexOutOfRangeException instead
    ''' of reaching the marker fallback in the callers.
    ''' </summary>
    Public Shared ReadOnly Property LocalizedString2(ByVal IDString As Integer) As string
        Get
            ' Keys run from 1 to 244 without gaps. A new text needs a new Case with an unused
            ' number and a matching "<LS:n#>" tag on the control that shows it.
            Select case IDString
                Case 1
                    ' A key with an empty slot 1, like this one, returns "" when ActiveLanguage
                    ' selects index 1, and LocalizedString then shows the marker instead.
                    Return New String() {"Daňový odpis majetku ", "", "", "", "", "", "", ""}(ActiveLanguage)
                Case 2
                    ' The same wording appears under several keys (for example 2, 12 and 50). Each
                    ' key is looked up separately, so editing the text of one key leaves the
                    ' others unchanged.
                    Return New String() {"Datum :", "Data:", "", "", "", "", "", ""}(ActiveLanguage)
                Case 3
                    Return New String() {"Odpisována částka :", "Kwota odpisu:", "", "", "", "", "", ""}(ActiveLanguage)
                Case 4
                    Return New String() {"Poznámka", "Uwaga", "", "", "", "", "", ""}(ActiveLanguage)
                Case 5
                    Return New String() {"Uložit", "Zapisz", "", "", "", "", "", ""}(ActiveLanguage)
                Case 6
                    Return New String() {"Storno", "Anuluj", "", "", "", "", "", ""}(ActiveLanguage)
                Case 7
                    ' Slot 1 is empty, so with ActiveLanguage at index 1 a control tagged with
                    ' this key shows "<nolabel:1>", assuming ActiveLanguage.ToString gives the
                    ' digit.
                    Return New String() {"Nový", "", "", "", "", "", "", ""}(ActiveLanguage)
                Case 8
                    Return New String() {"Upravit", "", "", "", "", "", "", ""}(ActiveLanguage)
                Case 9
                    Return New String() {"Odstanit", "", "", "", "", "", "", ""}(ActiveLanguage)
                Case 10
                    Return New String() {"Aktualizovat", "", "", "", "", "", "", ""}(ActiveLanguage)
                Case 11
                    ' Trailing spaces inside entries such as this one are kept in the returned
                    ' text, because Trim is used only for the emptiness test and not for the value
                    ' that is returned.
                    Return New String() {"Účetní odpis majetku ", "Księgowy odpis majątku", "", "", "", "", "", ""}(ActiveLanguage)
                Case 12
                    Return New String() {"Datum :", "Data:", "", "", "", "", "", ""}(ActiveLanguage)
                Case 13
                    Return New String() {"Odpisována částka :", "Kwota odpisu:", "", "", "", "", "", ""}(ActiveLanguage)
                Case 14
                    Return New String() {"Poznámka", "Uwaga", "", "", "", "", "", ""}(ActiveLanguage)
                Case 15
                    Return New String() {"Uložit", "Zapisz", "", "", "", "", "", ""}(ActiveLanguage)
                Case 16
                    Return New String() {"Storno", "Anuluj", "", "", "", "", "", ""}(ActiveLanguage)
                Case 17
                    Return New String() {"Nový", "", "", "", "", "", "", ""}(ActiveLanguage)
                Case 18
                    Return New String() {"Odstanit", "", "", "", "", "", "", ""}(ActiveLanguage)
                Case 19
                    Return New String() {"Upravit", "", "", "", "", "", "", ""}(ActiveLanguage)
                Case 20
                    Return New String() {"Aktualizovat", "", "", "", "", "", "", ""}(ActiveLanguage)
                Case 21
                    ' Entries of very different lengths share one label slot, so a long text in
                    ' one language may be clipped by the trimming that TranslateContainer applies
                    ' to labels and buttons.
                    Return New String() {"Přidělení majetku do užívání", "Przydział środkow trwałych do użytkowania", "", "", "", "", "", ""}(ActiveLanguage)
                Case 22
                    Return New String() {"Přiděleno komu :", "Przydzielono (komu)", "", "", "", "", "", ""}(ActiveLanguage)
                Case 23
                    Return New String() {"Přiděleno od :", "Przydzielono od:", "", "", "", "", "", ""}(ActiveLanguage)
                Case 24
                    Return New String() {"Přiděleno do :", "Przydzielono do:", "", "", "", "", "", ""}(ActiveLanguage)
                Case 25
                    Return New String() {"Vráceno :", "Zwrócono:", "", "", "", "", "", ""}(ActiveLanguage)
                Case 26
                    Return New String() {"Poznámka :", "Uwaga:", "", "", "", "", "", ""}(ActiveLanguage)
                Case 27
                    Return New String() {"Uložit", "Zapisz", "", "", "", "", "", ""}(ActiveLanguage)
                Case 28
                    Return New String() {"Zavřít", "Zamknij", "", "", "", "", "", ""}(ActiveLanguage)
                Case 29
                    Return New String() {"Otevřít", "", "", "", "", "", "", ""}(ActiveLanguage)
                Case 30
                    Return New String() {"Export", "", "", "", "", "", "", ""}(ActiveLanguage)
                Case 31
                    Return New String() {"Nový", "", "", "", "", "", "", ""}(ActiveLanguage)
                Case 32
                    ' Keys in one block are used by different controls on the same screen, so the
                    ' numbering order follows the controls rather than the alphabet or the
                    ' meaning.
                    Return New String() {"Odstranit", "", "", "", "", "", "", ""}(ActiveLanguage)
                Case 33
                    Return New String() {"Příslušenství k majetku ", "Wyposażenie środka trwałego", "", "", "", "", "", ""}(ActiveLanguage)
                Case 34
                    Return New String() {"Příslušenství :", "Wuposażenie", "", "", "", "", "", ""}(ActiveLanguage)
                Case 35
                    Return New String() {"Množství MJ :", "Ilość JM:", "", "", "", "", "", ""}(ActiveLanguage)
                Case 36
                    Return New String() {"Poznámka :", "Uwaga", "", "", "", "", "", ""}(ActiveLanguage)
                Case 37
                    Return New String() {"Uložit", "Zapisz", "", "", "", "", "", ""}(ActiveLanguage)
                Case 38
                    Return New String() {"Zavřít", "Zamknij", "", "", "", "", "", ""}(ActiveLanguage)
                Case 39
                    Return New String() {"Otevřít", "", "", "", "", "", "", ""}(ActiveLanguage)
                Case 40
                    Return New String() {"Export", "", "", "", "", "", "", ""}(ActiveLanguage)
                Case 41
                    Return New String() {"Nový", "", "", "", "", "", "", ""}(ActiveLanguage)
                Case 42
                    Return New String() {"Odstranit", "", "", "", "", "", "", ""}(ActiveLanguage)
                Case 43
                    Return New String() {"Druh pohybu majetku", "Rodzaj ruchu środka trwałego:", "", "", "", "", "", ""}(ActiveLanguage)
                Case 44
                    Return New String() {"Název :", "Nazwa:", "", "", "", "", "", ""}(ActiveLanguage)
                Case 45
                    Return New String() {"Zkratka :", "Skrót:", "", "", "", "", "", ""}(ActiveLanguage)
                Case 46
                    Return New String() {"Uložit", "Zapisz", "", "", "", "", "", ""}(ActiveLanguage)
                Case 47
                    Return New String() {"Storno", "Anuluj", "", "", "", "", "", ""}(ActiveLanguage)
                Case 48
                    Return New String() {"Pohyb na kartě majetku", "", "", "", "", "", "", ""}(ActiveLanguage)
                Case 49
                    Return New String() {"Druh pohybu :", "Rodzaj ruchu:", "", "", "", "", "", ""}(ActiveLanguage)
                Case 50
                    Return New String() {"Datum :", "Data:", "", "", "", "", "", ""}(ActiveLanguage)
                Case 51
                    Return New String() {"Na základě dokladu :", "Na podstawie dokumentu:", "", "", "", "", "", ""}(ActiveLanguage)
                Case 52
                    Return New String() {"Částka :", "Kwota:", "", "", "", "", "", ""}(ActiveLanguage)
                Case 53
                    Return New String() {"Poznámka :", "Uwaga:", "", "", "", "", "", ""}(ActiveLanguage)
                Case 54
                    Return New String() {"Uložit", "Zapisz", "", "", "", "", "", ""}(ActiveLanguage)
                Case 55
                    Return New String() {"Zavřít", "Zamknij", "", "", "", "", "", ""}(ActiveLanguage)
                Case 56
                    Return New String() {"FrmSeznamPohybuMajetku", "FrmZestawienieRuchuŚrodkatrwałego", "", "", "", "", "", ""}(ActiveLanguage)
                Case 57
                    Return New String() {"Otevřít", "", "", "", "", "", "", ""}(ActiveLanguage)
                Case 58
                    Return New String() {"Export", "", "", "", "", "", "", ""}(ActiveLanguage)
                Case 59
                    Return New String() {"Nový", "", "", "", "", "", "", ""}(ActiveLanguage)
                Case 60
                    Return New String() {"Odstranit", "", "", "", "", "", "", ""}(ActiveLanguage)
                Case 61
                    Return New String() {"Aktualizovat", "", "", "", "", "", "", ""}(ActiveLanguage)
                Case 62
                    Return New String() {"Nový", "", "", "", "", "", "", ""}(ActiveLanguage)
                Case 63
                    Return New String() {"Upravit", "", "", "", "", "", "", ""}(ActiveLanguage)
                Case 64
                    Return New String() {"Odstanit", "", "", "", "", "", "", ""}(ActiveLanguage)
                Case 65
                    Return New String() {"Aktualizovat", "", "", "", "", "", "", ""}(ActiveLanguage)
                Case 66
                    Return New String() {"OK", "", "", "", "", "", "", ""}(ActiveLanguage)
                Case 67
                    ' The same set of command words (open, export, new, remove) appears again in
                    ' several blocks under different keys, one block per set of controls that
                    ' carries its own tags.
                    Return New String() {"Hmotný majetek", "Materialne środki trwałe", "", "", "", "", "", ""}(ActiveLanguage)
                Case 68
                    Return New String() {"Základní nastavení karty", "Podstawowe ustawienia karty", "", "", "", "", "", ""}(ActiveLanguage)
                Case 69
                    Return New String() {"Typ majetku :", "Typ środka trwałego:", "", "", "", "", "", ""}(ActiveLanguage)
                Case 70
                    Return New String() {"Druh majetku :", "Rodzaj środka trwałego:", "", "", "", "", "", ""}(ActiveLanguage)
                Case 71
                    Return New String() {"Povaha majetku :", "Ważność środka trwałego:", "", "", "", "", "", ""}(ActiveLanguage)
                Case 72
                    ' Message texts are looked up through the same table as control captions, so
                    ' the empty-slot rule also applies here: a missing slot 1 yields the marker
                    ' inside a message.
                    Return New String() {"Inventární číslo :", "Numer inwentarzowy:", "", "", "", "", "", ""}(ActiveLanguage)
                Case 73
                    Return New String() {"Jiné číslo :", "Inny numer:", "", "", "", "", "", ""}(ActiveLanguage)
                Case 74
                    Return New String() {"Název :", "Nazwa:", "", "", "", "", "", ""}(ActiveLanguage)
                Case 75
                    Return New String() {"Výrobní číslo :", "Numer seryjny:", "", "", "", "", "", ""}(ActiveLanguage)
                Case 76
                    Return New String() {"Středisko :", "Lokalizacja:", "", "", "", "", "", ""}(ActiveLanguage)
                Case 77
                    Return New String() {"Umístění :", "Umieszczenie:", "", "", "", "", "", ""}(ActiveLanguage)
                Case 78
                    Return New String() {"Kategorie :", "Kategoria", "", "", "", "", "", ""}(ActiveLanguage)
                Case 79
                    Return New String() {"Názvosloví :", "Nazewnictwo:", "", "", "", "", "", ""}(ActiveLanguage)
                Case 80
                    Return New String() {"Účet majetku :", "Konto środka trwałego:", "", "", "", "", "", ""}(ActiveLanguage)
                Case 81
                    Return New String() {"Odpisová skupina :", "Grupa amortyzacji", "", "", "", "", "", ""}(ActiveLanguage)
                Case 82
                    Return New String() {"Účet oprávek :", "Konto remontowe:", "", "", "", "", "", ""}(ActiveLanguage)
                Case 83
                    Return New String() {"Zrychlené odpisování", "Przyspieszenie amortyzacji", "", "", "", "", "", ""}(ActiveLanguage)
                Case 84
                    Return New String() {"Počet měsíců odepisování :", "Ilość miesięcy amortyzacji", "", "", "", "", "", ""}(ActiveLanguage)
                Case 85
                    Return New String() {"Účet odpisů :", "Konto amortyzacji:", "", "", "", "", "", ""}(ActiveLanguage)
                Case 86
                    Return New String() {"Rozvnoměrné odpisování", "Równomierna amortyzacja", "", "", "", "", "", ""}(ActiveLanguage)
                Case 87
                    Return New String() {"Měsíční odpisy :", "Miesięczna amortyzacja", "", "", "", "", "", ""}(ActiveLanguage)
                Case 88
                    Return New String() {"Navrhnout daňové odpisy", "Proponuj amortyzację fiskalną", "", "", "", "", "", ""}(ActiveLanguage)
                Case 89
                    Return New String() {"Pořizovací cena :", "Cena nabycia:", "", "", "", "", "", ""}(ActiveLanguage)
                Case 90
                    Return New String() {"Vstupní cena :", "Cena początkowa:", "", "", "", "", "", ""}(ActiveLanguage)
                Case 91
                    Return New String() {"Zůstatková cena :", "Pozostała wartość:", "", "", "", "", "", ""}(ActiveLanguage)
                ' Keys such as 206 and 207 hold two halves of one phrase. Each half is looked up
                ' on its own, so the wording of both halves has to be kept in step by hand for
                ' each language.
                Case 92
                    Return New String() {"Datum pořízení :", "Data nabycia:", "", "", "", "", "", ""}(ActiveLanguage)
                Case 93
                    Return New String() {"Používá se od :", "Używany od:", "", "", "", "", "", ""}(ActiveLanguage)
                Case 94
                    Return New String() {"Datum vyřazení :", "Data likwidacji:", "", "", "", "", "", ""}(ActiveLanguage)
                Case 95
                    Return New String() {"Tisk štítku", "Druk naklejki", "", "", "", "", "", ""}(ActiveLanguage)
                Case 96
                    Return New String() {"Uložit", "Zapisz", "", "", "", "", "", ""}(ActiveLanguage)
                Case 97
                    Return New String() {"Storno", "Anuluj", "", "", "", "", "", ""}(ActiveLanguage)
                Case 98
                    Return New String() {"Základní informace", "", "", "", "", "", "", ""}(ActiveLanguage)
                Case 99
                    Return New String() {"Účetní a daňové odpisy", "", "", "", "", "", "", ""}(ActiveLanguage)
                Case 100
                    Return New String() {"Příslušenství", "Wuposażenie", "", "", "", "", "", ""}(ActiveLanguage)
                Case 101
                    Return New String() {"Přidělení k užívání", "", "", "", "", "", "", ""}(ActiveLanguage)
                Case 102
                    Return New String() {"Dokumenty", "", "", "", "", "", "", ""}(ActiveLanguage)
                Case 103
                    Return New String() {"Pořízení majetku", "Nabycie środka trwałego", "", "", "", "", "", ""}(ActiveLanguage)
                Case 104
                    Return New String() {"Dodavatel", "", "", "", "", "", "", ""}(ActiveLanguage)
                Case 105
                    Return New String() {"Výrobce", "", "", "", "", "", "", ""}(ActiveLanguage)
                Case 106
                    Return New String() {"Poznámky", "", "", "", "", "", "", ""}(ActiveLanguage)
                Case 107
                    Return New String() {"Účetní odpisy", "", "", "", "", "", "", ""}(ActiveLanguage)
                Case 108
                    Return New String() {"Daňové odpisy", "", "", "", "", "", "", ""}(ActiveLanguage)
                Case 109
                    Return New String() {"Člen likvidační komise", "Członek komisji likwidacyjnej", "", "", "", "", "", ""}(ActiveLanguage)
                Case 110
                    Return New String() {"Jméno člena komise :", "Nazwisko członka komisji", "", "", "", "", "", ""}(ActiveLanguage)
                ' This is the highest key. Any number above it falls through to Case Else.
                Case 111
                    Return New String() {"Uložit", "Zapisz", "", "", "", "", "", ""}(ActiveLanguage)
                Case 112
                    Return New String() {"Zavřít", "Zamknij", "", "", "", "", "", ""}(ActiveLanguage)
                Case 113
                    Return New String() {"Otevřít", "", "", "", "", "", "", ""}(ActiveLanguage)
                Case 114
                    Return New String() {"Export", "", "", "", "", "", "", ""}(ActiveLanguage)
                Case 115
                    Return New String() {"Nová", "", "", "", "", "", "", ""}(ActiveLanguage)
                Case 116
                    Return New String() {"Odstranit", "", "", "", "", "", "", ""}(ActiveLanguage)
                Case 117
                    Return New String() {"Zadejte důvod vyřazení ke kartě majetku :", "Wpisz powód likwidacji karty środka trwałego", "", "", "", "", "", ""}(ActiveLanguage)
                Case 118
                    Return New String() {"Poznámka :", "Uwaga", "", "", "", "", "", ""}(ActiveLanguage)
                Case 119
                    Return New String() {"Uložit", "Zapisz", "", "", "", "", "", ""}(ActiveLanguage)
                Case 120
                    Return New String() {"Storno", "Anuluj", "", "", "", "", "", ""}(ActiveLanguage)
                Case 121
                    Return New String() {"Položky likvidačního protokolu", "Pozycje protokołu likwidacyjnego", "", "", "", "", "", ""}(ActiveLanguage)
                Case 122
                    Return New String() {"Vybrat", "Wybierz", "", "", "", "", "", ""}(ActiveLanguage)
                Case 123
                    Return New String() {"Zavřít", "Zamknij", "", "", "", "", "", ""}(ActiveLanguage)
                Case 124
                    Return New String() {"Export", "", "", "", "", "", "", ""}(ActiveLanguage)
                Case 125
                    Return New String() {"Nová", "", "", "", "", "", "", ""}(ActiveLanguage)
                Case 126
                    Return New String() {"Odstranit", "", "", "", "", "", "", ""}(ActiveLanguage)
                Case 127
                    Return New String() {"Karta", "", "", "", "", "", "", ""}(ActiveLanguage)
                Case 128
                    Return New String() {"Editovat důvod vyřazení", "", "", "", "", "", "", ""}(ActiveLanguage)
                Case 129
                    Return New String() {"Aktualizovat", "", "", "", "", "", "", ""}(ActiveLanguage)
                Case 130
                    Return New String() {"Tisk", "Druk", "", "", "", "", "", ""}(ActiveLanguage)
                Case 131
                    Return New String() {"Tiskopis :", "Wydruk:", "", "", "", "", "", ""}(ActiveLanguage)
                Case 132
                    Return New String() {"Tiskárna :", "Drukarka:", "", "", "", "", "", ""}(ActiveLanguage)
                Case 133
                    Return New String() {"Nastavení", "Ustawienia", "", "", "", "", "", ""}(ActiveLanguage)
                Case 134
                    Return New String() {"Kopie :", "Kopie", "", "", "", "", "", ""}(ActiveLanguage)
                Case 135
                    Return New String() {"Netisknout doklad", "Niedrukuj dokumentu", "", "", "", "", "", ""}(ActiveLanguage)
                Case 136
                    Return New String() {"Tisk", "Druk", "", "", "", "", "", ""}(ActiveLanguage)
                Case 137
                    Return New String() {"Náhled", "Podgląd", "", "", "", "", "", ""}(ActiveLanguage)
                Case 138
                    Return New String() {"Zavřít", "Zamknij", "", "", "", "", "", ""}(ActiveLanguage)
                Case 139
                    Return New String() {"Kvalita :", "Jakość", "", "", "", "", "", ""}(ActiveLanguage)
                Case 140
                    Return New String() {"Zdroj papíru :", "Źródło papieru", "", "", "", "", "", ""}(ActiveLanguage)
                Case 141
                    Return New String() {"Možnosti", "Możliwości", "", "", "", "", "", ""}(ActiveLanguage)
                Case 142
                    Return New String() {"Nastavení", "Ustawienia", "", "", "", "", "", ""}(ActiveLanguage)
                Case 143
                    Return New String() {"Seznam likvidačních protokolů", "Zestawienie protokołów likwidacyjnych", "", "", "", "", "", ""}(ActiveLanguage)
                Case 144
                    Return New String() {"Likvidační protokol", "Protokół likwidacyjny", "", "", "", "", "", ""}(ActiveLanguage)
                Case 145
                    Return New String() {"Datum likvidace :", "Data likwidacji", "", "", "", "", "", ""}(ActiveLanguage)
                Case 146
                    Return New String() {"Protokol vypracoval :", "Protokół przygotował", "", "", "", "", "", ""}(ActiveLanguage)
                Case 147
                    Return New String() {"Číslo protokolu :", "Numer protokołu :", "", "", "", "", "", ""}(ActiveLanguage)
                Case 148
                    Return New String() {"Tisk", "Druk", "", "", "", "", "", ""}(ActiveLanguage)
                Case 149
                    Return New String() {"Uložit", "Zapisz", "", "", "", "", "", ""}(ActiveLanguage)
                Case 150
                    Return New String() {"Zavřít", "Zamknij", "", "", "", "", "", ""}(ActiveLanguage)
                Case 151
                    Return New String() {"Likvidovaný majetek", "Likwidowane środki trwałe", "", "", "", "", "", ""}(ActiveLanguage)
                Case 152
                    Return New String() {"Likvidační komise", "Komisja likwidacyjna", "", "", "", "", "", ""}(ActiveLanguage)
                Case 153
                    Return New String() {"Poznámka", "Uwaga", "", "", "", "", "", ""}(ActiveLanguage)
                Case 154
                    Return New String() {"Otevřít", "", "", "", "", "", "", ""}(ActiveLanguage)
                Case 155
                    Return New String() {"Export", "", "", "", "", "", "", ""}(ActiveLanguage)
                Case 156
                    Return New String() {"Nový", "", "", "", "", "", "", ""}(ActiveLanguage)
                Case 157
                    Return New String() {"Odstranit", "", "", "", "", "", "", ""}(ActiveLanguage)
                Case 158
                    Return New String() {"Evidence majetku", "Ewidencja środków trwwałych", "", "", "", "", "", ""}(ActiveLanguage)
                Case 159
                    Return New String() {"Evidence majetku", "Ewidencja środków trwwałych", "", "", "", "", "", ""}(ActiveLanguage)
                Case 160
                    Return New String() {"Seznam karet majetku.", "", "", "", "", "", "", ""}(ActiveLanguage)
                Case 161
                    Return New String() {"Otevřít", "", "", "", "", "", "", ""}(ActiveLanguage)
                Case 162
                    Return New String() {"Export", "", "", "", "", "", "", ""}(ActiveLanguage)
                Case 163
                    Return New String() {"Nový", "", "", "", "", "", "", ""}(ActiveLanguage)
                Case 164
                    Return New String() {"Odstranit", "", "", "", "", "", "", ""}(ActiveLanguage)
                Case 165
                    Return New String() {"Aktualizovat seznam", "", "", "", "", "", "", ""}(ActiveLanguage)
                Case 166
                    Return New String() {"Záznam neexistuje", "Rejestr nieistnieje", "", "", "", "", "", ""}(ActiveLanguage)
                Case 167
                    Return New String() {"Stávájící daňové odpisy budou odstraněny a nahrazeny nově navrženými. Chtete pokračovat ?", "Istniejące odpisy podatkowe zostaną usunięte i zastąpione nowo zaproponowanymi. Kontynuować?", "", "", "", "", "", ""}(ActiveLanguage)
                Case 168
                    Return New String() {"Nemáte vybránu odpisovou skupinu!", "Grupa amortyzacji nie jest wybrana!", "", "", "", "", "", ""}(ActiveLanguage)
                Case 169
                    Return New String() {"Opravdu si přejete odstranit vybrané záznamy?", "Usunąć wybrane rejestry?", "", "", "", "", "", ""}(ActiveLanguage)
                Case 170
                    Return New String() {"Opravdu si přejete odstranit vybrané záznamy?", "Usunąć wybrane rejestry?", "", "", "", "", "", ""}(ActiveLanguage)
                Case 171
                    Return New String() {"Osoba je povinný údaj.", "Osoba musi być wpisana.", "", "", "", "", "", ""}(ActiveLanguage)
                Case 172
                    Return New String() {"Datum přidělení je povinný údaj.", "Data przydzielenia jest wymagana", "", "", "", "", "", ""}(ActiveLanguage)
                Case 173
                    Return New String() {"Název je povinný údaj.", "Nazwa jest wymagana", "", "", "", "", "", ""}(ActiveLanguage)
                Case 174
                    Return New String() {"Datum pohybu je povinný údaj.", "Data rotacji jest wymagana", "", "", "", "", "", ""}(ActiveLanguage)
                Case 175
                    Return New String() {"Opravdu si přejete odstranit vybrané záznamy?", "Usunąć wybrane rejestry?", "", "", "", "", "", ""}(ActiveLanguage)
                Case 176
                    Return New String() {"Osoba je povinný údaj.", "Osoba jest wymagana.", "", "", "", "", "", ""}(ActiveLanguage)
                Case 177
                    Return New String() {"Uzamčeno pro editaci.", "Zamknięte przed edycją", "", "", "", "", "", ""}(ActiveLanguage)
                Case 178
                    Return New String() {"Opravdu odstranit vybraný majetek z likvidačního protokolu?", "Usunąć wybrany majątek z protokołu likwidacyjnego?", "", "", "", "", "", ""}(ActiveLanguage)
                Case 179
                    Return New String() {"Hotovo", "Gotowe", "", "", "", "", "", ""}(ActiveLanguage)
                Case 180
                    Return New String() {"Datum", "Data", "", "", "", "", "", ""}(ActiveLanguage)
                Case 181
                    Return New String() {"Částka", "Kwota", "", "", "", "", "", ""}(ActiveLanguage)
                Case 182
                    Return New String() {"Uživatel", "Użytkownik", "", "", "", "", "", ""}(ActiveLanguage)
                Case 183
                    Return New String() {"Poznámka", "Uwaga", "", "", "", "", "", ""}(ActiveLanguage)
                Case 184
                    Return New String() {"Datum", "Data", "", "", "", "", "", ""}(ActiveLanguage)
                Case 185
                    Return New String() {"Částka", "Kwota", "", "", "", "", "", ""}(ActiveLanguage)
                Case 186
                    Return New String() {"Uživatel", "Użytkownik", "", "", "", "", "", ""}(ActiveLanguage)
                Case 187
                    Return New String() {"Poznámka", "Uwaga", "", "", "", "", "", ""}(ActiveLanguage)
                Case 188
                    Return New String() {"Osoba", "Osoba", "", "", "", "", "", ""}(ActiveLanguage)
                Case 189
                    Return New String() {"Datum od", "Data od", "", "", "", "", "", ""}(ActiveLanguage)
                Case 190
                    Return New String() {"Datum do", "Data do", "", "", "", "", "", ""}(ActiveLanguage)
                Case 191
                    Return New String() {"Vráceno", "Zwrócono", "", "", "", "", "", ""}(ActiveLanguage)
                Case 192
                    Return New String() {"Vrácení", "Zwrót", "", "", "", "", "", ""}(ActiveLanguage)
                Case 193
                    Return New String() {"Název", "Nazwa", "", "", "", "", "", ""}(ActiveLanguage)
                Case 194
                    Return New String() {"Množství", "Ilość", "", "", "", "", "", ""}(ActiveLanguage)
                Case 195
                    Return New String() {"Poznámka", "Uwaga", "", "", "", "", "", ""}(ActiveLanguage)
                Case 196
                    Return New String() {"MJ", "JM", "", "", "", "", "", ""}(ActiveLanguage)
                Case 197
                    Return New String() {"Druh pohybu", "Rodzaj ruchu", "", "", "", "", "", ""}(ActiveLanguage)
                Case 198
                    Return New String() {"Datum", "Data", "", "", "", "", "", ""}(ActiveLanguage)
                Case 199
                    Return New String() {"Částka", "Kwota", "", "", "", "", "", ""}(ActiveLanguage)
                Case 200
                    Return New String() {"Číslo dokladu", "Numer dokumentu", "", "", "", "", "", ""}(ActiveLanguage)
                Case 201
                    Return New String() {"Pohyb navedl :", "Ruch wpisał:", "", "", "", "", "", ""}(ActiveLanguage)
                Case 202
                    Return New String() {"Druh dokladu :", "Rodzaj dokumentu:", "", "", "", "", "", ""}(ActiveLanguage)
                Case 203
                    Return New String() {"Název pohybu ", "Nazwa ruchu", "", "", "", "", "", ""}(ActiveLanguage)
                Case 204
                    Return New String() {"Zkratka", "Skrót", "", "", "", "", "", ""}(ActiveLanguage)
                Case 205
                    Return New String() {"Osoba", "Osoba", "", "", "", "", "", ""}(ActiveLanguage)
                Case 206
                    Return New String() {"Inventární", "Numer", "", "", "", "", "", ""}(ActiveLanguage)
                Case 207
                    Return New String() {"číslo", "inwentarzowy", "", "", "", "", "", ""}(ActiveLanguage)
                Case 208
                    Return New String() {"Popis", "Opis", "", "", "", "", "", ""}(ActiveLanguage)
                Case 209
                    Return New String() {"majetku", "środka trwałego", "", "", "", "", "", ""}(ActiveLanguage)
                Case 210
                    Return New String() {"Datum", "Data", "", "", "", "", "", ""}(ActiveLanguage)
                Case 211
                    Return New String() {"pořízení", "nabycia", "", "", "", "", "", ""}(ActiveLanguage)
                Case 212
                    Return New String() {"Výrobní", "Numer", "", "", "", "", "", ""}(ActiveLanguage)
                Case 213
                    Return New String() {"číslo", "seryjny", "", "", "", "", "", ""}(ActiveLanguage)
                Case 214
                    Return New String() {"Důvod vyřazení", "Powód usuniecia", "", "", "", "", "", ""}(ActiveLanguage)
                Case 215
                    Return New String() {"Číslo protokolu", "Numer protokołu", "", "", "", "", "", "", ""}(ActiveLanguage)
                Case 216
                    Return New String() {"Datum likvidace", "Data likwidacji", "", "", "", "", "", ""}(ActiveLanguage)
                Case 217
                    Return New String() {"Inventární", "Numer", "", "", "", "", "", ""}(ActiveLanguage)
                Case 218
                    Return New String() {"číslo", "inwentarzowy", "", "", "", "", "", ""}(ActiveLanguage)
                Case 219
                    Return New String() {"Jiné", "Inny", "", "", "", "", "", ""}(ActiveLanguage)
                Case 220
                    Return New String() {"číslo", "numer", "", "", "", "", "", ""}(ActiveLanguage)
                Case 221
                    Return New String() {"Fyzické", "Faktyczne", "", "", "", "", "", ""}(ActiveLanguage)
                Case 222
                    Return New String() {"umístění", "umiejscowienie", "", "", "", "", "", ""}(ActiveLanguage)
                Case 223
                    Return New String() {"Kategorie", "Kategoria", "", "", "", "", "", ""}(ActiveLanguage)
                Case 224
                    Return New String() {"majetku", "środka trwałego", "", "", "", "", "", ""}(ActiveLanguage)
                Case 225
                    Return New String() {"Druh", "Rodzaj", "", "", "", "", "", ""}(ActiveLanguage)
                Case 226
                    Return New String() {"majetku", "środka trwałego", "", "", "", "", "", ""}(ActiveLanguage)
                Case 227
                    Return New String() {"Typ", "Typ", "", "", "", "", "", ""}(ActiveLanguage)
                Case 228
                    Return New String() {"majetku", "środka trwalego", "", "", "", "", "", ""}(ActiveLanguage)
                Case 229
                    Return New String() {"Středisko", "Lokalizacja", "", "", "", "", "", ""}(ActiveLanguage)
                Case 230
                    Return New String() {"Popis", "Opis", "", "", "", "", "", ""}(ActiveLanguage)
                Case 231
                    Return New String() {"Povaha", "Ważność", "", "", "", "", "", ""}(ActiveLanguage)
                Case 232
                    Return New String() {"majetku", "środka trwałego", "", "", "", "", "", ""}(ActiveLanguage)
                Case 233
                    Return New String() {"Datum", "Data", "", "", "", "", "", ""}(ActiveLanguage)
                Case 234
                    Return New String() {"pořízení", "nabycia", "", "", "", "", "", ""}(ActiveLanguage)
                Case 235
                    Return New String() {"Poznámka", "Uwaga", "", "", "", "", "", ""}(ActiveLanguage)
                Case 236
                    Return New String() {"Pořizovací", "Cena", "", "", "", "", "", ""}(ActiveLanguage)
                Case 237
                    Return New String() {"cena", "nabycia", "", "", "", "", "", ""}(ActiveLanguage)
                Case 238
                    Return New String() {"Zůstatková", "Wartość", "", "", "", "", "", ""}(ActiveLanguage)
                Case 239
                    Return New String() {"cena", "aktualna", "", "", "", "", "", ""}(ActiveLanguage)
                Case 240
                    Return New String() {"Vstupní", "Wartość", "", "", "", "", "", ""}(ActiveLanguage)
                Case 241
                    Return New String() {"cena", "początkowa", "", "", "", "", "", ""}(ActiveLanguage)
                Case 242
                    Return New String() {"Doklad", "Dokument", "", "", "", "", "", ""}(ActiveLanguage)
                Case 243
                    Return New String() {"Druh", "Rodzaj", "", "", "", "", "", ""}(ActiveLanguage)
                Case 244
                    Return New String() {"dokladu", "dokumentu", "", "", "", "", "", ""}(ActiveLanguage)
                ' Unknown keys, including 0 from a tag that failed to parse, return an empty
                ' string. LocalizedString turns that into the marker, so a bad tag shows up
                ' visibly on screen instead of leaving the text blank.
                Case Else
                    Return ("")
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Walks a control tree depth-first and replaces the Text of each control whose Tag contains
    ''' "&lt;LS:" with the looked-up string. The container itself is not translated, only its
    ''' descendants.
    ''' </summary>
    Public Shared Sub TranslateContainer(ByVal container As System.Windows.Forms.Control)
        ' Only the Controls collection is walked. Tools inside an IToolbar and tabs inside an
        ' ITabControl are reached only when the caller passes them to the other overloads.
        For Each ctrl As System.Windows.Forms.Control In container.Controls
            ' The trimming mode is set on every ILabel and IStandardButton found, whether or not
            ' it carries a key, so it also changes controls that keep their designer text.
            If TypeOf ctrl Is ILabel Then CType(ctrl, ILabel).Appearance.TextTrimming = CType(9, Infragistics.Win.TextTrimming)
            ' This is the same trimming setting as for labels, applied through the button's
            ' Appearance before any text is assigned.
            If TypeOf ctrl Is IStandardButton Then CType(ctrl, IStandardButton).Appearance.TextTrimming = CType(9, Infragistics.Win.TextTrimming)
            ' Tag is an Object, so Contains and the String parameter of LocalizedStringByKey
            ' depend on late binding to a string value. AndAlso skips the Contains call when Tag
            ' is Nothing. The key may sit anywhere inside the tag, because only the presence of
            ' "<LS:" is tested.
            If Not ctrl.Tag Is Nothing AndAlso ctrl.Tag.Contains("<LS:") Then
                ' This overwrites the whole Text, including any designer text. For an unknown key
                ' it becomes the "<nolabel:...>" marker rather than staying as it was.
                ctrl.Text = Translator.LocalizedStringByKey(ctrl.Tag)
            End If

            ' The recursion covers children of any control that has them, including controls that
            ' were just translated. The argument is typed as Control, so the recursive call always
            ' binds to this overload.
            If ctrl.Controls.Count > 0 Then
                Translator.TranslateContainer(ctrl)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Gives captions to the tools of a toolbar, reading each key from the tool's SharedProps.Tag.
    ''' It does not descend into controls.
    ''' </summary>
    Public Shared Sub TranslateContainer(ByVal toolbar As IToolbar)
        ' Only the tools in this collection are visited. Any further nesting depends on what the
        ' Tools collection of IToolbar contains.
        For Each tool As Infragistics.Win.UltraWinToolbars.ToolBase In toolbar.Tools
            ' The same rule applies as for controls: a Tag that is Nothing is skipped, and any tag
            ' containing "<LS:" is treated as a key through late binding.
            If Not tool.SharedProps.Tag Is Nothing AndAlso tool.SharedProps.Tag.Contains("<LS:") Then
                ' The caption is written through SharedProps, which Infragistics shares across all
                ' instances of the same tool, so each placement of the tool shows the new text.
                tool.SharedProps.Caption = Translator.LocalizedStringByKey(tool.SharedProps.Tag)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Gives captions to the tabs of a tab control from each tab's Tag. Controls placed on the tab
    ''' pages are not visited here and need the Control overload.
    ''' </summary>
    Public Shared Sub TranslateContainer(ByVal ultratab As ITabControl)
        ' Tabs are read from the Tabs collection, so each tab defined on the control is checked
        ' once per call.
        For Each tab As Infragistics.Win.UltraWinTabControl.UltraTab In ultratab.Tabs
            ' A tab without a Tag, or with a Tag that lacks "<LS:", keeps its existing text.
            If Not tab.Tag Is Nothing AndAlso tab.Tag.Contains("<LS:") Then
                ' The tab header text is replaced with the lookup result, which is the marker when
                ' the key is unknown or the active language slot is empty.
                tab.Text = Translator.LocalizedStringByKey(tab.Tag)
            End If
        Next
    End Sub

End Class
