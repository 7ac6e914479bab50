' Maps numeric label keys to user-interface text in the active language and writes that text onto
' Windows Forms controls, Infragistics toolbar tools and Infragistics tabs. A visual element takes
' part by carrying a tag that contains a marker such as <LS:12#>. The TranslateContainer overloads
' find those tags, LocalizedStringByKey pulls the number out of the tag, LocalizedString swaps a
' blank result for a <nolabel:…> marker, and LocalizedString2 holds the table itself. Every lookup
' indexes its array with the shared Controls.TSaver.ActiveLanguage value, so that value must be
' set before a translation pass, and a pass has to run again after it changes. The class keeps no
' state of its own and every member is Shared.
Imports Ixleza
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinToolbars

''' <summary>
''' Nothing here needs an instance: each member is Shared and depends only on its argument and the
''' active language read from Controls.TSaver.
''' </summary>
Public Class Translator
    ''' <summary>
    ''' Entry point used by all three TranslateContainer overloads: it turns a whole tag string into
    ''' label text by extracting the key number and passing it to LocalizedString. Text placed
    ''' before the marker breaks the parse, while trailing text that does not start with a digit is
    ''' tolerated, so a tag should begin with the marker.
    ''' </summary>
    Public Shared ReadOnly Property LocalizedStringByKey(ByVal IDString As String) As String
        Get
            ' Worked example: "<LS:12#>" becomes "12#>" and then "12", and Val gives 12. Val stops
            ' at the first character that cannot belong to a number, so "<LS:12>" also gives 12
            ' and "<LS:12#>abc" gives 12 as well. "x<LS:12#>" becomes "x12", and Val returns 0 for
            ' it. Val's Double result is narrowed to Int32 here. Key 0, and any key outside the
            ' table, falls through to the empty result and ends up as the marker.
            Dim idStr As Int32 = Val(Replace(Replace(IDString, "<LS:", ""), "#>", ""))
            ' Trim(x & "") treats Nothing and whitespace-only text alike as blank. IIf is an
            ' ordinary function, so both branches are always evaluated: LocalizedString is called
            ' twice and the placeholder is built even when it is not used. LocalizedString already
            ' replaces blank entries with the same <nolabel:…> text, so the value returned here is
            ' exactly what LocalizedString returns. IIf yields Object, which is converted back to
            ' String on return.
            Return IIf(Trim(LocalizedString(idStr) & "").Length > 0, LocalizedString(idStr), "<nolabel:" + Controls.TSaver.ActiveLanguage.ToString + ">")
        End Get
    End Property
    ''' <summary>
    ''' Fallback layer over the raw table. A key with no entry, or with a blank entry for the active
    ''' language, yields "&lt;nolabel:" plus the text of ActiveLanguage.ToString plus "&gt;", so the
    ''' caller never receives an empty or Nothing string. For example, key 131 is blank in every
    ''' slot: if the active language prints as 1, the result is &lt;nolabel:1&gt;.
    ''' </summary>
    Public Shared ReadOnly Property LocalizedString(ByVal IDString As Int32) As String
        Get
            ' As in LocalizedStringByKey, both IIf branches run, so the table lookup happens twice
            ' per call. The Select Case array is rebuilt on each of those calls.
            Return IIf(Trim(LocalizedString2(IDString) & "").Length > 0, LocalizedString2(IDString), "<nolabel:" + Controls.TSaver.ActiveLanguage.ToString + ">")
        End Get
    End Property
    ''' <summary>
    ''' Raw table keyed by integer. Each case builds an eight-slot array and returns the slot at
    ''' ActiveLanguage, so the active language must lie in 0 through 7; any other value makes the
    ''' indexing throw IndexOutOfRangeException. Only slots 0 and 1 carry text, and slots 2 to 7 are
    ''' empty strings, so those languages always get "" here and the marker from LocalizedString.
    ''' Keys run from 1 to 200 without gaps.
    ''' </summary>
    Public Shared ReadOnly Property LocalizedString2(ByVal IDString As Int32) As String
        Get
            ' There is no Case Else, so an unmatched key leaves the block and reaches the Return
            ' "" at the end.
            Select Case IDString
                ' Pattern shared by every arm: the array is declared and indexed on one
                ' colon-separated line. Each Case block is its own scope, which is why every arm
                ' can declare a local named s without conflict.
                Case 1 : Dim s() As String = {"Evidence smluv", "Ewidencja umów", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 2 : Dim s() As String = {"Smlouva", "Umowa", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 3 : Dim s() As String = {"Smluvní strany", "Strony umowy", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 4 : Dim s() As String = {"Strana 1. :", "Strona 1. :", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 5 : Dim s() As String = {"Podepsáno dne :", "Podpisano dnia:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 6 : Dim s() As String = {"Podepsal :", "Podpisał:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                ' Keys 7 to 9 repeat the text of keys 4 to 6 for the second party. They stay
                ' separate keys, so a control tagged with one is unaffected by edits to the other.
                Case 7 : Dim s() As String = {"Strana 2. :", "Strona 2. :", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 8 : Dim s() As String = {"Podepsáno dne :", "Podpisano dnia:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 9 : Dim s() As String = {"Podepsal :", "Podpisał:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                ' Key 10 has the same text as key 2 but is a distinct entry. Changing one changes
                ' only the controls whose tags carry that number.
                Case 10 : Dim s() As String = {"Smlouva", "Umowa", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 11 : Dim s() As String = {"Interní číslo :", "Numer wewnętrzny:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 12 : Dim s() As String = {"Číslo smlouvy :", "Numer umowy:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 13 : Dim s() As String = {"Typ smlouvy :", "Rodzaj umowy:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 14 : Dim s() As String = {"Datum podpisu :", "Data podpisania:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 15 : Dim s() As String = {"Platná od :", "Ważna od:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 16 : Dim s() As String = {"Platná do :", "Ważna do:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 17 : Dim s() As String = {"Obchodní případ :", "Zdarzenie handlowe:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 18 : Dim s() As String = {"Neurčito", "Niekreślono", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 19 : Dim s() As String = {"Předmět smlouvy", "Przedmiot umowy", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 20 : Dim s() As String = {"Úhradu závazků z této smlouvy provádí banka automaticky", "Płatności zobowiązań wynikających z tej umowy prowadzi bank - automatycznie", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 21 : Dim s() As String = {"Uložit", "Zapisz", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 22 : Dim s() As String = {"Storno", "Anuluj", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 23 : Dim s() As String = {"Strany smlouvy", "Strony umowy", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 24 : Dim s() As String = {"Strany smlouvy", "Strony umowy", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 25 : Dim s() As String = {"Datum podpisu", "Data podpisania", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 26 : Dim s() As String = {"Platnost (OD)", "Ważność (OD)", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 27 : Dim s() As String = {"Platnost (DO)", "Ważność (DO)", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 28 : Dim s() As String = {"Podepsal", "Podpisał", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 29 : Dim s() As String = {"Podepsal", "Podpisał", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 30 : Dim s() As String = {"Typ smlouvy", "Rodzaj umowy", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 31 : Dim s() As String = {"Číslo (interní)", "Numer (wewnętrzny)", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 32 : Dim s() As String = {"Číslo", "Numer", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 33 : Dim s() As String = {"Předmět smlouvy", "Przedmiot umowy", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 34 : Dim s() As String = {"Závazek/pohledávka", "Zobowiązanie/należność", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 35 : Dim s() As String = {"Částka", "Suma", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 36 : Dim s() As String = {"Položka smlouvy", "Pozycja umowy", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 37 : Dim s() As String = {"Náš závazek", "Nasze zobowiązanie", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 38 : Dim s() As String = {"Náše pohledávka", "Nasza należność", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 39 : Dim s() As String = {"Snluvní závazek/pohledávka", "Umowne zoboaiązanie/należność", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 40 : Dim s() As String = {"Uhradit dne :", "Rozliczyć dnia:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 41 : Dim s() As String = {"Datum splatnosti :", "Data płatności:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 42 : Dim s() As String = {"Variabilní symbol :", "Symbol:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 43 : Dim s() As String = {"Forma úhrady :", "Forma płatności:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 44 : Dim s() As String = {"DUZP :", "DUZP", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 45 : Dim s() As String = {"Zpracování dokladu", "Przetworzenie dokumentu", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 46 : Dim s() As String = {"INFO : Podpisem kroku zároveň podepíšete všechny předchozí nepodepsané kroky.", "Podpisując ten krok równocześnie podpisujesz wszystkie poprzedzające niepodpisane kroki", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 47 : Dim s() As String = {"Provedl / ověřil :", "Przeprowadził/zatwierdził:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 48 : Dim s() As String = {"Zavedení dokladu :", "Zarejestrowanie dokumentu:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 49 : Dim s() As String = {"Formální správnost :", "Zgodność formalna:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 50 : Dim s() As String = {"Zaúčtování :", "Księgowanie:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 51 : Dim s() As String = {"Shchválení úhrady :", "Zatwierdzenie rozliczenia:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 52 : Dim s() As String = {"Datum :", "Data:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 53 : Dim s() As String = {"Podepsat", "Podpisz", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 54 : Dim s() As String = {"Zaúčtovat", "Księguj", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 55 : Dim s() As String = {"Podepsat", "Podpisz", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 56 : Dim s() As String = {"Výše smluvního závazku/pohledávky", "Wysokość umownych zobowiązań/należności", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 57 : Dim s() As String = {"Doklad v cizí měně", "Dokument w walucie obcej", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 58 : Dim s() As String = {"Měna :", "Waluta:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 59 : Dim s() As String = {"Kurz :", "Kurs:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 60 : Dim s() As String = {"Kurz pro DPH :", "Kurs dla VAT:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 61 : Dim s() As String = {"Osvobozeno od DPH  :", "Zwolniono z VAT:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 62 : Dim s() As String = {"Snížená sazba DPH :", "Obniżona stawka VAT:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 63 : Dim s() As String = {"Základní sazba DPH :", "Podstawowa stawka VAT:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 64 : Dim s() As String = {"Typ ceny :", "Rodzaj ceny:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 65 : Dim s() As String = {"Základ daně :", "Podstawa opodatkowania:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 66 : Dim s() As String = {"DPH :", "VAT:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 67 : Dim s() As String = {"Celkem s DPH :", "Suma z VAT", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 68 : Dim s() As String = {"Celkem :", "Suma", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 69 : Dim s() As String = {"Osvobozeno od DPH  :", "Zwolniono z VAT:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 70 : Dim s() As String = {"Snížená sazba DPH :", "Obniżona stawka VAT:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 71 : Dim s() As String = {"Základní sazba DPH :", "Podstawowa stawka VAT:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 72 : Dim s() As String = {"Základ daně :", "Podstawa opodatkowania:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 73 : Dim s() As String = {"DPH :", "VAT:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 74 : Dim s() As String = {"Celkem s DPH :", "Suma z VAT:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 75 : Dim s() As String = {"Celkem :", "Suma:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 76 : Dim s() As String = {"Předkontace", "Rezerwacja", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 77 : Dim s() As String = {"Členění DPH", "Podział VAT", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 78 : Dim s() As String = {"Zaúčtování", "Księgowanie", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 79 : Dim s() As String = {"Úhrady", "Rozliczenia", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                ' Keys 80 and 81 repeat the text of keys 21 and 22, and keys 140 and 141 repeat it
                ' again further down. Each pair is resolved independently.
                Case 80 : Dim s() As String = {"Uložit", "Zapisz", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 81 : Dim s() As String = {"Storno", "Anuluj", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 82 : Dim s() As String = {"Generátor položek smlouvy", "Generator pozycji umowy", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 83 : Dim s() As String = {"Náš závazek", "Nasze zobowiązanie", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 84 : Dim s() As String = {"Náše pohledávka", "Nasza należność", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 85 : Dim s() As String = {"Nastavení generátoru závazků/pohledávek", "Ustawienia generatora zobowiązań/należności", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 86 : Dim s() As String = {"Forma úhrady :", "Forma płatności:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 87 : Dim s() As String = {"První datum splatnosti dne :", "Data pierwszej płatności:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 88 : Dim s() As String = {"Další každý den", "Każdy następny dzień", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 89 : Dim s() As String = {"Další každý týden", "Każdy następny tydzień", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 90 : Dim s() As String = {"Další každý měsíc", "Każdy następny miesiąc", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 91 : Dim s() As String = {"Další každé čtvrtletí", "Każdy nastęony kwartał", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 92 : Dim s() As String = {"Další každý rok", "Każdy następny rok", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 93 : Dim s() As String = {"Variabilní symbol :", "Symbol:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 94 : Dim s() As String = {"Uhradit kdy (dny do spl.) :", "Rozliczyć (dni do daty płatności)", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                ' Keys 95 through 99 hold identical text in both filled slots. Callers pick
                ' whichever key their tag names.
                Case 95 : Dim s() As String = {"Celkem :", "Razem:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 96 : Dim s() As String = {"Celkem :", "Razem:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 97 : Dim s() As String = {"Celkem :", "Razem:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 98 : Dim s() As String = {"Celkem :", "Razem:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 99 : Dim s() As String = {"Celkem :", "Razem:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 100 : Dim s() As String = {"Číslo za VS :", "Numer VS:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 101 : Dim s() As String = {"Výše smluvního závazku/pohledávky", "Wysokość umownego zobowiązania/należności", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 102 : Dim s() As String = {"Doklad v cizí měně", "Dokument w walucie obcej", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 103 : Dim s() As String = {"Měna :", "Waluta:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 104 : Dim s() As String = {"Kurz :", "Kurs:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 105 : Dim s() As String = {"Kurz pro DPH :", "Kurs dla VAT:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 106 : Dim s() As String = {"Osvobozeno od DPH  :", "Zwolniono z VAT:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 107 : Dim s() As String = {"Snížená sazba DPH :", "Obniżona stawka Vat:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 108 : Dim s() As String = {"Základní sazba DPH :", "Podstawowa stawka VAT:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 109 : Dim s() As String = {"Typ ceny :", "Rodzaj ceny:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 110 : Dim s() As String = {"Základ daně :", "Podstawa opodatkowania:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 111 : Dim s() As String = {"DPH :", "VAT:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 112 : Dim s() As String = {"Celkem s DPH :", "Suma z VAT:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 113 : Dim s() As String = {"Celkem :", "Suma:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 114 : Dim s() As String = {"Osvobozeno od DPH  :", "Zwolniono z VAT:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 115 : Dim s() As String = {"Snížená sazba DPH :", "Obniżona stawka VAT:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 116 : Dim s() As String = {"Základní sazba DPH :", "Podstawowa stawka VAT:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 117 : Dim s() As String = {"Základ daně :", "Podstawa opodatkowania:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 118 : Dim s() As String = {"DPH :", "VAT:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 119 : Dim s() As String = {"Celkem s DPH :", "Suma z VAT:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 120 : Dim s() As String = {"Celkem :", "Suma:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 121 : Dim s() As String = {"Spustit", "Uruchom", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 122 : Dim s() As String = {"Storno", "Anuluj", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 123 : Dim s() As String = {"Var. symbol", "Symbol", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 124 : Dim s() As String = {"Uhradit kdy", "Data rozliczenia:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 125 : Dim s() As String = {"Datum splatnosti", "Data płatności", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 126 : Dim s() As String = {"Forma úhrady", "Forma płatności", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 127 : Dim s() As String = {"Částka", "Kwota", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 128 : Dim s() As String = {"Uhrazeno", "Rozliczono", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 129 : Dim s() As String = {"K úhradě", "Do rozliczenia", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 130 : Dim s() As String = {"Typ", "Rodzaj", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                ' Key 131 is blank in all eight slots, so LocalizedString turns it into the
                ' <nolabel:…> marker in every language.
                Case 131 : Dim s() As String = {"", "", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 132 : Dim s() As String = {"Hradit na účet/z účtu", "Rozliczyć na konto/ z konta", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 133 : Dim s() As String = {"Měna", "Waluta", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 134 : Dim s() As String = {"Dodatek ke smlouvě", "Dodatek do umowy", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 135 : Dim s() As String = {"Informace o dodatku ke smlouvě", "Informacje o dodatku do umowy", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 136 : Dim s() As String = {"Datum podpisu :", "Data podpisania:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 137 : Dim s() As String = {"Předmět dodatku :", "Przedmiot dodatku:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 138 : Dim s() As String = {"Text dodatku :", "Tekst dodatku:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 139 : Dim s() As String = {"Číslo dodatku :", "Numer dodatku:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 140 : Dim s() As String = {"Uložit", "Zapisz", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 141 : Dim s() As String = {"Storno", "Anuluj", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 142 : Dim s() As String = {"Datum", "Data", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 143 : Dim s() As String = {"Číslo dodatku", "Numer dodatku", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 144 : Dim s() As String = {"Předmět", "Przedmiot", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 145 : Dim s() As String = {"Zůstatková výše pohledávky/závazku :", "Wysokość pozostałych należności/zobowiązań:", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 146 : Dim s() As String = {"Položka smlouvy", "Pozycja umowy", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 147 : Dim s() As String = {"Otevřít", "Otwórz", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 148 : Dim s() As String = {"Export", "Eksportuj", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 149 : Dim s() As String = {"Nová", "Nowa", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 150 : Dim s() As String = {"Odstranit", "Usuń", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 151 : Dim s() As String = {"Aktualizovat seznam", "Aktualizuj zestawienie", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 152 : Dim s() As String = {"Nástroje", "Narzędzia", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 153 : Dim s() As String = {"Úhrady dokladu", "Rozliczenia dokumentu", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 154 : Dim s() As String = {"Přílohy", "Załączniki", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 155 : Dim s() As String = {"Otevřít pro úplnou editaci", "Otwórz do pełnej edycji", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 156 : Dim s() As String = {"Stornovat", "Anuluj", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 157 : Dim s() As String = {"Předkontace", "Przypisanie", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 158 : Dim s() As String = {"Návrhář", "Projektant", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                ' Keys 159 to 170 repeat the Czech text of keys 147 to 158 one for one, and keys
                ' 174 to 184 repeat keys 147 to 157. Slot 1 of key 165 differs slightly from slot
                ' 1 of key 153, so the copies are not interchangeable in every language.
                Case 159 : Dim s() As String = {"Otevřít", "Otwórz", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 160 : Dim s() As String = {"Export", "Eksportuj", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 161 : Dim s() As String = {"Nová", "Nowa", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 162 : Dim s() As String = {"Odstranit", "Usuń", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 163 : Dim s() As String = {"Aktualizovat seznam", "Aktualizuj zestawienie", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 164 : Dim s() As String = {"Nástroje", "Narzędzia", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 165 : Dim s() As String = {"Úhrady dokladu", "Rozliczenie dokumentu", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 166 : Dim s() As String = {"Přílohy", "Załączniki", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 167 : Dim s() As String = {"Otevřít pro úplnou editaci", "Otwórz do pełnej edycji", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 168 : Dim s() As String = {"Stornovat", "Anuluj", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 169 : Dim s() As String = {"Předkontace", "Przypisanie", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 170 : Dim s() As String = {"Návrhář", "Projektant", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 171 : Dim s() As String = {"Evidence smluv", "Ewidencja umów", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 172 : Dim s() As String = {"Evidence smluv", "Ewidencja umów", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 173 : Dim s() As String = {"Smlouva", "Umowa", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 174 : Dim s() As String = {"Otevřít", "Otwórz", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 175 : Dim s() As String = {"Export", "Eksportuj", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 176 : Dim s() As String = {"Nová", "Nowa", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 177 : Dim s() As String = {"Odstranit", "Usuń", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 178 : Dim s() As String = {"Aktualizovat seznam", "Aktualizuj zestawienie", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 179 : Dim s() As String = {"Nástroje", "Narzędzia", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 180 : Dim s() As String = {"Úhrady dokladu", "Rozliczenia dokumentu", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 181 : Dim s() As String = {"Přílohy", "Załączniki", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 182 : Dim s() As String = {"Otevřít pro úplnou editaci", "Otwórz do pełnej edycji", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 183 : Dim s() As String = {"Stornovat", "Anuluj", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 184 : Dim s() As String = {"Předkontace", "Przypisanie", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 185 : Dim s() As String = {"Zpracování dokladu", "Przetworzenie dokumentu", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 186 : Dim s() As String = {"Doklad byl změněn. Přejete si změny uložit a provést přeúčtování?", "Dokument został zmieniony. Zapisać dokument i przeprowadzić zaksięgowanie?", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 187 : Dim s() As String = {"Variabilní symbol je povinný.", "Wymagany symbol zmienny", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 188 : Dim s() As String = {"Opravdu odstranit vybrané záznamy?", "Usunąć wybrane rejestry?", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 189 : Dim s() As String = {"Datum musí být vyplněn.", "Data musi być wpisana", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 190 : Dim s() As String = {"Předmět musí být vyplněn.", "Przedmiot musi być wpisany", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 191 : Dim s() As String = {"Generování položek smlouvy...", "Generowanie pozycji umowy...", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 192 : Dim s() As String = {"Strany smlouvy musí být vyplněny.", "Strony umowe muszą być wpisane", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 193 : Dim s() As String = {"Typ smlouvy musí být určen.", "Typ umowy musi być określony", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                ' Keys 194 through 200 are blank in every slot like key 131. They resolve to the
                ' marker in every language.
                Case 194 : Dim s() As String = {"", "", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 195 : Dim s() As String = {"", "", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 196 : Dim s() As String = {"", "", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 197 : Dim s() As String = {"", "", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 198 : Dim s() As String = {"", "", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 199 : Dim s() As String = {"", "", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
                Case 200 : Dim s() As String = {"", "", "", "", "", "", "", ""} : Return s(Controls.TSaver.ActiveLanguage)
            End Select
            ' Reached for any key outside 1 to 200, including 0 from an unparsable tag. This empty
            ' result is what makes LocalizedString substitute the <nolabel:…> marker.
            Return ""
        End Get
    End Property


    ''' <summary>
    ''' Walks a control tree depth-first and replaces the Text of each descendant whose Tag contains
    ''' &lt;LS: with the looked-up label. The container passed in is not translated itself; only the
    ''' controls beneath it are. Only Control.Text is written, so captions held on objects outside
    ''' the Controls collections, such as toolbar tools and tab headers, are left to the other two
    ''' overloads, which the caller has to invoke separately.
    ''' </summary>
    Public Shared Sub TranslateContainer(ByVal container As System.Windows.Forms.Control)
        For Each ctr As Control In container.Controls
            ' Tag is Object and stays Nothing on untagged controls. The Contains test sits in a
            ' separate If, so it never runs on Nothing.
            If Not ctr.Tag Is Nothing Then
                ' Contains is resolved at run time on the Object-typed Tag, so this step relies on
                ' tags being strings. It only tests for the substring; the exact form is parsed by
                ' LocalizedStringByKey. A tag such as "x<LS:5#>" therefore passes here, yet
                ' resolves to key 0 and shows the <nolabel:…> marker.
                If ctr.Tag.Contains("<LS:") Then
                    ctr.Text = LocalizedStringByKey(CStr(ctr.Tag))
                End If
            End If
            ' Any control that has children is descended into, so nested controls at every depth
            ' are reached. A control's own Text is set before its children are visited.
            If ctr.Controls.Count > 0 Then
                ' The argument is statically typed as Control, so the call binds to this same
                ' overload and never to the IToolbar or ITabControl versions, even for a child
                ' that implements one of those interfaces.
                TranslateContainer(CType(ctr, System.Windows.Forms.Control))
            End If
        Next
    End Sub
    ''' <summary>
    ''' Translates the captions of a toolbars manager's tools using the same tag convention as the
    ''' control walk. The parameter is typed by the IToolbar interface, but it is cast directly to
    ''' UltraToolbarsManager.
    ''' </summary>
    Public Shared Sub TranslateContainer(ByVal toolbar As Controls.IToolbar)
        ' The object passed must be an UltraToolbarsManager or a type derived from it. Anything
        ' else makes this cast throw InvalidCastException before any caption changes.
        Dim toolbarsm As UltraToolbarsManager = CType(toolbar, UltraToolbarsManager)
        ' Iterates the manager's root Tools collection, which holds each tool definition once,
        ' however many toolbars or menus display it.
        For Each tool As Infragistics.Win.UltraWinToolbars.ToolBase In toolbarsm.Tools
            ' Untagged tools are skipped. As in the control overload, the Contains test that
            ' follows is late bound on the Object-typed tag.
            If Not tool.SharedProps.Tag Is Nothing Then
                If tool.SharedProps.Tag.Contains("<LS:") Then
                    ' Writing Caption through SharedProps changes the caption shared by every
                    ' instance of the tool, so one assignment updates the tool everywhere it
                    ' appears. The Object tag is passed to the String parameter through implicit
                    ' conversion.
                    tool.SharedProps.Caption = LocalizedStringByKey(tool.SharedProps.Tag)
                End If
            End If
        Next

    End Sub
    ''' <summary>
    ''' Translates the header text of each tab in an Infragistics tab control. Controls placed on
    ''' the tab pages are not visited here; the Control overload reaches those.
    ''' </summary>
    Public Shared Sub TranslateContainer(ByVal ultratab As Controls.ITabControl)
        ' The ITabControl argument must be an UltraTabControlBase or a type derived from it,
        ' otherwise this cast throws InvalidCastException.
        Dim active As UltraTabControlBase = CType(ultratab, UltraTabControlBase)

        For Each tabp As Infragistics.Win.UltraWinTabControl.UltraTab In active.Tabs
            ' Same convention as the other overloads: a tab whose Tag is Nothing is skipped, and
            ' any tag containing <LS: is resolved and replaces the tab's Text.
            If Not tabp.Tag Is Nothing Then
                If tabp.Tag.Contains("<LS:") Then
                    ' The Object tag goes straight into the String parameter, relying on implicit
                    ' conversion as in the toolbar overload.
                    tabp.Text = LocalizedStringByKey(tabp.Tag)
                End If
            End If
        Next
    End Sub
End Class
