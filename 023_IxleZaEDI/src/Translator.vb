' Looks up user-interface text by numeric id and writes it onto controls. LocalizedString2 holds
' the table: each id has eight text positions, and the value of ActiveLanguage picks one.
' LocalizedString puts a "<nolabel:…>" placeholder in place of blank text. LocalizedStringByKey
' reads the id out of a "<LS:n#>" marker string, and Key does the same from a K enum value.
' TranslateContainer walks a control tree and replaces the Text of each control whose Tag holds
' such a marker. Every lookup reads ActiveLanguage at call time, so it must already hold the
' wanted language index before these calls run.
Imports Ixleza.Controls

''' <summary>
''' Every member is Shared and the class keeps no fields of its own. The only outside state it reads
''' is ActiveLanguage, which it never sets, so results change as soon as that value changes.
''' </summary>
Public Class Translator

    ''' <summary>
    ''' Turns a marker such as "&lt;LS:13#&gt;" into text. Stripping the marker gives "13" and then
    ''' id 13, which with ActiveLanguage at position 0 gives "Spustit". The result is the id's text,
    ''' or the "&lt;nolabel:…&gt;" placeholder when that text is blank. An unknown or unparsable id
    ''' gets the placeholder too, because LocalizedString2 returns an empty string for it.
    ''' </summary>
    Public Overloads Shared ReadOnly Property LocalizedStringByKey(ByVal IDString As String) As String
        Get
            ' Val returns a Double, and assigning it here converts it to Integer. So "<LS:2.5#>"
            ' yields 2.5, which rounds to even and becomes id 2.
            Dim TmpInt As Integer
            ' Only the literal "<LS:" and "#>" pieces are removed, and Val then reads digits from
            ' the start of what is left. A marker alone, or followed by other text ("<LS:13#>:"
            ' becomes "13:"), yields 13. Any text before the marker makes Val stop at once ("Go
            ' <LS:13#>" becomes "Go 13", read as 0), and id 0 falls to Case Else. Val also skips
            ' blanks, so "<LS:1#> <LS:3#>" becomes "1 3" and is read as 13.
            TmpInt = Val(Replace(Replace(IDString, "<LS:", ""), "#>", ""))
            'provide default "No Language" string
            Return IIf(Trim(LocalizedString(TmpInt) & "").Length > 0, LocalizedString(TmpInt), "<nolabel:" & ActiveLanguage.ToString & ">")
        End Get
    End Property

    ''' <summary>
    ''' Wraps LocalizedString2 so that callers never get an empty string. Appending "" turns a
    ''' Nothing result into "" before Trim and Length run, and text made only of spaces counts as
    ''' missing. IIf always evaluates both of its arguments, so the table lookup runs twice per call
    ''' and the placeholder is built even when it is not used. Text that passes the check is
    ''' returned untrimmed. For example, id 31 at position 1 is empty, so the result is
    ''' "&lt;nolabel:" plus ActiveLanguage's ToString text plus "&gt;".
    ''' </summary>
    Public Overloads Shared ReadOnly Property LocalizedString(ByVal IDString As Integer) As String
        Get
            'provide default "No Language" string
            Return IIf(Trim(LocalizedString2(IDString) & "").Length > 0, LocalizedString2(IDString), "<nolabel:" & ActiveLanguage.ToString & ">")
        End Get
    End Property

    ''' <summary>
    ''' Raw table lookup with no fallback: it returns "" for ids without a case and for empty
    ''' positions. Each case builds a new eight-element array on every call and indexes it by
    ''' ActiveLanguage. A value outside 0 to 7 therefore throws IndexOutOfRangeException, even for
    ''' ids whose texts are all empty.
    ''' </summary>
    Public Overloads Shared ReadOnly Property LocalizedString2(ByVal IDString As Integer) As String
        Get
            ' Ids 1 to 100 each have exactly one case, so the order of the cases does not matter.
            ' Zero, negative numbers and anything above 100 reach Case Else.
            Select Case IDString
                Case 1
                    ' Position 0 holds the Czech text and position 1 the Polish text. Positions 2
                    ' to 7 are empty in every case. Supporting a further language means filling
                    ' the same position in every case. Going beyond eight languages means
                    ' lengthening every array, because ActiveLanguage indexes all of them
                    ' directly.
                    Dim textOptions() As String = {"Vyberte fakturu pro import", "Wybierz fakturę do importu", "", "", "", "", "", ""}
                    ' ActiveLanguage is used directly as the array index. If it is an enum, its
                    ' underlying value is what selects the position.
                    Return textOptions(ActiveLanguage)
                Case 2
                    Dim textOptions() As String = {"Import", "Importuj", "", "", "", "", "", ""}
                    Return textOptions(ActiveLanguage)

                Case 3
                    Dim textOptions() As String = {"Storno", "Anuluj", "", "", "", "", "", ""}
                    Return textOptions(ActiveLanguage)

                Case 4
                    Dim textOptions() As String = {"Nenalezeny žádné korektní data. Pravděpodobně neplatný formát souboru!", "Nie znaleziono danych! Prawdopodobnie niewłaściwy format pliku!", "", "", "", "", "", ""}
                    Return textOptions(ActiveLanguage)

                Case 5
                    Dim textOptions() As String = {"Export dat do jiných informačních systémů", "Eksport danych do innych systemów informacyjnych", "", "", "", "", "", ""}
                    Return textOptions(ActiveLanguage)

                Case 6
                    Dim textOptions() As String = {"Export dat", "Eksport danych", "", "", "", "", "", ""}
                    Return textOptions(ActiveLanguage)

                Case 7
                    Dim textOptions() As String = {"Typ exportu:", "Typ eksportu:", "", "", "", "", "", ""}
                    Return textOptions(ActiveLanguage)

                Case 8
                    Dim textOptions() As String = {"Upřesnění dat:" _
                        , "Zakres czasowy:" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 9
                    Dim textOptions() As String = {"Datum od:" _
                        , "Data od:" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 10
                    Dim textOptions() As String = {"Datum do:" _
                        , "Data do:" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 11
                    ' Id 11 names the output file, while id 21 names the import source
                    ' file.
                    Dim textOptions() As String = {"Výstupní soubor:" _
                        , "Folder docelowy:" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 12
                    Dim textOptions() As String = {"Vybrat" _
                        , "Wybierz" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 13
                    ' The Czech and Polish entries differ ("Spustit" and "Start"), and both are
                    ' non-blank, so LocalizedString passes either one through unchanged.
                    Dim textOptions() As String = {"Spustit" _
                        , "Start" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 14
                    Dim textOptions() As String = {"Zavřít" _
                        , "Zamknij" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 15
                    Dim textOptions() As String = {"MKSoft - Vydané faktury a dobropisy (XML)" _
                        , "MKSoft - wystawione faktury (XML)" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 16
                    Dim textOptions() As String = {"Pohoda - Přijate faktury (XML)" _
                        , "Pohoda - przyjęte faktury (XML)" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 17
                    Dim textOptions() As String = {"Pohoda - Vydané faktury (XML)" _
                        , "Pohoda - wystawionie faktury (XML)" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 18
                    Dim textOptions() As String = {"Import dat z jiných informačních systémů" _
                        , "Import danych z innych systemów informacyjnych" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 19
                    Dim textOptions() As String = {"Import dat" _
                        , "Import danych" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 20
                    ' The Czech and Polish texts are identical here, so switching between
                    ' positions 0 and 1 leaves this label the same.
                    Dim textOptions() As String = {"Typ importu:" _
                        , "Typ importu:" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 21
                    Dim textOptions() As String = {"Zdrojový soubor:" _
                        , "Plik źródłowy:" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 22
                    Dim textOptions() As String = {"MKSoft - Úhrady dokladů (XML)" _
                        , "MKSoft - dokumenty płatności (XML)" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 23
                    ' Key reaches this id through K.NovySablonSelectFile, whose value is 23.
                    ' Renumbering this case changes what that enum member returns.
                    Dim textOptions() As String = {"Zadejte výstupní soubor !" _
                        , "Podaj katalog docelowy!" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 24
                    Dim textOptions() As String = {"Probíhá export dat ze systému Ixleza" _
                        , "Trwa eksport danych ze systemu Ixleza" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 25
                    Dim textOptions() As String = {"Probíhá export dat pro informační systémy třetích stran" _
                        , "Trwa eksport danych dla innych systemów informacyjnych" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 26
                    Dim textOptions() As String = {"Formát dat :" _
                        , "Format danych :" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 27
                    ' The trailing space in the Czech text survives, because LocalizedString uses
                    ' Trim only for its blank check and returns the untrimmed string.
                    Dim textOptions() As String = {"rozsah dat : " _
                        , "Zakres czasowy :" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 28
                    Dim textOptions() As String = {"Export hotov." _
                        , "Eksport gotowy." _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 29
                    Dim textOptions() As String = {"Nastala chyba při exportu." _
                        , "Wystąpił błąd w trakcie eksportu" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 30
                    ' Like id 27, the Czech text keeps its trailing space. Any text placed after
                    ' it on screen follows without an added separator.
                    Dim textOptions() As String = {"Soubor s daty : " _
                        , "Plik z datami :" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 31
                    ' Ids 31 to 34 have text only at position 0. With ActiveLanguage at position
                    ' 1, LocalizedString returns the "<nolabel:…>" placeholder for them instead of
                    ' an empty string.
                    Dim textOptions() As String = {"MKSoft - Přijaté dodací listy (XML)" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 32
                    Dim textOptions() As String = {"AlfaSoft - Vydané doklady (CSV)" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 33
                    Dim textOptions() As String = {"Pohoda - Vydane paragony (XML)" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 34
                    ' A control tagged "<LS:34#>" shows this text at position 0 and the
                    ' placeholder at every other position.
                    Dim textOptions() As String = {"Zadejte typ dokumentu !" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 35
                    ' Ids 35 to 100 hold empty strings in all eight positions. LocalizedString2
                    ' returns "" for them and LocalizedString returns the placeholder. Putting
                    ' text into a slot makes that id usable with no change elsewhere.
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 36
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 37
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 38
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 39
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 40
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 41
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 42
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 43
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 44
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 45
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 46
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 47
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 48
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 49
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 50
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 51
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 52
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 53
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 54
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 55
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 56
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 57
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 58
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 59
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 60
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 61
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 62
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 63
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 64
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 65
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 66
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 67
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 68
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 69
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 70
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 71
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 72
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 73
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 74
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 75
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 76
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 77
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 78
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 79
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 80
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 81
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 82
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 83
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 84
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 85
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 86
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 87
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 88
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 89
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 90
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 91
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 92
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 93
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 94
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 95
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 96
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 97
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 98
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 99
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)

                Case 100
                    ' Id 100 is the highest id with a case, so a marker such as "<LS:101#>"
                    ' reaches Case Else.
                    Dim textOptions() As String = {"" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , "" _
                        , ""}
                    Return textOptions(ActiveLanguage)


                Case Else
                    ' Covers id 0 as well, which is what LocalizedStringByKey gets when Val finds
                    ' no leading digits. LocalizedString then turns this "" into the placeholder.
                    Return ""
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Walks every control below container depth-first and replaces the Text of each one whose Tag
    ''' is a String holding "&lt;LS:". The container itself is never examined: its own Tag and
    ''' trimming stay untouched. The Tag is left in place, so calling this again after
    ''' ActiveLanguage changes re-translates the same controls. Controls created after the call keep
    ''' their text until the method runs again.
    ''' </summary>
    Public Shared Sub TranslateContainer(ByVal container As Control)
        ' Only Text and Appearance change during the loop. The Controls collection being
        ' enumerated is never modified.
        For Each c As Control In container.Controls


            If TypeOf c Is ILabel Then
                ' Set on every ILabel whether or not it has a marker Tag, so untranslated labels
                ' get the same trimming as translated ones.
                CType(c, ILabel).Appearance.TextTrimming = 9
            End If
            ' Checked separately from ILabel, so a control that implements both interfaces has the
            ' setting applied through each one.
            If TypeOf c Is IStandardButton Then
                CType(c, IStandardButton).Appearance.TextTrimming = 9
            End If

            ' Contains is a late-bound call on Tag, so it is made only when Tag is a String.
            ' A Tag of another type on a control under the container is skipped.
            If TypeOf c.Tag Is String Then
                ' Only the opening "<LS:" is checked. A Tag such as "<LS:abc" still passes and
                ' resolves to id 0, so the control shows the placeholder.
                If c.Tag.Contains("<LS:") Then
                    ' The whole Text is overwritten with the looked-up string, and the Object Tag
                    ' converts to the String parameter. For example, Tag "<LS:14#>" at position 0
                    ' gives Text "Zavřít". A Tag with text around the marker loses that text, or
                    ' yields id 0 as described in LocalizedStringByKey.
                    c.Text = LocalizedStringByKey(c.Tag)
                End If
            End If

            ' Leaf controls are not recursed into. A nested container's children are processed
            ' after the container's own Text is set, so the whole subtree is covered however deep
            ' it goes.
            If c.Controls.Count > 0 Then
                TranslateContainer(c)
            End If
        Next
    End Sub

    ''' <summary>Text for a named key (K); each key stands for one numeric id of LocalizedString.</summary>
    Public Shared Function Key(ByVal Klic As K) As String
        ' The enum value widens to its underlying number for LocalizedString's Integer parameter.
        ' K.NovySablonSelectFile therefore becomes id 23, and the result has the same placeholder
        ' fallback.
        Return LocalizedString(Klic)
    End Function
End Class

''' <summary>Named text ids of Translator.</summary>
Public Enum K
    ''' <summary>
    ''' The value 23 ties this member to Case 23 in LocalizedString2. Changing either number without
    ''' the other points Key at a different text.
    ''' </summary>
    NovySablonSelectFile = 23
End Enum
