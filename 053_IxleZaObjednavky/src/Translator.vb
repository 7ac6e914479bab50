' Turns numeric label keys into screen text and writes that text onto Windows Forms controls, tab
' captions and toolbar captions. A caller tags an element with a marker such as "<LS:36#>" and
' passes its parent to one of the TranslateContainer overloads. The overload reads each tag and
' calls LocalizedStringByKey, which parses the number and goes through LocalizedString to the
' LocalizedString2 table. The table picks one of eight per-language slots by using
' Ixleza.Controls.TSaver.ActiveLanguage as an array index, and the wrappers replace a blank result
' with a "<nolabel:...>" placeholder. Ctext skips the table and hands free text to
' TSaver.TranslateObject. The class has no fields, so each result is rebuilt from the table and
' ActiveLanguage on every call.
Imports System.Windows.Forms

''' <summary>
''' Shared helper that turns numbered label keys into screen text for the language in
''' Ixleza.Controls.TSaver.ActiveLanguage. Every lookup reads ActiveLanguage when it runs, so text
''' already shown on open screens does not change when the language changes. The tagged controls,
''' tabs and tools must be run through TranslateContainer again to pick up the new language.
''' </summary>
Public Class Translator
 ''' <summary>
 ''' Parses a tag string into a key and returns the text for that key. The markers are stripped, the
 ''' rest is read as a number, and the number goes through LocalizedString, so a key with no text
 ''' yields the placeholder rather than an empty caption. The TranslateContainer overloads call this
 ''' only after checking that the tag contains "&lt;LS:", but the property itself accepts any string
 ''' and treats one with no readable number as key 0.
 ''' </summary>
 Public Shared ReadOnly Property LocalizedStringByKey(ByVal IDString As String) As String
  Get
   ' Both markers are removed with Replace, which compares case-sensitively by default, and Val
   ' reads the leading number of what is left. Val skips blanks and stops at the first character
   ' it cannot read as part of a number. So "<LS:36#>" gives 36, "<LS:36>" leaves "36>" and still
   ' gives 36, and "<LS: 3 6#>" also gives 36. Text before the digits, as in "x<LS:36#>", or a
   ' lower-case "<ls:36#>" leaves no leading number, so Val returns 0 and key 0 lands in Case
   ' Else. Val returns a Double, and the implicit conversion to Integer rounds a fraction to even
   ' (36.5 becomes 36, 37.5 becomes 38) and overflows past Integer range.
   Dim iIDString As Integer = Val(Replace(Replace(IDString, "<LS:", ""), "#>", ""))
   ' IIf is an ordinary function, so both of its branches are evaluated before the test is
   ' applied. LocalizedString therefore runs twice on every call here, and the placeholder string
   ' is built even when it is not used. Each LocalizedString call in turn reaches LocalizedString2
   ' twice, so one lookup through this property builds the language array four times for a listed
   ' key. Appending "" before Trim turns a Nothing into an empty string, so the Length test cannot
   ' fail on a null reference. IIf returns Object, and the value is converted to String on return.
   Return IIf(Trim(LocalizedString(iIDString) & "").Length > 0, LocalizedString(iIDString), "<nolabel:" & Ixleza.Controls.TSaver.ActiveLanguage.ToString & ">")
  End Get
 End Property

 ''' <summary>
 ''' Returns the text for a numeric key in the active language and never returns a blank string. A
 ''' key that LocalizedString2 maps to an empty or whitespace-only slot, or does not list at all,
 ''' yields "&lt;nolabel:" followed by ActiveLanguage's string form and "&gt;". A missing
 ''' translation therefore shows on screen as this placeholder instead of clearing the caption.
 ''' </summary>
 Public Shared ReadOnly Property LocalizedString(ByVal IDString As Integer) As String
  Get
   ' Worked case with ActiveLanguage at index 1: key 2 has text in slot 1, so that text is
   ' returned. Key 1 has an empty slot 1, so the test fails and the placeholder comes back. Key 0,
   ' a negative key or key 450 reach Case Else, get "" and also become the placeholder, so a
   ' caller cannot tell an unlisted key from a listed one that lacks text for the current
   ' language. IIf evaluates both sides here too, so LocalizedString2 runs twice per call.
   Return IIf(Trim(LocalizedString2(IDString) & "").Length > 0, LocalizedString2(IDString), "<nolabel:" & Ixleza.Controls.TSaver.ActiveLanguage.ToString & ">")
  End Get
 End Property

 ''' <summary>
 ''' The raw label table. Each listed key builds an array of eight strings, one slot per language
 ''' index, and returns the slot chosen by Ixleza.Controls.TSaver.ActiveLanguage; an unlisted key
 ''' returns an empty string. ActiveLanguage is the array index itself, so it must lie between 0 and
 ''' 7. Any other value raises an IndexOutOfRangeException for every listed key, while unlisted keys
 ''' still return "" because Case Else indexes no array. Slot 0 holds the Czech text and slot 1 the
 ''' Polish text. Slots 2 to 7 are empty in each entry, so under those indexes every listed key ends
 ''' as the placeholder in the wrappers.
 ''' </summary>
 Public Shared ReadOnly Property LocalizedString2(ByVal IDString As Integer) As String
  Get
   ' Keys run without a gap from 1 to 426 and again from 500 to 567. Each Case returns at once, so
   ' the order of the Case blocks does not affect the result. Many keys carry the same text; for
   ' example, the Czech save label appears under 5, 51, 140, 247, 288 and 530. Each of these keys
   ' keeps its own entry, so editing one entry changes only the controls tagged with that exact
   ' key.
   Select Case IDString
    ' Key 1 has only its Czech slot filled. With ActiveLanguage at 1, a control tagged "<LS:1#>"
    ' therefore shows the placeholder, while key 7, which has the same Czech text, also carries
    ' Polish text.
    Case 1
     ' The array literal is created anew on every call and indexed once. Nothing is cached between
     ' calls, and the same pattern of a fresh eight-element array repeats in every Case below.
     Return New String() {"Návrh objednávky", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 2
     Return New String() {"Informace o návrhu", "Informacje o projekcie", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    ' Czech field labels such as this one end with " :", while several Polish texts, like slot 1
    ' here, have no trailing colon, so the same label can look different in the two languages.
    Case 3
     Return New String() {"Název návrhu :", "Nazwa projektu", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 4
     Return New String() {"Popis návrhu :", "Opis projektu", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 5
     Return New String() {"Uložit", "Zapisać", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 6
     Return New String() {"Zavřít", "Zamknąć", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 7
     Return New String() {"Návrh objednávky", "Propozycja zamówienia", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 8
     Return New String() {"Informace o návrhu", "Informacje o propozycji", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    ' Keys 9 and 10 repeat the Czech texts of keys 3 and 4 but pair them with different Polish
    ' texts. The key a control is tagged with therefore decides which Polish wording it gets.
    Case 9
     Return New String() {"Název návrhu :", "Nazwa propozycji", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 10
     Return New String() {"Popis návrhu :", "Opis propozycji", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 11
     Return New String() {"Nastavení výběru položek", "Ustawienia wyboru pozycji", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    ' Long, sentence-like entries are returned the same way as short captions. Nothing here wraps
    ' or shortens text, so making it fit is left to the control's own layout.
    Case 12
     Return New String() {"Zboží muselo být prodáno nebo poptáváno v období od :", "Towar musiał być sprzedany lub były zapytania w okresie od:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 13
     Return New String() {"do :", "do", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 14
     Return New String() {"Výběr dodavatelů zboží", "Wybór dostawcy", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 15
     Return New String() {"Pokračovat", "Kontynuować", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 16
     Return New String() {"Storno", "Usunięcie", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 17
     Return New String() {"Návrh objednávky", "Propozycja zamówienia", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 18
     Return New String() {"Seznam návrhů objednávek", "Zestawienie propozycji zamówień", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 19
     Return New String() {"Název :", "Nazwa", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 20
     Return New String() {"Období :", "Okres", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 21
     Return New String() {"Sklad. číslo", "Magazyn. numer", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 22
     Return New String() {"Název", "Nazwa", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 23
     Return New String() {"Prodej MJ", "Sprzedaż MJ", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 24
     Return New String() {"Prodeje", "Sprzedaże", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 25
     Return New String() {"Popt. orient.", "Zapyt. orient", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 26
     Return New String() {"Popt. přes.", "Zapyt. przez", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 27
     Return New String() {"Skladem", "W magazynie", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 28
     Return New String() {"Min", "Min", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 29
     Return New String() {"Max", "Max", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 30
     Return New String() {"Na cestě", "W drodze", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 31
     Return New String() {"Výsledek", "Wynik", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 32
     Return New String() {"Objednávky u dodavatelů", "Zamówienia u dostawców", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    ' Keys 32 and 33 hold identical text in both filled slots, and the lookup treats them as two
    ' unrelated entries.
    Case 33
     Return New String() {"Objednávky u dodavatelů", "Zamówienia u dostawców", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 34
     Return New String() {"Seznam objednávek u dodavatelů", "Zestawienie zamówień u dostawców", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 35
     Return New String() {"Objednávka u dodavatele", "Zamówienie u dostawców", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 36
     Return New String() {"Interní číslo objednávky :", "Numer wewnętrzny zamówienia:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 37
     Return New String() {"Objednávku zavedl :", "Zamówienie wprowadził:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 38
     Return New String() {"Datum zavedení :", "Data wprowadzenia", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 39
     Return New String() {"Skupina objednávek :", "Grupa zamówień", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 40
     Return New String() {"Objedn. odeslána :", "Zamówienie wysłane:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 41
     Return New String() {"Termín vyřízení :", "Termin realizacji:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 42
     Return New String() {"Způsob odeslání :", "Sposów wysłania:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 43
     Return New String() {"Číslo obj. dodav. :", "Numer zamówienia dostawcy:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 44
     Return New String() {"Středisko :", "Miejsce:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 45
     Return New String() {"Vyřešená objednávka", "Zamówienie zrealizowane", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 46
     Return New String() {"Položky objednávky :", "Pozycje zamówienia:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 47
     Return New String() {"Částka v cizí měně :", "Suma w walucie obcej:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 48
     Return New String() {"Kurz (ČNB střed) :", "Kurs (średnia NBP):", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 49
     Return New String() {"Částka :", "Suma:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 50
     Return New String() {"Tisk", "Druk", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 51
     Return New String() {"Uložit", "Zapisać", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 52
     Return New String() {"Zavřít", "Zamknąć", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 53
     Return New String() {"Zakázka :", "Umowa:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 54
     Return New String() {"Objednávka u dodavatele", "Zamówienie u dostawcy", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 55
     Return New String() {"Průvodce objednávkou u dodavatele", "Prowadzący zamówienie u dostawcy", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 56
     Return New String() {"Vytvořit prázdnou objednávku", "Utworzyć puste zamówienie", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    ' Keys 57, 59, 68, 71 and 73 hold full sentences right after the short captions at 56, 58, 67,
    ' 70 and 72. Each sentence is a separate key and is fetched only through its own tag.
    Case 57
     Return New String() {"Vytvoří prázdou objednávku u dodavatele, kde bude potřeba objednávané položky ručně vložit.", "Utworzyć puste zamówienie do dostawcy z możliwością ręcznego dodania pozycji", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 58
     Return New String() {"Vytvořit objednávku pomocí průvodce", "Utworzyć zamówienie z pomocą przewodnika", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 59
     Return New String() {"Vytvoření objednávky u dodavatele pomocí průvodce umožní do objednávky automaticky  zahrnout nedostatky skladových zásob dle nastavených minim a maxim, nevyřízené objednávky odběratelů atd.", "Utworzenie zamówienia do dostawcy z pomocą przewodnika uwzględniające stany magazynowe w oparciu o min max oraz nie zrealizowane zamówienia klientów itd.", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 60
     Return New String() {"Vytvořit samostatnou objednávku na sklad a pro každou skupinu zákazníků", "Utworzyć zamówienie na magazyn i dla wszystkich grup klientów", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 61
     Return New String() {"Měna nákupního ceníku dodavatele :", "Waluta cennika zakupu dostawcy:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 62
     Return New String() {"Přepočítací kurz :", "Kurs przeliczeniowy:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 63
     Return New String() {"Zahrnout nedostatky skladových zásob ve skladě :", "Uwzględnić braki magazynowe", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 64
     Return New String() {"Doplnit do minima", "Uzupepełnić do min", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 65
     Return New String() {"Doplnit do maxima", "Uzupełnić do maximum", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 66
     Return New String() {"Doplnit do maxima jen je-li pod minimem", "Uzupełnić do max jeśli jest pod min", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 67
     Return New String() {"Sloučit množství shodných karet různých dodavatelů", "Połączyć ilości zgodnych pozycji różnych dostawców", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 68
     Return New String() {"V případě nedostatku skladové zásoby zohlední, zda není dostatečné množství na kartách jiných dodavatelů ve skupině.", "W przypadku braku magazynowego sprawdź czy nie istnieje dostateczna ilość w pozycjach innych dostawców w grupie", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 69
     Return New String() {"Zahrnout nevyřízené objednávky odběratelů", "Uwzględnij niezrealizowane zamówienia klientów", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 70
     Return New String() {"Zahrnout jen neobjednané položky", "Uwzględnij tylko niezamówione pozycje", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 71
     Return New String() {"Do objednávky u dodavatele budou zahrnuty jen ty položky z objednávek odběratelů, které ještě u dodavatele objednány nebyly.", "Do zamówienia zostaną dodane tylko te pozycje z zamówień klientów, które nie były uwzględnione w zamówieniach do dostawców", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 72
     Return New String() {"Zahrnout všechny nevyřízené objednávky", "Dodać wszystkie niezrealizowane pozycje", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 73
     Return New String() {"Do objednávky u dodavatele budou zahrnuty všechny nevyřízené položky objednávek odběratelů, včetně těch, které již u dodavatele byly objednány.", "Do zamówienia do dostawcy zostaną dodane wszystkie nie zrealizowane pozycje z zamówień od klientów, łącznie z tymi, które już zostały zamówione u dostawców", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 74
     Return New String() {"Zahrnout objednávky všech středisek", "Dodać zamówienia z wszystkich lokalizacji", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 75
     Return New String() {"Odečíst nenaskladněné faktury a/nebo dodací listy", "Odjąć nie zamknięte faktury i/lub dokumenty dostawy", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 76
     Return New String() {"Odečíst jiné objednávky u toho dodavatele (rozdílová objednávka)", "Odjąć inne zamówienia do tego dostawcy (zamówienie uzupełniające)", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 77
     Return New String() {"Číslo skupiny :", "Numer grupy", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    ' Keys 77, 78 and 79 are identical, and key 177 differs only by the colon in its Polish text.
    ' A tag must name the exact key whose wording is wanted.
    Case 78
     Return New String() {"Číslo skupiny :", "Numer grupy", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 79
     Return New String() {"Číslo skupiny :", "Numer grupy", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 80
     Return New String() {"Po dokončení otevřít nové objednávky", "Po zakończeniu otworzyć nowe zamówienia", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 81
     Return New String() {"Zpět", "Wstecz", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 82
     Return New String() {"Další", "Dalej", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 83
     Return New String() {"Zavřít", "Zamknąć", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 84
     Return New String() {"Způsob vytvoření objednávky :", "Sposób utworzenia zamówienia:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 85
     Return New String() {"Výběr dodavatele :", "Wybór dostawcy:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 86
     Return New String() {"Zohlednění skladových zásob :", "Uwzględnienie stanów magazynowych:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 87
     Return New String() {"Zohlednění objednávek odběratelů :", "Uwzględnienie zamówień klientów", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 88
     Return New String() {"Zohlednění nenaskladněných faktur a dodacích listů :", "Uwzględnienie nie zatwierdzonych faktur i innych dokumentów dostaw:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 89
     Return New String() {"Zohlednění nevyřízených objednávek u tohoto dodavatele :", "Uwzględnienie niezrealizowanych zamówień u tego dostawcy:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 90
     Return New String() {"Vytváření objednávky...", "Utworzenie zamówienia...", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 91
     Return New String() {"Objednávka u dodavatele", "Zamówienie u dostawcy", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 92
     Return New String() {"Vytvoření nové objednávky u dodavatele.", "Utworzenie nowego zamowienia do dostawcy", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 93
     Return New String() {"Středisko", "Lokalizacja", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    ' Key 94 and its repeat at 203 hold the same abbreviation in both filled slots. Under indexes
    ' 0 and 1 they look the same, and only indexes 2 to 7 fall back to the placeholder.
    Case 94
     Return New String() {"D.z.", "D.z.", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 95
     Return New String() {"Dodavatel", "Dostawca", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    ' From here to key 118, neighbouring keys hold word pairs such as 96 and 97 or 98 and 99 that
    ' read as one phrase. Each half is looked up separately, so under a language where one half
    ' has no text, only that half turns into the placeholder.
    Case 96
     Return New String() {"Číslo", "Numer", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 97
     Return New String() {"obj. dodav.", "zam.dostaw.", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 98
     Return New String() {"Datum", "Data", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 99
     Return New String() {"vytvoření", "Utworzenie", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 100
     Return New String() {"Datum", "Data", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 101
     Return New String() {"odeslání", "Wysłanie", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 102
     Return New String() {"Počet", "Ilość", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 103
     Return New String() {"položek", "pozycji", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 104
     Return New String() {"Způsob", "Sposób", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 105
     Return New String() {"odeslání", "wysłania", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 106
     Return New String() {"Termín", "Termin", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 107
     Return New String() {"vyřízení", "realizacji", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 108
     Return New String() {"Zavedl", "Utworzył", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 109
     Return New String() {"Stav", "Stan", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 110
     Return New String() {"Status", "Status", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 111
     Return New String() {"Částka", "Suma", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 112
     Return New String() {"Měna", "Waluta", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 113
     Return New String() {"Částka", "Suma", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 114
     Return New String() {"(cizí)", "(obca)", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 115
     Return New String() {"Měna", "Waluta", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 116
     Return New String() {"(cizí)", "(obca)", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 117
     Return New String() {"Skupina", "Grupa", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 118
     Return New String() {"objednávek", "zamówień", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 119
     Return New String() {"Tisk", "Druk", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 120
     Return New String() {"Tiskopis :", "Wydruk", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 121
     Return New String() {"Tiskárna :", "Drukarka", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 122
     Return New String() {"Nastavení", "Ustawienia", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 123
     Return New String() {"Kopie :", "Kopia", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 124
     Return New String() {"Tisk", "Druk", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 125
     Return New String() {"Náhled", "Podląd", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 126
     Return New String() {"Zavřít", "Zamknąć", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 127
     Return New String() {"Kvalita :", "Jakość", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 128
     Return New String() {"Zdroj papíru :", "Źródło papieru:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    ' Key 129 and key 535 hold the same Czech caption, but only 129 has Polish text. The two tags
    ' give the same screen text under index 0 and differ under index 1.
    Case 129
     Return New String() {"Položka objednávky u dodavatele (Zboží)", "Pozycja zamówienia u dostawcy (towar)", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 130
     Return New String() {"Položka", "Pozycja", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 131
     Return New String() {"Množství a cena", "Ilość i cena", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    ' Keys 133 to 138 and 140 to 142 have identical Czech twins at 519 to 524 and 530 to 532, but
    ' only this earlier range carries Polish text.
    Case 132
     Return New String() {"Množství MJ :", "Ilość (JM):", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 133
     Return New String() {"Cena za MJ :", "Cena za JM:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 134
     Return New String() {"Cena celkem :", "Cena razem:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 135
     Return New String() {"Dohodnutá sleva - % :", "Uzgodniony rabat - %:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 136
     Return New String() {"Dohodnutá sleva - částka :", "Uzgodniony rabat - suma:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 137
     Return New String() {"Za MJ po slevě :", "Za JM po rabacie:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 138
     Return New String() {"Celkem po slevě :", "Razem po rabacie:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 139
     Return New String() {"Poznámka", "Uwaga", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 140
     Return New String() {"Uložit", "Zapisać", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 141
     Return New String() {"Uložit + nová", "Zapisać + nowa", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 142
     Return New String() {"Zavřít", "Zamknąć", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    ' Keys 143 to 166 continue the paired-word pattern, and the short unit caption repeats under
    ' separate keys 151, 153, 155, 159, 161 and 164.
    Case 143
     Return New String() {"Skladové", "Magazynowy", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 144
     Return New String() {"číslo", "numer", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 145
     Return New String() {"Název", "Nazwa", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 146
     Return New String() {"Cizí", "Obca", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 147
     Return New String() {"číslo", "Numer", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 148
     Return New String() {"Cizí", "Obca", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 149
     Return New String() {"název", "nazwa", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 150
     Return New String() {"Na sklad", "Na magazyn", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 151
     Return New String() {"MJ", "JM", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 152
     Return New String() {"Odběratelům", "Klientom", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 153
     Return New String() {"MJ", "JM", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 154
     Return New String() {"Odečet (sklad)", "Odjąć (magazyn)", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 155
     Return New String() {"MJ", "JM", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 156
     Return New String() {"Celkem", "Razem", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 157
     Return New String() {"(MJ)", "(JM)", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 158
     Return New String() {"Minimum", "Minimum", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 159
     Return New String() {"MJ", "JM", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 160
     Return New String() {"Maximum", "Maximum", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 161
     Return New String() {"MJ", "JM", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 162
     Return New String() {"Zůstatek", "Pozostało", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 163
     Return New String() {"Cena", "cena", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 164
     Return New String() {"MJ", "JM", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 165
     Return New String() {"Cena", "Cena", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 166
     Return New String() {"celkem", "Razem", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 167
     Return New String() {"Položka", "Pozycja", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 168
     Return New String() {"objednávky", "zamówienia", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 169
     Return New String() {"Výrobce/značka", "Producent/marka", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 170
     Return New String() {"Import položek objednávky", "Import pozycji zamówienia", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 171
     Return New String() {"Dodavatel :", "Dostawca:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 172
     Return New String() {"Databáze k importu :", "Baza danych do importu:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 173
     Return New String() {"Číslo skupiny", "Numer grupy", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 174
     Return New String() {"Značka :", "Marka", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 175
     Return New String() {"Množství (MJ) :", "Ilość (JM)", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 176
     Return New String() {"Databáze k importu :", "Baza danych do importu:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 177
     Return New String() {"Číslo skupiny :", "Numer grupy:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 178
     Return New String() {"Spustit", "Uruchomić", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 179
     Return New String() {"Zastavit", "Zatrzymać", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 180
     Return New String() {"Zavřít", "Zamknąć", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 181
     Return New String() {"Import položek objednávky", "Import pozycji zamówienia", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 182
     Return New String() {"Provedení importu položek objednávky", "Wykonanie importu pozycji zamówienia", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 183
     Return New String() {"Množství", "Ilość", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 184
     Return New String() {"Datum vystavení", "Data wystawienia", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 185
     Return New String() {"Číslo obj.", "Numer zam.", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 186
     Return New String() {"Poznámka", "Uwaga", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 187
     Return New String() {"Odběratel", "Klient", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 188
     Return New String() {"MJ", "JM", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 189
     Return New String() {"Název :", "Nazwa:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 190
     Return New String() {"Adresa :", "Adres:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 191
     Return New String() {"Město :", "Miasto:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 192
     Return New String() {"PSČ :", "Kod pocztowy:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 193
     Return New String() {"Stát :", "Kraj:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 194
     Return New String() {"IČ :", "Pesel:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 195
     Return New String() {"DIČ :", "NIP:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 196
     Return New String() {"Telefon/email :", "Telefon/email:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 197
     Return New String() {"Bankovní účet :", "Konto bankowe:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 198
     Return New String() {"Banka :", "Bank:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 199
     Return New String() {"Objednávky", "Zamówienia", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 200
     Return New String() {"Potvrdit", "Potwierdź", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 201
     Return New String() {"Storno", "Usuń", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 202
     Return New String() {"Středisko", "Lokalizacja", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    ' Keys 202 to 217 repeat the texts of keys 93 to 108, and keys 218 to 223 repeat 111 to 116.
    ' Some Polish slots differ in spelling or capitalisation, for example 206 against 97 and 210
    ' against 101, so the two ranges are not interchangeable under index 1.
    Case 203
     Return New String() {"D.z.", "D.z.", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 204
     Return New String() {"Dodavatel", "Dostawca", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 205
     Return New String() {"Číslo", "Numer", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 206
     Return New String() {"obj. dodav.", "Zam. dostaw.", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 207
     Return New String() {"Datum", "Data", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 208
     Return New String() {"vytvoření", "Utworzenie", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 209
     Return New String() {"Datum", "Data", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 210
     Return New String() {"odeslání", "wysłanie", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 211
     Return New String() {"Počet", "Ilość", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 212
     Return New String() {"položek", "pozycji", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 213
     Return New String() {"Způsob", "Sposób", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 214
     Return New String() {"odeslání", "wysłania", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 215
     Return New String() {"Termín", "Termin", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 216
     Return New String() {"vyřízení", "realizacja", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 217
     Return New String() {"Zavedl", "utworzył", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 218
     Return New String() {"Částka", "Suma", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 219
     Return New String() {"Měna", "Waluta", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 220
     Return New String() {"Částka", "Suma", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 221
     Return New String() {"(cizí)", "(obca)", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 222
     Return New String() {"Měna", "Waluta", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 223
     Return New String() {"(cizí)", "(obca)", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 224
     Return New String() {"Příjemce :", "Adresat:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 225
     Return New String() {"Název :", "Nazwa:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 226
     Return New String() {"Adresa :", "Adres:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 227
     Return New String() {"Mšsto :", "Miasto:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 228
     Return New String() {"PSČ :", "Kod pocztowy:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 229
     Return New String() {"Stát :", "Kraj:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 230
     Return New String() {"Telefon/email :", "Telefon/email:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 231
     Return New String() {"Objednávky zákazníků", "Zamówienia klienta", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    ' Keys 231 and 232 are identical in both slots, as are 290 and 297, and 299 and 309.
    Case 232
     Return New String() {"Objednávky zákazníků", "Zamówienia klienta", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 233
     Return New String() {"Seznam objednávek zákazníků.", "Zestawienie zamówień klienta.", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 234
     Return New String() {"Objednávka odběratele", "Zamówienie klienta", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 235
     Return New String() {"Interní číslo objednávky :", "Wewnętrzny numer zamowienia:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 236
     Return New String() {"Objednávku zavedl :", "Zamówienie zapisał:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 237
     Return New String() {"Datum zavedení :", "Data zapisania:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 238
     Return New String() {"Termín vyřízení :", "Termin realizacji:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 239
     Return New String() {"Doprava :", "Transport:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 240
     Return New String() {"Číslo obj. dodav. :", "Numer zam. dost. :", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 241
     Return New String() {"Středisko :", "Lokalizacja:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 242
     Return New String() {"Vyřešená objednávka", "Zrealizowane zamówienie", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 243
     Return New String() {"Expedovat pouze kompletní", "Dostarczyć wyłącznie kompletne", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 244
     Return New String() {"Expedovat ihned po přijetí", "Dostarczyć natychmiast po przyjęciu", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 245
     Return New String() {"Položky objednávky :", "Pozycje zamówienia:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 246
     Return New String() {"Tisk", "Druk", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 247
     Return New String() {"Uložit", "Zapisać", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 248
     Return New String() {"Zavřít", "Zamknąć", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 249
     Return New String() {"Objednávka odběratele", "Zamówienie klienta", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 250
     Return New String() {"Číslo", "Numer", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 251
     Return New String() {"objednávky", "zamówienia", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 252
     Return New String() {"Datum", "Data", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 253
     Return New String() {"založení", "zapisania", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 254
     Return New String() {"Termín", "Termin", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 255
     Return New String() {"vyřízení", "realizacji", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 256
     Return New String() {"Odběratel/", "Odbiorca/", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 257
     Return New String() {"dodavatel", "dostawca", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 258
     Return New String() {"Číslo", "Numer", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 259
     Return New String() {"skupiny", "grupy", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 260
     Return New String() {"Číslo", "Numer", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 261
     Return New String() {"produktu", "produktu", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 262
     Return New String() {"Dodavatel", "Dostawca", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 263
     Return New String() {"Výrobce/Značka", "Producent/Marka", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 264
     Return New String() {"Název", "Nazwa", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 265
     Return New String() {"položky", "pozycji", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 266
     Return New String() {"Objednáno", "Zamówiono", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 267
     Return New String() {"MJ", "JM", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 268
     Return New String() {"Dodáno", "Dodano", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 269
     Return New String() {"MJ", "JM", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 270
     Return New String() {"Zrušeno", "Usunięto", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 271
     Return New String() {"MJ", "JM", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 272
     Return New String() {"Zbývá dodat", "Pozostaje do dostarczenia", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 273
     Return New String() {"MJ", "JM", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 274
     Return New String() {"K expedici", "Do ekspedycji", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 275
     Return New String() {"MJ", "JM", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 276
     Return New String() {"MJ", "JM", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 277
     Return New String() {"Poznámka", "Uwaga", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 278
     Return New String() {"Stav", "Stan", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 279
     Return New String() {"objednávky", "zamówienia", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 280
     Return New String() {"Objednáno", "Zamówiono", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 281
     Return New String() {"u dodavatele", "u dostawcy", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 282
     Return New String() {"Cena celkem", "Cena razem", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 283
     Return New String() {"bez DPH", "bez VAT", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 284
     Return New String() {"Zavedl", "Zapisał", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 285
     Return New String() {"Výdej z objednávek", "Wydania z zamówień", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 286
     Return New String() {"Chybějící množství znovu objednat", "Zamówić brakujące ilości", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 287
     Return New String() {"Chybějící množství už neobjednávat", "Nie zamawiać brakujących pozycji", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 288
     Return New String() {"Uložit", "Zapisać", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 289
     Return New String() {"Storno", "Usunąć", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 290
     Return New String() {"Realizace objednávek odběratelů", "Realizacja zamówień klienta", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 291
     Return New String() {"Číslo objednávky :", "Numer zamówienia:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 292
     Return New String() {"Datum zavedení :", "Data zapisania:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 293
     Return New String() {"Způsob vyřízení :", "Sposób realizacji:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 294
     Return New String() {"Zavedl :", "Zapisał:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 295
     Return New String() {"Poznámka :", "Uwaga:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 296
     Return New String() {"Informace o zákazníkovi :", "Informacje o kliencie:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 297
     Return New String() {"Realizace objednávek odběratelů", "Realizacja zamówień klienta", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 298
     Return New String() {"Vytvoření expedičních příkazů z objednávek odběratelů.", "Utworzenie dokumentów ekspedycyjnych z zamówień klienta", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 299
     Return New String() {"Realizace objednávek zákazníka", "Realizacja zamówień klienta", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 300
     Return New String() {"Zákazník:", "Klient:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 301
     Return New String() {"Ověření obsahu:", "Otwarcie zawartości", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 302
     Return New String() {"Vytvořit příkaz k expedici", "Utworzyć dokument ekspedycyjny", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 303
     Return New String() {"Vytvořit výdejku/dodací list", "Utworzyć dokument wydania", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 304
     Return New String() {"Vytisknout expediční příkazy/dodací listy", "Wydrukować dokumenty ekspedycyjne/przewozowe", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 305
     Return New String() {"Hromadný dodací list", "Zbiorczy dokument dostawy", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 306
     Return New String() {"Samostatné dodací listy", "Pojedyńcze dokumenty dostawy", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 307
     Return New String() {"Dokončit", "Dokończyć", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 308
     Return New String() {"Storno", "Usunąć", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 309
     Return New String() {"Realizace objednávek zákazníka", "Realizacja zamówień klienta", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 310
     Return New String() {"Vytvoření expedičních příkazů z objednávek zákazníka.", "Utworzenie dokumentów ekspedycyjnych z zamówień klienta", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 311
     Return New String() {"Změna dodavatele", "Zmiana dostawcy", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 312
     Return New String() {"Původní položka:", "Początkowa pozycja:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 313
     Return New String() {"Nová položka:", "Nowa pozycja:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 314
     Return New String() {"Původní položka:", "Początkowa pozycja:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 315
     Return New String() {"Nová položka:", "Nowa pozycja:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 316
     Return New String() {"Rozdíl:", "Różnica:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 317
     Return New String() {"MOC celkem:", "Razem cena detaliczna:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 318
     Return New String() {"Sleva (%):", "Rabat (%):", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 319
     Return New String() {"Cena po slevě celkem:", "Cena z rabatem:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 320
     Return New String() {"Obchodní marže:", "Marża handlowa:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 321
     Return New String() {"Ponechat cenu původní položky objednávky", "Zachować początkową cenę pozycji z zamówienia", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 322
     Return New String() {"Aktualizovat cenu podle aktuální ceny zákazníka na novou položku", "Aktualizować cenę pozycji wg. aktualnych warunków handlowych klienta", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    ' Some entries, such as 323 here and 261, 362 or 500, carry the same text in slot 0 and slot
    ' 1. Switching between those two language indexes does not change these captions.
    Case 323
     Return New String() {"OK", "OK", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 324
     Return New String() {"Storno", "Usunąć", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    ' Keys 325 to 334 repeat the printing captions of keys 119 to 128 in a different order. Some
    ' Polish slots differ, such as 125 against 333 and 128 against 331.
    Case 325
     Return New String() {"Tisk", "Druk", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 326
     Return New String() {"Tiskopis :", "Wydruk", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 327
     Return New String() {"Tiskárna :", "Drukarka", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 328
     Return New String() {"Nastavení", "Ustawienia", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 329
     Return New String() {"Kopie :", "Kopia", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 330
     Return New String() {"Kvalita :", "Jakość", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 331
     Return New String() {"Zdroj papíru :", "Źródło papieru", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 332
     Return New String() {"Tisk", "Druk", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 333
     Return New String() {"Náhled", "Widok", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 334
     Return New String() {"Zavřít", "Zamknąć", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    ' Keys 337 to 355 repeat much of the wording of keys 262 to 283. Several Polish slots are
    ' worded differently, for example 342 against 268 and 346 against 272.
    Case 335
     Return New String() {"Skladové", "Magazynowy", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 336
     Return New String() {"číslo", "numer", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 337
     Return New String() {"Dodavatel", "Dostawwca", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 338
     Return New String() {"Název", "Nazwa", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 339
     Return New String() {"položky", "pozycji", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 340
     Return New String() {"Objednáno", "Zamówiono", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 341
     Return New String() {"MJ", "JM", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 342
     Return New String() {"Dodáno", "Dostarczono", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 343
     Return New String() {"MJ", "JM", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 344
     Return New String() {"Zrušeno", "Usunięto", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 345
     Return New String() {"MJ", "JM", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 346
     Return New String() {"Zbývá dodat", "Pozostało nizrealizowane", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 347
     Return New String() {"MJ", "JM", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 348
     Return New String() {"MJ", "JM", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 349
     Return New String() {"Poznámka", "Uwaga", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 350
     Return New String() {"Stav", "Stan", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 351
     Return New String() {"objednávky", "zamówienia", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 352
     Return New String() {"Objednáno", "Zamówiono", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 353
     Return New String() {"u dodavatele", "u dostawcy", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    ' The Czech text of key 354 ends with a space, and key 511 does too. The returned string keeps
    ' that space, because Trim is used only in the wrappers' emptiness test and not on the value
    ' they return.
    Case 354
     Return New String() {"Cena celkem ", "Razem cena", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 355
     Return New String() {"bez DPH", "Bez VAT", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 356
     Return New String() {"Množství", "Ilość", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 357
     Return New String() {"Datum vystavení", "Data wystawienia", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 358
     Return New String() {"Číslo obj.", "Numer zamówienia", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 359
     Return New String() {"Poznámka", "Uwaga", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 360
     Return New String() {"Dodavatel", "Dostawca", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 361
     Return New String() {"MJ", "JM", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    ' Keys 362 to 426 are short command words (open, new, delete, export, refresh) that recur in
    ' several blocks. Each block has its own keys, so two screens can show the same command under
    ' different keys with different Polish wording.
    Case 362
     Return New String() {"Export", "Export", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 363
     Return New String() {"Změnit", "Zmienić", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 364
     Return New String() {"Upravit", "Dostosować", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 365
     Return New String() {"Export", "Export", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 366
     Return New String() {"Přidat", "Dodać", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 367
     Return New String() {"Odstranit", "Usunąć", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 368
     Return New String() {"Aktualizovat seznam", "Zaktualizować zestawienie", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 369
     Return New String() {"Otevřít objednávku", "Otworzyć zamówienie", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 370
     Return New String() {"Nová", "Nowe", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 371
     Return New String() {"Otevřít", "Otworzyć", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 372
     Return New String() {"Odstranit", "Usunąć", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 373
     Return New String() {"Export", "Export", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 374
     Return New String() {"Aktualizace", "Aktualizacja", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 375
     Return New String() {"Nová", "Nowa", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 376
     Return New String() {"Otevřít", "Otworzyć", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 377
     Return New String() {"Odstranit", "Usunąć", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 378
     Return New String() {"Export", "Export", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 379
     Return New String() {"Realizace objednávek", "Realizacja zamówień", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 380
     Return New String() {"Aktualizovat", "Aktualizować", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 381
     Return New String() {"Otevřít", "Otworzyć", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 382
     Return New String() {"Export", "Export", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 383
     Return New String() {"Nová", "Nowe", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 384
     Return New String() {"Odstranit", "Usunąć", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 385
     Return New String() {"Aktualizovat seznam", "Aktualizować zestawienie", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    ' Keys 386 to 390 and 396 to 400 form two identical blocks of five entries each, matching in
    ' both filled slots.
    Case 386
     Return New String() {"Nástroje", "Ustawienia", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 387
     Return New String() {"Úhrady dokladu", "Płatności dokumentu", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 388
     Return New String() {"Přílohy", "Załaczniki", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 389
     Return New String() {"Otevřít pro úplnou editaci", "Otworzyć do pełnej edycji", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 390
     Return New String() {"Stornovat", "Anulować", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 391
     Return New String() {"Otevřít", "Otworzyć", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 392
     Return New String() {"Export", "Export", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 393
     Return New String() {"Nová", "Nowe", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 394
     Return New String() {"Odstranit", "Usunąć", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 395
     Return New String() {"Aktualizovat", "Aktualizować", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 396
     Return New String() {"Nástroje", "Ustawienia", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 397
     Return New String() {"Úhrady dokladu", "Płatności dokumentu", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 398
     Return New String() {"Přílohy", "Załaczniki", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 399
     Return New String() {"Otevřít pro úplnou editaci", "Otworzyć do pełnej edycji", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 400
     Return New String() {"Stornovat", "Anulować", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 401
     Return New String() {"Otevřít", "Otworzyć", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 402
     Return New String() {"Odstranit", "Usunąć", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 403
     Return New String() {"Aktualizovat", "Aktualizować", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 404
     Return New String() {"Nová", "Nowe", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 405
     Return New String() {"Export", "Export", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 406
     Return New String() {"Export - MS Excel", "Export MS Excel", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 407
     Return New String() {"Vazby", "Powiązania", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 408
     Return New String() {"Zboží nebo materiál", "Towar lub surowiec", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 409
     Return New String() {"Jiná položka objednávky", "Inna pozycja zamówienia", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 410
     Return New String() {"Import položek dokladu", "Import pozycji dokumentu", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 411
     Return New String() {"Import", "Import", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 412
     Return New String() {"Importovat z objednávek", "Importować z zamówień", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 413
     Return New String() {"Skladová karta", "Karta magazynowa", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    ' Key 413 has a Czech twin at 539 that lacks Polish text, so the two keys agree only under
    ' index 0.
    Case 414
     Return New String() {"Produktová karta", "Karta produktu", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 415
     Return New String() {"Export - Teccom 3.0", "Export Teccom 3.0", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 416
     Return New String() {"Export - Integra", "Export Integra", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 417
     Return New String() {"Otevřít", "Otworzyć", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 418
     Return New String() {"Export", "Export", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 419
     Return New String() {"Nová", "Nowe", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 420
     Return New String() {"Odstranit", "Usunąć", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 421
     Return New String() {"Aktualizovat seznam", "Aktualizacja zestawienia", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 422
     Return New String() {"Otevřít objednávku", "Otworzyć zamówienie", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    ' Key 423 differs in its Czech form from the similar keys 370, 375, 383, 393, 404 and 419,
    ' while its Polish text matches most of them. The slots of each key are independent of every
    ' other key.
    Case 423
     Return New String() {"Nový", "Nowe", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 424
     Return New String() {"Otevřít", "Otworzyć", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 425
     Return New String() {"Odstranit", "Usunąć", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 426
     Return New String() {"Export", "Export", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    ' No keys exist between 427 and 499. A tag with such a number reaches Case Else and shows the
    ' placeholder.
    Case 500
     Return New String() {"Partner distributora", "Partner distributora", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 501
     Return New String() {"Datum", "Data", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 502
     Return New String() {"Zákazník", "Klient", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 503
     Return New String() {"Položka", "Pozycja", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 504
     Return New String() {"Množství", "Ilość", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 505
     Return New String() {"Zavedl", "Wprowadził", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 506
     Return New String() {"Poznámka", "Uwaga", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 507
     Return New String() {"Aktualizovat", "Aktualizuj", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 508
     Return New String() {"Objednat", "Zamów", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 509
     Return New String() {"Objednat (rychle)", "Zamów (pilne)", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 510
     Return New String() {"Otevřít", "Otwórz", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 511
     Return New String() {"Dodavatel: ", "Dostawca", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 512
     Return New String() {"Dnes", "Dzisiaj", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 513
     Return New String() {"Včera", "Wczoraj", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    ' Keys 514 and 515 hold full sentences, one of them a question. The table returns them like
    ' any caption, and how they are shown is up to the caller.
    Case 514
     Return New String() {"Musí být označeny pouze položky jednoho dodavatele.", "Wybierz pozycje tylko jednego dostawcy", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 515
     Return New String() {"Přejete si vytvořit z označených položek objednávku u dodavatele?", "Utworzyć zamówienie z wybranych pozycji dostawcy?", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 516
     Return New String() {"Objednávky zákazníků ke zpracování", "Zamówienia klientów do opracowania", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 517
     Return New String() {"Skupina objednávek", "Grupa zamówien", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    ' From key 518 through 552 only the Czech slot is filled. With ActiveLanguage at 1, for
    ' example, key 518 makes LocalizedString2 return "", and LocalizedString then returns the
    ' placeholder built from ActiveLanguage. These keys therefore show real text only under index
    ' 0.
    Case 518
     Return New String() {"Množství :", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 519
     Return New String() {"Cena za MJ :", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 520
     Return New String() {"Cena celkem :", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 521
     Return New String() {"Dohodnutá sleva - % :", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 522
     Return New String() {"Dohodnutá sleva - částka :", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 523
     Return New String() {"Za MJ po slevě :", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 524
     Return New String() {"Celkem po slevě :", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 525
     Return New String() {"Poznámka :", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 526
     Return New String() {"Na sklad :", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 527
     Return New String() {"Pro zákazníky :", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 528
     Return New String() {"Odečet :", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 529
     Return New String() {"Celkem :", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 530
     Return New String() {"Uložit", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 531
     Return New String() {"Uložit + nová", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 532
     Return New String() {"Zavřít", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 533
     Return New String() {"Položka objednávky", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 534
     Return New String() {"Zahrnuté objednávky odběratelů", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 535
     Return New String() {"Položka objednávky u dodavatele (Zboží)", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    ' The shortcut written in this caption is plain text. The table binds no key to it and only
    ' returns the string.
    Case 536
     Return New String() {"Do košíku (Ctrl+M)", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 537
     Return New String() {"Karta produktu", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 538
     Return New String() {"Karta skupiny", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 539
     Return New String() {"Skladová karta", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 540
     Return New String() {"Skladová skupina", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 541
     Return New String() {"Do košíku zákazníka", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 542
     Return New String() {"Možnosti", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 543
     Return New String() {"Nastavení", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 544
     Return New String() {"Obecné", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 545
     Return New String() {"Poznámka", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 546
     Return New String() {"Vazby", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 547
     Return New String() {"Dokumenty", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 548
     Return New String() {"Dodavatel", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 549
     Return New String() {"Číslo objednávky", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 550
     Return New String() {"Datum vytvoření", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 551
     Return New String() {"Datum odeslání", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 552
     Return New String() {"Termín vyřízení", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    ' Keys 553 to 567 are listed but empty in every slot, so they behave exactly like unlisted
    ' keys. LocalizedString2 returns "" and the wrappers substitute the placeholder under every
    ' language index. Filling a slot here is enough to make the key return text, with no other
    ' change needed in this class.
    Case 553
     Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 554
     Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 555
     Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 556
     Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 557
     Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 558
     Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 559
     Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 560
     Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 561
     Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 562
     Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 563
     Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 564
     Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 565
     Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 566
     Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    Case 567
     Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
    ' Case Else covers key 0 (what LocalizedStringByKey gets when Val finds no number), negative
    ' keys, the gap from 427 to 499 and anything above 567. It returns "" without reading
    ' ActiveLanguage, so an out-of-range language index raises no error for these keys.
    Case Else
     Return ""
   End Select
  End Get
 End Property

 ''' <summary>
 ''' Walks the Windows Forms control tree below container and sets the Text of each control whose
 ''' Tag carries an "&lt;LS:" marker. Only children are visited, so the Text of container itself is
 ''' never changed here, even when its own Tag holds a marker. The method calls itself for nested
 ''' children, which gives a depth-first order where a control's Text is set before its children are
 ''' visited.
 ''' </summary>
 Public Shared Sub TranslateContainer(ByVal container As Control)
  Dim ctl As Control
  ' The Try covers the whole loop at this level. An IndexOutOfRangeException from an
  ' ActiveLanguage outside 0 to 7, or a failed late-bound call on a Tag object with no suitable
  ' Contains method, ends the loop silently. The remaining siblings then stay untranslated. A
  ' recursive call has its own Try, so a failure inside a child stops only that child's subtree,
  ' and the loop here carries on with the next sibling.
  Try
   ' container.Controls yields only direct children, and deeper levels are reached through the
   ' recursive call below. A Nothing container throws inside the Try before the first pass, so
   ' such a call simply does nothing.
   For Each ctl In container.Controls
    ' A control with no Tag is not translated but can still be recursed into, because the
    ' recursion test below sits outside this If.
    If Not ctl.Tag Is Nothing Then
     ' Tag is typed Object, so Contains is bound at run time; for a string Tag it is a
     ' case-sensitive search, and a lower-case "<ls:" is left alone. Any tag that contains the
     ' marker overwrites Text, even one with no number: "<LS:#>" parses to key 0 and the control
     ' shows the placeholder. A tag without the marker keeps the control's existing Text.
     If ctl.Tag.Contains("<LS:") Then ctl.Text = LocalizedStringByKey(ctl.Tag)
    End If
    ' Recursion happens for every control with children except a UserControl, whose inner controls
    ' are skipped here. The Text of a UserControl is still set above when its Tag carries a
    ' marker, but its children are translated only when TranslateContainer is called with the
    ' UserControl itself as container. Controls with no children are not recursed into.
    If ctl.Controls.Count > 0 AndAlso TypeOf (ctl) IsNot UserControl Then TranslateContainer(ctl)
   Next
  Catch
  End Try
 End Sub
 ''' <summary>
 ''' Overload for tab controls exposed through Ixleza.Controls.ITabControl. It sets the Text of each
 ''' tab whose Tag carries the marker and does not visit any controls placed on the tabs. Unlike the
 ''' Control overload it has no Try, so an exception from a Tag or from the lookup, including an
 ''' out-of-range ActiveLanguage, reaches the caller, and the remaining tabs keep their old text.
 ''' </summary>
 Public Shared Sub TranslateContainer(ByVal ultratab As Ixleza.Controls.ITabControl)
  Dim ultrabase As Infragistics.Win.UltraWinTabControl.UltraTab
  ' Each element of Tabs is bound to an UltraTab variable, so the collection must yield UltraTab
  ' objects; any other element fails the conversion and, with no Try here, stops the loop.
  For Each ultrabase In ultratab.Tabs
   ' A tab with no Tag is skipped. This check is needed because a late-bound Contains call on
   ' Nothing would throw.
   If Not ultrabase.Tag Is Nothing Then
    ' Uses the same marker test and lookup as the Control overload. Only the tab's Text changes,
    ' and a tag whose number is missing or unlisted puts the placeholder there.
    If ultrabase.Tag.Contains("<LS:") Then ultrabase.Text = LocalizedStringByKey(ultrabase.Tag)
   End If
  Next
 End Sub
 ''' <summary>
 ''' Overload for toolbars exposed through Ixleza.Controls.IToolbar. Each tool in Tools is checked
 ''' through its SharedProps, and there is no Try, so an exception for one tool stops the loop and
 ''' reaches the caller with later tools left unchanged.
 ''' </summary>
 Public Shared Sub TranslateContainer(ByVal toolbar As Ixleza.Controls.IToolbar)
  Dim tool As Infragistics.Win.UltraWinToolbars.ToolBase
  For Each tool In toolbar.Tools
   ' The marker is read from SharedProps.Tag rather than from the tool instance, and a tool whose
   ' shared Tag is Nothing is skipped so that the late-bound Contains is never called on Nothing.
   If Not tool.SharedProps.Tag Is Nothing Then
    ' Caption is set on SharedProps, which the toolbars library shares among all instances of the
    ' same tool, so one update changes that tool's caption everywhere it appears. As in the other
    ' overloads, a marker with no usable number yields the placeholder.
    If tool.SharedProps.Tag.Contains("<LS:") Then tool.SharedProps.Caption = LocalizedStringByKey(tool.SharedProps.Tag)
   End If
  Next
 End Sub


 ''' <summary>
 ''' Text Text v aktivnim jazyce (slovnik TSaver), jak ho cast vklada do dotazu (napr. zkratku merne
 ''' jednotky).
 ''' </summary>
 Public Shared Function Ctext(ByVal Text As String) As String
  ' The text is passed unchanged to TSaver.TranslateObject, and its result is returned as it
  ' comes. The numbered table, the Val parsing and the "<nolabel:" placeholder play no part here,
  ' so what comes back for text TSaver does not know depends entirely on TranslateObject.
  Return Ixleza.Controls.TSaver.TranslateObject(Text)
 End Function
End Class
