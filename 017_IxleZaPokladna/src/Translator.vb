''' <summary>
''' All members are Shared and read Ixleza.Controls.TSaver.ActiveLanguage on each call, so every
''' lookup reflects the language active at that moment. No result is kept between calls.
''' </summary>
Public Class Translator
    ''' <summary>
    ''' Turns a tag-style key such as "&lt;LS:12#&gt;" into display text. It strips the markers,
    ''' parses what is left into a number and hands that number to LocalizedString. Both
    ''' TranslateContainer overloads call it only for tags that contain "&lt;LS:", but the property
    ''' itself checks nothing. Any string is accepted, and one that yields no usable number resolves
    ''' to key 0.
    ''' </summary>
    Public Shared ReadOnly Property LocalizedStringByKey(ByVal IDString As String) As String
        Get
            ' Replace removes every "<LS:" and "#>" wherever they occur. Val then reads the
            ' leading numeric text, skipping spaces, and returns a Double that becomes an Integer
            ' on assignment. Example: "<LS:105#>" becomes "105", so Val gives 105 and number is
            ' 105. An empty remainder, or one that starts with a letter, gives 0, and key 0 falls
            ' to Case Else. A value beyond the Integer range raises OverflowException at this
            ' assignment.
            Dim number As Integer = Val(Replace(Replace(IDString, "<LS:", ""), "#>", ""))
            ' IIf is an ordinary function, so the condition and both branches are all evaluated on
            ' every call. LocalizedString therefore runs twice, and ActiveLanguage.ToString is
            ' built even when the text is found. Appending "" turns a Nothing into an empty string
            ' before Trim. Because LocalizedString already swaps blank text for the same marker, a
            ' missing entry reaches the caller as "<nolabel:n>". Here n is the active language
            ' value, not the key. IIf returns Object, which is converted back to String on return.
            Return IIf(Trim(LocalizedString(number) & "").Length > 0, LocalizedString(number), "<nolabel:" & Ixleza.Controls.TSaver.ActiveLanguage.ToString & ">")
        End Get
    End Property

    ''' <summary>
    ''' Wraps LocalizedString2 with the blank check repeated one level up, so a caller never gets an
    ''' empty or whitespace-only string. The marker carries the language value, so it shows that a
    ''' key has no text in that one language rather than that the key is unknown.
    ''' </summary>
    Public Shared ReadOnly Property LocalizedString(ByVal IDString As Integer) As String
        Get
            ' Through IIf, LocalizedString2 is evaluated twice per call, and each evaluation
            ' builds a fresh eight-element array and reads ActiveLanguage again. Trim makes an
            ' entry of only spaces count as missing. Example: with language 3 active, slot 3 of
            ' key 1 is empty, the length test gives 0, and the result is "<nolabel:3>".
            Return IIf(Trim(LocalizedString2(IDString) & "").Length > 0, LocalizedString2(IDString), "<nolabel:" & Ixleza.Controls.TSaver.ActiveLanguage.ToString & ">")
        End Get
    End Property

    ''' <summary>
    ''' Holds the raw table. Each key from 1 to 300 maps to an array literal of eight strings, and
    ''' ActiveLanguage is the zero-based index into it. That index must lie between 0 and 7, or
    ''' every numbered Case raises IndexOutOfRangeException. Keys outside 1 to 300 return an empty
    ''' string without reading ActiveLanguage. Empty results are returned as they are; only the
    ''' wrapping properties turn them into the marker.
    ''' </summary>
    Public Shared ReadOnly Property LocalizedString2(ByVal IDString As Integer) As String
        Get
            ' Cases match exact integer values, and each key owns its own array. Keys with
            ' identical text, such as 8 and 15 or 13 and 16, can therefore be edited separately
            ' without affecting each other. To support a new language, its text must go into the
            ' same slot of every array. Any key left out shows the marker in that language.
            Select Case IDString
                ' In each entry that has text, slot 0 holds the Czech string and slot 1 the Polish
                ' string. Slots 2 to 7 are empty strings in every entry, so with ActiveLanguage 2
                ' to 7 every lookup through LocalizedString ends in the no-label marker.
                Case 1 : Return New String() {"Kontrola pokladní knihy", "Kontrola rejestru kasowego", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' The colon is stored inside the text itself, and its spacing differs between
                ' slots: " :" in Czech, ":" in Polish. A form that places these labels side by
                ' side sees slightly different widths per language.
                Case 2 : Return New String() {"Datum kontroly :", "Data kotroli:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 3 : Return New String() {"Kontrolní stav pokladny :", "Suma kontrolna:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 4 : Return New String() {"Fyzický stav pokladny :", "Faktyczny stan kasy:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 5 : Return New String() {"Rozdíl stavu pokladny :", "Różnica stwierdzona:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 6 : Return New String() {"Výsledek kontroly :", "Wynik kontroli:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 7 : Return New String() {"Poznámka", "Uwaga", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 8 : Return New String() {"Podepsat", "Podpisać", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 9 : Return New String() {"Podepsáno uživatelem :", "Podpisano przez użytkownika", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 10 : Return New String() {"Den :", "Dzień:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 11 : Return New String() {"Tisk", "Druk", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 12 : Return New String() {"Uložit", "Zapisz", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 13 : Return New String() {"Storno", "Anuluj", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' Keys 14 to 16 form a separate heading-and-buttons set. Keys 15 and 16 repeat the
                ' texts of 8 and 13 but stay separate numbers, so each form's buttons can be
                ' renamed on their own.
                Case 14 : Return New String() {"Podpis kontroly pokladny", "Podpis kontroli kasy", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 15 : Return New String() {"Podepsat", "Podpisać", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 16 : Return New String() {"Storno", "Anuluj", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' In keys 17 to 21 only some Polish texts have a trailing colon. Translations are
                ' taken exactly as stored, with no punctuation added or removed.
                Case 17 : Return New String() {"Počáteční stav pokladny", "Początkowy stan kasy", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 18 : Return New String() {"Pokladna :", "Kasa", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 19 : Return New String() {"Období :", "Okres", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 20 : Return New String() {"Částka :", "Suma", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 21 : Return New String() {"Zavřít", "Zamknij", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' Keys 22 to 36 repeat the label-and-button pattern of keys 1 to 16 under new
                ' numbers. A change to, say, key 30 affects only controls tagged with 30.
                Case 22 : Return New String() {"Převod z pokladny do jiné pokladny", "Przekaz z kasy do innej kasy", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 23 : Return New String() {"Z pokladny :", "Z kasy:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 24 : Return New String() {"Do pokladny :", "Do kasy:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 25 : Return New String() {"Datum převodu :", "Data przekazu:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 26 : Return New String() {"Částka :", "Suma:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 27 : Return New String() {"Poznámka :", "Uwaga:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 28 : Return New String() {"Podepsáno uživatelem :", "Podpis użytkownika:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 29 : Return New String() {"Den :", "Dzień:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 30 : Return New String() {"Podpis", "Podpis", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 31 : Return New String() {"Tisk", "Druk", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 32 : Return New String() {"Uložit", "Zapisz", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 33 : Return New String() {"Zavřít", "Zamknij", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 34 : Return New String() {"Podpis převodu hotovosti", "Podpis przekazania gotówki", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 35 : Return New String() {"Podepsat", "podpisać", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 36 : Return New String() {"Storno", "Anuluj", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' From key 37 onward, texts are again grouped per screen. Keys 38 and 39 match the
                ' wording of 66 and 67 in Czech but not exactly in Polish, which shows that each
                ' copy is maintained on its own.
                Case 37 : Return New String() {"Příjmový pokladní doklad", "Przyjęcie kasowe - KP", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 38 : Return New String() {"Vazba na kartu partnera", "Powiązanie z kartą partnera", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 39 : Return New String() {"Vazba na kartu zaměstnance", "Powiązniae z kartą pracownika", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 40 : Return New String() {"Naše (interní) číslo výdajového dokladu :", "Nasz (wewnętrzny) numer kasowego dokumentu wydania KW:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 41 : Return New String() {"Datum zavedení výdajového dokladu :", "Data wprowadzenia dokumentu:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 42 : Return New String() {"Výdaj z pokladny zavedl :", "Wypłatę z kasy wprowadził:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 43 : Return New String() {"Přijato :", "Otrzymałem:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 44 : Return New String() {"Poznámka :", "Uwaga:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 45 : Return New String() {"Částka slovy :", "Kwota słownie:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 46 : Return New String() {"Účel :", "Cel:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 47 : Return New String() {"Tisk", "Druk", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 48 : Return New String() {"Uložit & kopie", "Zapisz & kopia", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 49 : Return New String() {"Uložit & nový", "Zapisz & nowy", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 50 : Return New String() {"Uložit", "Zapisz", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 51 : Return New String() {"Zavřít", "Zamknij", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 52 : Return New String() {"Druh", "Rodzaj", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 53 : Return New String() {"Vydal", "Wypłacił", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 54 : Return New String() {"Datum", "Data", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' Keys 55 and 56, like 60 and 61 or 122 and 123, each store one part of a two-part
                ' heading. Each part is fetched by its own key, so a translation must keep the
                ' split and fill both parts.
                Case 55 : Return New String() {"Číslo příjm.", "Numer wpłaty", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 56 : Return New String() {"dokladu", "KP", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 57 : Return New String() {"Částka", "Kwota", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 58 : Return New String() {"Měna", "Waluta", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 59 : Return New String() {"Přijato od/vydáno komu", "Przyjęto od/wypłacono", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 60 : Return New String() {"Účel", "Cel", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 61 : Return New String() {"platby", "płatności", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 62 : Return New String() {"Proúčtováno", "Zaksięgowano", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' "(%)" is the same in both filled slots, yet it still goes through the table. In
                ' languages 2 to 7 it becomes the marker like any other empty slot.
                Case 63 : Return New String() {"(%)", "(%)", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 64 : Return New String() {"Zavřít", "Zamknij", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' Keys 65 to 97 mirror the layout of 37 to 64 with their own numbers. Keys 71 to
                ' 74 and 92 to 93 add supplier document fields, which have no counterpart in the
                ' earlier block.
                Case 65 : Return New String() {"Výdajový pokladní doklad", "Kasowy dowód wypłaty", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 66 : Return New String() {"Vazba na kartu partnera", "Powiązanie z kartą partnera", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 67 : Return New String() {"Vazba na kartu zaměstnance", "Powiązanie z kartą pracownika", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 68 : Return New String() {"Naše (interní) číslo výdajového dokladu :", "Nasz (wewnętrzny) numer dowodu wypłaty KW:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 69 : Return New String() {"Datum zavedení výdajového dokladu :", "Data rejestracji KW:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 70 : Return New String() {"Výdaj z pokladny zavedl :", "Wypłatę z kasy zarejestrował:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 71 : Return New String() {"Číslo daňového dokladu  dodavatele :", "Numer faktury dostawcy:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 72 : Return New String() {"Příjmový doklad dodavatele :", "Potwierdzenie wpłaty (KP) dostawcy", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 73 : Return New String() {"číslo :", "numer:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 74 : Return New String() {"ze dne :", "z dnia:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 75 : Return New String() {"Vydáno :", "Wypłacono:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 76 : Return New String() {"Poznámka :", "Uwaga:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 77 : Return New String() {"Částka slovy :", "Kwota słownie:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 78 : Return New String() {"Účel :", "Cel:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 79 : Return New String() {"Tisk", "Druk", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 80 : Return New String() {"Uložit & kopie", "Zapisz & kopia", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 81 : Return New String() {"Uložit & nový", "Zapisz & nowy", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 82 : Return New String() {"Uložit", "Zapisz", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 83 : Return New String() {"Výdajové pokladní doklady", "Kasowe dowody wypłaty KW", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 84 : Return New String() {"Druh", "Rodzaj", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 85 : Return New String() {"Vydal", "Wypłacił", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 86 : Return New String() {"Datum", "Data", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 87 : Return New String() {"Číslo výdaj.", "Numer KW", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 88 : Return New String() {"dokladu", "dowodu wypłaty", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 89 : Return New String() {"Částka", "Kwota", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 90 : Return New String() {"Měna", "Waluta", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 91 : Return New String() {"Přijato od/vydáno komu", "Przyjęto od/wypłacono", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 92 : Return New String() {"Doklad", "Dokument", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 93 : Return New String() {"dodavatele", "dostawcy", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 94 : Return New String() {"Účel", "Cel", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 95 : Return New String() {"platby", "płatności", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 96 : Return New String() {"Proúčtováno", "Zaksięgowano", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 97 : Return New String() {"(%)", "(%)", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' Keys 98 to 104 are one dialog's title, four choice captions and two buttons. Key
                ' 103 is "OK" in both slots but is stored per language all the same.
                Case 98 : Return New String() {"Nový pohyb v pokladně", "Nowe zdarzenie w kasie", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 99 : Return New String() {"Příjem do pokladny (příjmový doklad)", "Wpłata do kasy (KP)", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 100 : Return New String() {"Výdej z pokladny (výdajový doklad)", "WYpłata z kasy (KW)", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 101 : Return New String() {"Převod do jiné pokladny", "Przekaz do innej kasy", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 102 : Return New String() {"Kontrola stavu pokladny", "Kontrola stanu kasy", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 103 : Return New String() {"OK", "OK", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 104 : Return New String() {"Storno", "Anuluj", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' Key 105 is a single title entry that stands between two groups. Its number fixes
                ' only where it sits in the table, not any order on screen.
                Case 105 : Return New String() {"Kontrola denních sum pro fiskální modul", "Kontrola raportu dobowego dla kasy fiskalnej", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' Keys 106 to 155 pair print-dialog captions with two-part column headings. Keys
                ' 122/123 and 145/146 give the same Polish second part while their Czech second
                ' parts are spelled differently. Editing one pair leaves the other unchanged.
                Case 106 : Return New String() {"Pokladní kniha", "Rejestr kasowy", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 107 : Return New String() {"Tisk", "Druk", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 108 : Return New String() {"Tiskopis :", "Wydruk", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 109 : Return New String() {"Tiskárna :", "Drukarka", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 110 : Return New String() {"Nastavení", "Ustawienia", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 111 : Return New String() {"Kopie :", "Kopia", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 112 : Return New String() {"Další možnosti", "Inne możliwości", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 113 : Return New String() {"Účetní rok :", "Rok księgowy:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 114 : Return New String() {"Účetní měsíc :", "Miesiąc księgowy:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 115 : Return New String() {"Tisk", "Druk", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 116 : Return New String() {"Náhled", "Podgląd", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 117 : Return New String() {"Zavřít", "Zamknij", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 118 : Return New String() {"Kvalita :", "Jakość:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 119 : Return New String() {"Zdroj papíru :", "Źródło papieru:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 120 : Return New String() {"Druh", "Rodzaj", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 121 : Return New String() {"Přijal/vydal", "Przyjął/wypłacił", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 122 : Return New String() {"Datum", "Data", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 123 : Return New String() {"zavadení", "rejestracji", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 124 : Return New String() {"Datum", "Data", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 125 : Return New String() {"vystavení", "wystawienia", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 126 : Return New String() {"Číslo příjm./výdaj.", "Numer KP/KW", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 127 : Return New String() {"dokladu", "dok.", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 128 : Return New String() {"Částka", "Kwota", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 129 : Return New String() {"Zůstatek", "Reszta", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 130 : Return New String() {"Přijato od/vydáno komu", "wpłacił/przyjął", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 131 : Return New String() {"Doklad", "Dokument", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 132 : Return New String() {"dodavatele", "dostawcy", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 133 : Return New String() {"Účel", "Cel", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 134 : Return New String() {"platby", "Płatności", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 135 : Return New String() {"Proúčtováno", "Zaksięgowano", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 136 : Return New String() {"(%)", "(%)", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 137 : Return New String() {"Datum", "Data", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 138 : Return New String() {"(den)", "(dzień)", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 139 : Return New String() {"Datum", "Data", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 140 : Return New String() {"(měsíc)", "(miesiąc)", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 141 : Return New String() {"Částka", "Kwota", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 142 : Return New String() {"(počitatelná)", "(przeliczona)", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 143 : Return New String() {"Pokladna", "Kasa", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 144 : Return New String() {"Druh", "Rodzaj", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 145 : Return New String() {"Datum", "Data", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 146 : Return New String() {"zavedení", "rejestracji", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 147 : Return New String() {"Datum", "Data", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 148 : Return New String() {"vystavení", "wystawienia", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 149 : Return New String() {"Číslo příjm./výdaj.", "Numer KP/KW", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 150 : Return New String() {"dokladu", "dok.", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 151 : Return New String() {"Částka", "Kwota", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 152 : Return New String() {"Přijato od/vydáno komu", "Przyjęto od/ wypłacono", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 153 : Return New String() {"Doklad", "Dokument", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 154 : Return New String() {"dodavatele", "dostawcy", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 155 : Return New String() {"Proúčtování (%)", "Zaksięgowano (%)", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' Keys 156 to 179 are a second and third set of print-dialog captions. Entries 157
                ' to 162 repeat 108 to 119 with small punctuation differences in the Polish slot.
                Case 156 : Return New String() {"Tisk likvidace pokladních dokladů", "Druk zlikwidowanych dokumentów kasowych", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 157 : Return New String() {"Tiskopis :", "Wydruk", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 158 : Return New String() {"Tiskárna :", "Drukarka", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 159 : Return New String() {"Nastavení", "Ustawienia", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 160 : Return New String() {"Kopie :", "Kopia:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 161 : Return New String() {"Kvalita :", "Jakość:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 162 : Return New String() {"Zdroj papíru :", "Źródło papieru:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 163 : Return New String() {"Další možnosti", "Inne możliwości", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 164 : Return New String() {"Datum vystavemí od :", "Data wystawienia od:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 165 : Return New String() {"Do :", "Do:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 166 : Return New String() {"Tisk", "Druk", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 167 : Return New String() {"Náhled", "Podgląd", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 168 : Return New String() {"Zavřít", "Zamknij", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 169 : Return New String() {"Tisk", "Druk", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 170 : Return New String() {"Tiskopis :", "Wydruk", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 171 : Return New String() {"Tiskárna :", "Drukarka", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 172 : Return New String() {"Nastavení", "Ustawienia", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 173 : Return New String() {"Kopie :", "Kopia:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 174 : Return New String() {"Netisknout doklad", "Nie drukuj dokumentu", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 175 : Return New String() {"Kvalita :", "Jakość:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 176 : Return New String() {"Zdroj papíru :", "Źródło papieru:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 177 : Return New String() {"Tisk", "Druk", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 178 : Return New String() {"Náhled", "Podgląd", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 179 : Return New String() {"Zavřít", "Zamknij", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' Keys 180 to 210 hold another print-dialog group. The texts of 191 to 194 are
                ' identical, and each must be edited separately if the wording changes.
                Case 180 : Return New String() {"Tisk souhrných pokladních dokladů", "Druk zbiorczych dokumentów kasowych", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 181 : Return New String() {"Souhrný příjmový doklad :", "Zbiorcze KP:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 182 : Return New String() {"Souhrný výdajový doklad :", "Zbiorcze KW:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' Keys 183 and 184 hold identical text in both filled slots. A control tagged with
                ' either one shows the same caption.
                Case 183 : Return New String() {"Souhrný výdajový doklad (měsíc) :", "Zbiorcze KW (miesiąc):", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 184 : Return New String() {"Souhrný výdajový doklad (měsíc) :", "Zbiorcze KW (miesiąc):", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 185 : Return New String() {"Účetní rok :", "Rok księgowy:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 186 : Return New String() {"Účetní měsíc :", "Miesiąc księgowy:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 187 : Return New String() {"Pouze den ", "Tylko dzień", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 188 : Return New String() {"Celý měsíc", "Cały mieisąc", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 189 : Return New String() {"Tiskárna :", "Drukarka:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 190 : Return New String() {"Počet kopií :", "Ilość kopii:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 191 : Return New String() {"Nastavení", "Ustawienia", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 192 : Return New String() {"Nastavení", "Ustawienia", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 193 : Return New String() {"Nastavení", "Ustawienia", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 194 : Return New String() {"Nastavení", "Ustawienia", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 195 : Return New String() {"Kvalita :", "Jakość:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 196 : Return New String() {"Zdroj papíru :", "Źródło papieru:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 197 : Return New String() {"Náhled", "Podgląd", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 198 : Return New String() {"Start", "Start", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 199 : Return New String() {"Zavřít", "Zamknij", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 200 : Return New String() {"Tisk", "Druk", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 201 : Return New String() {"Tiskopis :", "Wydruk:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 202 : Return New String() {"Tiskárna :", "Drukarka:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 203 : Return New String() {"Nastavení", "Ustawienia", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 204 : Return New String() {"Kopie :", "Kopia:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 205 : Return New String() {"Netisknout doklad", "Niedrukować dokumentu", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 206 : Return New String() {"Kvalita :", "Jakość:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 207 : Return New String() {"Zdroj papíru :", "Źródło papieru:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 208 : Return New String() {"Tisk", "Druk", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 209 : Return New String() {"Náhled", "Podgląd", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 210 : Return New String() {"Zavřít", "Zamknij", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 211 : Return New String() {"Měna pokladny :", "Waluta kasy", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' Key 212 has all eight slots empty. It always resolves to the marker, for example
                ' "<nolabel:1>" when language 1 is active.
                Case 212 : Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 213 : Return New String() {"Konečný zůstatek v pokladně :", "Końcowy stan kasy:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 214 : Return New String() {"Měna pokladny :", "Waluta kasy:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' This entry is a whole sentence in one string. TranslateContainer sets trimming
                ' only on ILabel and IStandardButton controls, so how the text fits depends on the
                ' control that displays it.
                Case 215 : Return New String() {"Průběžný zůstatek u pohybů v pokladní knize je vypočítáván přesně podle pořadí zavedení. Může se tedy stát že při řazení seznamu, jiném než výchozím nebude průběžný zůstatek zobrazen správně.", "Bieżący stan kasy w trakcie pracy w rejestrze kasowym ustalany jest dokładnie według kolejności rejestracji zdarzeń, może się więc zdarzyć, że w innym niż końcowym zestawiniu nie zostanie wskazany zgodnie ze stanem faktycznym.", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 216 : Return New String() {"Konečný zůstatek v pokladně :", "Końcowy stan kasy:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 217 : Return New String() {"Kontrola FM", "Kontrola FM", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 218 : Return New String() {"Středisko", "Lokalizacja", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 219 : Return New String() {"Převod mezi pokladnami", "Przekaz między kasami", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 220 : Return New String() {"Převod mezi pokladnami uživatelů.", "Przekaz między kasami użytkownika", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' Keys 221 to 274 are titles, descriptions and command captions for several list
                ' screens. Each screen has its own numbers for Open, Export, New, Delete and
                ' Refresh, so renaming a command on one screen leaves the others unchanged.
                Case 221 : Return New String() {"Pokladní doklad (příjmový)", "Dokument kasowy (KP)", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 222 : Return New String() {"Hotovostní úhrada.", "Rozliczenie gotówkowe", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 223 : Return New String() {"Příjmové pokladní doklady", "Dokumenty KP", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 224 : Return New String() {"Příjmové pokladní doklady", "Dokumenty KP", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 225 : Return New String() {"Seznam příjmových pokladních dokladů.", "Zestawienie KP", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 226 : Return New String() {"Otevřít", "Otwórz", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 227 : Return New String() {"Export", "Eksportuj", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 228 : Return New String() {"Nový", "Nowy", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 229 : Return New String() {"Odstranit", "Usuń", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 230 : Return New String() {"Aktualizovat", "Aktualizuj", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' The Czech and Polish texts of a key need not match word for word. What a user
                ' sees is decided only by the slot that ActiveLanguage selects.
                Case 231 : Return New String() {"Nástroje", "Ustawienia", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 232 : Return New String() {"Přepočet zůstatků v pokladně", "Przeliczenie stanu kasy", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 233 : Return New String() {"Tisk pokladní knihy", "Druk rejestru kasowego", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 234 : Return New String() {"Tisk", "Drukuj", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 235 : Return New String() {"Tisk souhrných dokladů", "Druk dokumentów towarzyszących", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 236 : Return New String() {"Pokladní doklad (výdajový)", "Dokument kasowy KW", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 237 : Return New String() {"Hotovostní úhrada.", "Rozliczenie gotówkowe", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 238 : Return New String() {"Výdajové pokladní doklady", "Dokumenty kasowe KW", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 239 : Return New String() {"Seznam výdajových pokladních dokladů.", "Zestawienie KW", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 240 : Return New String() {"Otevřít", "Otwórz", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 241 : Return New String() {"Export", "Eksportuj", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 242 : Return New String() {"Nový", "Nowy", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 243 : Return New String() {"Odstranit", "Usuń", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 244 : Return New String() {"Aktualizovat", "Aktualizuj", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 245 : Return New String() {"Nástroje", "Ustawienia", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 246 : Return New String() {"Přepočet zůstatků v pokladně", "Przeliczenie stanu kasy", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 247 : Return New String() {"Tisk pokladní knihy", "Druk rejestru kasowego", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 248 : Return New String() {"Tisk", "Drukuj", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 249 : Return New String() {"Tisk souhrných dokladů", "Druk dokumentów towarzyszących", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 250 : Return New String() {"Export", "Eksportuj", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 251 : Return New String() {"Aktualizovat", "Aktualizuj", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' Keys 252 to 263 repeat the command set from 223 to 235 for another screen. Key
                ' 260 is worded differently in both languages from 232 and 246.
                Case 252 : Return New String() {"Pokladní kniha", "Rejestr kasowy", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 253 : Return New String() {"Příjmy do hlavní pokladny a výdaje z hlavní pokladny.", "Przyjęcia i wydania z głównej kasy", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 254 : Return New String() {"Otevřít", "Otwórz", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 255 : Return New String() {"Export", "Eksportuj", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 256 : Return New String() {"Nový", "Nowy", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 257 : Return New String() {"Odstranit", "Usuń", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 258 : Return New String() {"Aktualizovat", "Aktualizuj", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 259 : Return New String() {"Nástroje", "Ustawienia", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 260 : Return New String() {"Přepočet zůstatků v pokladní knize", "Wyliczenie stanu kasy w rejestrze kasowym", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 261 : Return New String() {"Tisk pokladní knihy", "Druk rejestru kasowego", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 262 : Return New String() {"Tisk", "Drukuj", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 263 : Return New String() {"Tisk souhrných dokladů", "Druk dokumentów towarzyszących", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 264 : Return New String() {"Aktualizace počátečních stavů pokladen", "Aktualizacja stanów początkowych kas", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' Keys 265 to 274 are the last command set. It has no equivalent of 235, 249 or
                ' 263, so a control expecting such a caption there would need a new key.
                Case 265 : Return New String() {"Pokladna uživatele", "Kasa użytkownika", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 266 : Return New String() {"Příjmy do pokladny a výdaje z pokladny přihlášeného uživatele.", "Przyjęcia i wydania z kasy zalogowanego użytkownika", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 267 : Return New String() {"Otevřít", "Otwórz", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 268 : Return New String() {"Export", "Eksportuj", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 269 : Return New String() {"Nový", "Nowy", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 270 : Return New String() {"Odstranit", "Usuń", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 271 : Return New String() {"Aktualizovat", "Aktualizuj", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 272 : Return New String() {"Nástroje", "Ustawienia", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 273 : Return New String() {"Přepočet zůstatků v pokladně", "Przeliczenie stanu kasy", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 274 : Return New String() {"Tisk", "Drukuj", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 275 : Return New String() {"Vydáno:", "Wydano:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' Keys 275 to 280 are column and field captions. Keys 279 and 280 add a
                ' parenthesised currency note to the texts of 277 and 278.
                Case 276 : Return New String() {"Směnný kurz:", "Kurs zmienny:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 277 : Return New String() {"Příjem", "Wpłata", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 278 : Return New String() {"Výdaj", "Wypłata", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 279 : Return New String() {"Příjem (zákl. měna)", "Wpłata (podstawowa waluta)", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 280 : Return New String() {"Výdaj (zákl. měna)", "Wypłata (podstawowa waluta)", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' Keys 281 to 300 exist as Case lines but hold only empty strings, so they resolve
                ' to the marker in every language. Writing text into a slot is enough to make it
                ' appear, with no other code change.
                Case 281 : Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 282 : Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 283 : Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 284 : Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 285 : Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 286 : Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 287 : Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 288 : Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 289 : Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 290 : Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 291 : Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 292 : Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 293 : Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 294 : Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 295 : Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 296 : Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 297 : Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 298 : Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 299 : Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' Key 300 is the highest key the Select handles. Key 301 or above needs a new Case
                ' line, because Case Else returns an empty string.
                Case 300 : Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' Key 0, negative keys and keys above 300 all end here. The wrappers turn this
                ' empty string into the marker, so an unknown key is shown rather than reported as
                ' an error.
                Case Else : Return ""
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Walks the children of container recursively. It sets a trimming mode on library labels and
    ''' buttons, and replaces Text for every child whose Tag contains an "&lt;LS:n#&gt;" key. The
    ''' container itself is neither trimmed nor translated, only its descendants. Tags are never
    ''' changed, so calling this again after ActiveLanguage changes re-translates the same controls
    ''' into the new language.
    ''' </summary>
    Shared Sub TranslateContainer(ByVal container As Windows.Forms.Control)
        Dim subControl As Windows.Forms.Control
        ' The Try covers the whole loop, and the Catch is empty. Any exception ends the work on
        ' the remaining siblings at this level without a message. Each recursive call has its own
        ' Try, so a failure deep inside one child's subtree cuts short only that subtree, and this
        ' loop continues with the next sibling.
        Try
            ' Only direct children are visited here; deeper levels are reached by the recursive
            ' call below. Setting Text or Appearance does not add or remove controls, so the
            ' collection being enumerated keeps its size.
            For Each subControl In container.Controls
                ' The number 9 is cast to Infragistics.Win.TextTrimming with no range check and
                ' set on the Appearance of every ILabel, whether or not it carries a key. Labels
                ' without a tag get the same trimming as translated ones.
                If TypeOf subControl Is Ixleza.Controls.ILabel Then CType(subControl, Ixleza.Controls.ILabel).Appearance.TextTrimming = CType(9, Infragistics.Win.TextTrimming)
                ' Same setting for IStandardButton. A control that implements both interfaces has
                ' the same value set twice. The step runs before the tag check, so trimming is
                ' applied even when no text is replaced.
                If TypeOf subControl Is Ixleza.Controls.IStandardButton Then CType(subControl, Ixleza.Controls.IStandardButton).Appearance.TextTrimming = CType(9, Infragistics.Win.TextTrimming)
                ' Tag is Nothing unless something assigned it, so controls never given a tag are
                ' skipped before any string test.
                If Not (subControl.Tag Is Nothing) Then
                    ' Tag is typed Object, so Contains is bound at run time. For a String tag this
                    ' is a case-sensitive ordinal substring test, so "<ls:5#>" is not translated.
                    ' A Tag of a type with no matching Contains raises an exception that the empty
                    ' Catch absorbs, which also stops the siblings after it.
                    If subControl.Tag.Contains("<LS:") Then
                        ' The whole Tag is passed, not just the key. With Tag "Title<LS:5#>", the
                        ' Replace calls leave "Title5", Val returns 0, and the control shows the
                        ' marker instead of the text of key 5. A usable tag must therefore hold
                        ' nothing but the key.
                        subControl.Text = LocalizedStringByKey(subControl.Tag)
                    End If
                End If
                ' The walk recurses only into controls that have children and are not
                ' UserControls. A UserControl's own Tag is still handled above, but the controls
                ' inside it are not visited by this walk. To translate them, call
                ' TranslateContainer on that UserControl directly.
                If subControl.Controls.Count > 0 AndAlso Not (TypeOf subControl Is Windows.Forms.UserControl) Then
                    ' Recursion depth equals the nesting depth of the controls. Each level runs
                    ' its own loop and its own Try, which limits how far one failure spreads.
                    TranslateContainer(subControl)
                End If
            Next
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Overload for toolbars, chosen by the static type of the argument. Unlike the Control
    ''' overload, this one has no Try. A failed cast or a late-bound call that throws propagates to
    ''' the caller, and no caption after that tool is changed.
    ''' </summary>
    Shared Sub TranslateContainer(ByVal toolbar As Ixleza.Controls.IToolbar)
        Dim tool As Infragistics.Win.UltraWinToolbars.ToolBase
        ' The IToolbar argument is cast to UltraToolbarsManager, so at run time it must be that
        ' type or derive from it, or InvalidCastException is raised. Tools is the manager's own
        ' tool collection, and every tool in it is visited once.
        For Each tool In CType(toolbar, Infragistics.Win.UltraWinToolbars.UltraToolbarsManager).Tools
            ' The key is read from SharedProps.Tag, not from a tool instance. A Tag set only on an
            ' instance's own properties is never seen here.
            If Not (tool.SharedProps.Tag Is Nothing) Then
                ' Contains is bound at run time, as in the Control overload, so the same
                ' case-sensitive match applies. Here, though, an exception from a non-string Tag
                ' is not caught.
                If tool.SharedProps.Tag.Contains("<LS:") Then
                    ' Writing Caption on SharedProps sets the shared caption of that tool rather
                    ' than an instance override. The Tag keeps its key, so a repeated call after a
                    ' language change sets the caption again from the same key.
                    tool.SharedProps.Caption = LocalizedStringByKey(tool.SharedProps.Tag)
                End If
            End If
        Next
    End Sub
End Class
