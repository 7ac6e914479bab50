' Looks up user-interface text by a numeric key in a built-in table that has eight language slots,
' and writes that text onto controls and toolbar tools whose Tag carries a key in the form
' <LS:number#>. A tag goes through LocalizedStringByKey, which strips the marker and parses the
' number, then through LocalizedString, which puts a <nolabel:language> marker in place of a blank
' entry, and finally into LocalizedString2, which holds the table. The slot is read from
' TSaver.ActiveLanguage on every lookup rather than cached. The two TranslateContainer overloads
' walk a control tree or a toolbar's tools and write the results into Text or Caption. A separate
' helper builds a T-SQL CASE expression that prints a fixed yes or no word.
Imports Ixleza.Controls

''' <summary>
''' Has only Shared members and no fields, so it needs no instance. A result depends only on the key
''' passed in and on the value TSaver.ActiveLanguage holds at the moment of the call. Two calls with
''' the same key can therefore return different text if that value changes between them.
''' </summary>
Public Class Translator

    ''' <summary>
    ''' V textu zamění lokalizace ve formátu &lt;LS:IDRESOURCE#&gt; za přeložený text ze slovníku překladů
    ''' </summary>
    ''' <value>Verze s identifikačním číslem</value>
    Public Shared ReadOnly Property LocalizedStringByKey(ByVal IDString As String) As String
        Get
            ' Both Replace calls remove every occurrence of the markers, not only the leading one.
            ' Val then reads the leading number, skipping spaces and stopping at the first
            ' character that cannot be part of a number. For example, "<LS:27#>" becomes "27" and
            ' RS is 27, and "<LS:12#> x" becomes "12 x" and RS is 12. A tag with no digits after
            ' the marker gives 0, and key 0 falls through to Case Else. Val returns a Double, so
            ' "<LS:4.5#>" is rounded half-to-even on the implicit conversion and gives 4.
            Dim RS As Integer = Val(Replace(Replace(IDString, "<LS:", ""), "#>", ""))
            ' IIf is an ordinary function, so both branches are evaluated before it picks one.
            ' LocalizedString(RS) therefore runs twice, and ActiveLanguage.ToString is built even
            ' when a text exists. The result comes back as Object and is converted to String by
            ' the property's return type. Trace for "<LS:13#>": RS is 13, and LocalizedString(13)
            ' yields "Zavřít" from the first slot or "Zamknij" from the second. Exceptions from
            ' the lookup, such as a language index outside the array, are not caught here.
            Return IIf(Trim(LocalizedString(RS) & "").Length > 0, LocalizedString(RS), "<nolabel:" & TSaver.ActiveLanguage.ToString & ">")
        End Get
    End Property

    ''' <summary>
    ''' Vrátí přeložený text podle zadaného ID, případně značku &lt;nolabel:jazyk&gt;, pokud překlad chybí.
    ''' </summary>
    ''' <value>Verze s identifikačním číslem</value>
    Public Shared ReadOnly Property LocalizedString(ByVal IDString As Integer) As String
        Get
            ' The entry from LocalizedString2 is returned exactly as stored. Trim and the appended
            ' "" are used only for the emptiness test, so Nothing and whitespace-only entries
            ' count as missing, while an entry with a trailing space keeps it; the second slot of
            ' key 66 is an example. An unknown key, or an empty slot for the active language,
            ' yields "<nolabel:" followed by ActiveLanguage.ToString and ">". That way a missing
            ' text still shows which language was active. Because of IIf, LocalizedString2 is
            ' evaluated twice on every call.
            Return IIf(Trim(LocalizedString2(IDString) & "").Length > 0, LocalizedString2(IDString), "<nolabel:" & TSaver.ActiveLanguage.ToString & ">")
        End Get
    End Property

    ''' <summary>
    ''' Vrátí překlad textu z databáze překladů podle zadaného ID a zvoleného jazyka
    ''' </summary>
    ''' <value>Verze s identifikačním číslem</value>
    ''' <returns>Přeložený text</returns>
    Public Shared ReadOnly Property LocalizedString2(ByVal IDString As Integer) As String
        Get
            ' Each case builds a new array with upper bound 7, so it has eight elements, indexed 0
            ' to 7, and immediately indexes it with ActiveLanguage. That value, converted to an
            ' integer, must lie between 0 and 7; a negative or larger value raises
            ' IndexOutOfRangeException. Keys run from 1 to 416 with no gaps. In every case the
            ' first slot holds the Czech text and the second the Polish text, and slots 2 to 7 are
            ' empty. Any language index from 2 to 7 therefore ends in the nolabel marker.
            Select Case IDString
                ' Worked lookup: LocalizedStringByKey("<LS:1#>") parses 1, reaches this case, and
                ' returns "Export bankovních výpisů" when ActiveLanguage is 0 and "Export wyciągów
                ' bankowych" when it is 1. With a value from 2 to 7 it returns the nolabel marker.
                Case 1 : Return New String(7) {"Export bankovních výpisů", "Export wyciągów bankowych", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 2 : Return New String(7) {"Import opravených výpisů", "Import skorygowanych wyciągów", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 3 : Return New String(7) {"Variabilní/referenční symbol", "Variabilni/referencyjny symbol", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                ' Labels ending in " :" carry their own separator inside the stored text in the
                ' first slot. Anything shown after such a label therefore comes from the entry
                ' itself, and each slot decides separately whether it includes one.
                Case 4 : Return New String(7) {"Referenční číslo platby :", "Numer referencyjny płatności", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 5 : Return New String(7) {"Variabilní symbol platby :", "Variabilny symbol płatności", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 6 : Return New String(7) {"Doklad", "Dokument", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 7 : Return New String(7) {"Variabilní symbol dokladu :", "Variabilny numer dokumentu:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 8 : Return New String(7) {"Použitá částka z výpisu :", "Użyta część wyciągu:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 9 : Return New String(7) {"Druh úhrady", "Rodzaj rozliczenia", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 10 : Return New String(7) {"Druh úhrady v souboru :", "Rodzaj rozliczenia w pliku:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 11 : Return New String(7) {"Druh úhrady u všech stejný :", "Rodzaj rozliczenia jednakowy dla wszystkich:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                ' Both filled slots hold the same word here and under key 22, so language 0 and
                ' language 1 produce identical output for these keys.
                Case 12 : Return New String(7) {"Import", "Import", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                ' The first-slot text of this key recurs under keys 23, 116, 131, 153, 168, 175,
                ' 198, 213 and 243. Each key is a separate Case, so rewording one of them leaves
                ' all the others unchanged. A change meant to apply everywhere has to be repeated
                ' under each key.
                Case 13 : Return New String(7) {"Zavřít", "Zamknij", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 14 : Return New String(7) {"Chyby importu", "Błędy importu", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 15 : Return New String(7) {"Import bankovních výpisů", "Import wyciągów bankowych", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 16 : Return New String(7) {"Import výpisu", "Import wyciągu", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 17 : Return New String(7) {"Soubory k importu", "Pliki do importu", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 18 : Return New String(7) {"Všechny", "Wszystkie", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 19 : Return New String(7) {"Žádné", "Żaden", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 20 : Return New String(7) {"Automaticky", "Automatycznie", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 21 : Return New String(7) {"Aktualizovat", "Aktualizuj", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 22 : Return New String(7) {"Import", "Import", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 23 : Return New String(7) {"Zavřít", "zamknij", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 24 : Return New String(7) {"Složka :", "Folder:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                ' Longer titles are stored whole under a single key. A control tagged with this
                ' key gets the complete phrase in one lookup, with no joining of parts.
                Case 25 : Return New String(7) {"Průvodce importem bankovního výpisu", "Przewodnik importu wyciągów bankowych", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 26 : Return New String(7) {"Import bankovních výpisů", "Import wyciągów bankowych", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                ' A full sentence with its own final punctuation in the first slot. The whole
                ' string, including that punctuation, is written into Text unchanged.
                Case 27 : Return New String(7) {"Zde můžete importovat bankovní výpisy ze souborů, dodaných bankami.", "Tutaj możesz importować wyciągi bankowe z pliku dostarczonego przez bank", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 28 : Return New String(7) {"Import bankovních výpisů - soubory a filtry", "Import wyciągów bankowych - pliki i filtry", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 29 : Return New String(7) {"Vybrané soubory pro import :", "Pliki wybrane do importu:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 30 : Return New String(7) {"Počet souborů pro import :", "Ilość pliku do importu:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                ' Key 31 ends in " :" in the first slot, while its second slot has no colon. The
                ' stored string is all that is shown, so the two languages differ in that
                ' character.
                Case 31 : Return New String(7) {"Filtr bankovních výpisů :", "Filtr wyciągów bankowych", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 32 : Return New String(7) {"Počet souborů pro import :", "Ilość plików do importu:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                ' Keys 33 to 35 are three separate single words. Each is resolved on its own, so a
                ' control tagged with any one of them is unaffected by the other two.
                Case 33 : Return New String(7) {"Zpět", "Wróć", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 34 : Return New String(7) {"Další", "Dalej", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 35 : Return New String(7) {"Dokončit", "Zakończ", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                ' From here on, many pairs of consecutive keys hold the two halves of one phrase.
                ' For example, 38 gives "Datum" and 39 gives "vystavení", and 40 and 41 give
                ' "Datum" and "splatnosti". Each half is a separate lookup and is translated
                ' independently of its partner.
                Case 36 : Return New String(7) {"Číslo dokladu", "Numer dokumentu", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 37 : Return New String(7) {"Číslo interní", "Numer wewnętrzny", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 38 : Return New String(7) {"Datum", "Data", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 39 : Return New String(7) {"vystavení", "wystawienia", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 40 : Return New String(7) {"Datum", "Data", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 41 : Return New String(7) {"splatnosti", "płatności", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                ' Keys 42 and 70 hold the same word in both slots. The Polish and Czech results
                ' for these two keys are identical strings.
                Case 42 : Return New String(7) {"Typ", "Typ", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 43 : Return New String(7) {"dokladu", "dokumentu", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 44 : Return New String(7) {"Druh", "Rodzaj", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 45 : Return New String(7) {"dokladu", "dokumentu", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 46 : Return New String(7) {"Odběratel/dodavatel", "Klient/dostawca", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 47 : Return New String(7) {"Lokace", "Lokalizacja", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 48 : Return New String(7) {"Dny po datu", "Dni po dacie", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 49 : Return New String(7) {"splatnosti", "płatności", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                ' Keys 50 and 51 both hold "Měna", and key 52 holds "(cizí)". Identical text under
                ' adjacent keys comes back identical for every language, because neither case
                ' refers to the other.
                Case 50 : Return New String(7) {"Měna", "Waluta", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 51 : Return New String(7) {"Měna", "Waluta", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 52 : Return New String(7) {"(cizí)", "(obca)", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 53 : Return New String(7) {"Částka", "Kwota", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 54 : Return New String(7) {"(bez DPH)", "(bez VAT)", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 55 : Return New String(7) {"Částka", "Kwota", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 56 : Return New String(7) {"(DPH)", "(VAT)", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 57 : Return New String(7) {"Částka", "Kwota", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 58 : Return New String(7) {"k úhradě", "do rozliczenia", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 59 : Return New String(7) {"Částka", "Kwota", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 60 : Return New String(7) {"k úhradě (cizí)", "do rozliczenia (obca)", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 61 : Return New String(7) {"Uhrazeno", "Rozliczono", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 62 : Return New String(7) {"Uhrazeno", "Rozliczono", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 63 : Return New String(7) {"(cizí)", "(obca)", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 64 : Return New String(7) {"Zbývá", "Pozostaje do", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 65 : Return New String(7) {"uhradit", "rozliczenia", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                ' The second slot here ends with a space, which LocalizedString keeps because its
                ' trim is used only for the emptiness test. Key 64 holds the same first-slot text,
                ' but its second slot has no trailing space.
                Case 66 : Return New String(7) {"Zbývá", "Pozostaje do ", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 67 : Return New String(7) {"uhradit (cizí)", "Rozliczenia (obca)", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 68 : Return New String(7) {"Stav", "Stan", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 69 : Return New String(7) {"splatnosti", "płatności", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 70 : Return New String(7) {"Typ", "Typ", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 71 : Return New String(7) {"Zápočet", "Kredyt", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 72 : Return New String(7) {"Factoring", "Factoring", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 73 : Return New String(7) {"Balík", "Paczka", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 74 : Return New String(7) {"pohledávek", "należności", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 75 : Return New String(7) {"Vlastník karty", "Właściciel karty", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 76 : Return New String(7) {"(obchodník)", "(handlowiec)", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                ' Keys from 77 onward largely repeat the texts of keys from 36 onward, though not
                ' word for word; 78, for instance, orders its first slot differently from 37. They
                ' are independent entries, so each key must be edited separately.
                Case 77 : Return New String(7) {"Číslo dokladu", "Numer dokumentu", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 78 : Return New String(7) {"Interní číslo", "Numer wewnętrzny", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 79 : Return New String(7) {"Datum", "Data", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 80 : Return New String(7) {"vystavení", "wystawienia", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 81 : Return New String(7) {"Datum", "Data", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 82 : Return New String(7) {"splatnosti", "płatności", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 83 : Return New String(7) {"Typ", "Typ", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 84 : Return New String(7) {"dokladu", "dokumentu", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 85 : Return New String(7) {"Druh", "Rodzaj", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 86 : Return New String(7) {"dokladu", "dokumentu", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 87 : Return New String(7) {"Odběratel/dodavatel", "Klient/dostawca", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 88 : Return New String(7) {"Lokace", "Lokalizacja", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 89 : Return New String(7) {"Dny po datu", "Dni po dacie", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 90 : Return New String(7) {"splatnosti", "płatności", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 91 : Return New String(7) {"Měna", "Waluta", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 92 : Return New String(7) {"Měna", "Waluta", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 93 : Return New String(7) {"(cizí)", "(obca)", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 94 : Return New String(7) {"Částka", "Kwota", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 95 : Return New String(7) {"k úhradě", "do rozliczenia", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 96 : Return New String(7) {"Částka", "Kwota", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 97 : Return New String(7) {"k úhradě (cizí)", "do rozliczenia (obca)", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 98 : Return New String(7) {"Uhrazeno", "Rozliczono", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 99 : Return New String(7) {"Uhrazeno", "Rozliczono", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 100 : Return New String(7) {"(cizí)", "(obca)", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 101 : Return New String(7) {"Zbývá", "Pozostaje do", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 102 : Return New String(7) {"uhradit", "rozliczenia", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 103 : Return New String(7) {"Zbývá", "Pozostaje do", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 104 : Return New String(7) {"uhradit (cizí)", "rozliczenia (obca)", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 105 : Return New String(7) {"Stav", "Stan", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 106 : Return New String(7) {"splatnosti", "płatności", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                ' Keys 107 to 110 repeat the texts of 71 to 74 in the same order. Lookups under
                ' either range return the same strings in both filled slots.
                Case 107 : Return New String(7) {"Zápočet", "Kredyt", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 108 : Return New String(7) {"Factoring", "Factoring", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 109 : Return New String(7) {"Balík", "Paczka", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 110 : Return New String(7) {"pohledávek", "należności", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                ' This entry holds an identifier-like text in both filled slots. It is returned
                ' and written into Text exactly like any other label, since nothing here treats it
                ' differently.
                Case 111 : Return New String(7) {"FrmExportPrikazu", "FrmExportwyciągu", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                ' Keys from here on hold a further group of texts built around "příkaz" in the
                ' first slot. They follow the same eight-slot layout and fallback as the rest of
                ' the table.
                Case 112 : Return New String(7) {"Export bankovního příkazu", "Export wyciągu bankowego", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 113 : Return New String(7) {"Formát exportu :", "Format exportu:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 114 : Return New String(7) {"Umístění souboru :", "Lokalizacja pliku:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 115 : Return New String(7) {"Uložit", "Zapisz", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 116 : Return New String(7) {"Zavřít", "Zamknij", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 117 : Return New String(7) {"Položky příkazu k úhradě", "Pozycje wyciągu do rozliczenia", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 118 : Return New String(7) {"Příkaz k úhradě", "Wyciąg do rozliczenia", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 119 : Return New String(7) {"Převzít informace", "Przejmij informacje", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 120 : Return New String(7) {"Uhradit z účtu :", "Rozliczyć z konta:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 121 : Return New String(7) {"Na účet - předčíslí :", "Na konto - przedrostek", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 122 : Return New String(7) {"Variabilní symbol :", "Variabilni symbol:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                ' A label that ends in " :" in the first slot and in ":" without a space in the
                ' second. The spacing shown on screen therefore depends on which slot is active.
                Case 123 : Return New String(7) {"Konstantní symbol :", "Satły numer:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 124 : Return New String(7) {"Specifický symbol :", "Specyficzny numer:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 125 : Return New String(7) {"Zpráva pro příjemce :", "Wiadomość dla przyjmującego:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 126 : Return New String(7) {"Částku :", "Kwota:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 127 : Return New String(7) {"Předčíslí", "Przedrostek", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 128 : Return New String(7) {"Číslo účtu", "Numer konta", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 129 : Return New String(7) {"Kód banky", "Kod banku", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 130 : Return New String(7) {"Uložit", "Zapisz", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 131 : Return New String(7) {"Zavřít", "Zamknij", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 132 : Return New String(7) {"Uhradit", "Rozlicz", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 133 : Return New String(7) {"Komu", "Dla kogo", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 134 : Return New String(7) {"Uhradit", "Rozliczyć", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 135 : Return New String(7) {"z účtu", "z konta", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 136 : Return New String(7) {"Uhradit", "Rozliczyć", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 137 : Return New String(7) {"na účet", "na konto", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 138 : Return New String(7) {"Částku", "Kwotę", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 139 : Return New String(7) {"Měna", "Waluta", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 140 : Return New String(7) {"platby", "płatności", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                ' Keys 141 to 148 again split phrases into a word and a following word. For
                ' example, 141 and 142 give "Variabilní" and "symbol". Each half is resolved on
                ' its own.
                Case 141 : Return New String(7) {"Variabilní", "Varaiabilni", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 142 : Return New String(7) {"symbol", "Symbol", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 143 : Return New String(7) {"Konstantní", "Stały", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 144 : Return New String(7) {"symbol", "symbol", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 145 : Return New String(7) {"Specifický", "Spesyficzny", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 146 : Return New String(7) {"symbol", "symbol", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 147 : Return New String(7) {"Zpráva pro", "Wiadomość dla", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 148 : Return New String(7) {"příjemce", "przyjmującego", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 149 : Return New String(7) {"Poznámka", "Uwaga", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                ' One key holds the whole sentence-length title. Its second slot is considerably
                ' longer than its first, and nothing here shortens either text.
                Case 150 : Return New String(7) {"Výběr účtu pro vytvoření příkazu", "Wybór konta do generowania polecenia płatności", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 151 : Return New String(7) {"Bankovní účet :", "Konto bankowe:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 152 : Return New String(7) {"Uložit", "Zapisz", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 153 : Return New String(7) {"Zavřít", "Zamknij", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 154 : Return New String(7) {"Příkaz k úhradě", "Polecenie do rozliczenia", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 155 : Return New String(7) {"Informace o příkazu", "Informacje o poleceniu", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 156 : Return New String(7) {"Datum vytvoření :", "Data utworzenia:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 157 : Return New String(7) {"Z účtu číslo :", "Z konta numer:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 158 : Return New String(7) {"Název banky :", "Nazwa banku:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 159 : Return New String(7) {"Příkaz vytvořil :", "Polecenie utworzył:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 160 : Return New String(7) {"Datum exportu :", "Data exportu:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 161 : Return New String(7) {"Exportoval :", "Exportował:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 162 : Return New String(7) {"Splatnost :", "Realizacja:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 163 : Return New String(7) {"Poznámka", "Uwaga", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 164 : Return New String(7) {"Položky příkazu k úhradě", "Pozycje polecenia do rozliczenia", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 165 : Return New String(7) {"Export příkazu", "Export polecenia", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 166 : Return New String(7) {"Tisk příkazu", "Druk polecenia", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 167 : Return New String(7) {"Uložit", "Zapisz", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 168 : Return New String(7) {"Zavřít", "Zamknij", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                ' Keys 169 to 175 hold texts around locking a document. The second slots of 174
                ' and 175 are the same word, so with language 1 both keys return identical text.
                Case 169 : Return New String(7) {"Uzamčení přijetého dokladu", "Zamknięcie przyjętego dokumentu", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 170 : Return New String(7) {"Doklad je uzamčen", "Dokument jest zamknięty", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 171 : Return New String(7) {"Uživatel :", "Użytkownik:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 172 : Return New String(7) {"Datum :", "Data:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 173 : Return New String(7) {"Odemknout", "Otwórz", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                ' The first slots of keys 174 and 175 differ while their second slots match, as
                ' noted above. Code that compares returned text to tell these keys apart can do so
                ' only when language 0 is active.
                Case 174 : Return New String(7) {"Zamknout", "Zamknij", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 175 : Return New String(7) {"Zavřít", "Zamknij", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 176 : Return New String(7) {"Příkaz k úradě", "Polecenie do rozliczenia", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 177 : Return New String(7) {"Seznam příkazů k úhradě", "Spis poleceń do rozliczenia", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 178 : Return New String(7) {"Datum", "Data", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 179 : Return New String(7) {"Název", "Nazwa", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 180 : Return New String(7) {"banky", "banku", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 181 : Return New String(7) {"Číslo", "Numer", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 182 : Return New String(7) {"účtu", "konta", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 183 : Return New String(7) {"Měna", "Waluta", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 184 : Return New String(7) {"platby", "płatności", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 185 : Return New String(7) {"Částka", "Kwota", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 186 : Return New String(7) {"Platbu", "Płatność", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 187 : Return New String(7) {"vytvořil", "utworzył", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 188 : Return New String(7) {"Exportováno", "Exportowano", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 189 : Return New String(7) {"Poznámka", "Uwaga", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                ' All eight slots of this entry are empty. LocalizedString2 returns "" just as it
                ' does for an unknown key, and LocalizedString and LocalizedStringByKey return the
                ' nolabel marker for every language. Keys 229 and 305 behave the same way.
                Case 190 : Return New String(7) {"", "", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                ' Keys 191 to 213 hold short texts such as "Tisk", "Náhled" and "Kopie :". Several
                ' of them recur inside this range, for example "Tisk" under 191, 196 and 201, and
                ' each copy is an independent case.
                Case 191 : Return New String(7) {"Tisk", "Druk", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 192 : Return New String(7) {"Tiskopis :", "Wydruk:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 193 : Return New String(7) {"Tiskárna :", "Drukarka:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 194 : Return New String(7) {"Nastavení", "Ustawienia", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 195 : Return New String(7) {"Kopie :", "Kopia", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 196 : Return New String(7) {"Tisk", "Druk", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 197 : Return New String(7) {"Náhled", "Podgląd", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 198 : Return New String(7) {"Zavřít", "Zamknij", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 199 : Return New String(7) {"Kvalita :", "Jakość:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 200 : Return New String(7) {"Zdroj papíru :", "Źródło papieru", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 201 : Return New String(7) {"Tisk", "Druk", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 202 : Return New String(7) {"Další možnosti", "Inne ustawienia", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                ' Keys 203 and 204 form a date range pair: "Datum výpisu od :" and "Do :". The
                ' second slot of 204 carries the same text as the first slot.
                Case 203 : Return New String(7) {"Datum výpisu od :", "Data wyciągu od:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 204 : Return New String(7) {"Do :", "Do:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 205 : Return New String(7) {"Tiskopis :", "Wydruk:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 206 : Return New String(7) {"Tiskárna :", "Drukarka:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 207 : Return New String(7) {"Nastavení", "Ustawiennia", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 208 : Return New String(7) {"Kopie :", "Kopia:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 209 : Return New String(7) {"Kvalita :", "Jakość:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 210 : Return New String(7) {"Zdroj papíru :", "Źródło papieru:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 211 : Return New String(7) {"Tisk", "Druk", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 212 : Return New String(7) {"Náhled", "Podgląd", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 213 : Return New String(7) {"Zavřít", "Zamknij", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                ' Keys 214 to 229 repeat the list of short texts from 177 to 190 with small
                ' differences in the second slot. Key 229 is entirely empty, like key 190.
                Case 214 : Return New String(7) {"Příkazy k úhradě", "Polecenia do rozliczenia", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 215 : Return New String(7) {"Potvrdit", "Potwierdź", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 216 : Return New String(7) {"Storno", "Anuluj", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 217 : Return New String(7) {"Datum", "Data", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 218 : Return New String(7) {"Název", "Nawa", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 219 : Return New String(7) {"banky", "banku", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 220 : Return New String(7) {"Číslo", "Numer", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 221 : Return New String(7) {"účtu", "konta", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 222 : Return New String(7) {"Měna", "Waluta", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 223 : Return New String(7) {"platby", "płatności", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 224 : Return New String(7) {"Částka", "Kwota", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 225 : Return New String(7) {"Platbu", "płatności", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 226 : Return New String(7) {"vytvořil", "Utworzył", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 227 : Return New String(7) {"Exportováno", "Exportowano", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 228 : Return New String(7) {"Poznámka", "Uwaga", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                ' Second all-empty entry. Every language reaches the nolabel marker through
                ' LocalizedString, and LocalizedString2 itself returns "".
                Case 229 : Return New String(7) {"", "", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                ' Both filled slots hold the same identifier-like text. Language 0 and language 1
                ' therefore return the same string for key 230.
                Case 230 : Return New String(7) {"FrmPlatba", "FrmPlatba", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 231 : Return New String(7) {"Číslo účtu :", "Numer konta:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 232 : Return New String(7) {"Datum :", "Data:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 233 : Return New String(7) {"Referenční číslo :", "Referencyjny numer:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 234 : Return New String(7) {"Variabilní symbol :", "Variabilni numer:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 235 : Return New String(7) {"Konstantní symbol :", "Stały nummer:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 236 : Return New String(7) {"Specifický symbol :", "Specyficzny numer:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                ' Keys 231 to 243 hold labels ending in a colon. Key 237 has a different word in
                ' each slot, and both are returned as stored.
                Case 237 : Return New String(7) {"Protiúčet :", "Offset:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 238 : Return New String(7) {"Název plátce :", "Nazwa płatnika:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 239 : Return New String(7) {"Poznámka :", "Uwaga:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 240 : Return New String(7) {"Částka :", "Kwota:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 241 : Return New String(7) {"Spárování platby k dokladům :", "Sparowanie płatności z dokumentem:", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 242 : Return New String(7) {"Uložit", "Zapisz", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 243 : Return New String(7) {"Zavřít", "Zamknij", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                ' Key 244 and key 302 share their first-slot text but differ in the second. A
                ' lookup gives the same result for both keys only when language 0 is active.
                Case 244 : Return New String(7) {"Bankovní úhrady (výpisy)", "Wyciągi bankowe", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 245 : Return New String(7) {"Spárovat", "Sparować", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 246 : Return New String(7) {"Číslo", "Numer", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 247 : Return New String(7) {"účtu", "konta", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 248 : Return New String(7) {"Měna", "Waluta", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 249 : Return New String(7) {"Referenční", "Referencyjny", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 250 : Return New String(7) {"číslo", "numer", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 251 : Return New String(7) {"Datum", "Data", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 252 : Return New String(7) {"Částka", "Kwota", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 253 : Return New String(7) {"Protiúčet", "Offset", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 254 : Return New String(7) {"Konst.", "Stały", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 255 : Return New String(7) {"symbol", "Symbol", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 256 : Return New String(7) {"Var.", "Variabil.", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 257 : Return New String(7) {"symbol", "symbol", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 258 : Return New String(7) {"Spec.", "Spec.", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 259 : Return New String(7) {"symbol", "symbol", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 260 : Return New String(7) {"Název plátce/", "Nazwa płatnika/", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 261 : Return New String(7) {"zpráva příjemci", "odbiorcy", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 262 : Return New String(7) {"Plátce/", "Płatnik/", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 263 : Return New String(7) {"příjemce", "odbiorca", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 264 : Return New String(7) {"Proúčtováno", "Rozliczono", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                ' Both slots hold the same three characters, so this key returns "(%)" for
                ' language 0 and for language 1.
                Case 265 : Return New String(7) {"(%)", "(%)", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                ' The first slot ends with a space, which is kept in the returned text; only the
                ' emptiness test in LocalizedString trims it.
                Case 266 : Return New String(7) {"Detail platby ", "Szczegół płatności", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 267 : Return New String(7) {"Zámek", "Zamek", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 268 : Return New String(7) {"Uhradit", "Rozliczyć", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 269 : Return New String(7) {"komu", "komu", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 270 : Return New String(7) {"Datum", "Data", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 271 : Return New String(7) {"vystavení", "wystawienia", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 272 : Return New String(7) {"Datum", "Data", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 273 : Return New String(7) {"splatnosti", "płatności", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 274 : Return New String(7) {"Stav", "Stan", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 275 : Return New String(7) {"splatnosti", "płatności", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 276 : Return New String(7) {"Částka", "Kwota", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 277 : Return New String(7) {"Měna", "Waluta", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 278 : Return New String(7) {"platby", "płatności", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 279 : Return New String(7) {"Na účet", "Na konto", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 280 : Return New String(7) {"číslo", "numer", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 281 : Return New String(7) {"Na základě", "Na podstawie", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 282 : Return New String(7) {"dokladu (typ)", "dokumentu (typ)", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 283 : Return New String(7) {"Na základě", "Na podstawie", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                ' Keys 281 to 284 hold two two-part phrases that share their first half. 281 and
                ' 283 are the same word, and 282 and 284 differ only in the text inside the
                ' parentheses.
                Case 284 : Return New String(7) {"dokladu (druh)", "dokumentu (rodzaj)", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 285 : Return New String(7) {"Variabilní", "Variabilni", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 286 : Return New String(7) {"symbol", "symbol", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 287 : Return New String(7) {"Konst.", "Stały", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 288 : Return New String(7) {"symbol", "symbol", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 289 : Return New String(7) {"Spec.", "Spec.", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 290 : Return New String(7) {"symbol", "symbol", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 291 : Return New String(7) {"poznámka", "Uwaga", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 292 : Return New String(7) {"Forma", "Forma", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 293 : Return New String(7) {"Úhrady", "rozliczenia", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 294 : Return New String(7) {"Obvyklá", "Zwyczajowa", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 295 : Return New String(7) {"doprava", "dostawa", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 296 : Return New String(7) {"Fakturováno", "Fakturowano", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 297 : Return New String(7) {"Uhrazeno", "Rozliczono", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                ' Keys 298 to 304 hold titles paired with sentence-length descriptions, each under
                ' its own key. A description is looked up separately from the title it goes with.
                Case 298 : Return New String(7) {"Bankovní doklad (bankovní platba)", "Dokument bankowy (płatność bankowa)", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 299 : Return New String(7) {"Bezhotovostní platba bankovním převodem.", "Płatność bezgotówkowa przelewem bankowym", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 300 : Return New String(7) {"Seznam závazků k úhradě", "Zestawienie zobowiązań do rozliczenia", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 301 : Return New String(7) {"Seznam bankovních úhrad, provedených přes firemní bankovní účty.", "Zestaw rozliczeń bankowych z konta firmowego", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 302 : Return New String(7) {"Bankovní úhrady (výpisy)", "Rozliczenia bankowe (wyciągi)", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 303 : Return New String(7) {"Bankovní příkazy k úhradě", "Polecenia zapłaty (bankowe) do rozliczenia", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 304 : Return New String(7) {"Seznam bankovních příkazů k úhradě.", "Zestawienie poleceń zapłaty do rozliczenia", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                ' Third all-empty entry. Like 190 and 229, it yields "" from LocalizedString2 and
                ' the nolabel marker from the two outer properties.
                Case 305 : Return New String(7) {"", "", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 306 : Return New String(7) {"Export", "Export", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 307 : Return New String(7) {"Aktualizovat", "Aktualizuj", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 308 : Return New String(7) {"Možnosti", "Wybór sposobu", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 309 : Return New String(7) {"Úhrady dokladu", "rozliczenia dokumentu", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 310 : Return New String(7) {"Vazba (karta partnera)", "Powiązanie (karta kontrachenta)", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 311 : Return New String(7) {"Vytvořit příkaz k úhradě", "Generować polecenie rozliczenia", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                ' The apostrophes here are ordinary characters in the returned text. This class
                ' only returns such strings and never places them into SQL or markup.
                Case 312 : Return New String(7) {"Zrušit příznak 'Ve zpracování'", "Usuń status 'w edycji'", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 313 : Return New String(7) {"Dorovnat úhradu dokladu", "Wezwanie rozliczenia dokumentu", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 314 : Return New String(7) {"Export", "Export", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 315 : Return New String(7) {"Aktualizovat seznam", "Aktualizuj zestawienie", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 316 : Return New String(7) {"Nástroje", "Ustawienia", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 317 : Return New String(7) {"Úhrady dokladu", "rozliczenia dokumentu", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 318 : Return New String(7) {"Otevřít adresní kartu", "Otwórz kartę adresową", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 319 : Return New String(7) {"Vytvořit příkaz k úhradě", "Generuj polecenie rozliczenia", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 320 : Return New String(7) {"Zrušit příznak 'Ve zpracování'", "Usuś status 'w edycji'", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 321 : Return New String(7) {"Dorovnat úhradu dokladu", "Wezwanie rozliczenia dokumentu", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 322 : Return New String(7) {"Otevřít", "Otwórz", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 323 : Return New String(7) {"Odstranit", "Usuń", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 324 : Return New String(7) {"Adresní karta", "Karta adresowa", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 325 : Return New String(7) {"Vytvořít příkaz k úhradě", "Generuj polecenie rozliczenia", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 326 : Return New String(7) {"Export", "Export", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 327 : Return New String(7) {"Aktualizovat", "Aktualizuj", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                ' Another identifier-like text, this time with a different second slot. Like 111
                ' and 230, it is returned through the same path as plain labels.
                Case 328 : Return New String(7) {"Frm_ZavazkyPohledavky", "Frm_ZobowiązaniaNależności", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 329 : Return New String(7) {"Frm_ZavazkyPohledavky_Ucetni", "Frm_ZobowiązaniaNależności_księgowe", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 330 : Return New String(7) {"Otevřít doklad", "Otwórz dokument", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 331 : Return New String(7) {"Nový", "Nowy", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 332 : Return New String(7) {"Otevřít", "Otwórz", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 333 : Return New String(7) {"Odstranit", "Usuń", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 334 : Return New String(7) {"Tisk", "Druk", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 335 : Return New String(7) {"Export", "Export", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 336 : Return New String(7) {"Aktualizovat", "Aktualizuj", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 337 : Return New String(7) {"Importovat z jiného příkazu", "Importuj z innego dokumentu", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 338 : Return New String(7) {"Otevřít", "Otwórz", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 339 : Return New String(7) {"Export", "Export", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 340 : Return New String(7) {"Aktualizovat seznam", "Aktualizuj zestawienie", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 341 : Return New String(7) {"Otevřít adresní karta", "Otwórz kartę adresową", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 342 : Return New String(7) {"Nový", "Nowy", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 343 : Return New String(7) {"Odstranit", "Usuń", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                ' Keys 322 to 364 repeat short command words such as "Otevřít", "Odstranit",
                ' "Nový", "Export" and "Aktualizovat" many times. Each occurrence is its own key
                ' and must be changed on its own.
                Case 344 : Return New String(7) {"Import", "Import", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 345 : Return New String(7) {"Nový", "Nowy", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 346 : Return New String(7) {"Otevřít", "Otwórz", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 347 : Return New String(7) {"Odstranit", "Usuń", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 348 : Return New String(7) {"Tisk", "Druk", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                ' The second slot here and under key 357 spells the word differently from other
                ' keys that hold "Export" in their first slot. Language 1 output for the same
                ' first-slot word therefore depends on the key.
                Case 349 : Return New String(7) {"Export", "Eksport", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 350 : Return New String(7) {"Aktualizovat", "Aktualizuj", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 351 : Return New String(7) {"Importovat z jiného příkazu", "Importuj z innego dokumentu", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 352 : Return New String(7) {"Otevřít", "Otwórz", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 353 : Return New String(7) {"Import", "Importuj", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 354 : Return New String(7) {"Nástroje", "Ustawienia", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                ' Keys 355 and 356 are longer command texts that share their first word. Each
                ' resolves to its whole phrase in one lookup.
                Case 355 : Return New String(7) {"Spárování bankovních úhrad", "Sparowanie rozliczeń bankowych", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 356 : Return New String(7) {"Spárování adresních karet k úhradám", "Sparowanie kart adresowych do rozliczeń", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 357 : Return New String(7) {"Export", "Eksport", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 358 : Return New String(7) {"Tisk", "Druk", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 359 : Return New String(7) {"Adresní karta", "Karta adresowa", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 360 : Return New String(7) {"Vazby", "Powiązania", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 361 : Return New String(7) {"Aktualizovat seznam", "Aktualizuj zestawienie", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 362 : Return New String(7) {"Přiřadit bankovní účet ke kontaktu", "Przypisz konto bankowe do kontaktu", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 363 : Return New String(7) {"Odstranit", "Usuń", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 364 : Return New String(7) {"Nový", "Nowy", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                ' Keys 365 to 371 include two identical pairs: 368 and 370 match, and so do 369
                ' and 371. The pairs give equal results in both filled slots.
                Case 365 : Return New String(7) {"Protokol importu výpisu", "Protokół importu wyciągów", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 366 : Return New String(7) {"Příjemce", "Odbiorca", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 367 : Return New String(7) {"Poznámka", "Uwaga", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 368 : Return New String(7) {"Možnosti", "Możliwości", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 369 : Return New String(7) {"Nastavení", "Ustawienia", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 370 : Return New String(7) {"Možnosti", "Możliwości", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 371 : Return New String(7) {"Nastavení", "Ustawienia", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                ' From here to key 416 the entries are full message sentences rather than labels.
                ' They are resolved the same way and are returned whole, with their final
                ' punctuation.
                Case 372 : Return New String(7) {"Číslo účtu, pro který je určen tento bankovní výpis, není zaveden v globální licenci. Import nemůže pokračovat !", "Numer rachunku, dla którego jest ten wyciąg bankowy, nie jest zarejestrowany w ogólnej licencji. Import nie może być kontynuowany!", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                ' Keys 373 and 381 share their first-slot text but not their second. The same
                ' holds for many pairs in 374 to 388, so language 1 output can differ between keys
                ' that read the same in language 0.
                Case 373 : Return New String(7) {"Přejete si z vybraných dokladů vytvořit hromadný příkaz k úhradě?", "Utworzyć zbiorowe polecenie rozliczenia z wybranych dokumentów?", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 374 : Return New String(7) {"Příkaz nebyl vytvořen, protože by neobsahoval žádnou položku k úhradě.", "Polecenie nie zostało utworzone, nie obejmował żadnej pozycji do rozliczenia.", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 375 : Return New String(7) {"Doklad není schválen k úhradě a nelze ho zahrnout do příkazu.", "Dokument nie został zatwierdzony do rozliczenia nie można go przypisać do polecenia.", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 376 : Return New String(7) {"Tento doklad je již ve zpracování a nelze ho zahrnout do příkazu k úhradě.", "Dokument jest już w rozliczeniu, nie można go przypisać do polecenia.", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 377 : Return New String(7) {"U zákazníka není ověřený a hlavní bankovní účet.", "Klient nie ma potwierdzonego rachunku bankowego", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 378 : Return New String(7) {"Tento doklad je již uhrazen a nelze ho zahrnout do příkazu k úhradě.", "Dokument rozliczony. Nie można go przypisać do polecenia.", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 379 : Return New String(7) {"Vybraný dobropis není potvrzen zákazníkem a nelze ho zahrnout do příkazu k úhradě.", "Korekta nie jest potwierdzona przez klienta. Nie można jej przypisać do polecenia.", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 380 : Return New String(7) {"Doklady v tomto dobropisu nejsou všechny uhrazeny a nelze ho zahrnout do příkazu k úhradě.", "Dokumenty tej korekty nie są rozliczone i nie można ich przypisać do polecenia.", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 381 : Return New String(7) {"Přejete si z vybraných dokladů vytvořit hromadný příkaz k úhradě?", "Utworzyć z wybranych dokumentów polecenie zbiorowe?", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 382 : Return New String(7) {"Příkaz nebyl vytvořen, protože by neobsahoval žádnou položku k úhradě.", "Polecenie nie zostało utworzone, nie zawierało żadnej pozycji do polecenia.", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 383 : Return New String(7) {"Doklad není schválen k úhradě a nelze ho zahrnout do příkazu.", "Dokument nie jest zatwierdzony do rozliczenia, nie można go przypisać do polecenia.", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 384 : Return New String(7) {"Tento doklad je již ve zpracování a nelze ho zahrnout do příkazu k úhradě.", "Ten dokument jest już w rozliczeniu. Nie można przypisać go do polecenia.", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 385 : Return New String(7) {"U zákazníka není ověřený a hlavní bankovní účet.", "Klient nie ma potwierdzonego głównego rachunku bankowego.", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 386 : Return New String(7) {"Tento doklad je již uhrazen a nelze ho zahrnout do příkazu k úhradě.", "Ten dokument jest już rozliczony. Nie można go przypisać do polecenia.", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 387 : Return New String(7) {"Vybraný dobropis není potvrzen zákazníkem a nelze ho zahrnout do příkazu k úhradě.", "Wybrana korekta nie została potwierdzona przez klienta. Nie można przypisać jej do polecenia", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 388 : Return New String(7) {"Doklady v tomto dobropisu nejsou všechny uhrazeny a nelze ho zahrnout do příkazu k úhradě.", "Nie wszystkie dokumenty tej korekty zostały rozliczone. Nie można jej przypisać do polecenia.", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 389 : Return New String(7) {"Musíte vybrat formát exportu.", "Wybierz format eksportu.", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                ' The group name inside this sentence is stored as part of the text in both slots
                ' and is returned like the rest of the message.
                Case 390 : Return New String(7) {"Oprávnění k odemknutí má pouze člen skupiny SUPERVISOR.", "Prawo odblokowania ma tylko członek grupy SUPERVISOR.", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 391 : Return New String(7) {"Číslo účtu protistrany musí být uvedeno.", "Numer rachunku drugiej strony musi być wpisany", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 392 : Return New String(7) {"Kód banky protistrany musí být uveden.", "Kod banku drugiej strony musi być wpisany", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 393 : Return New String(7) {"Variabilní symbol musí být vyplněn.", "Kod zmienny musi zostać wpisany", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 394 : Return New String(7) {"Částka musí být uvedena.", "Kowta musi być wpisana.", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 395 : Return New String(7) {"Přejete si doplnit informace o zákazníkovi?", "Uzupełnić informacje o kliencie?", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 396 : Return New String(7) {"Přejete si doplnit informace o zákazníkovi?", "Uzupełnić informacje o kliencie?", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 397 : Return New String(7) {"Uzamčeno pro úpravy.", "Zamknięto zmiany", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 398 : Return New String(7) {"Uzamčeno pro úpravy.", "Zamknięto zmiany", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                ' A question text. Like every other entry, it is only a string, and nothing in
                ' this class acts on the answer.
                Case 399 : Return New String(7) {"Opravdu si přejete odstranit vybranou položku příkazu k úhradě?", "Usunąć wybraną pozycję polecenia rozliczenia?", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 400 : Return New String(7) {"Nemáte potřebné oprávnění.", "Nie masz potrzebnych uprawnień.", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 401 : Return New String(7) {"Není vybrán účet.", "Rachunek nie został wybrany.", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 402 : Return New String(7) {"Není vybrána žádná položka.", "Nie wybrano żadnej pozycji.", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 403 : Return New String(7) {"Nemáte potřebné oprávnění.", "Nie masz potrzebnych uprawnień", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 404 : Return New String(7) {"Datum transakce je povinné.", "Wymagana data transakcji.", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 405 : Return New String(7) {"Částka je povinná.", "Wymagana kwota", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 406 : Return New String(7) {"Číslo účtu je povinné.", "Wymagany numer rachunku.", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 407 : Return New String(7) {"Bankovní doklad není uložen. Uložit doklad nyní?", "Dokument bankowy nie jest zapisany. Zapisać teraz?", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 408 : Return New String(7) {"Není vybrána žádná platba ke spárování.", "Nie wybrano płatności do sparowania", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 409 : Return New String(7) {"Není vybrána žádný doklad ke spárování.", "Nie wybrano dokumentu do sparowania", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                ' Keys 408 to 411 hold message texts that read as a short sequence. Each is still
                ' an independent key, and the order of the keys does not affect the lookup.
                Case 410 : Return New String(7) {"Opravdu si přejete spárovat vybranou platbu s vybraným dokladem?", "Sparować wybraną płatność z wybranym dokumentem?", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 411 : Return New String(7) {"Doklad s úhradou byl spárován.", "Dokument został sparowany z rozliczeniem.", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 412 : Return New String(7) {"Opravdu odstranit vybrané bankovní platby?", "Usunąć wybrane płatności bankowe?", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 413 : Return New String(7) {"Tento účet je již k zákazníkovi přiřazen. Bankovní účet nelze přiřadit podruhé.", "Ten rachunek jest już przypisany do klienta. Powtórne przypisanie nie jest możliwe.", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 414 : Return New String(7) {"Číslo účtu nemá potřebný formát.", "Niepoprawny format numeru konta.", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                Case 415 : Return New String(7) {"Bankovní účet byl přidán k zákazníkovi.", "Rachunek bankowy został dodany do klienta", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                ' Last key in the table. A new key needs its own Case with exactly eight
                ' initializer values, because the array's upper bound is fixed at 7 and Visual
                ' Basic rejects an initializer with a different count. Without a Case, the key
                ' returns "".
                Case 416 : Return New String(7) {"Nemáte potřebné oprávnění.", "Nie masz potzrebnych uprawnień.", "", "", "", "", "", ""}(TSaver.ActiveLanguage)
                ' Catches every key outside 1 to 416, including 0 from a tag without digits and
                ' any negative number that Val reads from a leading minus sign.
                Case Else
                    ' An empty result is what LocalizedString checks for before it substitutes the
                    ' nolabel marker. Callers of LocalizedString2 itself receive "" and no marker.
                    Return ""
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Vyplní překlad u všech ovládacích prvků v prvku container podle nastavení tagu jednotlivých prvků ve tvaru &lt;LS:IDRESOURCE#&gt;.
    ''' </summary>
    ''' <param name="container"></param>
    ''' <remarks>Vyplňuje je do property Text.</remarks>
    Public Shared Sub TranslateContainer(ByVal container As Control)
        ' The Try covers the whole loop, so the first exception at this level skips every
        ' later sibling and all of their children. A failure inside a nested call is caught by
        ' that call's own Try and stops only that branch. Exceptions that can reach here
        ' include a key too large for Integer and a language value outside the array.
        Try
            ' Children are processed in collection order. For each child, trimming is set first,
            ' then its own text, then its descendants, so a parent's text is always set before its
            ' children's. If container is Nothing, reading Controls throws inside the Try and the
            ' call ends silently with nothing translated.
            For Each item As Control In container.Controls
                ' Trimming is applied to every label and standard button in the tree, whether or
                ' not its Tag holds a key, so it also affects controls whose text stays as
                ' designed. The two checks are separate Ifs, so a control matching both types has
                ' the setting written by each.
                If TypeOf item Is Ixleza.Controls.ILabel Then CType(item, Ixleza.Controls.ILabel).Appearance.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacterWithLineLimit
                If TypeOf item Is IStandardButton Then CType(item, IStandardButton).Appearance.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacterWithLineLimit ' Tlačítka mají tři tečky
                ' The nested If keeps Contains from running on a Tag that is not a String. String Contains
                ' is ordinal and case-sensitive, so only an exact "<LS:" marks a control for
                ' translation; any other tag keeps the designer text. The whole tag is passed
                ' as the key, so it has to begin with the marker. The result replaces Text
                ' outright and is not refreshed when the language changes; the container has
                ' to be translated again.
                If TypeOf item.Tag Is String Then If item.Tag.Contains("<LS:") Then item.Text = LocalizedStringByKey(item.Tag)
                ' AndAlso skips the type test for controls with no children. The recursive call
                ' has its own Try, so a failure deep inside one child ends only that child's
                ' remaining subtree. A UserControl still has its own Tag translated by the step
                ' above; only the controls it contains are left out.
                If item.Controls.Count > 0 AndAlso Not TypeOf item Is UserControl Then TranslateContainer(item) 'rekurzivní volání pro UserControl-y nefunguje. Provádí se z vnějšího prostředí, protože lze rekurzit pouze v rámci jednoho projektu.
            Next
        Catch ex As Exception
            'Překlad je doplňková funkce, proto se chyba ignoruje.
        End Try
    End Sub

    ''' <summary>
    ''' Vyplní překlad u všech ovládacích prvků v prvku toolbar podle nastavení tagu jednotlivých prvků ve tvaru &lt;LS:IDRESOURCE#&gt;.
    ''' </summary>
    ''' <param name="toolbar"></param>
    Public Shared Sub TranslateContainer(ByVal toolbar As IToolbar)
        ' Unlike the Control overload, this one has no Try. An exception from key parsing or from
        ' the table, such as a language index outside 0 to 7, reaches the caller and stops the
        ' remaining tools from being translated.
        For Each item As Infragistics.Win.UltraWinToolbars.ToolBase In toolbar.Tools()
            ' The Nothing test guards only against a missing Tag. An empty string passes it, and
            ' Contains then returns False, leaving the caption as it is.
            If item.SharedProps.Tag IsNot Nothing Then
                ' Tag is typed Object, so Contains is bound at run time. A String tag behaves as
                ' in the Control overload, while a Tag of another type reaches this call without a
                ' type test. The caption is written through SharedProps, which this toolbar
                ' library shares among all instances of a tool, so every place the tool appears
                ' shows the new caption.
                If item.SharedProps.Tag.Contains("<LS:") Then item.SharedProps.Caption = LocalizedStringByKey(item.SharedProps.Tag)
            End If
        Next
    End Sub

    ''' <summary>Vyraz T-SQL Ano/Ne podle toho, zda vyraz Column je nenulovy, pojmenovany Alias.</summary>
    Public Shared Function TSQLYesNo(ByVal Column As String, ByVal [Alias] As String) As String
        ' Column and Alias are inserted verbatim into the SQL text, so Column must already be a
        ' valid expression and Alias a valid column alias. For example, Column "d.Paid" with Alias
        ' "Paid" gives "CASE WHEN d.Paid <> 0 THEN N'Ano' ELSE N'Ne' END as Paid". A NULL column
        ' makes the comparison unknown, so the ELSE branch yields 'Ne'. The two words are fixed
        ' literals and do not pass through the translation table.
        Return "CASE WHEN " & Column & " <> 0 THEN N'Ano' ELSE N'Ne' END as " & [Alias]
    End Function

End Class
