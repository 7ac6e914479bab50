' Turns a numeric text ID into a caption or message in the language chosen by
' TSaver.ActiveLanguage. Slot 0 of each table row holds Czech and slot 1 holds Polish.
' LocalizedString2 holds the whole table as one Select Case and returns an empty string for an ID
' it lacks or a language slot left blank. LocalizedString sits on top of it and replaces a blank
' result with a "<nolabel:n>" marker carrying the language number. LocalizedStringByKey reduces a
' "<LS:n#>" key to its number and then goes through LocalizedString. The language is read again on
' every lookup, so a change to TSaver.ActiveLanguage shows on the next call with no reset.
Imports Ixleza.Controls

Partial Public Class Translator

#Region "Překladové stringy"

    ''' <summary>
    ''' (1) PanelZeptat = PanelMiddle
    ''' Historie hledaných čísel
    ''' </summary>
    Public Shared ReadOnly Property LocalizedString2(ByVal IDString As Integer) As String
        Get
            ' The lookup matches the ID by value, not by position, so the order of cases in the
            ' source does not change any result. IDs 1 to 507 are covered, except 502. Any other
            ' value, including zero and negative numbers, drops to Case Else and yields an empty
            ' string. Inside a matched case, TSaver.ActiveLanguage is used as the array index, so
            ' a language value below 0 or above 7 raises an IndexOutOfRangeException instead of
            ' returning text.
            Select Case IDString
                ' Each case builds a new eight-element array in which the slot number is the
                ' language index. For this ID, ActiveLanguage = 0 gives the Czech text, 1 gives
                ' the Polish text, and 2 through 7 give an empty string because those slots are
                ' blank. The array is local to the call, so nothing built here outlives the
                ' return.
                Case 1 : Dim txt() As String = {"Historie hledaných čísel", "Historia wyszukiwania", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                ' The same OK pair also sits under IDs 41, 97, 120, 128 and 262, each as its own
                ' case. Editing the text here leaves those IDs as they are, so a wording change
                ' meant for every OK caption has to be repeated in each row.
                Case 2 : Dim txt() As String = {"OK", "OK", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                ' The Storno/Anuluj pair recurs at IDs 98, 121, 129, 150, 260, 337, 342 and 347.
                ' Each is a separate row, so callers that use different IDs for the same button
                ' can drift apart if only one row is edited.
                Case 3 : Dim txt() As String = {"Storno", "Anuluj", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 4 : Dim txt() As String = {"Vymazat historii", "Wyczyść historię", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                ' Same text in both languages as ID 1. Callers choosing 1 or 5 get identical
                ' strings, but the two rows are independent and diverge as soon as either is
                ' edited.
                Case 5 : Dim txt() As String = {"Historie hledaných čísel", "Historia wyszukiwania", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                ' Worked lookup: with ActiveLanguage = 1, LocalizedString(6) returns "Zestawienie
                ' wyszukiwania menagera". With ActiveLanguage = 4 the slot is blank, so
                ' LocalizedString returns "<nolabel:4>" instead.
                Case 6 : Dim txt() As String = {"Seznam hledaných čísel pomocí manageru.", "Zestawienie wyszukiwania menagera", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 7 : Dim txt() As String = {"Import položek košíku", "Import pozycji koszyka", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                ' Labels meant to sit beside an input end with " :" in Czech, while column
                ' headings later in the table (for example ID 55) carry the same words without it.
                ' Picking the ID made for that spot gives the right punctuation without trimming
                ' or adding a colon in the caller.
                Case 8 : Dim txt() As String = {"Skladové číslo :", "Numer magazynowy:", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 9 : Dim txt() As String = {"Zkratka dodavatele :", "Dostawca - skrót:", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                '((1.1))
                Case 10 : Dim txt() As String = {"Start", "Start", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                ' The Zavřít/Zamknij pair is repeated as separate rows at IDs 42, 263 and 296.
                Case 11 : Dim txt() As String = {"Zavřít", "Zamknij", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 12 : Dim txt() As String = {"Hledaný text", "Wyszukiwany tekst", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 13 : Dim txt() As String = {"Datum a čas", "Data i czas", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                ' Worked lookup: ID 14 with ActiveLanguage = 0 gives "Výběr ze skladové skupiny",
                ' and with 1 gives "Wybór z indeksu magazynowej". The text is returned exactly as
                ' stored, with no change of case or spacing.
                Case 14 : Dim txt() As String = {"Výběr ze skladové skupiny", "Wybór z indeksu magazynowej", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 15 : Dim txt() As String = {"Skupina :", "Indeks:", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 16 : Dim txt() As String = {"Značka :", "Marka:", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 17 : Dim txt() As String = {"Zařazení :", "Przydział:", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 18 : Dim txt() As String = {"Celkové minimum :", "Minimum (całościowe):", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 19 : Dim txt() As String = {"Celkové maximum :", "Maksimum (całościowe)", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 20 : Dim txt() As String = {"Zobrazit nákupní ceny a marže", "Pokaż ceny zakupu i marże", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                ' Long messages such as this one are returned whole. The table applies no length
                ' limit, truncation or wrapping, so fitting the text is left to the control that
                ' shows it.
                Case 21 : Dim txt() As String = {"Karta skupiny neobsahuje žádnou kartu produktu (žádného dodavatele)", "Karta indeksu nie zaiwera żadnej karty produktu (żadnego dostawcy)", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 22 : Dim txt() As String = {"Nová karta produktu", "Nowa karta produktu", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 23 : Dim txt() As String = {"Detaily slevy pro označený produkt", "Szczegóły rab. dla zazn. produktu", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 24 : Dim txt() As String = {"Základní sleva na cenovou hladinu :", "Podstawowy rabat:", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 25 : Dim txt() As String = {"Dodatečná sleva zákazníka :", "Dodatkowy rabat klienta:", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 26 : Dim txt() As String = {"Množstevní sleva zákazníka :", "Rabat ilościowy klienta:", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 27 : Dim txt() As String = {"Speciální sleva zákazníka :", "Rabat specjalny klienta:", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 28 : Dim txt() As String = {"Celková sleva :", "Rabat razem:", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 29 : Dim txt() As String = {"Nejlevnější položka", "Najtańsza pozycja", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 30 : Dim txt() As String = {"Individuální cena", "Cena indywidualna", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)

                ' Row for ID 31. IDs 31 to 40 continue the same eight-slot pattern, with only the
                ' first two slots filled.
                Case 31 : Dim txt() As String = {"Pozice označeného produktu ve skladu", "Adres wybranej pozycji w magazynie", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 32 : Dim txt() As String = {"Rezervace", "Rezerwacja", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 33 : Dim txt() As String = {"Rezervace :", "Rezerwacja:", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 34 : Dim txt() As String = {"Objednáno u dodavatele :", "Zamówiono u dostawcy:", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 35 : Dim txt() As String = {"Umístění produktu v katalogu & poznámka", "Strona w katalogu & uwagi", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 36 : Dim txt() As String = {"Katalog :", "Katalog:", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 37 : Dim txt() As String = {"Strana katalogu :", "Strona katalogu:", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 38 : Dim txt() As String = {"Výskyt této skupiny ve skladech", "Występowanie tej indeksu w magazynach", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 39 : Dim txt() As String = {"Stavy skladů dodavatelů", "Stany magazynowe dostawcy", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                ' Identical pair to IDs 43 and 161.
                Case 40 : Dim txt() As String = {"Vazby", "Powiązania", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                ' ID 41 is the only row whose third slot is filled. With ActiveLanguage = 2 this
                ' returns "OK", so LocalizedString hands back text rather than the marker. ID 2,
                ' the same caption, returns an empty string in that language and becomes
                ' "<nolabel:2>".
                Case 41 : Dim txt() As String = {"OK", "OK", "OK", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 42 : Dim txt() As String = {"Zavřít", "Zamknij", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 43 : Dim txt() As String = {"Vazby", "Powiązania", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                ' Identical in both languages to ID 165.
                Case 44 : Dim txt() As String = {"Skladová karta (skupina)", "Karta magazynowa (indeks)", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 45 : Dim txt() As String = {"Skladová karta", "Karta magazynowa", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                '((1.2))
                Case 46 : Dim txt() As String = {"Produktová karta (skupina)", "Karta produktu (indeks)", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                ' Same pair as ID 267. ID 164 keeps the same Polish text but uses a different
                ' Czech wording, so the rows are not interchangeable when the Czech captions must
                ' match.
                Case 47 : Dim txt() As String = {"Produktová karta", "Karta produktu", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                ' Worked lookup: ID 48 with ActiveLanguage = 0 gives "Aktualizovat". IDs 196 and
                ' 304 hold the same pair as separate rows.
                Case 48 : Dim txt() As String = {"Aktualizovat", "Aktualizuj", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 49 : Dim txt() As String = {"Detail výpočtu ceny", "Szczegóły wyliczenia ceny", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 50 : Dim txt() As String = {"Možnosti", "Możliwości", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 51 : Dim txt() As String = {"Zadat pultovou cenu a přepočítat ceny", "Wpisz cenę detaliczną i przelicz ceny", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 52 : Dim txt() As String = {"Zadat nákupní cenu a přepočítat ceny", "Wpisz cenę zakupu i przelicz ceny", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 53 : Dim txt() As String = {"Nová karta produktu (nový dodavatel)", "Nowa karta produktu (nowy dostawca)", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 54 : Dim txt() As String = {"Priorita", "Priorytet", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 55 : Dim txt() As String = {"Skladové číslo", "Numer magazynowy", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 56 : Dim txt() As String = {"Skupina", "Indeks", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                ' The unit abbreviation MJ/JM appears under many separate IDs (59, 61, 138, 140,
                ' 208, 210, 212, 214, 287, 289, 291, 293, 313, 315, 317, 319). Each spot where it
                ' is shown has its own row, so each can be reworded on its own.
                Case 57 : Dim txt() As String = {"MJ", "JM", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 58 : Dim txt() As String = {"skladem", "Stan", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 59 : Dim txt() As String = {"MJ", "JM", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 60 : Dim txt() As String = {"rezervace", "Rezerwacje", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 61 : Dim txt() As String = {"MJ", "JM", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 62 : Dim txt() As String = {"k dispozici", "Dostępne", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 63 : Dim txt() As String = {"Akce", "Promocje", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 64 : Dim txt() As String = {"Cena v akci", "Cena w promocji", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                ' The qualifier "(bez DPH)"/"(bez VAT)" repeats at IDs 78, 80, 95, 105 and 110.
                ' With Czech active this ID gives "(bez DPH)", and with Polish it gives "(bez
                ' VAT)".
                Case 65 : Dim txt() As String = {"(bez DPH)", "(bez VAT)", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 66 : Dim txt() As String = {"Cena v akci", "Cena w promocji", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 67 : Dim txt() As String = {"(včetně DPH)", "(z VAT)", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                ' "Sleva"/"Rabat" stands alone at IDs 68, 70, 72 and 74, each followed by an ID
                ' holding a qualifier in parentheses, such as ID 69. The table returns the two
                ' parts through separate calls and never joins them.
                Case 68 : Dim txt() As String = {"Sleva", "Rabat", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 69 : Dim txt() As String = {"(základní)", "(podstawowy)", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 70 : Dim txt() As String = {"Sleva", "Rabat", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 71 : Dim txt() As String = {"(dodatečná)", "(dodatkowy)", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 72 : Dim txt() As String = {"Sleva", "Rabat", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 73 : Dim txt() As String = {"(množstevní)", "(ilościowy)", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 74 : Dim txt() As String = {"Sleva", "Rabat", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 75 : Dim txt() As String = {"(speciální)", "(specjalny)", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 76 : Dim txt() As String = {"Sleva", "Rabat", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 77 : Dim txt() As String = {"Pultová cena", "Cena detaliczna", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 78 : Dim txt() As String = {"(bez DPH)", "(bez VAT)", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 79 : Dim txt() As String = {"Cena zákazníka", "Cena dla klienta", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 80 : Dim txt() As String = {"(bez DPH)", "(bez VAT)", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 81 : Dim txt() As String = {"Sazba", "Stawka", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 82 : Dim txt() As String = {"DPH", "VAT", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 83 : Dim txt() As String = {"Pultová cena", "Cena detaliczna", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 84 : Dim txt() As String = {"(včetně DPH)", "(z VAT)", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 85 : Dim txt() As String = {"Způsob určení ceny", "Sposób ustalenia ceny", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                ' ID 86 gives "Nákupní cena" in Czech. Its qualifier "(skladová)" is a separate
                ' row at ID 87, so a caller showing both makes two lookups.
                Case 86 : Dim txt() As String = {"Nákupní cena", "Cena zakupu", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 87 : Dim txt() As String = {"(skladová)", "(magazynowa)", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 88 : Dim txt() As String = {"Marže k", "Marża z", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 89 : Dim txt() As String = {"pultové ceně", "ceny detalicznej", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 90 : Dim txt() As String = {"Marže k", "Marża z", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 91 : Dim txt() As String = {"pultové ceně (%)", "ceny detalicznej (%)", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 92 : Dim txt() As String = {"Cena zákazníka", "Cena dla klienta", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 93 : Dim txt() As String = {"(včetně DPH)", "(z VAT)", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 94 : Dim txt() As String = {"Příplatky", "Dopłaty", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 95 : Dim txt() As String = {"(bez DPH)", "(bez VAT)", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 96 : Dim txt() As String = {"Upřesnit výběr z crossu", "Uściślij wybór z zamiennika (crossu)", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 97 : Dim txt() As String = {"OK", "OK", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 98 : Dim txt() As String = {"Storno", "Anuluj", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 99 : Dim txt() As String = {"Vymazat", "Skasuj", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                ' Same pair as ID 134. Both give "Číslo skupiny" in Czech and "Numer indeksu" in
                ' Polish.
                Case 100 : Dim txt() As String = {"Číslo skupiny", "Numer indeksu", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 101 : Dim txt() As String = {"Priorita", "Priorytet", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                '((1.3))
                Case 102 : Dim txt() As String = {"Skladové číslo", "Numer magazynowy", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 103 : Dim txt() As String = {"Dodavatel", "Dostawca", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 104 : Dim txt() As String = {"Pultová cena", "Cena detaliczna", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 105 : Dim txt() As String = {"(bez DPH)", "(bez VAT)", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 106 : Dim txt() As String = {"Pultová cena", "Cena detaliczna", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 107 : Dim txt() As String = {"(včetně DPH)", "(z VAT)", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 108 : Dim txt() As String = {"Sleva", "Rabat", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 109 : Dim txt() As String = {"Cena zákazníka", "Cena dla klienta", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 110 : Dim txt() As String = {"(bez DPH)", "(bez VAT)", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 111 : Dim txt() As String = {"Skladem", "Stan", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 112 : Dim txt() As String = {"(MJ)", "JM", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 113 : Dim txt() As String = {"Rezervace", "Rezerwacje", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 114 : Dim txt() As String = {"(MJ)", "JM", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 115 : Dim txt() As String = {"K dispozici", "Dostępne", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 116 : Dim txt() As String = {"(MJ)", "JM", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 117 : Dim txt() As String = {"Cenová akce", "Promocja cenowa", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 118 : Dim txt() As String = {"Cena v akci", "Cena promocyjna", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                ' Ellipsis characters are part of the stored literal and reach the caller
                ' unchanged. No formatting is applied on the way out.
                Case 119 : Dim txt() As String = {"Upřesnit výběr ze skupin a produktů...", "Uściślij wybór z grup i produktów...", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 120 : Dim txt() As String = {"OK", "OK", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 121 : Dim txt() As String = {"Storno", "Anuluj", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                '((1.4))
                Case 122 : Dim txt() As String = {"Typ karty", "Typ karty", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 123 : Dim txt() As String = {"Číslo karty", "Numer karty", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 124 : Dim txt() As String = {"Značka", "Marka", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 125 : Dim txt() As String = {"Název", "Nazwa", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 126 : Dim txt() As String = {"Skladem (MJ)", "Stan (JM)", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                ' Worked lookup: ID 127 with ActiveLanguage = 1 returns the Polish sentence ending
                ' in "...". With 0 it returns the Czech sentence. Any other slot returns "".
                Case 127 : Dim txt() As String = {"Upřesnit výběr z minicrossu (převodníků dodavatelů)...", "Uściślij wybór z minicrossów (przewodnik dostawcy)...", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 128 : Dim txt() As String = {"OK", "OK", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 129 : Dim txt() As String = {"Storno", "Anuluj", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                '((1.5))
                Case 130 : Dim txt() As String = {"Číslo dodavatele", "Numer dostawcy", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 131 : Dim txt() As String = {"Název položky dodavatele", "Nazwa pozycji u dostawcy", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 132 : Dim txt() As String = {"Dodavatel", "Dostawca", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 133 : Dim txt() As String = {"Zkratka dodavatele", "Dostawca -skrót", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 134 : Dim txt() As String = {"Číslo skupiny", "Numer indeksu", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 135 : Dim txt() As String = {"Značka", "Marka", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 136 : Dim txt() As String = {"Název skupiny", "Nazwa indeksu", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                '((1.6))
                Case 137 : Dim txt() As String = {"Dodavatel:", "Dostawca:", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 138 : Dim txt() As String = {"MJ", "JM", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 139 : Dim txt() As String = {"Množství v ostatních skladech :", "Ilość w innych magazynach:", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 140 : Dim txt() As String = {"MJ", "JM", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                '((1.7))
                '((1.8))
                Case 141 : Dim txt() As String = {"Další možnosti hledání", "Inne możliwości wyszukiwania", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                ' IDs 142 to 144 name three search sources. Their longer descriptions sit three
                ' rows further on, at IDs 145 to 147, each as a separate lookup.
                Case 142 : Dim txt() As String = {"Cross (převodník čísel výrobců)", "Cross (zamienniki dostawców)", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 143 : Dim txt() As String = {"Minicross (převodník dodavatele)", "Minicross (przewodnik dostawcy)", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 144 : Dim txt() As String = {"TecDoc systém", "TecDoc", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 145 : Dim txt() As String = {"Systém se pokusí vyhledat požadované číslo v převodníku čísel výrobců (crossu).", "System spróbuje wyszukać numer w zamiennikach dostawców(crossy)", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 146 : Dim txt() As String = {"Systém se pokusí vyhledat požadované číslo nebo název v převodnících dodavatelů (minicorssech).", "System spróbuje wyszukać numer albo nazwę w przewodnikach dostawców (minicross)", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 147 : Dim txt() As String = {"Systém se pokusí vyhledat požadované číslo pomocí databáze systému TecDoc.", "System spróbuje wyszukać numer w bazie danych TecDoc", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 148 : Dim txt() As String = {"další možnosti :", "Inne możliwości:", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 149 : Dim txt() As String = {"Nová karta skupiny", "Nowa karta indeksu", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 150 : Dim txt() As String = {"Storno", "Anuluj", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                '((1.9))
                Case 151 : Dim txt() As String = {"Nenalezeno : Další možnosti hledání", "Nie znaleziono: Inne możliwości wyszukiwania", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 152 : Dim txt() As String = {"Nabídka dalších možností hledání v systému.", "Propozycja innych możliwości wyszukiwania w systemie", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                ' Ends with a colon so an amount can follow. ID 154 is the with-VAT counterpart,
                ' fetched by a separate call.
                Case 153 : Dim txt() As String = {"Celkem (nezpracované položky): Bez DPH :", "Razem (nie znalezione pozycje): Bez VAT:", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 154 : Dim txt() As String = {"Včetně DPH :", "Z VAT:", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                ' The currency code is the same in both languages but is still looked up per
                ' language. In a language whose slot is blank, LocalizedString returns the marker
                ' instead of "EUR".
                Case 155 : Dim txt() As String = {"EUR", "EUR", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 156 : Dim txt() As String = {"Vytvořit expediční příkaz", "Utwórz polecenie wysyłki", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 157 : Dim txt() As String = {"Vytvořit výdejku", "Utwórz dokument wydania (WZ)", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                '((2.1))
                Case 158 : Dim txt() As String = {"Skrýt položky ostatních středisek", "Ukryj pozycje z innych lokalizacji", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 159 : Dim txt() As String = {"Akce", "Promocje", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 160 : Dim txt() As String = {"Odstranit", "Usuń", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 161 : Dim txt() As String = {"Vazby", "Powiązania", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 162 : Dim txt() As String = {"Obrázek/vlastnosti", "Wygląd/właściwości", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                ' Same Polish text as ID 46 but a different Czech wording. Treat the two as
                ' distinct captions when editing either.
                Case 163 : Dim txt() As String = {"Karta produktu (skupina)", "Karta produktu (indeks)", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 164 : Dim txt() As String = {"Karta produktu", "Karta produktu", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 165 : Dim txt() As String = {"Skladová karta (skupina)", "Karta magazynowa (indeks)", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 166 : Dim txt() As String = {"Skladová karta", "Karta magazynowa", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 167 : Dim txt() As String = {"CROSS karta", "Karta CROSS", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 168 : Dim txt() As String = {"Odstranit vybrané položky", "Usuń wybrane pozycje", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 169 : Dim txt() As String = {"Vyprázdnit košík", "Opróżnij koszyk", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 170 : Dim txt() As String = {"Dnes", "Dzisiaj", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 171 : Dim txt() As String = {"Měna :", "Waluta", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                ' The Czech text carries a trailing space. LocalizedString only uses a trimmed
                ' copy to test for emptiness and returns the untrimmed value, so the space reaches
                ' the caller.
                Case 172 : Dim txt() As String = {"Zpracovat ", "Uruchom", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 173 : Dim txt() As String = {"Košík", "Koszyk", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                ' The quantity in captions 174 to 182 is fixed inside the text. Nothing in these
                ' properties formats or inserts a number, so each quantity needs its own ID.
                Case 174 : Dim txt() As String = {"Akce : poslat (1 Ks)", "Wykonaj: wyślij (1 szt.)", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 175 : Dim txt() As String = {"Akce : poslat (2 Ks)", "Wykonaj: wyślij (2 szt.)", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 176 : Dim txt() As String = {"Akce : poslat (3 Ks)", "Wykonaj: wyslij (3 szt.)", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 177 : Dim txt() As String = {"Akce : poslat (4 Ks)", "Wykonaj: wyślij (4 szt.)", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 178 : Dim txt() As String = {"Akce : poslat (5 Ks)", "Wykonaj: wyślij (5 szt.)", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 179 : Dim txt() As String = {"Akce : poslat (10 Ks)", "Wykonaj: wyślij (10 szt.)", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 180 : Dim txt() As String = {"Akce : poslat (15 Ks)", "Wykonaj: wyslij (15 szt.)", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 181 : Dim txt() As String = {"Akce : poslat (20 Ks)", "Wykonaj: wyslij (20 szt.)", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 182 : Dim txt() As String = {"Akce : poslat (50 Ks)", "Wykonaj: wyślij (50 szt.)", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                '((2.2))
                Case 183 : Dim txt() As String = {"Akce : poslat", "Wykonaj: wyślij", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                ' IDs 184 and 185 continue the fixed-quantity pattern for ordering. The ten-piece
                ' variant sits much later, at ID 348.
                Case 184 : Dim txt() As String = {"Akce : objednat (1 Ks)", "Wykonaj: zamów (1 szt.)", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 185 : Dim txt() As String = {"Akce : objednat (2 Ks)", "Wykonaj: zamów (2 szt.)", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 186 : Dim txt() As String = {"Akce : objednat", "Wykonaj: zamów", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                ' Angle brackets in this text are ordinary characters and are passed through
                ' unchanged. LocalizedString builds its own "<nolabel:" marker only when the table
                ' row is blank, so a bracketed table text is not treated as a marker.
                Case 187 : Dim txt() As String = {"Akce : <ozve se>", "Wykonaj <potwierdzi>", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 188 : Dim txt() As String = {"Akce : <nic>", "Wykonaj: <nic>", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 189 : Dim txt() As String = {"Označit : Je poptávka", "Oznacz: jest zapytanie", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                '((2.3))
                Case 190 : Dim txt() As String = {"Označit : Je poptávka", "Oznacz: jest zapytanie", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 191 : Dim txt() As String = {"Označit : Není poptávka", "Oznacz: brak zapytania", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 192 : Dim txt() As String = {"Importovat ze souboru", "Importuj z pliku", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 193 : Dim txt() As String = {"Převést na jiný sklad", "Przesuń na inny magazyn", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                '((2.4))
                Case 194 : Dim txt() As String = {"Akce : poslat", "Wykonaj: wyślij", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 195 : Dim txt() As String = {"Akce : objednat", "Wykonaj: zamów", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 196 : Dim txt() As String = {"Aktualizovat", "Aktualizuj", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                ' Same Czech text as ID 297. The Polish wording differs in word order, so the two
                ' IDs do not give identical strings under Polish.
                Case 197 : Dim txt() As String = {"Přehled nezpracovaných košíků", "Podgląd koszyków nieprzetworzonych", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 198 : Dim txt() As String = {"Součet", "Suma", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 199 : Dim txt() As String = {"Uživatel", "Użytkownik", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 200 : Dim txt() As String = {"Kód skupiny", "Kod indeksu", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 201 : Dim txt() As String = {"Kód produktu", "Kod produktu", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 202 : Dim txt() As String = {"Značka", "Marka", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 203 : Dim txt() As String = {"Název", "Nazwa", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 204 : Dim txt() As String = {"Stav", "Stan", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 205 : Dim txt() As String = {"Akce", "Działania", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 206 : Dim txt() As String = {"Čas", "Czas", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)

                '((2.5))
                '((2.6))
                Case 207 : Dim txt() As String = {"K dipozici", "Dostepne", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 208 : Dim txt() As String = {"MJ", "JM", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                ' Worked lookup: ID 209 with ActiveLanguage = 0 gives "Požadováno", and with 1
                ' gives "Zapotrzebowano". ID 314 holds the same pair.
                Case 209 : Dim txt() As String = {"Požadováno", "Zapotrzebowano", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 210 : Dim txt() As String = {"MJ", "JM", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 211 : Dim txt() As String = {"Rezervováno", "Rezerwacje", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 212 : Dim txt() As String = {"MJ", "JM", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 213 : Dim txt() As String = {"Objednáno", "Zamówiono", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 214 : Dim txt() As String = {"MJ", "JM", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 215 : Dim txt() As String = {"Příplatky", "Dopłaty", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 216 : Dim txt() As String = {"bez DPH", "bez VAT", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 217 : Dim txt() As String = {"Pultová Cena", "Cena detaliczna", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 218 : Dim txt() As String = {"za MJ bez DPH", "za JM bez VAT", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)

                Case 219 : Dim txt() As String = {"Pultová Cena", "Cena detaliczna", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 220 : Dim txt() As String = {"za MJ včetně DPH", "za JM z VAT", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 221 : Dim txt() As String = {"Rabat (%)", "Rabat (%)", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 222 : Dim txt() As String = {"Cena zákazníka", "Cena dla klienta", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 223 : Dim txt() As String = {"za MJ bez DPH", "za JM bez VAT", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 224 : Dim txt() As String = {"Cena zákazníka", "Cena dla klienta", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)

                Case 225 : Dim txt() As String = {"za MJ včetně DPH", "za JM z VAT", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 226 : Dim txt() As String = {"Rabat (%)", "Rabat (%)", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 227 : Dim txt() As String = {"Cena za MJ", "Cena za JM", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 228 : Dim txt() As String = {"bez DPH", "bez VAT", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                ' Short pieces like "Cena" and "celkem" (IDs 229 and 230) are returned one per
                ' call. Any combination into a two-word heading happens outside these properties.
                Case 229 : Dim txt() As String = {"Cena", "Cena", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 230 : Dim txt() As String = {"celkem", "razem", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 231 : Dim txt() As String = {"Cena za", "Cena za", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 232 : Dim txt() As String = {"MJ s DPH", "JM z VAT", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 233 : Dim txt() As String = {"Cena celkem", "Cena razem", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 234 : Dim txt() As String = {"s DPH", "z VAT", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 235 : Dim txt() As String = {"Pultová", "Detaliczna", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 236 : Dim txt() As String = {"cena za MJ", "cena za JM", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 237 : Dim txt() As String = {"Pultová cena", "Cena detaliczna", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 238 : Dim txt() As String = {"za MJ s DPH", "za JM z VAT", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                '((2.7))
                Case 239 : Dim txt() As String = {"Měna", "Waluta", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                '((3.1))
                Case 240 : Dim txt() As String = {"Nastavení akce", "Ustawienia promocji", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 241 : Dim txt() As String = {"Nastavení akce", "Ustawienia promocji", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 242 : Dim txt() As String = {"Množství k dispozici :", "Ilość dostępna", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 243 : Dim txt() As String = {"Poslat :", "Wyślij:", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 244 : Dim txt() As String = {"Objednat :", "Zamów:", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 245 : Dim txt() As String = {"Osve se (zavolá)", "Potwierdzi (zadzwoni)", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 246 : Dim txt() As String = {"kdy :", "do:", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 247 : Dim txt() As String = {"Expedovat jen kompletní", "Wyślij tylko kompletne", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)

                '((3.2))
                Case 248 : Dim txt() As String = {"Nastavení ceny", "Ustawienia ceny", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                ' ID 249 is a form label and ends with " :". The same price wording without a
                ' colon appears as separate pieces at IDs 217 and 218.
                Case 249 : Dim txt() As String = {"Pultová cena za MJ bez DPH :", "Cena detaliczna za JM bez VAT:", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 250 : Dim txt() As String = {"Pultová cena celkem bez DPH :", "Cena detaliczna razem bez VAT:", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 251 : Dim txt() As String = {"Sleva - % :", "Rabat - %:", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 252 : Dim txt() As String = {"Dodatečná sleva - % :", "Rabat dodatkowy - %", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 253 : Dim txt() As String = {"Sleva - částka :", "Rabat - wartość:", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 254 : Dim txt() As String = {"Za MJ bez DPH po slevě :", "Za JM bez VAT po rabacie:", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)

                '((3.3))
                Case 255 : Dim txt() As String = {"Celkem bez DPH po slevě :", "Razem po rabacie bez VAT:", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)

                '((3.4))
                Case 256 : Dim txt() As String = {"Nákupní cena (ceník) :", "Cena zakupu (cennikowa):", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 257 : Dim txt() As String = {"Skladová cena :", "Cena ewidencyjna:", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                ' Returned in capitals exactly as stored. No case conversion is done here, so the
                ' display shows whatever casing the row holds.
                Case 258 : Dim txt() As String = {"ZPRACOVÁNO", "PRZETWORZONO", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 259 : Dim txt() As String = {"Uložit", "Zapisz", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 260 : Dim txt() As String = {"Storno", "Anuluj", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 261 : Dim txt() As String = {"Poznámka k expedičnímu příkazu/objednávce/výdejce", "Uwaga do polecenia wysyłki/zamówienia/wydania (WZ)", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 262 : Dim txt() As String = {"OK", "OK", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 263 : Dim txt() As String = {"Zavřít", "Zamknij", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 264 : Dim txt() As String = {"Odstranit", "Usuń", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 265 : Dim txt() As String = {"Otevřít kartu", "Otwórz kartę", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 266 : Dim txt() As String = {"Obrázek", "Wygląd", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 267 : Dim txt() As String = {"Produktová karta", "Karta produktu", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 268 : Dim txt() As String = {"Podproduktová karta", "Karta podproduktu", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 269 : Dim txt() As String = {"Skladová karta", "Karta magazynowa", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 270 : Dim txt() As String = {"Skladová podkarta", "Podkarta magazynowa", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 271 : Dim txt() As String = {"CROSS karta", "Karta CROSS", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                '((4.1))
                Case 272 : Dim txt() As String = {"Odstranit vybrané položky", "Usuń wybrane pozycje", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 273 : Dim txt() As String = {"Export", "Exportuj", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                ' The Czech heading "Skladové číslo" is split over IDs 274 and 275. Each call
                ' returns one piece, so a caller needs both lookups to show the whole heading.
                Case 274 : Dim txt() As String = {"Skladové", "Numer", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 275 : Dim txt() As String = {"číslo", "magazynowy", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 276 : Dim txt() As String = {"Zkratka", "Skrót", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 277 : Dim txt() As String = {"dodavatele", "dostawcy", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 278 : Dim txt() As String = {"Název", "Nazwa", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 279 : Dim txt() As String = {"položky", "pozycji", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 280 : Dim txt() As String = {"Sortiment", "Asortyment", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 281 : Dim txt() As String = {"Min.", "Min.", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 282 : Dim txt() As String = {"Max.", "Maks.", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 283 : Dim txt() As String = {"Odběratel", "Klient", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 284 : Dim txt() As String = {"Datum", "Data", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 285 : Dim txt() As String = {"Uživatel", "Użytkownik", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 286 : Dim txt() As String = {"Stav", "Stan", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 287 : Dim txt() As String = {"MJ", "JM", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 288 : Dim txt() As String = {"K dipozici", "Dostępne", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 289 : Dim txt() As String = {"MJ", "JM", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 290 : Dim txt() As String = {"Požadované", "Zapotrzebowane", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 291 : Dim txt() As String = {"MJ", "JM", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 292 : Dim txt() As String = {"Rezervované", "Rezerwacje", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 293 : Dim txt() As String = {"MJ", "JM", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                ' Worked lookup: ID 294 with ActiveLanguage = 1 gives "Zamawiający". With 7, the
                ' last valid slot, it gives "", which LocalizedString turns into "<nolabel:7>".
                Case 294 : Dim txt() As String = {"Objednant", "Zamawiający", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 295 : Dim txt() As String = {"Obrazek & vlastnosti", "Wygląd & właściwości", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 296 : Dim txt() As String = {"Zavřít", "Zamknij", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 297 : Dim txt() As String = {"Přehled nezpracovaných košíků", "Podgląd nieprzetworzonych koszyków", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 298 : Dim txt() As String = {"Otevřít pol.", "Otwórz poz.", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 299 : Dim txt() As String = {"Odstranit", "Usuń", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 300 : Dim txt() As String = {"Odstranit vše", "Usuń wszystkie", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                '((5.1))
                Case 301 : Dim txt() As String = {"Karta skl.", "Karta mag.", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 302 : Dim txt() As String = {"Karta prod.", "Karta prod.", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 303 : Dim txt() As String = {"Karta cross", "Karta CROSS", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 304 : Dim txt() As String = {"Aktualizovat", "Aktualizuj", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 305 : Dim txt() As String = {"Odběratel", "Klient", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 306 : Dim txt() As String = {"Uživatel", "Użytkownik", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 307 : Dim txt() As String = {"Kód zboží", "Kod towaru", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 308 : Dim txt() As String = {"Název", "Nazwa", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 309 : Dim txt() As String = {"Stav", "Stan", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 310 : Dim txt() As String = {"Akce", "Wykonanie", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 311 : Dim txt() As String = {"Datum a čas", "Data i godzina", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                '((5.2))
                Case 312 : Dim txt() As String = {"Skladem", "Stan", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 313 : Dim txt() As String = {"MJ", "JM", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 314 : Dim txt() As String = {"Požadováno", "Zapotrzebowano", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 315 : Dim txt() As String = {"MJ", "JM", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 316 : Dim txt() As String = {"Rezervováno", "Zarezerwowano", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 317 : Dim txt() As String = {"MJ", "JM", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 318 : Dim txt() As String = {"Objednáno", "Zamówiono", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 319 : Dim txt() As String = {"MJ", "JM", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)

                Case 320 : Dim txt() As String = {"Rabat (%)", "Rabat (%)", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 321 : Dim txt() As String = {"Cena za MJ", "Cena za JM", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 322 : Dim txt() As String = {"bez DPH", "bez VAT", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 323 : Dim txt() As String = {"Cena", "Cena", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 324 : Dim txt() As String = {"celkem", "razem", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                ' Here the Polish slot keeps a trailing space, while ID 231 with the same words
                ' does not. Because LocalizedString returns the untrimmed value, the two IDs give
                ' strings of different length under Polish.
                Case 325 : Dim txt() As String = {"Cena za", "Cena za ", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 326 : Dim txt() As String = {"MJ s DPH", "JM z VAT", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 327 : Dim txt() As String = {"Cena celkem", "Cena razem", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 328 : Dim txt() As String = {"s DPH", "z VAT", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 329 : Dim txt() As String = {"Pultová", "Detaliczna", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 330 : Dim txt() As String = {"cena za MJ", "cena za JM", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 331 : Dim txt() As String = {"Pultová cena", "Cena detaliczna", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 332 : Dim txt() As String = {"za MJ s DPH", "za JM z VAT", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                '(8.1)
                Case 333 : Dim txt() As String = {"Dlg_Zauctovat", "Dlg_zaksięgować", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 334 : Dim txt() As String = {"Zaúčtovat", "Zaksięguj", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 335 : Dim txt() As String = {"Nezaúčtovat", "NIe księguj", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 336 : Dim txt() As String = {"Uložit", "Zapisz", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 337 : Dim txt() As String = {"Storno", "Anuluj", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                '(8.2)
                Case 338 : Dim txt() As String = {"Rezervace", "Rezerwacje", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 339 : Dim txt() As String = {"Rezervovat :", "Rezerwuj:", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 340 : Dim txt() As String = {"Rezervovat do :", "Rezerwuj do:", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 341 : Dim txt() As String = {"Uložit", "Zapisz", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 342 : Dim txt() As String = {"Storno", "Anuluj", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                '(5.4)
                Case 343 : Dim txt() As String = {"Kontaktní centrum (Manager)", "Centrum kontaktowe (Manager)", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 344 : Dim txt() As String = {"Zákazník :", "Klient", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)

                Case 345 : Dim txt() As String = {"Výběr skladu pro převod položek", "Wybór magazynu do przesunięcia pozycji", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 346 : Dim txt() As String = {"Uložit", "Zapisz", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 347 : Dim txt() As String = {"Storno", "Anuluj", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)

                ' The ten-piece order caption sits at ID 348, apart from the other order
                ' quantities at IDs 184 and 185. ID numbers are only keys for the Select Case and
                ' carry no ordering meaning for the lookup.
                Case 348 : Dim txt() As String = {"Akce : objednat (10 Ks)", "Wykonaj: zamów (10 szt.)", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 349 : Dim txt() As String = {"Výběr karty produktu", "Wybór karty produktu", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 350 : Dim txt() As String = {"Náhrady v systému", "Zamienniki w systemie", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                ' The trademark sign lives only in the Czech literal and is returned as an
                ' ordinary character. The Polish text has none.
                Case 351 : Dim txt() As String = {"Náhrady - TecDoc®", "Zamienniki - TecDoc", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)

                Case 352 : Dim txt() As String = {"Stav linek", "Stan linii", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 353 : Dim txt() As String = {"Poslední hovory", "Ostatnie rozmowy", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 354 : Dim txt() As String = {"Zmeškané hovory", "Nieodebrane rozmowy", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 355 : Dim txt() As String = {"Kontakty", "Kontakty", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 356 : Dim txt() As String = {"Osoby", "Osoby", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)

                Case 357 : Dim txt() As String = {"Košík", "Koszyk", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 358 : Dim txt() As String = {"Hledání", "Szukanie", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 359 : Dim txt() As String = {"Poptávky", "Zapytania", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 360 : Dim txt() As String = {"Nabídky", "Oferty", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 361 : Dim txt() As String = {"Objednávky", "Zamówienia", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 362 : Dim txt() As String = {"Výdejky", "Wydania", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)

                Case 363 : Dim txt() As String = {"Vydané doklady", "Wystawione dokumenty", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)

                Case 364 : Dim txt() As String = {"Nákladové listy", "Listy załadunkowe", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 365 : Dim txt() As String = {"Reklamace", "Reklamacje", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 366 : Dim txt() As String = {"Zpětné listy", "Dokumenty zwrotów", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)

                Case 367 : Dim txt() As String = {"Obchodní případy", "Zdarzenia handlowe", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 368 : Dim txt() As String = {"Dokumenty", "Dokumenty", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)

                Case 369 : Dim txt() As String = {"Cross", "Cross", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 370 : Dim txt() As String = {"Katalog produktů", "Katalog produktów", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 371 : Dim txt() As String = {"Technické vlastnosti", "Własności techniczne", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)

                ' IDs 372 and 373 hold the same pair.
                Case 372 : Dim txt() As String = {"Funkce se připravuje.", "Funkcja w przygotowaniu", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 373 : Dim txt() As String = {"Funkce se připravuje.", "Funkcja w przygotowaniu", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)

                ' This is message text only. The two-character minimum it states is not checked
                ' anywhere in these properties.
                Case 374 : Dim txt() As String = {"Pro hledání musí být zadány alespoň 2 znaky.", "Do wyszukiwania muszą być wpisane minimum 2 znaki", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 375 : Dim txt() As String = {"Hledaná položka nebyla nalezena.", "Nie znaleziono pozycji", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                ' The Czech text ends with ": " so that a message appended directly after it reads
                ' as separate. The same layout is used at ID 378.
                Case 376 : Dim txt() As String = {"Chyba při hledání položky : ", "Bład przy wyszukiwaniu pozycji:", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 377 : Dim txt() As String = {"Hledaná položka nebyla nalezena.", "Nie znaleziono wyszukiwanej pozycji", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 378 : Dim txt() As String = {"Chyba při hledání položky : ", "Błąd przy wyszukiwaniu pozycji:", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 379 : Dim txt() As String = {"Není vybrána žádná položka.", "Nie wybrano żadnej pozycji.", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)

                Case 380 : Dim txt() As String = {"Nepodařilo se update záznamu : ", "Nieudany update rejestru:", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                ' Warning text only. Whether an item may be added is decided elsewhere; this row
                ' just returns the wording.
                Case 381 : Dim txt() As String = {"UPOZORNĚNÍ : Položka nemá nastavenu prodejní cenu. Položku nelze přidat do košíku.", "OSTRZEŻENIE: Pozycja nie ma ustalonej ceny sprzedaży. Nie można dodać pozycji do koszyka.", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 382 : Dim txt() As String = {"UPOZORNĚNÍ : Prodejní cena položky je menší než nákupní cena položky.", "OSTRZEŻENIE: Cena sprzedaży niższa od ceny zakupu.", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 383 : Dim txt() As String = {"Nepodařilo se uložit záznam do košíku : ", "Nieudany zapis rejestru do koszyka", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)

                Case 384 : Dim txt() As String = {"Chyba při odstraňování položek košíku : ", "Błąd przy usuwaniu pozycji z koszyka:", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 385 : Dim txt() As String = {"Pokud není vybrán zákazník, nelze provádět žádné akce v košíku.", "Bez wyboru klienta funkcje koszyka nie są dostępne", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 386 : Dim txt() As String = {"Tohoto zboží není dostatek skladem.", "Brak dostatecznej ilości towaru w magazynie", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 387 : Dim txt() As String = {"Toto zboží není skladem.", "Brak tego towaru w magazynie", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                ' Same pair as IDs 389, 401 and 402, each kept as its own row.
                Case 388 : Dim txt() As String = {"Skladová karta k tomuto produktu nenexistuje. Přejete si ji vytvořit?", "Brak karty magazynowej tego produktu. Chcesz ją utworzyć?", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 389 : Dim txt() As String = {"Skladová karta k tomuto produktu nenexistuje. Přejete si ji vytvořit?", "Brak karty magazynowej tego produktu. Chcesz ją utworzyć?", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 390 : Dim txt() As String = {"Nepodařilo se update záznamu : ", "Nieudany update rejestru", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)

                Case 391 : Dim txt() As String = {"Pokud není nastaven zákazník, nelze označit poptávku.", "Brak wyboru klienta. Oznaczenie zapytania niemożliwe", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                ' Worked lookup: ID 392 with ActiveLanguage = 1 returns the Polish sentence about
                ' requested and reserved quantities. Slots 2 to 7 are blank and give the marker
                ' through LocalizedString.
                Case 392 : Dim txt() As String = {"Součet požadovaných a rezervovaných položek nesmí být větší než množství skladem.", "Ilość zapotrzebowanych i zarezerwowanych pozycji nie może być większa od ilości w magazynie", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 393 : Dim txt() As String = {"Požadované množství je větší než aktuální množství skladem. Přejete si rozdíl objednat?", "Ilość zapotrzebowana jest większa od dostępnej. Chcesz zamówić różnicę?", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 394 : Dim txt() As String = {"Tento produkt nemá skladovou kartu.", "Brak karty magazynowej tego produktu", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)

                Case 395 : Dim txt() As String = {"Nevybrali jste položku.", "Nie wybrałeś pozycji", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                ' Same pair as IDs 397 and 398.
                Case 396 : Dim txt() As String = {"Není vybrána žádná položka s vazbou na skupinu produktů.", "Nie zaznaczona żadna pozycja powiązana z grupą produktów", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 397 : Dim txt() As String = {"Není vybrána žádná položka s vazbou na skupinu produktů.", "Nie zaznaczona żadna pozycja powiązana z grupą produktów", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 398 : Dim txt() As String = {"Není vybrána žádná položka s vazbou na skupinu produktů.", "Nie zaznaczona żadna pozycja powiązana z grupą produktów", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)

                Case 399 : Dim txt() As String = {"Chyba při odstraňování položek košíku : ", "Błąd przy usuwaniu pozycji z koszyka", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 400 : Dim txt() As String = {"Vpřehledu košíků , nelze provádět žádné akce.", "Podgląd koszyka. Funkcje nieaktywne", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 401 : Dim txt() As String = {"Skladová karta k tomuto produktu nenexistuje. Přejete si ji vytvořit?", "Brak karty magazynowej tego produktu. Chcesz ją utworzyć?", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)

                Case 402 : Dim txt() As String = {"Skladová karta k tomuto produktu nenexistuje. Přejete si ji vytvořit?", "Brak karty magazynowej tego produktu. Chcesz ją utworzyć?", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 403 : Dim txt() As String = {"Chyba při odstraňování položek košíku : ", "Błąd przy usuwaniu pozycji z koszyka", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)

                '((poptávky))
                Case 404 : Dim txt() As String = {"Číslo položky (F1)", "Numer pozycji (F1)", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 405 : Dim txt() As String = {"Název položky (F2)", "Nazwa pozycji (F2)", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 406 : Dim txt() As String = {"Výrobce/značka (F3)", "Producent/marka (F3)", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 407 : Dim txt() As String = {"Cokoli (F4)", "Wszystko (F4)", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 408 : Dim txt() As String = {"Začíná textem", "Zaczyna się tekstem", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 409 : Dim txt() As String = {"Končí textem", "Kończy się tekstem", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 410 : Dim txt() As String = {"Obsahuje text", "Zawiera tekst", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 411 : Dim txt() As String = {"Se rovná textu", "Dokładnie równa się tekstowi", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 412 : Dim txt() As String = {"Zákazník : ", "Klient", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 413 : Dim txt() As String = {"provozovna", "firma", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                ' Angle brackets are stored in the text itself. It comes back unchanged because
                ' the row is not blank.
                Case 414 : Dim txt() As String = {"<není nastaven zákazník>", "<nie ustawiono klienta>", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 415 : Dim txt() As String = {"Systém", "System", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 416 : Dim txt() As String = {"Cross", "Cross", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 417 : Dim txt() As String = {"Minicross", "Minicross", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 418 : Dim txt() As String = {"TecDoc", "TecDoc", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 419 : Dim txt() As String = {"Kredit celkem", "Kredyt całkowity", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 420 : Dim txt() As String = {"Vyčerpaný celkem", "Wykorzystano", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 421 : Dim txt() As String = {"Po splatnosti", "Po terminie", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 422 : Dim txt() As String = {"Zadejte hledaný text...", "Wprowadź wyszukiwane słowo...", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 423 : Dim txt() As String = {"Zadejte hledané číslo...", "Wprowadź wyszukiwany symbol...", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 424 : Dim txt() As String = {"Obrat zákazníka", "Obrót klienta", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 425 : Dim txt() As String = {"Žádné položky ke zobrazení", "Nie odnaleziono pozycji", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 426 : Dim txt() As String = {"Všechna střediska", "Wszystkie ośrodki", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                '((scrap.iz))
                Case 427 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 428 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 429 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 430 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 431 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 432 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 433 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 434 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 435 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 436 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                '((dodavatel.iz))
                Case 437 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 438 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 439 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 440 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 441 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 442 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                '((obchdo.iz))
                Case 443 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 444 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 445 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 446 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                '((system.cs))
                Case 447 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 448 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 449 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 450 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                '((sklad.iz))
                Case 451 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 452 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 453 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 454 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                '((zapisFakt.cs))
                Case 455 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 456 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 457 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 458 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                '((kontakty))
                Case 459 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 460 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 461 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 462 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                '((sortiment))
                Case 463 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 464 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 465 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 466 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                '((aktivita))
                Case 467 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 468 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 469 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 470 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                '((sledovani))
                Case 471 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 472 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 473 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 474 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                '((zakaznici))
                Case 475 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 476 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 477 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 478 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                '((ukoly))
                Case 479 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 480 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 481 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 482 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                '((novyprvek))
                Case 483 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 484 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 485 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 486 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                '((filtr))
                Case 487 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 488 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 489 : Dim txt() As String = {"", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                ' The only row in the 487–490 block that has text. It is the same pair as ID 170.
                Case 490 : Dim txt() As String = {"Dnes", "Dzisiaj", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                '((coding))
                Case 491 : Dim txt() As String = {"Kurz", "Kurs", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                ' Worked lookup: ID 492 with ActiveLanguage = 0 gives "Středisko", and with 1
                ' gives "Lokalizacja".
                Case 492 : Dim txt() As String = {"Středisko", "Lokalizacja", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 493 : Dim txt() As String = {"Košík zákazníka ze dne", "Koszyk klienta z dnia", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 494 : Dim txt() As String = {"Produktové karty ve skupině", "Karty produktowe w Indeksie", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                ' IDs 495 and 496 give the yes and no words. With Czech active they return "ANO"
                ' and "NE".
                Case 495 : Dim txt() As String = {"ANO", "TAK", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                Case 496 : Dim txt() As String = {"NE", "NIE", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                ' Same wording as ID 343 apart from the capital letter in "Manager". The two rows
                ' are separate and return different strings.
                Case 497 : Dim txt() As String = {"Kontaktní centrum (manager)", "Centrum kontaktowe (manager)", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)

                ' ((spojovatel))

                '((a.1.1))
                Case 498 : Dim txt() As String = {"Příprava rozhraní manageru (kontaktní centrum)", "Przygotowanie interfejsu managera (centrum kontaktowe)", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                ' ID 499's Czech text ends with two full stops. Like every literal here, it is
                ' returned exactly as stored.
                Case 499 : Dim txt() As String = {"Probíhá příprava manageru (kontaktní centrum)..", "Trwa przygotowanie managera (centrum kontaktowe)", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)

                '((connect.cs))
                Case 503 : Dim txt() As String = {"Probíhá připojení ke službě IxleZa.DATA příprava kontaktního centra...", "Trwa połączenie z usługą IxleZa.DATA przygotowanie centrum kontaktowego...", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                ' ((sledovaniBST.iz))
                Case 500 : Dim txt() As String = {"Interní poznámka (F10)", "Notatka wewnętrzna (F10)", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                ' ((sledovaniBST.iz))
                Case 501 : Dim txt() As String = {"Popis pro eshop (F11)", "Opis dla sklepu internetowego (F11)", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                ' ((KurzVarianta.iz))
                Case 504 : Dim txt() As String = {"Změnit na aktuální středisko", "Aktualna lokalizacja", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)

                ' ((ObnReturnItemBST.name))
                Case 505 : Dim txt() As String = {"Z košíku nebyly odstraněny některé položky. Tyto položky byly navedeny v rámci jiného střediska !", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                ' IDs 505 to 507 have text only in the Czech slot. With ActiveLanguage = 1,
                ' LocalizedString2 returns "" for them and LocalizedString gives "<nolabel:1>".
                Case 506 : Dim txt() As String = {"Z košíku nebyla odstraněna vybraná položka. Tato položka byly navedena v rámci jiného střediska !", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)
                ' Ends with " :" so a date can follow. The Polish slot is blank, as in IDs 505 and
                ' 506.
                Case 507 : Dim txt() As String = {"Obnovit odstraněné položky ke dni :", "", "", "", "", "", "", ""} : Return txt(TSaver.ActiveLanguage)

                ' Reached for any ID without its own case: 0, negative numbers, 502 (no row here)
                ' and anything above 507. The source order of IDs 500 to 504 does not matter,
                ' because Select Case matches by value. The empty result returned here becomes the
                ' "<nolabel:n>" marker in LocalizedString.
                Case Else : Return ""
            End Select

        End Get
    End Property
#End Region

    ''' <summary>Text for a "<LS:n#>" key (the number between the markers); a key without text gives the marker.</summary>
    Public Shared ReadOnly Property LocalizedStringByKey(ByVal IDString As String) As String
        Get
            ' Replace removes every "<LS:" and "#>" from the key, Val reads the leading number
            ' from what is left, and CInt turns that Double into the Integer ID. Worked:
            ' "<LS:374#>" becomes "374", giving ID 374. Val skips blanks and stops at the first
            ' character it cannot read, so "<LS: 1 2#>" yields 12, and "abc" yields 0, which has
            ' no case and ends as the marker. A value outside the Integer range makes CInt throw
            ' an OverflowException, and fractions are rounded to even, so "2.5" gives 2.
            Return LocalizedString(CInt(Val(Replace(Replace(IDString, "<LS:", ""), "#>", ""))))
        End Get
    End Property

    ''' <summary>Text number IDString in the active language; blank text gives the marker.</summary>
    Public Shared ReadOnly Property LocalizedString(ByVal IDString As Integer) As String
        Get
            ' Appending "" turns a Nothing result into an empty string before Trim, so a blank row
            ' and a spaces-only row both count as missing. IIf evaluates all its arguments before
            ' choosing, so LocalizedString2 runs twice and the marker string is built even when
            ' text is found. Worked: ID 2 with ActiveLanguage = 1 returns "OK". ID 2 with
            ' ActiveLanguage = 3 returns "<nolabel:3>". ID 9999 returns "<nolabel:" plus the
            ' language number. Text found in the table is returned untrimmed.
            Return IIf(Trim(LocalizedString2(IDString) & "").Length > 0, LocalizedString2(IDString), "<nolabel:" & TSaver.ActiveLanguage.ToString & ">")
        End Get
    End Property

End Class
