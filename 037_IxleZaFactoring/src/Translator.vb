' Turns numeric label IDs into display text for the language selected in TSaver.ActiveLanguage,
' and writes that text onto WinForms controls and toolbar tools. A control or tool takes part by
' carrying a Tag such as "<LS:42#>". The TranslateContainer overloads find those tags, and
' LocalizedStringByKey strips the markers and parses the number. LocalizedString then puts a
' "<nolabel:...>" placeholder in place of blank results, and LocalizedString2 holds the table
' itself. ActiveLanguage is read again on every lookup, so it must be set before a container is
' translated, and text already written does not change when ActiveLanguage changes later.
Imports Ixleza.Controls

''' <summary>
''' Every member is Shared, so the class is used without an instance and keeps no state of its own;
''' the only shared state it reads is TSaver.ActiveLanguage.
''' </summary>
Public Class Translator
    ''' <summary>
    ''' Resolves a tag string to text. "&lt;LS:" and "#&gt;" are removed wherever they occur, and
    ''' Val parses the leading number of what remains, so "&lt;LS:42#&gt;" becomes "42" and then 42.
    ''' "&lt;LS: 4 2#&gt;" also gives 42, because Val skips spaces. A tag with other text before the
    ''' marker, such as "Name&lt;LS:42#&gt;", leaves "Name42", which Val reads as 0; ID 0 is not in
    ''' the table, so the caller gets the placeholder.
    ''' </summary>
    Public Shared ReadOnly Property LocalizedStringByKey(ByVal IDString As String) As String
        Get
            ' Val returns a Double, and passing it to the Integer parameter relies on implicit
            ' narrowing, which rounds half to even: "<LS:4.5#>" looks up ID 4. A number too large
            ' for Integer, such as "<LS:99999999999#>", throws OverflowException here.
            Dim toRet As String = LocalizedString(Val(Replace(Replace(IDString, "<LS:", ""), "#>", "")))
            ' IIf evaluates both value arguments before choosing, so the tag is parsed and looked
            ' up a second time even when the first result is kept. The Object that IIf returns is
            ' converted back to String implicitly. The fallback uses the same "<nolabel:" plus
            ' ActiveLanguage text form as LocalizedString.
            Return IIf(Trim(toRet & "").Length > 0, LocalizedString(Val(Replace(Replace(IDString, "<LS:", ""), "#>", ""))), "<nolabel:" & TSaver.ActiveLanguage.ToString & ">")
        End Get
    End Property

    ''' <summary>
    ''' Wraps the raw table lookup so callers never receive blank text. A missing ID or an
    ''' untranslated slot yields "&lt;nolabel:" followed by ActiveLanguage's ToString and "&gt;", so
    ''' the gap shows on screen instead of leaving the control empty.
    ''' </summary>
    Public Shared ReadOnly Property LocalizedString(ByVal IDString As Integer) As String
        Get
            ' Appending "" turns a Nothing result into an empty string before Trim. Trim makes a
            ' slot holding only spaces count as missing: ID 11 with ActiveLanguage at index 0
            ' returns " ", which trims to "", so the placeholder is shown. LocalizedString2 runs
            ' twice on every call, because IIf evaluates both arms whatever the test gives.
            Return IIf(Trim(LocalizedString2(IDString) & "").Length > 0, LocalizedString2(IDString), "<nolabel:" & TSaver.ActiveLanguage.ToString & ">")
        End Get
    End Property

    ''' <summary>
    ''' Raw table lookup with no fallback. Each Case builds an eight-element array and picks a
    ''' position with TSaver.ActiveLanguage, so that value must be a valid index from 0 to 7;
    ''' anything outside that range throws IndexOutOfRangeException instead of returning text.
    ''' Wording appears at most in positions 0 and 1 (Czech and Polish). Positions 2 to 7 are empty
    ''' in every entry, so through LocalizedString they always end in the placeholder.
    ''' </summary>
    Public Shared ReadOnly Property LocalizedString2(ByVal IDString As Integer) As String
        Get
            ' IDs run from 1 to 116 with no gaps. A new entry needs an unused number, eight
            ' elements in the same language order, and the same number placed in the control's Tag
            ' as "<LS:n#>".
            Select Case IDString
                Case 1
                    ' The array is built anew on every lookup rather than kept in a field, so each
                    ' call allocates only the array for the matched ID and keeps nothing between
                    ' calls.
                    Dim TranslateArray = {"Factoring - seznam", "Factoring - zestawienie", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 2
                    Dim TranslateArray = {"Var. symbol", "Var. symbol", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 3
                    Dim TranslateArray = {"Factoringová firma", "Firma factoringowa", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 4
                    Dim TranslateArray = {"Datum - vystavení", "Data wystawienia", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 5
                    Dim TranslateArray = {"Datum splatnosti", "Data płatności", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 6
                    Dim TranslateArray = {"Uhrazeno", "Rozliczono", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 7
                    Dim TranslateArray = {"K úhradě", "Do rozliczenia", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 8
                    Dim TranslateArray = {"Zbývá", "Pozostaje", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 9
                    Dim TranslateArray = {"Typ dokladu", "Typ dokumentu", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 10
                    Dim TranslateArray = {"Druh dokladu", "Rodzaj dokumentu", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 11
                    ' Position 0 here is a single space and position 1 is empty, so through
                    ' LocalizedString both languages produce the placeholder rather than a blank
                    ' caption; ID 27 behaves the same way.
                    Dim TranslateArray = {" ", "", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 12
                    ' Every slot is empty, so ID 12 always resolves to the placeholder when looked
                    ' up through LocalizedString or LocalizedStringByKey, and to "" only when
                    ' LocalizedString2 is called directly.
                    Dim TranslateArray = {"", "", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 13
                    ' Several IDs carry identical wording, for example 6, 13 and 15, or 69, 70, 71
                    ' and 73. Each is a separate entry, so correcting the text of one leaves the
                    ' others unchanged.
                    Dim TranslateArray = {"Uhrazeno", "Rozliczono", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 14
                    Dim TranslateArray = {"K úhradě", "Do rozliczenia", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 15
                    Dim TranslateArray = {"Uhrazeno", "Rozliczono", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 16
                    Dim TranslateArray = {"Zbývá uhradit", "Pozostaje do rozliczenia", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 17
                    Dim TranslateArray = {"K úhradě (Cizí)", "Do rozliczenia (obca)", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 18
                    Dim TranslateArray = {"Uhrazeno (Cizí)", "Rozliczono (obca)", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 19
                    Dim TranslateArray = {"Zbývá uhradit (Cizí)", "Pozostaje do rozliczenia (obca)", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 20
                    Dim TranslateArray = {"Doklad dodav.", "Dokument dostawcy", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 21
                    Dim TranslateArray = {"Interní číslo", "Numer wewnętrzny", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 22
                    Dim TranslateArray = {"Factoringová spol.", "Spółka factoringowa", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 23
                    Dim TranslateArray = {"Vytvořeno", "Utworzono", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 24
                    Dim TranslateArray = {"Dat. vystavení", "Data Wystawienia", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 25
                    Dim TranslateArray = {"Dat. splatnost", "Data płatności", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 26
                    Dim TranslateArray = {"Druh dokladu", "Rodzaj dokumentu", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 27
                    Dim TranslateArray = {" ", "", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 28
                    Dim TranslateArray = {"Kurz", "Kurs", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 29
                    Dim TranslateArray = {"Měna", "Waluta", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 30
                    Dim TranslateArray = {"Měna (cizí)", "Waluta (obca)", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 31
                    Dim TranslateArray = {"Stát", "Kraj", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 32
                    Dim TranslateArray = {"Lokace", "Lokalizacja", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 33
                    Dim TranslateArray = {"Forma úhrady", "Forma rozliczenia", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 34
                    Dim TranslateArray = {"Účetní měsíc", "Miesiąc księgowy", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 35
                    Dim TranslateArray = {"Položka factoringu", "Pozycja factoringu", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 36
                    Dim TranslateArray = {"Informace o položce factoringu", "Informacje o pozycji factoringu", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 37
                    Dim TranslateArray = {"Doklad :", "Dokument:", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 38
                    Dim TranslateArray = {"Částka :", "Kwota:", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 39
                    Dim TranslateArray = {"V měně :", "W walucie:", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 40
                    Dim TranslateArray = {"Poznámka", "Uwaga", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 41
                    Dim TranslateArray = {"Uložit", "Zapisz", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 42
                    Dim TranslateArray = {"Zavřít", "Zamknij", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 43
                    Dim TranslateArray = {"Druh dokl.", "Rodzaj dok.", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 44
                    Dim TranslateArray = {"Číslo dokl.", "Numer dok.", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 45
                    Dim TranslateArray = {"Datum vystavení", "Data wystawienia", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 46
                    Dim TranslateArray = {"Datum splatnosti", "Data płatności", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 47
                    Dim TranslateArray = {"Částka", "Kwota", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 48
                    Dim TranslateArray = {"Měna", "Waluta", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 49
                    Dim TranslateArray = {"Dodavatel", "Dostawca", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 50
                    Dim TranslateArray = {"Factoring", "Factoring", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 51
                    Dim TranslateArray = {"Factoringová firma", "Firma factoringowa", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 52
                    Dim TranslateArray = {"Interní číslo :", "Numer wewnętrzny", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 53
                    Dim TranslateArray = {"Číslo factoringu :", "Numer factoringu", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 54
                    Dim TranslateArray = {"Variabilní symbol :", "Variabilni numer", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 55
                    Dim TranslateArray = {"Datum vystavení :", "Data wystawienia:", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 56
                    Dim TranslateArray = {"Datum splatnosti :", "Data płatności:", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 57
                    Dim TranslateArray = {"Forma úhrady :", "Forma rozliczenia:", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 58
                    Dim TranslateArray = {"Středisko :", "Lokalizacja:", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 59
                    Dim TranslateArray = {"Zpracování dokladu", "Przygotowanie dokumentu:", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 60
                    Dim TranslateArray = {"INFO : Podpisem kroku zároveň podepíšete všechny předchozí nepodepsané kroky.", "INFO: Podpisując ten etap równoczesnie podpisujesz wszystkie poprzedzające a niepodpisane etapy", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 61
                    Dim TranslateArray = {"Provedl / ověřil :", "Przeprowadził/zatwierdził:", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 62
                    Dim TranslateArray = {"Datum :", "Data", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 63
                    Dim TranslateArray = {"Zavedení dokladu :", "Rejestracja dokumentu:", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 64
                    Dim TranslateArray = {"Formální informace :", "Informacje formalne:", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 65
                    Dim TranslateArray = {"Navedení položek :", "Przypisanie pozycji:", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 66
                    Dim TranslateArray = {"Formální správnost :", "Zgodność formalna:", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 67
                    Dim TranslateArray = {"Zaúčtování :", "Księgowanie:", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 68
                    Dim TranslateArray = {"Shchválení úhrady :", "Zatwierdzenie rozliczenia:", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 69
                    Dim TranslateArray = {"Podepsat", "Podpisz", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 70
                    Dim TranslateArray = {"Podepsat", "Podpisz", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 71
                    Dim TranslateArray = {"Podepsat", "Podpisz", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 72
                    Dim TranslateArray = {"Zaúčtovat", "Zaksięguj", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 73
                    Dim TranslateArray = {"Podepsat", "Podpisz", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 74
                    Dim TranslateArray = {"Předpis", "sposób:", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 75
                    Dim TranslateArray = {"Celková částka k úhradě", "Suma całkowita do rozliczenia", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 76
                    Dim TranslateArray = {"Částka v cizí měně :", "Kwota w walucie obcej:", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 77
                    Dim TranslateArray = {"Kurz :", "Kurs:", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 78
                    Dim TranslateArray = {"Částka v cizí měně :", "Kwota w walucie obcej:", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 79
                    Dim TranslateArray = {"Kurz :", "Kurs:", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 80
                    Dim TranslateArray = {"Celkem  :", "Suma:", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 81
                    Dim TranslateArray = {"Poplatky :", "Opłaty:", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 82
                    Dim TranslateArray = {"Celkem k úhradě :", "Suma do rozliczenia:", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 83
                    Dim TranslateArray = {"Měna :", "Waluta:", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 84
                    Dim TranslateArray = {"Měna :", "Waluta:", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 85
                    Dim TranslateArray = {"Měna :", "Waluta:", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 86
                    Dim TranslateArray = {"Zaúčtování", "Księgowanie", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 87
                    Dim TranslateArray = {"Úhrady", "Rozliczenia", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 88
                    Dim TranslateArray = {"Tisk", "Druk", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 89
                    Dim TranslateArray = {"Uložit", "Zapisz", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 90
                    Dim TranslateArray = {"Zavřít", "Zamknij", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 91
                    Dim TranslateArray = {"Účetní rok", "Rok obrachynkowy", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 92
                    Dim TranslateArray = {"Nový", "Nowy", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 93
                    Dim TranslateArray = {"Odstranit", "Usuń", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 94
                    Dim TranslateArray = {"Otevřít doklad", "Otwórz dokument", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 95
                    Dim TranslateArray = {"Export", "Eksportuj", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 96
                    Dim TranslateArray = {"Aktualizovat", "Aktualizuj", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 97
                    Dim TranslateArray = {"Otevřít", "Otwórz", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 98
                    Dim TranslateArray = {"Úhrady dokladu", "Rozliczenia dokumentu", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 99
                    Dim TranslateArray = {"Nový", "Nowy", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 100
                    Dim TranslateArray = {"Otevřít", "Otwórz", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 101
                    Dim TranslateArray = {"Stornovat", "Anuluj", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 102
                    Dim TranslateArray = {"Tisk", "Drukuj", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 103
                    Dim TranslateArray = {"Export", "Eksportuj", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 104
                    Dim TranslateArray = {"Aktualizovat seznam", "Aktualizuj zestawienie", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 105
                    Dim TranslateArray = {"Nástroje správce", "Ustawienia administratora", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 106
                    Dim TranslateArray = {"Otevřít pro úplnou editaci", "Otwórz do pełnej edycji", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 107
                    Dim TranslateArray = {"Odstranit", "Usuń", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 108
                    Dim TranslateArray = {"Úhrady dokladu", "Rozliczenia dokumentu", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 109
                    Dim TranslateArray = {"Přílohy", "Załączniki", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 110
                    Dim TranslateArray = {"Účetnictví", "Ksiegowość", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 111
                    Dim TranslateArray = {"Provést předkontaci a zaúčtování", "Wykonaj przypisanie i księgowanie", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 112
                    Dim TranslateArray = {"Nový", "Nowy", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 113
                    Dim TranslateArray = {"Otevřít", "Otwórz", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 114
                    Dim TranslateArray = {"Odstranit", "Usuń", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 115
                    Dim TranslateArray = {"Export", "Eksportuj", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                Case 116
                    Dim TranslateArray = {"Aktualizovat", "Aktualizuj", "", "", "", "", "", ""}
                    Return TranslateArray(TSaver.ActiveLanguage)
                ' Any ID outside 1 to 116 ends here with an empty string, which LocalizedString
                ' then turns into the placeholder. This includes 0 from a tag Val cannot parse,
                ' and negative numbers.
                Case Else
                    Return ""
            End Select
        End Get
    End Property

#Region "Translate Controls"

    ''' <summary>
    ''' Walks the child controls of a container and replaces the Text of each control whose Tag
    ''' contains "&lt;LS:" with its looked-up text, then goes down into children that hold controls
    ''' themselves. Controls without such a tag keep whatever Text they had, so running the pass
    ''' again after ActiveLanguage changes rewrites only the tagged controls.
    ''' </summary>
    Public Shared Sub TranslateContainer(ByVal container As Control)
        ' The Try wraps the whole loop, so an exception from any child stops translation of its
        ' remaining siblings at this level and is discarded silently. Each recursive call has its
        ' own Try, so a failure inside a nested container ends only that nested pass, and the
        ' outer loop goes on with the next sibling.
        Try
            For Each CurrentControl As Control In container.Controls
                ' Labels and standard buttons from Ixleza.Controls get ellipsis trimming on their
                ' Infragistics appearance, so a translation longer than the control is cut at a
                ' character with an ellipsis instead of overflowing. This happens whether or not
                ' the control has a tag. The two type checks are separate Ifs, so a control
                ' matching both would receive both settings.
                If TypeOf CurrentControl Is ILabel Then
                    Dim ILabelControl As Ixleza.Controls.ILabel = DirectCast(CurrentControl, Ixleza.Controls.ILabel)
                    ILabelControl.Appearance.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
                End If

                If TypeOf CurrentControl Is IStandardButton Then
                    Dim IStandardButtonControl As Ixleza.Controls.IStandardButton = DirectCast(CurrentControl, Ixleza.Controls.IStandardButton)
                    IStandardButtonControl.Appearance.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
                End If

                ' Tag is typed Object, so Contains is resolved by late binding and searches a
                ' String tag for the marker. A Tag of another type may make that call throw, and
                ' the Catch above absorbs the exception while also ending the loop for this
                ' container.
                If CurrentControl.Tag IsNot Nothing Then
                    ' The whole Tag string is passed on, markers included, because
                    ' LocalizedStringByKey strips them itself; a tag of "<LS:41#>" sets Text to ID
                    ' 41's wording for the active language.
                    If CurrentControl.Tag.Contains("<LS:") Then CurrentControl.Text = LocalizedStringByKey(CurrentControl.Tag)
                End If
                'control je kontejnerem
                If CurrentControl.Controls.Count > 0 AndAlso (Not (TypeOf CurrentControl Is System.Windows.Forms.UserControl)) Then
                    ' Recursion reaches nested containers but stops at UserControl instances: a
                    ' UserControl's own tag is still translated above, but its child controls are
                    ' not visited by this pass. Controls with no children are not recursed into.
                    TranslateContainer(CurrentControl)
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The toolbar counterpart of the control walk: it steps through the Tools collection of an
    ''' IToolbar and sets the caption of each tool whose SharedProps.Tag contains "&lt;LS:". It
    ''' makes no recursive call and has no Try, so an exception here reaches the caller rather than
    ''' being swallowed. The overload is chosen at compile time by the argument's declared type.
    ''' </summary>
    Public Shared Sub TranslateContainer(ByVal toolbar As IToolbar)
        ' An explicit enumerator with MoveNext and Current walks the collection, and each Current
        ' is held as a ToolBase, so every tool is handled the same way whatever its concrete type.
        Dim et As Infragistics.Win.UltraWinToolbars.ToolEnumerator = toolbar.Tools.GetEnumerator
        While et.MoveNext
            Dim tl As Infragistics.Win.UltraWinToolbars.ToolBase = et.Current
            ' The tag and caption sit on SharedProps, which Infragistics shares among all
            ' instances of a tool, so one caption change shows wherever that tool appears. As with
            ' controls, Tag is Object and Contains is late bound.
            If tl.SharedProps.Tag IsNot Nothing Then
                If tl.SharedProps.Tag.Contains("<LS:") Then
                    ' Uses the same key format as controls: "<LS:88#>" becomes ID 88's text, and
                    ' an unknown or blank entry becomes the "<nolabel:...>" placeholder rather
                    ' than an empty caption.
                    tl.SharedProps.Caption = LocalizedStringByKey(tl.SharedProps.Tag)
                End If
            End If
        End While
    End Sub

#End Region

End Class
