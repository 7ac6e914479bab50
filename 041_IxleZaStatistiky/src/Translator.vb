''' <summary>
''' Maps numeric label ids to interface text in the language chosen by
''' IxleZa.Controls.TSaver.ActiveLanguage, and writes that text onto Windows Forms controls.
''' TranslateContainer walks a control tree, and for each control whose Tag holds a key such as
''' "&lt;LS:23#&gt;" it calls LocalizedStringByKey, which turns the key into a number and goes
''' through LocalizedString to LocalizedString2, the table itself. LocalizedString2 returns an empty
''' string for an unknown id or an unfilled language slot, and the wrappers above it replace blank
''' results with a "&lt;nolabel:N&gt;" placeholder. ActiveLanguage is the only shared state; every
''' lookup reads it and nothing is cached, so running TranslateContainer again after it changes
''' relabels the same controls.
''' </summary>
Public Class Translator
    ''' <summary>
    ''' Resolves a textual key taken from a control's Tag into display text. It accepts the marker
    ''' form "&lt;LS:n#&gt;" and also a bare number, because the markers are simply deleted before
    ''' parsing. Under a fixed ActiveLanguage the result depends only on the digits left after the
    ''' markers are removed, so two differently written tags with the same number give the same
    ''' text.
    ''' </summary>
    Public Shared ReadOnly Property LocalizedStringByKey(ByVal IDString As String) As String
        Get
            ' Holds the key with its markers removed; only the number inside it is used
            ' afterwards.
            Dim stringLocalKey As String
            ' Replace removes every occurrence of "<LS:" and of "#>", wherever they stand and
            ' case-sensitively. So "<LS:341#>" becomes "341", a bare "<LS:5" becomes "5", and a
            ' doubled tag "<LS:1#><LS:2#>" collapses to "12", which then selects id 12 rather than
            ' ids 1 and 2. A lowercase "<ls:" is not removed, and the text that stays in front of
            ' the digits makes the next step parse 0.
            stringLocalKey = Replace(Replace(IDString, "<LS:", ""), "#>", "")
            ' Val reads the leading number and stops at the first character it cannot use, so
            ' "12abc" gives 12 while "abc" or an empty string gives 0. Val ignores blanks inside
            ' digits, so "1 2" also gives 12. The Double it returns is converted to Integer here,
            ' so a fractional key like "3.7" rounds to 4. An id of 0 has no case in
            ' LocalizedString2 and ends as the placeholder.
            Dim indexKey As Integer = Val(stringLocalKey)
            ' Trim(x & "") treats Nothing like an empty string and also counts whitespace-only
            ' text as blank. IIf evaluates both branches before choosing, so LocalizedString is
            ' called twice here and ActiveLanguage is read for the placeholder even when a label
            ' exists; with the nested IIf in LocalizedString that makes four table lookups per
            ' key. LocalizedString already returns either a label or the same placeholder, so the
            ' text passed through is whatever it produced. Example: "<LS:23#>" with ActiveLanguage
            ' 1 yields "Razem:".
            Return IIf(Trim(LocalizedString(indexKey) & "").Length > 0, LocalizedString(indexKey), "<nolabel:" & IxleZa.Controls.TSaver.ActiveLanguage.ToString() & ">")
        End Get
    End Property
    ''' <summary>
    ''' Numeric entry point used by LocalizedStringByKey and open to callers that already hold an
    ''' id. It never returns a blank string: a non-blank table entry comes back unchanged, including
    ''' any leading or trailing spaces, and anything else becomes "&lt;nolabel:" followed by the
    ''' language value and "&gt;".
    ''' </summary>
    Public Shared ReadOnly Property LocalizedString(ByVal IDString As Integer) As String
        Get
            ' LocalizedString2 runs twice because IIf evaluates both branches, and each run builds
            ' its array again. Worked case: id 366 with ActiveLanguage 1 hits a row whose slot 1
            ' is "", so the check sees length 0 and the result is "<nolabel:1>"; with
            ' ActiveLanguage 0 the same id returns "Váha zboží/MJ". An id above 374 behaves like
            ' the empty slot, so "<nolabel:0>" or "<nolabel:1>" appears on screen in both cases.
            Return IIf(Trim(LocalizedString2(IDString) & "").Length > 0, LocalizedString2(IDString), "<nolabel:" & IxleZa.Controls.TSaver.ActiveLanguage.ToString() & ">")
        End Get
    End Property
    ''' <summary>
    ''' The label table. The Integer argument picks a row and ActiveLanguage picks a slot within it.
    ''' Slot 0 holds the Czech text and slot 1 the Polish text; slots 2 to 7 are empty strings in
    ''' every row here, so any other language value that stays in range returns "" and callers show
    ''' the placeholder. An ActiveLanguage below 0 or past the end of a row raises
    ''' IndexOutOfRangeException from this getter, which the property does not catch.
    ''' </summary>
    Public Shared ReadOnly Property LocalizedString2(ByVal IDString As Integer) As String
        Get
            ' Ids 1 to 374 each have a Case; 0, negative ids and anything above 374 match none and
            ' drop to the final Return "". Each Case declares its own arr; a variable declared
            ' inside a Case block is local to that block, which is why every line can reuse the
            ' name.
            Select Case IDString
                ' Every row follows one pattern: build a string array literal and index it with
                ' ActiveLanguage. A new array is created on every call and nothing is kept between
                ' calls, so a change to ActiveLanguage affects the very next lookup. To add a
                ' language, fill the matching slot in the rows that need it; leaving a slot "" is
                ' what makes the placeholder appear for that language.
                Case 1 : Dim arr() As String = {"Přehled financí", "Przegląd finansów", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                ' Id 2 carries the same texts as id 1, but the rows are independent: editing one
                ' does not change the other, and controls tagged with either id will show
                ' different text once the rows diverge.
                Case 2 : Dim arr() As String = {"Přehled financí", "Przegląd finansów", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                ' The returned text keeps its exact spacing and punctuation, such as the blank
                ' before the colon in the Czech slot. Trim is applied only in the callers'
                ' emptiness test, never to the value they return.
                Case 3 : Dim arr() As String = {"Počáteční datum :", "Data początkowa:", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 4 : Dim arr() As String = {"Koncové datum :", "Data końcowa:", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 5 : Dim arr() As String = {"Stav k počátečnímu datu", "Stan początkowy (data początkowa)", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 6 : Dim arr() As String = {"Stav ke konečnému datu", "Stan końcowy", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 7 : Dim arr() As String = {"Rozdíl hodnot (zisky/ztráty)", "Różnica wartości (zyski/straty)", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                ' Id 8 and id 165 share the same Czech text, but their Polish slots differ by the
                ' trailing colon, so the two ids render differently when ActiveLanguage is 1.
                Case 8 : Dim arr() As String = {"Hodnota skladových zásob :", "Wartość zapasów magazynowych:", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 9 : Dim arr() As String = {"Finance ve zboží na cestě :", "Środki w towarze w drodze:", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 10 : Dim arr() As String = {"Finance v zálohách :", "Środki w zaliczkach:", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 11 : Dim arr() As String = {"Finance v rozdílech dodávek :", "Środki w różnicach w dostawach:", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 12 : Dim arr() As String = {"Stav na bankovních účtech :", "Środki na kontach bankowych:", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 13 : Dim arr() As String = {"Termínované vklady :", "Lokaty terminowe:", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 14 : Dim arr() As String = {"Závazky :", "Zobowiązania:", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 15 : Dim arr() As String = {"Pohledávky :", "Należności:", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 16 : Dim arr() As String = {"Stav pokladny :", "Stan kasy:", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 17 : Dim arr() As String = {"Ceniny :", "Znaczki:", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 18 : Dim arr() As String = {"Majetek :", "Majątek:(środki trwałe)", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 19 : Dim arr() As String = {"Investice :", "Inwestycje:", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 20 : Dim arr() As String = {"Finanční majetek :", "Mjątek finansowy:", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 21 : Dim arr() As String = {"Výdaje na chod firmy :", "Wydatki na funkcjonowanie firmy:", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 22 : Dim arr() As String = {"Výdaje na zaměstanace :", "Koszty pracownicze:", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 23 : Dim arr() As String = {"Celkem :", "Razem:", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                ' Ids 24 and 25 split one phrase into two lookups, "Datum" and "příjmu", each
                ' returned on its own. Many later pairs (26/27, 28/29, 34/35 and so on) follow the
                ' same split, so changing one half of a pair without the other changes only part
                ' of the phrase.
                Case 24 : Dim arr() As String = {"Datum", "Data", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 25 : Dim arr() As String = {"příjmu", "przyjęcia:", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 26 : Dim arr() As String = {"Číslo", "Numer", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 27 : Dim arr() As String = {"výdejky", "wydania", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 28 : Dim arr() As String = {"Datum", "Data", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 29 : Dim arr() As String = {"zavedení dokladu", "rejestracji dokumentu", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 30 : Dim arr() As String = {"Číslo", "Numer", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 31 : Dim arr() As String = {"dokladu", "dokumentu", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                ' In pairs such as 32/33 the split follows each language's word order: the Czech
                ' halves are "Skladové" then "číslo" while the Polish halves are "Numer" then
                ' "magazynowy". The slots of one id are therefore not word-for-word matches, and a
                ' translator must fill each half according to where it sits in that language's
                ' phrase.
                Case 32 : Dim arr() As String = {"Skladové", "Numer", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 33 : Dim arr() As String = {"číslo", "magazynowy", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 34 : Dim arr() As String = {"Název", "Nazwa", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 35 : Dim arr() As String = {"položky", "pozycji", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 36 : Dim arr() As String = {"Sortiment", "Asortyment", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 37 : Dim arr() As String = {"MJ", "JM", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 38 : Dim arr() As String = {"Množství", "Ilość", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 39 : Dim arr() As String = {"Cena za MJ", "Cena za JM", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                ' Ids 40 and 45 both hold "Cena celkem" in slot 0 but carry different Polish text
                ' ("Razem" versus "Wartość"), so identical Czech text does not mean the ids can be
                ' merged without changing Polish output.
                Case 40 : Dim arr() As String = {"Cena celkem", "Razem", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 41 : Dim arr() As String = {"Sleva", "Rabat", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 42 : Dim arr() As String = {"(částka)", "(kwota)", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 43 : Dim arr() As String = {"Cena za MJ", "Cena za JM", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 44 : Dim arr() As String = {"(po slevě)", "(po rabacie)", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 45 : Dim arr() As String = {"Cena celkem", "Wartość", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 46 : Dim arr() As String = {"(po slevě)", "(po rabacie)", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 47 : Dim arr() As String = {"Dodavatel", "Dostawca", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 48 : Dim arr() As String = {"(zkratka)", "(skrót)", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 49 : Dim arr() As String = {"Dodavatel", "Dostawca", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 50 : Dim arr() As String = {"Příjem provedl", "Przyjęcia dokonał", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 51 : Dim arr() As String = {"Období", "Czasokres", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 52 : Dim arr() As String = {"Obrat", "Obrót", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 53 : Dim arr() As String = {"Zisk", "Zysk", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 54 : Dim arr() As String = {"Množství", "Ilość", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 55 : Dim arr() As String = {"Osoba", "Osoba", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 56 : Dim arr() As String = {"Funkce", "Funkcja", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                ' Ids 57 to 68 repeat the same pattern of a main caption followed by a bracketed
                ' qualifier, in three rounds with different qualifiers; each id is looked up on
                ' its own, so the qualifier rows are shared only by having equal text, not by
                ' reference.
                Case 57 : Dim arr() As String = {"Obrat hrubý", "Obrót brutto", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 58 : Dim arr() As String = {"(přesný)", "(dokładny)", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 59 : Dim arr() As String = {"Obrat čistý", "obrót netto", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 60 : Dim arr() As String = {"(přesný)", "(dokładny)", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 61 : Dim arr() As String = {"Obrat hrubý", "Obrót brutto", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 62 : Dim arr() As String = {"(odhadovaný)", "(przewidywany)", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 63 : Dim arr() As String = {"Obrat čistý", "Obrót netto", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 64 : Dim arr() As String = {"(odhadovaný)", "(przewidywany)", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 65 : Dim arr() As String = {"Obrat hrubý", "Obrót brutto", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 66 : Dim arr() As String = {"(denní průměr)", "(średnia dzienna)", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 67 : Dim arr() As String = {"Obrat čistý", "Obrót netto", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 68 : Dim arr() As String = {"(denní průměr)", "(średnia dzienna)", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 69 : Dim arr() As String = {"Pracovní", "Dni", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 70 : Dim arr() As String = {"dny", "roboczych", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 71 : Dim arr() As String = {"Odpracované", "Dni", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 72 : Dim arr() As String = {"dny", "przepracowanych", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 73 : Dim arr() As String = {"Docházka", "Obecność", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 74 : Dim arr() As String = {"vyplněna", "wykazana", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                ' Ids 75 and 76 hold identical texts in both slots; like every duplicate in the
                ' table they are separate rows and must be edited separately.
                Case 75 : Dim arr() As String = {"Počet hovorů", "Ilość rozmów", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 76 : Dim arr() As String = {"Počet hovorů", "Ilość rozmów", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 77 : Dim arr() As String = {"(denní půměr)", "(średnia dzienna)", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                ' Ids 78 to 95 and ids 103 to 118 contain largely the same captions in the same
                ' order. The blocks are not linked: a correction in one block leaves the other
                ' unchanged.
                Case 78 : Dim arr() As String = {"Odběratel", "Klient", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 79 : Dim arr() As String = {"Ulice", "Ulica", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 80 : Dim arr() As String = {"PSČ", "Kod pocztowy", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 81 : Dim arr() As String = {"Město", "Miasto", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 82 : Dim arr() As String = {"Okres", "Powiat", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 83 : Dim arr() As String = {"Kraj", "Województwo", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 84 : Dim arr() As String = {"Stát", "Kraj", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                ' Id 85 is "Skupina" in Czech and "Grupa" in Polish, and id 110 repeats it; the
                ' same holds for the other rows of the second block.
                Case 85 : Dim arr() As String = {"Skupina", "Grupa", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 86 : Dim arr() As String = {"Je", "Jest", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 87 : Dim arr() As String = {"odběratel", "klientem", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 88 : Dim arr() As String = {"Je", "Jest", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 89 : Dim arr() As String = {"dodavatel", "dostawcą", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 90 : Dim arr() As String = {"Cenová", "Poziom", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 91 : Dim arr() As String = {"hladina", "cenowy", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 92 : Dim arr() As String = {"Obrat/výdej", "Obrót/wydania", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 93 : Dim arr() As String = {"(zboží bez DPH)", "(towar bez VAT)", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 94 : Dim arr() As String = {"Obrat/prodej", "Obrót/sprzedaż", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 95 : Dim arr() As String = {"(zboží bez DPH)", "(towar bez VAT)", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 96 : Dim arr() As String = {"Telefon", "Telefon", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 97 : Dim arr() As String = {"Archivace", "Archiwum", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 98 : Dim arr() As String = {"Vlastník karty", "Właściciel karty", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 99 : Dim arr() As String = {"(obchodník)", "(handlowiec)", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 100 : Dim arr() As String = {"Týden", "Tydzień", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 101 : Dim arr() As String = {"Měsíc", "Miesiąc", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 102 : Dim arr() As String = {"Rok", "Rok", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 103 : Dim arr() As String = {"Odběratel", "Klient", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 104 : Dim arr() As String = {"Ulice", "Ulica", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 105 : Dim arr() As String = {"PSČ", "Kod pocztowy", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 106 : Dim arr() As String = {"Město", "Miasto", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 107 : Dim arr() As String = {"Okres", "Powiat", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 108 : Dim arr() As String = {"Kraj", "Województwo", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 109 : Dim arr() As String = {"Stát", "Kraj", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 110 : Dim arr() As String = {"Skupina", "Grupa", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 111 : Dim arr() As String = {"Je", "Jest", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                ' Id 112 differs from id 87 only by the capital letter in the Polish slot, so the
                ' two ids return slightly different Polish text.
                Case 112 : Dim arr() As String = {"odběratel", "Klientem", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 113 : Dim arr() As String = {"Je", "Jest", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 114 : Dim arr() As String = {"dodavatel", "dostawcą", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 115 : Dim arr() As String = {"Cenová", "Poziom", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 116 : Dim arr() As String = {"hladina", "cenowy", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 117 : Dim arr() As String = {"Obrat", "Obrót", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 118 : Dim arr() As String = {"(zboží bez DPH)", "(towar bez VAT)", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 119 : Dim arr() As String = {"Telefon", "Telefon", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 120 : Dim arr() As String = {"Přehledy", "Przeglądy", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                ' Ids 121 and 122 return the same texts; the ampersand here is part of the string,
                ' not VB concatenation, because it sits inside the quotes.
                Case 121 : Dim arr() As String = {"Statistiky & přehledy", "Analizy & przeglądy", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 122 : Dim arr() As String = {"Statistiky & přehledy", "Analizy & przeglądy", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 123 : Dim arr() As String = {"Skladové", "Magazynowy", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 124 : Dim arr() As String = {"číslo", "numer", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 125 : Dim arr() As String = {"Název", "Nazwa", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 126 : Dim arr() As String = {"položky", "pozycji", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 127 : Dim arr() As String = {"Dodavatel", "Dostawca", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 128 : Dim arr() As String = {"Pultová cena", "Cena detaliczna", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                ' Ids 129 to 134 hold the same text in both filled slots. A row still needs that
                ' text repeated in slot 1; leaving it "" would make the Polish lookup fall back to
                ' "<nolabel:1>".
                Case 129 : Dim arr() As String = {"Cena - OC1", "Cena - OC1", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 130 : Dim arr() As String = {"Cena - OC2", "Cena - OC2", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 131 : Dim arr() As String = {"Cena - OC3", "Cena - OC3", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 132 : Dim arr() As String = {"Cena - OC4", "Cena - OC4", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 133 : Dim arr() As String = {"Cena - OC5", "Cena - OC5", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 134 : Dim arr() As String = {"Cena - OC6", "Cena - OC6", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 135 : Dim arr() As String = {"Nákupní cena", "Cena zakupu", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                ' The Czech text of id 136 ends in a blank. Because only the callers' emptiness
                ' check trims, the blank is returned and displayed as part of the label.
                Case 136 : Dim arr() As String = {"Marže ", "Marża", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 137 : Dim arr() As String = {"k pultové ceně", "do ceny detalicznej", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 138 : Dim arr() As String = {"Marže (%)", "Marża (%)", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 139 : Dim arr() As String = {"k pultové ceně", "do ceny detalicznej", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                ' Ids 136 to 163 repeat a four-row cycle, "Marže " / qualifier / "Marže (%)" /
                ' qualifier, once for the counter price and once for each of OC1 to OC6. Id 136 +
                ' 4k begins the cycle for the k-th level, e.g. k = 2 gives id 144 with "k OC2" at
                ' 145.
                Case 140 : Dim arr() As String = {"Marže ", "Marża", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 141 : Dim arr() As String = {"k OC1", "do OC1", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 142 : Dim arr() As String = {"Marže (%)", "Marża (%)", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 143 : Dim arr() As String = {"k OC1", "do OC1", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 144 : Dim arr() As String = {"Marže ", "Marża", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 145 : Dim arr() As String = {"k OC2", "do OC2", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 146 : Dim arr() As String = {"Marže (%)", "Marża (%)", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 147 : Dim arr() As String = {"k OC2", "do OC2", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 148 : Dim arr() As String = {"Marže ", "Marża", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 149 : Dim arr() As String = {"k OC3", "do OC3", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 150 : Dim arr() As String = {"Marže (%)", "Marża (%)", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 151 : Dim arr() As String = {"k OC3", "do OC3", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 152 : Dim arr() As String = {"Marže ", "Marża", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 153 : Dim arr() As String = {"k OC4", "do OC4", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 154 : Dim arr() As String = {"Marže (%)", "Marża (%)", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 155 : Dim arr() As String = {"k OC4", "do OC4", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 156 : Dim arr() As String = {"Marže ", "Marża", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 157 : Dim arr() As String = {"k OC5", "do OC5", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 158 : Dim arr() As String = {"Marže (%)", "Marża (%)", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 159 : Dim arr() As String = {"k OC5", "do OC5", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 160 : Dim arr() As String = {"Marže ", "Marża", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 161 : Dim arr() As String = {"k OC6", "do OC6", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 162 : Dim arr() As String = {"Marže (%)", "Marża (%)", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 163 : Dim arr() As String = {"k OC6", "do OC6", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                ' Id 164 and id 348 return the same texts; they are separate rows and can be
                ' changed independently.
                Case 164 : Dim arr() As String = {"Aktualizovat", "Aktualizuj", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 165 : Dim arr() As String = {"Hodnota skladových zásob :", "Wartość zapasów magazynowych", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 166 : Dim arr() As String = {"Číslo", "Numer", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 167 : Dim arr() As String = {"skupiny", "grupy", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 168 : Dim arr() As String = {"Číslo", "Numer", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 169 : Dim arr() As String = {"produktu", "produktu", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 170 : Dim arr() As String = {"Dodavatel", "Dostawca", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 171 : Dim arr() As String = {"(zkratka)", "(skrót)", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 172 : Dim arr() As String = {"Počet", "Ilość", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 173 : Dim arr() As String = {"pohybů", "ruchu", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 174 : Dim arr() As String = {"Prodané", "Ilość", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 175 : Dim arr() As String = {"množství", "sprzedana", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 176 : Dim arr() As String = {"Cena", "Cena", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 177 : Dim arr() As String = {"(Prodejní průměr)", "(średnia sprzedaży)", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 178 : Dim arr() As String = {"Cena", "Cena", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 179 : Dim arr() As String = {"(poslední nákupní)", "(ostatnia zakupu)", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 180 : Dim arr() As String = {"Skladové", "Magazynowe", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 181 : Dim arr() As String = {"Název", "Nazwa", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 182 : Dim arr() As String = {"Min", "Min", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 183 : Dim arr() As String = {"(MJ)", "(JM)", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 184 : Dim arr() As String = {"Max", "Max", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 185 : Dim arr() As String = {"(MJ)", "(JM)", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 186 : Dim arr() As String = {"Skladem", "W magazynie", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 187 : Dim arr() As String = {"(MJ)", "(JM)", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 188 : Dim arr() As String = {"Min", "Min", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                ' The Polish text of id 189 has a double blank that ids 191, 193, 195 and 197
                ' lack; the table returns it as written, so those ids can render with different
                ' spacing.
                Case 189 : Dim arr() As String = {"(MJ za skupinu)", "(JM za  komplet)", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 190 : Dim arr() As String = {"Max", "Max", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 191 : Dim arr() As String = {"(MJ za skupinu)", "(JM za komplet)", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 192 : Dim arr() As String = {"Skladem", "W magazynie", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 193 : Dim arr() As String = {"(MJ za skupinu)", "(JM za komplet)", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 194 : Dim arr() As String = {"Počet pohybů", "Ilość ruchu", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 195 : Dim arr() As String = {"(MJ za skupinu)", "(JM za komplet)", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 196 : Dim arr() As String = {"Prodané množství", "Ilość sprzedana", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 197 : Dim arr() As String = {"(MJ za skupinu)", "(JM za komplet)", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 198 : Dim arr() As String = {"Počet", "Ilość", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 199 : Dim arr() As String = {"pohybů", "ruchu", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 200 : Dim arr() As String = {"Celkové", "Ilość", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 201 : Dim arr() As String = {"množství", "sumaryczna", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 202 : Dim arr() As String = {"Částka", "Kwota", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 203 : Dim arr() As String = {"(prodejní cena)", "(cena sprzedaży)", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 204 : Dim arr() As String = {"Částka", "Kwota", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 205 : Dim arr() As String = {"(nákupní cena)", "(cena zakupu)", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 206 : Dim arr() As String = {"Číslo", "Numer", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 207 : Dim arr() As String = {"Skladové číslo", "Numer magazynowy", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 208 : Dim arr() As String = {"Skladové", "Magazynowe", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 209 : Dim arr() As String = {"Název", "Nazwa", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 210 : Dim arr() As String = {"Název", "Nazwa", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 211 : Dim arr() As String = {"Sortiment", "Asortyment", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                ' Id 212 is one of the longer single-row labels; its full sentence is returned in
                ' one piece, unlike the split header pairs around it.
                Case 212 : Dim arr() As String = {"Zahrnout i nezbožové položky dokladů", "Doliczyć pozycje z dokumentu nie będące towarem", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 213 : Dim arr() As String = {"Datum", "Data", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 214 : Dim arr() As String = {"výdeje", "wydania", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 215 : Dim arr() As String = {"Číslo", "Numer", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 216 : Dim arr() As String = {"výdejky", "wydania", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 217 : Dim arr() As String = {"Druh", "Rodzaj", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 218 : Dim arr() As String = {"dokladu", "dokumentu", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 219 : Dim arr() As String = {"Číslo", "Numer", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 220 : Dim arr() As String = {"dokladu", "dokumentu", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 221 : Dim arr() As String = {"Skladové", "Numer", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 222 : Dim arr() As String = {"číslo", "magazynowy", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                ' Ids 213 to 253 and ids 254 to 294 are two near-identical runs of captions in the
                ' same order. Each row stands on its own, so a fix in one run has to be copied to
                ' the other if both should change.
                Case 223 : Dim arr() As String = {"Výrobce/značka", "Producent/marka", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 224 : Dim arr() As String = {"Název", "Nazwa", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 225 : Dim arr() As String = {"položky", "pozycji", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 226 : Dim arr() As String = {"Sortiment", "Asortyment", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 227 : Dim arr() As String = {"MJ", "JM", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 228 : Dim arr() As String = {"Množství", "Ilość", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 229 : Dim arr() As String = {"Cena za MJ", "Cena za JM", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 230 : Dim arr() As String = {"(nákupní)", "(zakupu)", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 231 : Dim arr() As String = {"Cena celkem", "Cena łącznie", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 232 : Dim arr() As String = {"(nákupní)", "(zakupu)", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 233 : Dim arr() As String = {"Cena za MJ", "Cena za JM", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 234 : Dim arr() As String = {"(pultová)", "(detaliczna)", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 235 : Dim arr() As String = {"Cena celkem", "Cena łącznie", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 236 : Dim arr() As String = {"(pultová)", "(detaliczna)", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 237 : Dim arr() As String = {"Sleva", "Rabat", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 238 : Dim arr() As String = {"(částka)", "(kwota)", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 239 : Dim arr() As String = {"Cena za MJ", "Cena za JM", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 240 : Dim arr() As String = {"(po slevě)", "(po rabacie)", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 241 : Dim arr() As String = {"Cena celkem", "Cena łacznie", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 242 : Dim arr() As String = {"(po slevě)", "(po rabacie)", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 243 : Dim arr() As String = {"Vydal", "Vydał", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 244 : Dim arr() As String = {"Zisk", "Zysk", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 245 : Dim arr() As String = {"Dodavatel", "Dostawca", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 246 : Dim arr() As String = {"Odběratel", "Klient", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 247 : Dim arr() As String = {"Stát", "Kraj", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 248 : Dim arr() As String = {"odběratele", "klienta", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 249 : Dim arr() As String = {"Marže", "Marża", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 250 : Dim arr() As String = {"(%)", "(%)", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 251 : Dim arr() As String = {"Středisko", "Lokalizacja", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 252 : Dim arr() As String = {"Vlastník karty", "Właściciel karty", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 253 : Dim arr() As String = {"(obchodník)", "(handlowiec)", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 254 : Dim arr() As String = {"Datum", "Data", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 255 : Dim arr() As String = {"výdeje", "wydania", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 256 : Dim arr() As String = {"Číslo", "Numer", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 257 : Dim arr() As String = {"výdejky", "wydania", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 258 : Dim arr() As String = {"Druh", "Rodzaj", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 259 : Dim arr() As String = {"dokladu", "dokumentu", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 260 : Dim arr() As String = {"Číslo", "Numer", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 261 : Dim arr() As String = {"dokladu", "dokumentu", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 262 : Dim arr() As String = {"Skladové", "Numer", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 263 : Dim arr() As String = {"číslo", "magazynowy", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 264 : Dim arr() As String = {"Výrobce/značka", "Producent/marka", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 265 : Dim arr() As String = {"Název", "Nazwa", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 266 : Dim arr() As String = {"položky", "pozycji", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 267 : Dim arr() As String = {"Sortiment", "Asortyment", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 268 : Dim arr() As String = {"MJ", "JM", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 269 : Dim arr() As String = {"Množství", "Ilość", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 270 : Dim arr() As String = {"Cena za MJ", "Cena za JM", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 271 : Dim arr() As String = {"(nákupní)", "(zakupu)", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 272 : Dim arr() As String = {"Cena celkem", "Cena łacznie", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 273 : Dim arr() As String = {"(nákupní)", "(zakupu)", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 274 : Dim arr() As String = {"Cena za MJ", "Cena za JM", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 275 : Dim arr() As String = {"(pultová)", "(detaliczna)", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 276 : Dim arr() As String = {"Cena celkem", "Cena łącznie", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 277 : Dim arr() As String = {"(pultová)", "(detaliczna)", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 278 : Dim arr() As String = {"Sleva", "Rabat", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 279 : Dim arr() As String = {"(částka)", "(kwota)", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 280 : Dim arr() As String = {"Cena za MJ", "Cena za JM", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 281 : Dim arr() As String = {"(po slevě)", "(po rabacie)", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 282 : Dim arr() As String = {"Cena celkem", "Cena łącznie", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 283 : Dim arr() As String = {"(po slevě)", "(po rabacie)", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 284 : Dim arr() As String = {"Vydal", "Wydał", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 285 : Dim arr() As String = {"Zisk", "Zysk", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 286 : Dim arr() As String = {"Dodavatel", "Dostawca", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 287 : Dim arr() As String = {"Odběratel", "Klient", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 288 : Dim arr() As String = {"Stát", "Kraj", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 289 : Dim arr() As String = {"odběratele", "Klienci", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 290 : Dim arr() As String = {"Marže", "Marża", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 291 : Dim arr() As String = {"(%)", "(%)", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 292 : Dim arr() As String = {"Středisko", "Lokalizacja", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 293 : Dim arr() As String = {"Vlastník karty", "Właściciel karty", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 294 : Dim arr() As String = {"(obchodník)", "(handlowiec)", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                ' Ids 295 to 310 form another run of header fragments; pairs such as 299/300 again
                ' split a phrase into two lookups.
                Case 295 : Dim arr() As String = {"Směr", "Kierunek", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 296 : Dim arr() As String = {"hovoru", "rozmowy", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 297 : Dim arr() As String = {"Číslo", "Numer", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 298 : Dim arr() As String = {"volajícího/volaného", "dzwoniącego/wybieranego", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 299 : Dim arr() As String = {"Datum", "Data", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 300 : Dim arr() As String = {"a čas", "i czas", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 301 : Dim arr() As String = {"Doba", "Czas", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 302 : Dim arr() As String = {"spojování", "połaczenia", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 303 : Dim arr() As String = {"Doba", "Czas", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 304 : Dim arr() As String = {"hovoru", "rozmowy", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 305 : Dim arr() As String = {"Vyhodnocení", "Ocena", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 306 : Dim arr() As String = {"Název", "Nazwa", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 307 : Dim arr() As String = {"volajícího/volaného", "dzwoniącego/wybieranego", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 308 : Dim arr() As String = {"Linka", "Połaczenie", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 309 : Dim arr() As String = {"Uživatel", "Użytkownik", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 310 : Dim arr() As String = {"Datum a čas", "Data i czas", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 311 : Dim arr() As String = {"Počet operátorů ", "Ilość sprzedawców", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 312 : Dim arr() As String = {"ve skupině", "w grupie", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 313 : Dim arr() As String = {"Počet operátorů", "Ilość sprzedawców", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 314 : Dim arr() As String = {"přihlášených v aplikace", "zalogowanych do aplikacji", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                ' Ids 315 to 342 return captions for margin, layout, header and font settings.
                ' Several Czech texts end in " : " with blanks while the Polish ones end without a
                ' colon, so the visible width of a label can differ by language.
                Case 315 : Dim arr() As String = {"Okraje dokumentu", "Marginesy dokumenty", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 316 : Dim arr() As String = {"Levý okraj : ", "Lewy margines", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 317 : Dim arr() As String = {"Pravý okraj : ", "Prawy margines", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 318 : Dim arr() As String = {"Horní okraj : ", "Górny margines", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 319 : Dim arr() As String = {"Spodní okraj : ", "Dolny margines", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 320 : Dim arr() As String = {"Nastavení tisku ceníku", "Ustawienie druku cennika", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 321 : Dim arr() As String = {"Rozvržení dokumentu", "Plan dokumentu", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                ' Id 322's Czech text keeps two blanks before the colon and one after; as
                ' elsewhere, nothing in the lookup path normalises blanks in the returned text.
                Case 322 : Dim arr() As String = {"Maximální počet sloupců na stránce  : ", "Maksymalna ilość kolumn na stronie", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 323 : Dim arr() As String = {"Šírka slouce - OE čísla  : ", "Szerokość kolumny - numer OE", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 324 : Dim arr() As String = {"Šírka slouce -MC Cena  : ", "Szerokość kolumny - MC cena", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 325 : Dim arr() As String = {"Záhlaví  zápatí", "Nagłowek stopka", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 326 : Dim arr() As String = {"Text záhlaví :", "Tekst nagłówka:", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 327 : Dim arr() As String = {"Zobrazit v zápatí číslo strany", "Pokazać w stopce numer strony", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 328 : Dim arr() As String = {"Písmo textu ", "Typ liter tekstu", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 329 : Dim arr() As String = {"Písmo pro sloupec OE Číslo : ", "Typ liter dla kolumny Numer OE", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 330 : Dim arr() As String = {"Písmo pro sloupec MC Cena  : ", "Typ liter dla kolumny MC Cena", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 331 : Dim arr() As String = {"Písmo pro záhlaví : ", "Typ liter dla nagłówka", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                ' Ids 332 to 334, 335 to 337 and 338 to 340 are triples of identical rows; each
                ' triple serves separate ids so that every control can carry its own key.
                Case 332 : Dim arr() As String = {"Velikost :", "Wielkość", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 333 : Dim arr() As String = {"Velikost :", "Wielkość", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 334 : Dim arr() As String = {"Velikost :", "Wielkość", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 335 : Dim arr() As String = {"Tučně", "Pogrubienie", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 336 : Dim arr() As String = {"Tučně", "Pogrubienie", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 337 : Dim arr() As String = {"Tučně", "Pogrubienie", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 338 : Dim arr() As String = {"Kurzíva", "Kursywa", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 339 : Dim arr() As String = {"Kurzíva", "Kursywa", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 340 : Dim arr() As String = {"Kurzíva", "Kursywa", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                ' Ids 341 and 342 are short action captions; because the placeholder replaces only
                ' blank results, a row cannot deliberately show an empty caption through this
                ' table.
                Case 341 : Dim arr() As String = {"Uložit", "Zapisz", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 342 : Dim arr() As String = {"Storno", "Anuluj", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 343 : Dim arr() As String = {"Přehled pokladen zaměstnanců", "Przegląd kas pracowników", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 344 : Dim arr() As String = {"Přehled pokladen zaměstnanců", "Przegląd kas pracowników", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 345 : Dim arr() As String = {"Přehled stavu pokladen všech zaměstnanců", "Przegląd stanu kas wszystkich pracowników", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 346 : Dim arr() As String = {"Stavy bankovních účtů", "Stany kont bankowych", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                ' Ids 346 and 349 return the same texts, as do 351 and 352.
                Case 347 : Dim arr() As String = {"K datu:", "W dniu:", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 348 : Dim arr() As String = {"Aktualizovat", "Aktualizuj", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 349 : Dim arr() As String = {"Stavy bankovních účtů", "Stany kont bankowych", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 350 : Dim arr() As String = {"Přehled stavů na bankovních účtech k zadanému datu.", "Przegląd stanu kont bankowych w wybranym dniu", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 351 : Dim arr() As String = {"Název banky", "Nazwa banku", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 352 : Dim arr() As String = {"Název banky", "Nazwa banku", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 353 : Dim arr() As String = {"Měna účtu", "Waluta konta", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 354 : Dim arr() As String = {"Stav účtu", "Stan konta", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 355 : Dim arr() As String = {"Číslo účtu", "Numer konta", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 356 : Dim arr() As String = {"k datu", "w dniu", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 357 : Dim arr() As String = {"Informace o hodnotě skladu", "Informacje o wartości magazynu", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 358 : Dim arr() As String = {"Přehled hodnoty skladů", "Przegląd wartości magazynu", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                ' Id 359 returns a full explanatory sentence in each filled slot; the table places
                ' no length limit on an entry.
                Case 359 : Dim arr() As String = {"Zde je zobrazen seznam všech aktivních (nearchivovaných) skladů v systému s jejich aktuální hodnotou vyjádřenou ve FIFO skladových cenách.", "Tutaj jest pokazany stan wszystkich magazynów aktywnych (nie archiwizowanych) wyrażona w aktualnych cenach zakupu wg FIFO", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                ' Ids 365 to 369 fill only slot 0. With ActiveLanguage 0 the Czech text is
                ' returned; with ActiveLanguage 1 slot 1 is "", so LocalizedString turns it into
                ' "<nolabel:1>". The same holds for every language above 0.
                Case 365 : Dim arr() As String = {"Celní kód", "", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 366 : Dim arr() As String = {"Váha zboží/MJ", "", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 367 : Dim arr() As String = {"Váha zboží + Obal/MJ", "", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 368 : Dim arr() As String = {"Váha zboží celkem", "", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 369 : Dim arr() As String = {"Váha zboží celkem + Obal", "", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                ' The two captions for ids 370 and 371 embed vbCrLf, so each returned label spans
                ' two lines on controls that render line breaks. These rows have seven elements,
                ' indexes 0 to 6, so with ActiveLanguage 7 they raise IndexOutOfRangeException
                ' while eight-element rows return "".
                Case 370 : Dim arr() As String = {"Produktová" & vbCrLf & "podskupina", "Podgrupa" & vbCrLf & "produktowa", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 371 : Dim arr() As String = {"Produktová" & vbCrLf & "skupina", "Grupa" & vbCrLf & "produktowa", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                ' Ids 372 to 374 also have seven elements, with the same text in slots 0 and 1;
                ' slots 2 to 6 are empty and fall back to the placeholder.
                Case 372 : Dim arr() As String = {"Identifikátor 1", "Identifikátor 1", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 373 : Dim arr() As String = {"Identifikátor 2", "Identifikátor 2", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 374 : Dim arr() As String = {"Identifikátor 3", "Identifikátor 3", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                ' Select Case matches by value, so ids 360 to 364 are found even though their rows
                ' come after ids 365 to 374 in the source.
                Case 360 : Dim arr() As String = {"Označte nejméně jeden rok.", "Zaznacz conajmniej jeden rok", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 361 : Dim arr() As String = {"Označte nejméně jeden měsíc.", "Zaznacz conajmniej jeden miesiąc", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                ' The returned texts for ids 362 and 363 end in a colon, with a trailing blank in
                ' the Czech slots; whatever a caller appends follows directly after that
                ' punctuation.
                Case 362 : Dim arr() As String = {"Chyba při aktualizaci položky : ", "Błąd aktualizacji pozycji:", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 363 : Dim arr() As String = {"Chyba pri initialize row : ", "Bład inicjalizacji row:", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 364 : Dim arr() As String = {"Není vybrána statistika.", "Analiza nie została wybrana", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
                Case 365 : Dim arr() As String = {"dd.MM.yyyy HH:mm", "dd.MM.yyyy HH:mm", "", "", "", "", "", ""} : Return arr(IxleZa.Controls.TSaver.ActiveLanguage)
            End Select
            ' Reached for any id without a Case. The empty string is the signal the callers test
            ' for; they never show it, replacing it with the placeholder.
            Return ""
        End Get
    End Property
    ''' <summary>
    ''' Relabels a control tree in place: any direct child whose Tag contains "&lt;LS:" gets its
    ''' Text replaced, and the walk descends into children of non-UserControl children. The Tag
    ''' itself is left untouched, so calling this again after ActiveLanguage changes relabels the
    ''' same controls. The container's own Text is not changed, only that of its descendants.
    ''' </summary>
    Public Shared Sub TranslateContainer(ByVal container As Control)
        ' Declared outside the loop and typed as Control, so For Each casts each item of Controls
        ' to it.
        Dim ctlItem As Control
        ' The Try wraps the whole loop, so one exception ends the walk of this container's
        ' remaining children. Nested calls have their own Try, so a failure inside a child's
        ' subtree stops only that subtree and the loop here carries on.
        Try
            ' Only direct children are visited here; deeper levels are reached through the
            ' recursive call below.
            For Each ctlItem In container.Controls
                ' Tag is typed Object, so Contains is resolved at run time: a String tag uses
                ' String.Contains, which is case-sensitive, so "<ls:" is not recognised. AndAlso
                ' skips the Contains call when Tag is Nothing. A Tag of a type without a matching
                ' Contains member throws, and the Catch ends this level of the walk.
                If Not ctlItem.Tag Is Nothing AndAlso ctlItem.Tag.Contains("<LS:") Then
                    ' The tag is passed to LocalizedStringByKey as an Object and converted to
                    ' String at run time. Example: a Tag of "<LS:342#>" sets Text to "Storno" with
                    ' ActiveLanguage 0 or "Anuluj" with ActiveLanguage 1, and an unknown number
                    ' such as "<LS:999#>" sets "<nolabel:0>" or "<nolabel:1>".
                    ctlItem.Text = LocalizedStringByKey(ctlItem.Tag)
                End If
                ' Children of a UserControl are not walked, although a UserControl with a matching
                ' Tag has its own Text set by the step above; any labels inside it must be
                ' translated separately. Controls with no children are skipped to save a call.
                If ctlItem.Controls.Count > 0 AndAlso Not TypeOf ctlItem Is Windows.Forms.UserControl Then TranslateContainer(ctlItem)
            Next
        Catch ex As Exception
        End Try
    End Sub
End Class
