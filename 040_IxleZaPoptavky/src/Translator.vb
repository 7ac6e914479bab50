' Maps numbered text ids to captions for the active UI language, and writes those captions onto
' WinForms controls and toolbar tools whose Tag holds a key of the form "<LS:n#>".
' TranslateContainer passes each matching Tag to LocalizedStringByKey. That method strips the
' markers, parses the number and asks LocalizedString. LocalizedString reads the Select Case table
' in LocalizedString2 and substitutes a "<nolabel:...>" marker for blank text. The only state any
' lookup reads is TSaver.ActiveLanguage, fetched afresh on every call with nothing cached, so it
' must hold the wanted language before TranslateContainer runs. Because the Tag keys stay in
' place, calling TranslateContainer again after the language changes rewrites the captions.
Imports System.CodeDom
Imports Ixleza.Controls
Imports Infragistics.Win.UltraWinToolbars
''' <summary>
''' Holds only Shared members, so callers reach the lookups and TranslateContainer through the class
''' name. The language is never a parameter; each member reads TSaver.ActiveLanguage at the moment
''' it runs.
''' </summary>
Public Class Translator

#Region "Translate"

    ''' <summary>
    ''' Turns a tag key into text: both markers are removed, Val reads the number that is left, and
    ''' that id goes to LocalizedString. With language slot 0 active, "&lt;LS:12#&gt;" becomes "12",
    ''' then 12, then "Položky poptávky:"; with slot 1 active the same key gives "Pozycje
    ''' zapytania:".
    ''' </summary>
    Public Shared ReadOnly Property LocalizedStringByKey(ByVal IDString As String) As String
        Get
            ' Val returns a Double, so assigning it here converts to Integer. A fractional key
            ' such as "<LS:12.6#>" therefore rounds to 13, and a number too large for Integer
            ' raises OverflowException instead of reaching the table.
            Dim Brom As Integer
            ' Replace removes every occurrence of each marker, not only the ends. Val reads from
            ' the start of the remaining text and stops at the first character that cannot belong
            ' to a number. Text before the key, as in "x<LS:7#>", leaves "x7", which Val reads as
            ' 0. A tag with no digits also gives 0, and the table answers 0 with an empty string.
            Brom = Val(Replace(Replace(IDString, "<LS:", ""), "#>", ""))
            ' LocalizedString already replaces blank text with its own marker, so the result here
            ' is either the table text or that marker. IIf evaluates both branches, so
            ' LocalizedString runs twice per call and the fallback string is built even when it is
            ' not used. IIf returns Object, which is converted back to String on return.
            Return IIf(Trim(LocalizedString(Brom) & "") <> "", LocalizedString(Brom), "<nolabel:" & TSaver.ActiveLanguage.ToString & ">")
        End Get
    End Property

    ''' <summary>
    ''' Wraps the table lookup so callers never receive blank text. When LocalizedString2 gives an
    ''' empty or whitespace-only string, the result is "&lt;nolabel:" plus the text form of
    ''' TSaver.ActiveLanguage plus "&gt;". With slot 2 active, every id yields that marker, because
    ''' slots 2 to 7 are empty in every entry of the table.
    ''' </summary>
    Public Shared ReadOnly Property LocalizedString(ByVal IDString As Integer) As String
        Get
            ' Appending "" turns a Nothing result into an empty string before Trim sees it.
            ' Because IIf evaluates both arguments, LocalizedString2 is called twice for each call
            ' here, and each call builds a fresh array.
            Return IIf(Trim(LocalizedString2(IDString) & "") <> "", LocalizedString2(IDString), "<nolabel:" & TSaver.ActiveLanguage.ToString & ">")
        End Get
    End Property


    ''' <summary>
    ''' Holds the raw table. Each Case from 1 to 118 fills an eight-slot array, with Czech text in
    ''' slot 0, Polish text in slot 1 and empty strings in slots 2 to 7, then returns the slot
    ''' chosen by TSaver.ActiveLanguage. Many ids share the same words, for example "Uložit" under
    ''' 2, 13, 21, 26, 32 and 39. Each id is its own entry, so editing one leaves the others
    ''' unchanged.
    ''' </summary>
    Public Shared ReadOnly Property LocalizedString2(ByVal IDString As Integer) As String
        Get
            ' Only the integer ids 1 to 118 match a Case; 0, negatives and anything above 118 fall
            ' through to Case Else. No slot falls back to another slot inside the table. An empty
            ' slot becomes the marker only later, in LocalizedString.
            Select Case IDString
                Case 1
                    ' Dim strCS(7) declares upper bound 7, giving eight elements indexed 0 to 7. A
                    ' new array is allocated each time this Case runs.
                    Dim strCS(7) As String
                    strCS(0) = "Tisk"
                    strCS(1) = "Druk"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    ' TSaver.ActiveLanguage must lie between 0 and 7. Any other value makes this
                    ' index throw IndexOutOfRangeException instead of producing the marker, and
                    ' the same holds for every Return in the table.
                    Return strCS(TSaver.ActiveLanguage)
                ' Holds the same pair as 13, 21, 26, 32 and 39; each of these ids is returned on
                ' its own.
                Case 2
                    Dim strCS(7) As String
                    strCS(0) = "Uložit"
                    strCS(1) = "Zapisz"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)
                ' Ids 3 and 40 hold the same pair of words, so an edit to one does not carry over
                ' to the other.
                Case 3
                    Dim strCS(7) As String
                    strCS(0) = "Zavřít"
                    strCS(1) = "Zamknij"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)
                ' The text here equals 62 and 63 joined by a space, plus a trailing colon, in both
                ' slots. Id 41 repeats it exactly as a separate entry.
                Case 4
                    Dim strCS(7) As String
                    strCS(0) = "Číslo poptávky:"
                    strCS(1) = "Numer zapytania:"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)
                ' Both slots read as 64 and 65 joined by a space with a colon added; id 42 holds
                ' the same text.
                Case 5
                    Dim strCS(7) As String
                    strCS(0) = "Datum zavedení:"
                    strCS(1) = "Data rejestracji:"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)

                ' Same words as 43, with a colon; 67 and 78 hold them without the colon.
                Case 6
                    Dim strCS(7) As String
                    strCS(0) = "Středisko:"
                    strCS(1) = "Lokalizacja:"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)

                ' This is the form with a colon; 68 and 79 hold the same words without it.
                Case 7
                    Dim strCS(7) As String
                    strCS(0) = "Zavedl:"
                    strCS(1) = "Zarejestrował:"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)

                ' Same Czech word as 47. In 47 the Polish slot starts with a lowercase letter, so
                ' the two ids do not give identical Polish captions.
                Case 8
                    Dim strCS(7) As String
                    strCS(0) = "Poptávka"
                    strCS(1) = "Zapytanie"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)

                ' Same pair as 45; 69 and 80 hold the words without the colon.
                Case 9
                    Dim strCS(7) As String
                    strCS(0) = "Vyřizuje:"
                    strCS(1) = "Prowadzi:"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)

                ' Ids 10 and 46 return the same text.
                Case 10
                    Dim strCS(7) As String
                    strCS(0) = "Změnit"
                    strCS(1) = "Zmień"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)

                Case 11
                    Dim strCS(7) As String
                    strCS(0) = "Dodavatel:"
                    strCS(1) = "Dostawca"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)

                ' Same text as 49, kept under its own id.
                Case 12
                    Dim strCS(7) As String
                    strCS(0) = "Položky poptávky:"
                    strCS(1) = "Pozycje zapytania:"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)


                ' Ids 13, 14 and 15 hold "Uložit", "Uložit + nová" and "Storno" in slot 0. The
                ' runs 21 to 23, 26 to 28 and 32 to 34 repeat the same Czech trio under their own
                ' ids.
                Case 13
                    Dim strCS(7) As String
                    strCS(0) = "Uložit"
                    strCS(1) = "Zapisz"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)
                ' Slot 1 reads "Zapisz + nowa" here and in 22 and 27, and "Zapisz +nowa" in 33.
                Case 14
                    Dim strCS(7) As String
                    strCS(0) = "Uložit + nová"
                    strCS(1) = "Zapisz + nowa"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)
                ' "Storno" and "Anuluj" appear under 15, 23, 28 and 34.
                Case 15
                    Dim strCS(7) As String
                    strCS(0) = "Storno"
                    strCS(1) = "Anuluj"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)

                ' Same text as 98.
                Case 16
                    Dim strCS(7) As String
                    strCS(0) = "Text položky"
                    strCS(1) = "Tekst pozycji"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)

                ' Ids 17, 24, 30 and 36 all hold "Skladové číslo" and "Numer magazynowy".
                Case 17
                    Dim strCS(7) As String
                    strCS(0) = "Skladové číslo"
                    strCS(1) = "Numer magazynowy"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)

                ' Ids 18, 20, 29 and 35 share the Czech text "Množství MJ:", but their Polish
                ' slots are not all identical. Check slot 1 separately when editing any of them.
                Case 18
                    Dim strCS(7) As String
                    strCS(0) = "Množství MJ:"
                    strCS(1) = "Ilość JM:"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)

                ' "Poznámka" appears in slot 0 under 19, 25, 31, 37, 60, 72, 83 and 86, each a
                ' separate entry.
                Case 19
                    Dim strCS(7) As String
                    strCS(0) = "Poznámka"
                    strCS(1) = "Uwaga"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)

                Case 20
                    Dim strCS(7) As String
                    strCS(0) = "Množství MJ:"
                    strCS(1) = "Ilośc:"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)

                Case 21
                    Dim strCS(7) As String
                    strCS(0) = "Uložit"
                    strCS(1) = "Zapisz"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)
                Case 22
                    Dim strCS(7) As String
                    strCS(0) = "Uložit + nová"
                    strCS(1) = "Zapisz + nowa"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)
                Case 23
                    Dim strCS(7) As String
                    strCS(0) = "Storno"
                    strCS(1) = "Anuluj"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)

                Case 24
                    Dim strCS(7) As String
                    strCS(0) = "Skladové číslo"
                    strCS(1) = "Numer magazynowy"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)

                Case 25
                    Dim strCS(7) As String
                    strCS(0) = "Poznámka"
                    strCS(1) = "Uwaga"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)

                Case 26
                    Dim strCS(7) As String
                    strCS(0) = "Uložit"
                    strCS(1) = "Zapisz"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)
                Case 27
                    Dim strCS(7) As String
                    strCS(0) = "Uložit + nová"
                    strCS(1) = "Zapisz + nowa"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)
                Case 28
                    Dim strCS(7) As String
                    strCS(0) = "Storno"
                    strCS(1) = "Anuluj"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)

                Case 29
                    Dim strCS(7) As String
                    strCS(0) = "Množství MJ:"
                    strCS(1) = "Ilość JM:"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)
                Case 30
                    Dim strCS(7) As String
                    strCS(0) = "Skladové číslo"
                    strCS(1) = "Numer magazynowy"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)

                Case 31
                    Dim strCS(7) As String
                    strCS(0) = "Poznámka"
                    strCS(1) = "Uwaga"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)

                Case 32
                    Dim strCS(7) As String
                    strCS(0) = "Uložit"
                    strCS(1) = "Zapisz"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)
                Case 33
                    Dim strCS(7) As String
                    strCS(0) = "Uložit + nová"
                    strCS(1) = "Zapisz +nowa"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)
                Case 34
                    Dim strCS(7) As String
                    strCS(0) = "Storno"
                    strCS(1) = "Anuluj"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)

                Case 35
                    Dim strCS(7) As String
                    strCS(0) = "Množství MJ:"
                    strCS(1) = "Ilość JM"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)

                Case 36
                    Dim strCS(7) As String
                    strCS(0) = "Skladové číslo"
                    strCS(1) = "Numer magazynowy"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)

                Case 37
                    Dim strCS(7) As String
                    strCS(0) = "Poznámka"
                    strCS(1) = "Uwaga"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)

                ' Ids 1 and 38 share "Tisk" and "Druk". Ids 89, 100, 108 and 114 keep "Tisk" in
                ' slot 0 but hold "Drukuj" in slot 1.
                Case 38
                    Dim strCS(7) As String
                    strCS(0) = "Tisk"
                    strCS(1) = "Druk"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)

                ' Ids 39 to 49 carry the same Czech texts as 2 to 12 in a different order: 45
                ' matches 9, and 47 matches 8. The exception is 48, which holds "Odběratel:" where
                ' 11 holds "Dodavatel:".
                Case 39
                    Dim strCS(7) As String
                    strCS(0) = "Uložit"
                    strCS(1) = "Zapisz"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)
                Case 40
                    Dim strCS(7) As String
                    strCS(0) = "Zavřít"
                    strCS(1) = "Zamknij"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)
                Case 41
                    Dim strCS(7) As String
                    strCS(0) = "Číslo poptávky:"
                    strCS(1) = "Numer zapytania:"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)

                Case 42
                    Dim strCS(7) As String
                    strCS(0) = "Datum zavedení:"
                    strCS(1) = "Data rejestracji:"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)

                Case 43
                    Dim strCS(7) As String
                    strCS(0) = "Středisko:"
                    strCS(1) = "Lokalizacja:"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)

                Case 44
                    Dim strCS(7) As String
                    strCS(0) = "Zavedl:"
                    strCS(1) = "Zaresjestrował:"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)

                Case 45
                    Dim strCS(7) As String
                    strCS(0) = "Vyřizuje:"
                    strCS(1) = "Prowadzi:"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)

                Case 46
                    Dim strCS(7) As String
                    strCS(0) = "Změnit"
                    strCS(1) = "Zmień"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)

                Case 47
                    Dim strCS(7) As String
                    strCS(0) = "Poptávka"
                    strCS(1) = "zapytanie"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)

                ' The counterpart of 11 within the 39 to 49 run, holding a different word in both
                ' slots.
                Case 48
                    Dim strCS(7) As String
                    strCS(0) = "Odběratel:"
                    strCS(1) = "Klient:"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)

                Case 49
                    Dim strCS(7) As String
                    strCS(0) = "Položky poptávky:"
                    strCS(1) = "Pozycje zapytania:"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)


                ' Ids 50 to 52 and 53 to 55 follow one pattern. The second three add "u
                ' dodavatele" in slot 0 and "u dostawcy" in slot 1.
                Case 50
                    Dim strCS(7) As String
                    strCS(0) = "Položka poptávky-text"
                    strCS(1) = "Pozycja zapytania - tekst"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)


                Case 51
                    Dim strCS(7) As String
                    strCS(0) = "Položka poptávky-zboží"
                    strCS(1) = "Pozycja zapytania - towar"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)


                Case 52
                    Dim strCS(7) As String
                    strCS(0) = "Poptávka odběratele"
                    strCS(1) = "Zapytanie klienta"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)


                Case 53
                    Dim strCS(7) As String
                    strCS(0) = "Položka poptávky u dodavatele-text"
                    strCS(1) = "Pozycja zapytania u dostawcy-tekst"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)


                Case 54
                    Dim strCS(7) As String
                    strCS(0) = "Položka poptávky u dodavatele-zboží"
                    strCS(1) = "Pozycja zapytania u dostawcy-towar"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)


                Case 55
                    Dim strCS(7) As String
                    strCS(0) = "Poptávka u dodavatele"
                    strCS(1) = "Zapytanie u dostawcy"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)


                ' Same pair as 96.
                Case 56
                    Dim strCS(7) As String
                    strCS(0) = "Poptávky zákazníků"
                    strCS(1) = "Zapytania klientów"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)


                Case 57
                    Dim strCS(7) As String
                    strCS(0) = "Poptávky u dodavatelů"
                    strCS(1) = "Zapytania u dostawców"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)

                ' Ids 58, 59 and 60 are repeated as 84, 85 and 86, and 61 is repeated as 87, all
                ' with identical slots.
                Case 58
                    Dim strCS(7) As String
                    strCS(0) = "Položka"
                    strCS(1) = "Pozycja"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)


                Case 59
                    Dim strCS(7) As String
                    strCS(0) = "Množství"
                    strCS(1) = "Ilość"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)


                Case 60
                    Dim strCS(7) As String
                    strCS(0) = "Poznámka"
                    strCS(1) = "Uwaga"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)


                Case 61
                    Dim strCS(7) As String
                    strCS(0) = "Obchodní případ"
                    strCS(1) = "Zdarzenie handlowe"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)


                ' Ids 62 to 72 and 73 to 83 are two parallel runs with the same text at each
                ' offset. They differ only at 66, which holds "Odběratel", and 77, which holds
                ' "Dodavatel".
                Case 62
                    Dim strCS(7) As String
                    strCS(0) = "Číslo"
                    strCS(1) = "Numer"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)


                ' 62 and 63 hold the two words of 4 without its colon. Both slots start lowercase
                ' here, as they do in 65, 71, 74, 76 and 82.
                Case 63
                    Dim strCS(7) As String
                    strCS(0) = "poptávky"
                    strCS(1) = "zapytania"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)


                ' 64 and 65 split the text of 5 at the space, without the colon; 75 and 76 repeat
                ' them.
                Case 64
                    Dim strCS(7) As String
                    strCS(0) = "Datum"
                    strCS(1) = "Data"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)


                Case 65
                    Dim strCS(7) As String
                    strCS(0) = "zavedení"
                    strCS(1) = "rejestracji"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)


                ' This is where the first run differs from the second; the matching offset in the
                ' second run is 77.
                Case 66
                    Dim strCS(7) As String
                    strCS(0) = "Odběratel"
                    strCS(1) = "Klient"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)


                Case 67
                    Dim strCS(7) As String
                    strCS(0) = "Středisko"
                    strCS(1) = "Lokalizacja"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)


                Case 68
                    Dim strCS(7) As String
                    strCS(0) = "Zavedl"
                    strCS(1) = "Zarejestrował"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)


                Case 69
                    Dim strCS(7) As String
                    strCS(0) = "Vyřizuje"
                    strCS(1) = "Prowadzi"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)


                ' 70 and 71 together give the words of 61 and 87, split at the space, in both
                ' slots.
                Case 70
                    Dim strCS(7) As String
                    strCS(0) = "Obchodní"
                    strCS(1) = "Zdarzenie"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)


                Case 71
                    Dim strCS(7) As String
                    strCS(0) = "případ"
                    strCS(1) = "handlowe"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)


                Case 72
                    Dim strCS(7) As String
                    strCS(0) = "Poznámka"
                    strCS(1) = "Uwaga"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)


                Case 73
                    Dim strCS(7) As String
                    strCS(0) = "Číslo"
                    strCS(1) = "Numer"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)


                Case 74
                    Dim strCS(7) As String
                    strCS(0) = "poptávky"
                    strCS(1) = "zapytania"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)


                Case 75
                    Dim strCS(7) As String
                    strCS(0) = "Datum"
                    strCS(1) = "Data"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)


                Case 76
                    Dim strCS(7) As String
                    strCS(0) = "zavedení"
                    strCS(1) = "rejestracji"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)


                ' Counterpart of 66 in the second run; every other id from 73 to 83 matches its
                ' partner from 62 to 72.
                Case 77
                    Dim strCS(7) As String
                    strCS(0) = "Dodavatel"
                    strCS(1) = "Dostawca"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)


                Case 78
                    Dim strCS(7) As String
                    strCS(0) = "Středisko"
                    strCS(1) = "Lokalizacja"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)


                Case 79
                    Dim strCS(7) As String
                    strCS(0) = "Zavedl"
                    strCS(1) = "Zarejestrował"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)


                Case 80
                    Dim strCS(7) As String
                    strCS(0) = "Vyřizuje"
                    strCS(1) = "Prowadzi"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)


                Case 81
                    Dim strCS(7) As String
                    strCS(0) = "Obchodní"
                    strCS(1) = "Zdarzenie"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)


                Case 82
                    Dim strCS(7) As String
                    strCS(0) = "případ"
                    strCS(1) = "handlowe"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)


                Case 83
                    Dim strCS(7) As String
                    strCS(0) = "Poznámka"
                    strCS(1) = "Uwaga"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)


                Case 84
                    Dim strCS(7) As String
                    strCS(0) = "Položka"
                    strCS(1) = "Pozycja"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)


                Case 85
                    Dim strCS(7) As String
                    strCS(0) = "Množství"
                    strCS(1) = "Ilość"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)


                Case 86
                    Dim strCS(7) As String
                    strCS(0) = "Poznámka"
                    strCS(1) = "Uwaga"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)


                Case 87
                    Dim strCS(7) As String
                    strCS(0) = "Obchodní případ"
                    strCS(1) = "Zdarzenie handlowe"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)


                ' Ids 88 to 95 hold eight captions, from "Otevřít" to "Nová". Ids 99 to 106 repeat
                ' them in the same order with the same text in both slots.
                Case 88
                    Dim strCS(7) As String
                    strCS(0) = "Otevřít"
                    strCS(1) = "Otwórz"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)


                Case 89
                    Dim strCS(7) As String
                    strCS(0) = "Tisk"
                    strCS(1) = "Drukuj"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)


                Case 90
                    Dim strCS(7) As String
                    strCS(0) = "Export"
                    strCS(1) = "Eksportuj"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)


                Case 91
                    Dim strCS(7) As String
                    strCS(0) = "Aktualizovat"
                    strCS(1) = "Aktualizuj"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)


                Case 92
                    Dim strCS(7) As String
                    strCS(0) = "Odstranit"
                    strCS(1) = "Usuń"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)


                ' 93, 94 and 95 begin with the same word, but each id is looked up on its own.
                Case 93
                    Dim strCS(7) As String
                    strCS(0) = "Nová z produktových karet"
                    strCS(1) = "Nowa z kart produktowych"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)


                Case 94
                    Dim strCS(7) As String
                    strCS(0) = "Nová textová položka"
                    strCS(1) = "Nowa pozycja tekstowa"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)


                Case 95
                    Dim strCS(7) As String
                    strCS(0) = "Nová"
                    strCS(1) = "Nowa"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)

                ' 96, 97 and 98 sit between the two eight-entry runs; 96 matches 56, and 98
                ' matches 16.
                Case 96
                    Dim strCS(7) As String
                    strCS(0) = "Poptávky zákazníků"
                    strCS(1) = "Zapytania klientów"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)

                ' The only id holding this text.
                Case 97
                    Dim strCS(7) As String
                    strCS(0) = "Seznam poptávek zákazníků"
                    strCS(1) = "Zestawienie zapytań klientów"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)

                Case 98
                    Dim strCS(7) As String
                    strCS(0) = "Text položky"
                    strCS(1) = "Tekst pozycji"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)

                Case 99
                    Dim strCS(7) As String
                    strCS(0) = "Otevřít"
                    strCS(1) = "Otwórz"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)


                Case 100
                    Dim strCS(7) As String
                    strCS(0) = "Tisk"
                    strCS(1) = "Drukuj"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)


                Case 101
                    Dim strCS(7) As String
                    strCS(0) = "Export"
                    strCS(1) = "Eksportuj"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)


                Case 102
                    Dim strCS(7) As String
                    strCS(0) = "Aktualizovat"
                    strCS(1) = "Aktualizuj"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)


                ' "Odstranit" and "Usuń" appear under 92, 103, 112 and 118.
                Case 103
                    Dim strCS(7) As String
                    strCS(0) = "Odstranit"
                    strCS(1) = "Usuń"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)


                Case 104
                    Dim strCS(7) As String
                    strCS(0) = "Nová z produktových karet"
                    strCS(1) = "Nowa z kart produktowych"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)


                Case 105
                    Dim strCS(7) As String
                    strCS(0) = "Nová textová položka"
                    strCS(1) = "Nowa pozycja tekstowa"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)


                Case 106
                    Dim strCS(7) As String
                    strCS(0) = "Nová"
                    strCS(1) = "Nowa"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)

                ' Ids 107 to 112 and 113 to 118 are identical six-entry runs: "Otevřít", "Tisk",
                ' "Export", "Aktualizovat", "Nová", "Odstranit".
                Case 107
                    Dim strCS(7) As String
                    strCS(0) = "Otevřít"
                    strCS(1) = "Otwórz"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)

                Case 108
                    Dim strCS(7) As String
                    strCS(0) = "Tisk"
                    strCS(1) = "Drukuj"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)

                Case 109
                    Dim strCS(7) As String
                    strCS(0) = "Export"
                    strCS(1) = "Eksportuj"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)

                Case 110
                    Dim strCS(7) As String
                    strCS(0) = "Aktualizovat"
                    strCS(1) = "Aktualizuj"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)

                Case 111
                    Dim strCS(7) As String
                    strCS(0) = "Nová"
                    strCS(1) = "Nowa"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)

                ' In the six-entry runs "Nová" comes before "Odstranit", the reverse of the 88 and
                ' 99 runs, so the same position in different runs does not give the same caption.
                Case 112
                    Dim strCS(7) As String
                    strCS(0) = "Odstranit"
                    strCS(1) = "Usuń"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)

                Case 113
                    Dim strCS(7) As String
                    strCS(0) = "Otevřít"
                    strCS(1) = "Otwórz"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)

                Case 114
                    Dim strCS(7) As String
                    strCS(0) = "Tisk"
                    strCS(1) = "Drukuj"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)

                Case 115
                    Dim strCS(7) As String
                    strCS(0) = "Export"
                    strCS(1) = "Eksportuj"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)

                Case 116
                    Dim strCS(7) As String
                    strCS(0) = "Aktualizovat"
                    strCS(1) = "Aktualizuj"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)

                Case 117
                    Dim strCS(7) As String
                    strCS(0) = "Nová"
                    strCS(1) = "Nowa"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)

                ' The highest id in the table; a key of 119 or more lands in Case Else.
                Case 118
                    Dim strCS(7) As String
                    strCS(0) = "Odstranit"
                    strCS(1) = "Usuń"
                    strCS(2) = ""
                    strCS(3) = ""
                    strCS(4) = ""
                    strCS(5) = ""
                    strCS(6) = ""
                    strCS(7) = ""
                    Return strCS(TSaver.ActiveLanguage)

                ' Returns an empty string instead of throwing, so an unknown id reaches the screen
                ' as the marker built in LocalizedString. No array is indexed on this path, so it
                ' returns "" even when TSaver.ActiveLanguage is outside 0 to 7.
                Case Else
                    Return ""
            End Select

        End Get
    End Property


    ''' <summary>
    ''' Walks the child controls of container, and their children in turn. Every child whose Tag is
    ''' a String containing "&lt;LS:" gets its Text from the lookup. Labels and standard buttons
    ''' also get word-level ellipsis trimming. The container's own Text is left as it is; only what
    ''' it holds is visited.
    ''' </summary>
    Public Shared Sub TranslateContainer(ByVal container As System.Windows.Forms.Control)

        ' Any exception ends this call's loop with no message. Each recursive call has its own
        ' Try, so a failure inside a nested panel skips only the rest of that panel's children,
        ' and the outer walk goes on with its next control.
        Try
            ' Only direct children are read here; deeper levels come from the recursive call at
            ' the end of the loop body.
            For Each c As Control In container.Controls
                ' Trimming is set on every ILabel, tagged or not. Text longer than the control
                ' then ends in an ellipsis at a word boundary rather than being cut mid-word.
                If TypeOf c Is Ixleza.Controls.ILabel Then CType(c, Ixleza.Controls.ILabel).Appearance.TextTrimming = Infragistics.Win.TextTrimming.EllipsisWord
                ' The same setting for IStandardButton; other control types keep whatever trimming
                ' they already have.
                If TypeOf c Is Ixleza.Controls.IStandardButton Then CType(c, Ixleza.Controls.IStandardButton).Appearance.TextTrimming = Infragistics.Win.TextTrimming.EllipsisWord
                ' Tag is typed Object, so the Contains call below is bound at run time. Only a
                ' String tag is read; a tag of another type is skipped.
                If TypeOf c.Tag Is String Then
                    If c.Tag.Contains("<LS:") Then
                        ' The whole Tag is passed, markers included, and only Text is replaced.
                        ' The Tag keeps its key, so calling this again after TSaver.ActiveLanguage
                        ' changes reapplies the lookup. A Tag of "<LS:88#>" with slot 1 active
                        ' sets Text to "Otwórz".
                        c.Text = LocalizedStringByKey(c.Tag)
                    End If
                End If
                ' Recursion stops at UserControl instances. The user control's own Tag is still
                ' read above, but its inner controls are reached only by a call that passes that
                ' user control as the container. Controls with no children are not re-entered.
                If c.Controls.Count > 0 AndAlso Not TypeOf c Is UserControl Then TranslateContainer(c)
            Next
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Overload for a toolbar. It reads each tool's SharedProps.Tag and replaces
    ''' SharedProps.Caption, which is shared by every instance of that tool, so one assignment
    ''' retitles the tool wherever it appears. There is no Try here, so an exception from the cast
    ''' or from a lookup reaches the caller.
    ''' </summary>
    Public Shared Sub TranslateContainer(ByVal toolbar As Ixleza.Controls.IToolbar)
        ' The IToolbar must be an UltraToolbarsManager at run time; otherwise CType throws
        ' InvalidCastException before any tool is touched. The loop visits the manager's Tools
        ' collection, so each tool is handled once rather than once per toolbar.
        For Each tool As ToolBase In CType(toolbar, UltraToolbarsManager).Tools
            ' This overload tests only for Nothing, not for String. Tag is typed Object, so the
            ' Contains below is bound at run time and relies on the tag being a String.
            If tool.SharedProps.Tag IsNot Nothing Then
                If tool.SharedProps.Tag.Contains("<LS:") Then
                    ' Uses the same key format as the control walk. "<LS:90#>" gives "Export" with
                    ' slot 0 active and "Eksportuj" with slot 1 active.
                    tool.SharedProps.Caption = LocalizedStringByKey(tool.SharedProps.Tag)
                End If
            End If
        Next
    End Sub
#End Region

End Class
