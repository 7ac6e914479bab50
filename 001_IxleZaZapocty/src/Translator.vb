' Looks up display text by numeric key in the active language and writes it onto Windows Forms
' controls and toolbar tools whose Tag carries a key such as "<LS:12#>". Control flows from either
' TranslateContainer overload to LocalizedStringByKey, which parses the key and calls
' LocalizedString, which reads the raw table in LocalizedString2. The only shared state is
' TSaver.ActiveLanguage, read on every lookup and used as the index into each eight-slot row.
' Nothing is cached and the Tag is never modified, so calling TranslateContainer again after the
' language changes relabels the same controls.
Imports Ixleza.Controls

''' <summary>
''' All members are Shared and hold no fields, so the class needs no instance and is never
''' constructed by this code. The result of every lookup depends only on the key and on
''' TSaver.ActiveLanguage at the moment of the call.
''' </summary>
Public Class Translator

    ''' <summary>
    ''' Entry point for the tag form of a key, used by both TranslateContainer overloads. It returns
    ''' either the table text or a "&lt;nolabel:...&gt;" placeholder, never an empty string, so a
    ''' control whose key has no text shows the placeholder instead of going blank.
    ''' </summary>
    Public Shared ReadOnly Property LocalizedStringByKey(ByVal IDString As String) As String
        Get
            ' Every "<LS:" and "#>" is removed, and Val then reads only the leading number, so
            ' "<LS:12#>" becomes "12" and key 12. A tag like "<LS:7#>x" becomes "7x" and still
            ' gives key 7. A tag with no digits after the prefix makes Val return 0, and key 0
            ' matches no case, so the lookup ends in the placeholder.
            Dim Key As Integer = Val(Replace(Replace(IDString, "<LS:", ""), "#>", ""))
            ' LocalizedString already swaps blank results for the placeholder, so in practice the
            ' first branch always wins and this check only repeats that rule. IIf evaluates both
            ' of its arguments before choosing, so LocalizedString runs twice for each call here.
            Return IIf(Trim(LocalizedString(Key) & "").Length > 0, LocalizedString(Key), "<nolabel:" & TSaver.ActiveLanguage.ToString & ">")
        End Get
    End Property

    ''' <summary>
    ''' Numeric form of the lookup for callers that already hold the integer key. Like the tag form,
    ''' it never returns an empty string.
    ''' </summary>
    Public Shared ReadOnly Property LocalizedString(ByVal IDString As Integer) As String
        Get
            ' Trim makes whitespace-only text count as missing. For example, with ActiveLanguage
            ' 0, key 51 yields a single space, Trim reduces it to length 0, and the result becomes
            ' "<nolabel:" followed by ActiveLanguage's ToString form and ">". Appending "" turns a
            ' Nothing result into an empty string before Trim is applied.
            Return IIf(Trim(LocalizedString2(IDString) & "").Length > 0, LocalizedString2(IDString), "<nolabel:" & TSaver.ActiveLanguage.ToString & ">")
        End Get
    End Property

    ''' <summary>
    ''' Raw table with no fallback: it returns exactly what the row holds, which may be empty. Each
    ''' row has eight slots indexed by TSaver.ActiveLanguage. Slot 0 holds Czech text, slot 1
    ''' Polish, and slots 2 to 7 are empty, so those languages reach the placeholder in the
    ''' wrappers. There is no bounds check, so an ActiveLanguage outside 0 to 7 raises
    ''' IndexOutOfRangeException for any key from 1 to 128.
    ''' </summary>
    Public Shared ReadOnly Property LocalizedString2(ByVal IDString As Integer) As String
        Get
            ' Keys run from 1 to 128 with no gaps. Each case builds its row array anew on every
            ' call and returns a single slot from it.
            Select Case IDString
                Case 1
                    ' Adding or correcting a language means filling the same slot position in
                    ' every row. A row shorter than the highest language index would throw for
                    ' that language.
                    Dim value As String() = {"Seznam zápočtů", "Zestawienie kompensat", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 2
                    Dim value As String() = {"Zápočet pohledávek a závazků", "Kompensata należności i zobowiązań", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 3
                    Dim value As String() = {"Číslo zápočtu :", "Numer kompensaty:", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 4
                    Dim value As String() = {"Vystavil :", "Wystawił:", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 5
                    Dim value As String() = {"Středisko :", "Lokalizacja:", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 6
                    Dim value As String() = {"Vystavení", "Wystaw", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 7
                    Dim value As String() = {"Splatnost", "Płatność", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 8
                    Dim value As String() = {"Datum :", "Data:", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 9
                    Dim value As String() = {"Účetní měsíc :", "Miesiąc księgowy:", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 10
                    Dim value As String() = {"Forma úhrady :", "Forma rozliczenia:", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 11
                    Dim value As String() = {"Celková částka k úhradě", "Pełna kwota do rozliczenia", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 12
                    Dim value As String() = {"Prověření", "Potwierdzenie", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 13
                    Dim value As String() = {"Účtování", "Ksiegowanie", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 14
                    Dim value As String() = {"Úhrady", "Rozliczenia", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 15
                    Dim value As String() = {"Tisk", "Drukuj", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 16
                    Dim value As String() = {"Uložit", "Zapisz", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 17
                    Dim value As String() = {"Zavřít", "Zamknij", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 18
                    Dim value As String() = {"Máme uhradit zákazníkovi :", "Zapłacić klientowi:", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 19
                    Dim value As String() = {"Má zákazník uhradit nám :", "Klient ma zapłacić nam:", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 20
                    Dim value As String() = {"Doklad v cizí měně", "Dokument w walucie obcej", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 21
                    Dim value As String() = {"Měna :", "Waluta:", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 22
                    Dim value As String() = {"Kurz :", "Kurs:", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 23
                    Dim value As String() = {"Kurz účetní :", "Kurs księgowy:", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 24
                    Dim value As String() = {"Celkem k úhradě :", "Razem do rozliczenia:", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 25
                    Dim value As String() = {"Datum odeslání zápočtu zákazníkovi :", "Data wysłania kompensaty do klienta:", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 26
                    Dim value As String() = {"Datum přijetí potvrzeného zápočtu :", "Data przyjęcia potwierdzonej kompensaty:", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 27
                    Dim value As String() = {"Zpracování dokladu :", "Przetworzenie dokumentu:", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 28
                    Dim value As String() = {"Protistrana zápočtu", "Strona kompensaty", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 29
                    Dim value As String() = {"Účetní rok :", "Rok podatkowy:", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 30
                    Dim value As String() = {"Číslo dokl.", "Numer dok.", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 31
                    Dim value As String() = {"Var. symbol", "Zmienny nr.", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 32
                    Dim value As String() = {"Druh dokl.", "Rodzaj dok.", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 33
                    Dim value As String() = {"Datum vystavení", "Data wsytawienia", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 34
                    Dim value As String() = {"Datum splatnosti", "Data płatności", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 35
                    Dim value As String() = {"Částka", "Kwota", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 36
                    Dim value As String() = {"Částka (cizí)", "Kwota (obca)", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 37
                    Dim value As String() = {"Měna", "Waluta", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 38
                    Dim value As String() = {"Měna (cizí)", "Waluta (obca)", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 39
                    Dim value As String() = {"K úhradě", "Do rozliczenia", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 40
                    Dim value As String() = {"Uhrazeno", "Rozliczono", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 41
                    Dim value As String() = {"Zbývá uhradit", "Pozostało do rozliczenia", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 42
                    Dim value As String() = {"K úhradě (Cizí)", "Do rozliczenia (obca)", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 43
                    Dim value As String() = {"Uhrazeno (Cizí)", "Rozliczono (obca)", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 44
                    Dim value As String() = {"Zbývá uhradit (Cizí)", "Pozostało do rozliczenia (obca)", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 45
                    Dim value As String() = {"Doklad dodav.", "Dokument dostawcy", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 46
                    Dim value As String() = {"Dodavatel", "Dostawca", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 47
                    Dim value As String() = {"Vytvořeno", "Utworzono", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 48
                    Dim value As String() = {"Dat. vystavení", "Data wystawienia", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 49
                    Dim value As String() = {"Dat. splatnost", "Data płatności", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 50
                    Dim value As String() = {"Druh dokladu", "Rodzaj dokumentu", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 51
                    ' Key 51 holds one space in slot 0 and nothing in slot 1. Through the
                    ' wrappers, both languages therefore end up showing the placeholder.
                    Dim value As String() = {" ", "", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 52
                    Dim value As String() = {"Kurz", "Kurs", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 53
                    Dim value As String() = {"Měna", "Waluta", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 54
                    Dim value As String() = {"Měna (cizí)", "Waluta (obca)", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 55
                    Dim value As String() = {"Stát", "Kraj", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 56
                    Dim value As String() = {"Lokace", "Lokalizacja", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 57
                    Dim value As String() = {"Forma úhrady", "Forma rozliczenia", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 58
                    Dim value As String() = {"Účetní měsíc", "Miesiąc księgowy", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 59
                    Dim value As String() = {"Účetní rok", "Rok księgowy", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 60
                    Dim value As String() = {"Datum odeslání", "Data wysłania", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 61
                    Dim value As String() = {"Datum přijetí", "Data przyjęcia", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 62
                    Dim value As String() = {"Návrhář zápočtu", "Projektant kompensat", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 63
                    Dim value As String() = {"Zahrnou všechny dostupné doklady (bez ohledu na částku)", "Dodaj wszystkie dostępne dokumenty (bez wzgledu na kwotę)", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 64
                    Dim value As String() = {"Optimalizovat pro nejmenší rozdíl (upřednostnit závazky)", "Optymalizuj dla uzyskania najmniejszej różnicy (pierwszeństwo zobowiązań)", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 65
                    Dim value As String() = {"Optimalizovat pro nejmenší rozdíl (upřednostnit pohledávky)", "Optymalizuj dla uzyskania najmniejszej różnicy (pierwszeństwo należności)", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 66
                    Dim value As String() = {"Vytvořit", "Utwórz", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                ' Keys 67, 77, 84 and 92 repeat the text of key 17, as several other keys repeat
                ' each other. Each key is a separate row, so editing one row changes only the
                ' controls tagged with that key.
                Case 67
                    Dim value As String() = {"Zavřít", "Zamknij", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 68
                    Dim value As String() = {"Tisk", "Drukuj", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 69
                    Dim value As String() = {"Tiskopis :", "Wydruk:", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 70
                    Dim value As String() = {"Tiskárna :", "Drukarka:", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 71
                    Dim value As String() = {"Nastavení", "Ustawienia", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 72
                    Dim value As String() = {"Kopie :", "Kopii:", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 73
                    Dim value As String() = {"Kvalita :", "Jakość:", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 74
                    Dim value As String() = {"Zdroj papíru :", "Źródło papieru:", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 75
                    Dim value As String() = {"Tisk", "Drukuj", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 76
                    Dim value As String() = {"Náhled", "Podgląd", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 77
                    Dim value As String() = {"Zavřít", "Zamknij", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 78
                    Dim value As String() = {"Uzamčení přijetého dokladu", "Zamknięcie przyjętego dokumentu", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 79
                    Dim value As String() = {"Doklad je uzamčen", "Dokument zamkniety", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 80
                    Dim value As String() = {"Uživatel :", "Użytkownik:", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 81
                    Dim value As String() = {"Datum :", "Data:", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 82
                    Dim value As String() = {"Odemknout", "Otworzyć", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 83
                    Dim value As String() = {"Zamknout", "Zamknąć", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 84
                    Dim value As String() = {"Zavřít", "Zamknij", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 85
                    Dim value As String() = {"Položka zápočtu", "Pozycja kompensaty", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 86
                    Dim value As String() = {"Doklad :", "Dokument:", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 87
                    Dim value As String() = {"Částka v cizí měně ", "Kwota w walucie obcej", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 88
                    Dim value As String() = {"Kurz z dokladu :", "Kurs dokumentu:", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 89
                    Dim value As String() = {"Částka :", "Kwota:", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 90
                    Dim value As String() = {"Poznámka :", "Uwaga:", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 91
                    Dim value As String() = {"Uložit", "Zapisz", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 92
                    Dim value As String() = {"Zavřít", "Zamknij", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 93
                    Dim value As String() = {"Typ zápočtu", "Typ kompensaty", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 94
                    Dim value As String() = {"Interní číslo", "Numer wewnętrzny", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 95
                    ' Keys 95 to 99 are empty in every slot. LocalizedString2 returns "" for them,
                    ' and both wrappers turn that into the placeholder.
                    Dim value As String() = {"", "", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 96
                    Dim value As String() = {"", "", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 97
                    Dim value As String() = {"", "", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 98
                    Dim value As String() = {"", "", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 99
                    Dim value As String() = {"", "", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 100
                    Dim value As String() = {"Nový", "Nowy", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 101
                    Dim value As String() = {"Přílohy", "Załączniki", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 102
                    Dim value As String() = {"Otevřít", "Otwórz", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 103
                    Dim value As String() = {"Stornovat", "Anuluj", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 104
                    Dim value As String() = {"Tisk", "Drukuj", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 105
                    Dim value As String() = {"Export", "Eksportuj", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 106
                    Dim value As String() = {"Aktualizovat seznam", "Aktualizuj zestawienie", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 107
                    Dim value As String() = {"Nástroje správce", "Narzędzia administratora", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 108
                    Dim value As String() = {"Otevřít pro úplnou editaci", "Otwórz do pełnej edycji", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 109
                    Dim value As String() = {"Odstranit", "Usuń", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 110
                    Dim value As String() = {"Úhrady dokladu", "Rozliczenia dokumentu", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 111
                    Dim value As String() = {"Nový", "Nowy", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 112
                    Dim value As String() = {"Odstranit", "Usuń", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 113
                    Dim value As String() = {"Doklad", "Dokument", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 114
                    Dim value As String() = {"Export", "Eksportuj", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 115
                    Dim value As String() = {"Otevřít", "Otwórz", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 116
                    Dim value As String() = {"Úhrady dokladu", "Rozliczenia dokumentu", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 117
                    Dim value As String() = {"Měna je povinný údaj.", "Waluta jest wymagana", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 118
                    Dim value As String() = {"Částka je povinný údaj.", "Kwota jest wymagana", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 119
                    Dim value As String() = {"Vazba na doklad je povinná.", "Powiązanie dokumentu jest wymagane", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 120
                    Dim value As String() = {"Doklad se nachází v uzamčené účetní periodě. V dokladu nelze provádět a ukládat změny.", "Dokument z zamkniętego okresu ksiegowego. Dokumentu nie można edytować", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                ' Keys 122, 124 and 126 share one message, and keys 121, 123 and 125 share
                ' another, but each row is kept separately. A wording change must be made in every
                ' copy to stay consistent.
                Case 121
                    Dim value As String() = {"Uzamčeno pro editaci.", "Edycja zablokowana", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 122
                    Dim value As String() = {"Doklad se nachází v uzamčené účetní periodě a nelze v něm provádět změny.", "Dokument z zamkniętego okresu ksiegowego. Dokumentu nie można edytować", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 123
                    Dim value As String() = {"Uzamčeno pro editaci.", "Edycja zablokowana", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 124
                    Dim value As String() = {"Doklad se nachází v uzamčené účetní periodě a nelze v něm provádět změny.", "Dokument z zamkniętego okresu ksiegowego. Dokumentu nie można edytować", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 125
                    Dim value As String() = {"Uzamčeno pro editaci.", "Edycja zablokowana", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 126
                    Dim value As String() = {"Doklad se nachází v uzamčené účetní periodě a nelze v něm provádět změny.", "Dokument z zamkniętego okresu ksiegowego. Dokumentu nie można edytować", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 127
                    Dim value As String() = {"Opravdu odstranit vybrané doklady zápočtu?", "Usunąć wybrane pozycje kompensaty?", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
                Case 128
                    ' The group name SUPERVISOR appears here only as message text. No permission
                    ' check is made by this class.
                    Dim value As String() = {"Oprávnění k odemknutí má pouze člen skupiny SUPERVISOR.", "Uprawnienia do odblokowania ma tylko członek grupy SUPERVISOR", "", "", "", "", "", ""}
                    Return value(TSaver.ActiveLanguage)
            End Select
            ' Reached for any key outside 1 to 128, including 0 from an unparsable tag. The empty
            ' result is what signals the wrappers to substitute the placeholder.
            Return ""
        End Get
    End Property


    ''' <summary>
    ''' Recursively walks a control tree and writes translated text into every control whose Tag
    ''' holds a key. Along the way, labels and buttons of the Ixleza types are set to ellipsis
    ''' trimming.
    ''' </summary>
    Public Shared Sub TranslateContainer(ByVal container As Windows.Forms.Control)
        ' An exception on one control does not stop the loop. Siblings after the failing
        ' control are still translated, and the first exception is thrown to the caller once
        ' the loop ends. A failure inside a child container reaches the parent's loop the same
        ' way, so the parent still finishes its own siblings.
        Dim firstError As Exception = Nothing
        ' The loop only changes properties of existing controls and never adds or removes any, so
        ' enumerating container.Controls directly stays valid.
        For Each MyControl As Windows.Forms.Control In container.Controls
            Try
                ' Trimming is set on every ILabel and IStandardButton, whether or not its Tag
                ' carries a key. Text longer than the control is cut with an ellipsis rather than
                ' clipped.
                If TypeOf (MyControl) Is Ixleza.Controls.ILabel Then
                    DirectCast(MyControl, Ixleza.Controls.ILabel).Appearance.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
                End If
                ' A control implementing both interfaces gets the same setting twice, which has no
                ' further effect.
                If TypeOf (MyControl) Is Ixleza.Controls.IStandardButton Then
                    DirectCast(MyControl, Ixleza.Controls.IStandardButton).Appearance.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
                End If
                If Not MyControl.Tag Is Nothing Then
                    ' Tag is an Object, so only a string Tag is checked for a key; any other
                    ' Tag keeps the current Text. Only the "<LS:" prefix is checked; the
                    ' closing "#>" is not needed for a match.
                    If TypeOf MyControl.Tag Is String AndAlso DirectCast(MyControl.Tag, String).Contains("<LS:") Then
                        ' Tag is passed as Object and converted to String implicitly. The old Text
                        ' is always overwritten, so a key with no text for the active language
                        ' replaces design-time text with the placeholder.
                        MyControl.Text = LocalizedStringByKey(MyControl.Tag)
                    End If
                End If
                ' Recursion happens only after the control's own trimming and Text are set. A
                ' UserControl still has its own Text translated above, but its child controls are
                ' not visited, so they need their own call. A control with no children ends the
                ' descent.
                If MyControl.Controls.Count > 0 AndAlso Not (TypeOf (MyControl) Is System.Windows.Forms.UserControl) Then
                    TranslateContainer(MyControl)
                End If
            Catch ex As Exception
                If firstError Is Nothing Then firstError = ex
            End Try
        Next
        ' By this point every sibling in this container has been processed. A recorded exception
        ' may come from a nested container's own rethrow as well as from a control in this
        ' collection.
        If firstError IsNot Nothing Then Throw firstError

    End Sub

    ''' <summary>
    ''' Toolbar counterpart of the control overload: it copies translated text into each tool's
    ''' caption. It has no Try block, so the first exception stops the loop and the remaining tools
    ''' keep their current captions.
    ''' </summary>
    Public Shared Sub TranslateContainer(ByVal toolbar As Ixleza.Controls.IToolbar)
        ' The parameter is already typed IToolbar, so the DirectCast changes nothing. Each item is
        ' cast to ToolBase below, and an item of any other type raises InvalidCastException.
        For Each t In DirectCast(toolbar, IToolbar).Tools
            ' Tools with no Tag are skipped and keep their caption unchanged.
            If Not DirectCast(t, Infragistics.Win.UltraWinToolbars.ToolBase).SharedProps.Tag Is Nothing Then
                ' The lowercase contains call is late-bound on the Object Tag and is resolved at
                ' run time against whatever value the Tag holds. As with controls, only the "<LS:"
                ' prefix is required for a match.
                If DirectCast(t, Infragistics.Win.UltraWinToolbars.ToolBase).SharedProps.Tag.contains("<LS:") Then
                    ' The caption is written to SharedProps, which Infragistics shares across all
                    ' instances of a tool. Every placement of the tool in menus or toolbars
                    ' therefore shows the translated text.
                    DirectCast(t, Infragistics.Win.UltraWinToolbars.ToolBase).SharedProps.Caption = LocalizedStringByKey(DirectCast(t, Infragistics.Win.UltraWinToolbars.ToolBase).SharedProps.Tag)
                End If
            End If
        Next
    End Sub

End Class
