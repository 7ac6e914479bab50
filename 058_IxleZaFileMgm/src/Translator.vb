''' <summary>
''' Maps numeric text IDs to display strings for the active language and writes them onto controls,
''' toolbar tools and tabs. A control, tool or tab opts in by carrying a tag of the form
''' "&lt;LS:n#&gt;". The TranslateContainer overloads find such tags, and LocalizedStringByKey
''' strips the markers to get n. The lookup then passes through LocalizedString to LocalizedString2,
''' which picks one slot of an eight-slot array by the integer value of TSaver.ActiveLanguage, and
''' blank results become a "&lt;nolabel:...&gt;" marker so missing translations show on screen
''' instead of empty captions. All members are Shared and the only state read is the active
''' language, so calling TranslateContainer again re-applies text for whatever language is then
''' active.
''' </summary>
Public Class Translator
    ''' <summary>
    ''' Takes a whole tag and returns its text; every TranslateContainer overload calls this with
    ''' the tag of the element it labels. Val returns a Double that is rounded on assignment to the
    ''' Integer, so "&lt;LS:4.6#&gt;" looks up ID 5 and "&lt;LS:4.5#&gt;" rounds to even and looks
    ''' up ID 4.
    ''' </summary>
    Public Shared ReadOnly Property LocalizedStringByKey(ByVal IDString As String) As String
        Get
            ' Both markers are removed wherever they appear, then Val reads the leading number,
            ' skipping blanks and stopping at the first character that cannot belong to a number:
            ' "<LS:42#>" becomes "42" and then 42. Text in front of the marker breaks this, since
            ' "Save <LS:42#>" becomes "Save 42" and Val gives 0; a key with no digits also gives
            ' 0. Digits right after the closing marker join the ID, so "<LS:5#>7" becomes "57" and
            ' looks up 57. ID 0 has no Case in LocalizedString2, so it ends as the placeholder
            ' rather than an exception.
            Dim intval As Integer = Val(Replace(Replace(IDString, "<LS:", ""), "#>", ""))
            ' IIf evaluates all three arguments before choosing, so LocalizedString runs twice and
            ' the placeholder string is built on every call, even when the label exists. Appending
            ' "" turns a Nothing result into an empty string, so Nothing and whitespace-only text
            ' are both treated as missing.
            Return IIf(Trim(LocalizedString(intval) & "").Length > 0, LocalizedString(intval), "<nolabel:" & Ixleza.Controls.TSaver.ActiveLanguage.ToString & ">")
        End Get
    End Property
    ''' <summary>
    ''' Numeric entry point: returns the stored text for an ID, or "&lt;nolabel:X&gt;" where X is
    ''' the ToString text of the active language whenever LocalizedString2 has no text for that ID
    ''' in that language.
    ''' </summary>
    Public Shared ReadOnly Property LocalizedString(ByVal IDString As Integer) As String
        Get
            ' Same blank test as LocalizedStringByKey, with LocalizedString2 also called twice; an
            ' IndexOutOfRangeException from the array lookup there is not caught by this property
            ' and reaches the caller.
            Return IIf(Trim(LocalizedString2(IDString) & "").Length > 0, LocalizedString2(IDString), "<nolabel:" & Ixleza.Controls.TSaver.ActiveLanguage.ToString & ">")
        End Get
    End Property
    ''' <summary>
    ''' Raw table that returns exactly what is stored, including an empty string, with no
    ''' placeholder. Each Case builds a new eight-element array on every call and indexes it with
    ''' CInt(ActiveLanguage), so the language's integer value must be between 0 and 7; any other
    ''' value throws IndexOutOfRangeException for every known ID.
    ''' </summary>
    Public Shared ReadOnly Property LocalizedString2(ByVal IDString As Integer) As String
        Get
            ' Only the first two slots of each array hold text and slots 2 to 7 are empty, so a
            ' language whose value is 2 to 7 gets the placeholder from LocalizedString for every
            ' ID. To add a language, fill its slot in every Case; to add a label, add a Case with
            ' all eight slots so the index stays in range.
            Select Case IDString
                ' Several IDs share the same first-slot text (1 and 10; 7, 12, 28, 38 and 54; and
                ' others), but each Case is separate, so editing one never changes another. Change
                ' the ID that a tag actually names, not a look-alike entry.
                Case 1
                    Dim s() As String = {"Šifrování souborů", "Szyfrowanie pliku", "", "", "", "", "", ""}
                    ' CInt converts the language value to its integer; the slot order of the array
                    ' literal above is the only link between a language and its text.
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 2
                    Dim s() As String = {"Šifrovací klíč", "Klucz szyfrujący", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 3
                    Dim s() As String = {"Zadejte klíč pro šifrování souboru", "Wpisz klucz szyfrujący do szyfrowania pliku", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 4
                    Dim s() As String = {"Algoritmus :", "Algorytm:", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 5
                    Dim s() As String = {"Klíč :", "Klucz:", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 6
                    Dim s() As String = {"Klíč (potvrzení) :", "Klucz (potwierdzenie):", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 7
                    Dim s() As String = {"Uložit", "zapisz", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 8
                    Dim s() As String = {"Zavřít", "Zamknij", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 9
                    Dim s() As String = {"Klíč pro dešifrování souboru", "Klucz do deszyfracji pliku", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 10
                    Dim s() As String = {"Šifrovací klíč", "Klucz szyfrujący", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 11
                    Dim s() As String = {"Zadejte klíč pro dešifrování souboru", "Wpisz klucz do deszyfracji pliku", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 12
                    Dim s() As String = {"Uložit", "Zapisz", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 13
                    Dim s() As String = {"Zavřít", "Zamknij", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 14
                    Dim s() As String = {"Hledání  v souborech a složkách", "Szukanie w plikach i folderach", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 15
                    Dim s() As String = {"Tento nástroj umožňuje hledání v souborech a složkách zadáním části textu, kterou má název složky nebo souboru obsahovat.", "To narzędzie umożliwia szukanie w plikach i folderach po wpisaniu tekstu jaki zawiera nazwa pliku lub folderu", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 16
                    Dim s() As String = {"Hledat", "Szukaj", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 17
                    Dim s() As String = {"FrmSoubor", "FrmPlik", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 18
                    Dim s() As String = {"Název souboru :", "Nazwa pliku:", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 19
                    Dim s() As String = {"Typ souboru :", "Typ pliku:", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 20
                    Dim s() As String = {"Šifrování :", "Szyfrowanie:", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 21
                    Dim s() As String = {"Velikost :", "Wielkość", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 22
                    Dim s() As String = {"Vloženo :", "Dodano:", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 23
                    Dim s() As String = {"Otevřeno :", "Otwarto:", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 24
                    Dim s() As String = {"Změněno :", "Zmieniono:", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 25
                    Dim s() As String = {"Původní adresář :", "Adres źródłowy:", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 26
                    Dim s() As String = {"Zálohování verzí", "Wersja kopiii zapasowej", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 27
                    Dim s() As String = {"0 = bez omezení", "0 = bez ograniczeń", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 28
                    Dim s() As String = {"Uložit", "Zapisz", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 29
                    Dim s() As String = {"Zavřít", "Zamknij", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 30
                    Dim s() As String = {"Properties_Folder", "Properties_folder", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 31
                    Dim s() As String = {"Vlastnosti složky", "Właściwości folderu", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 32
                    Dim s() As String = {"Vlastnosti složky", "Właściwości folderu", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 33
                    Dim s() As String = {"Název složky :", "Nazwa folderu:", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 34
                    Dim s() As String = {"Vytvořil/vlastník :", "Utworzył/właściciel:", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 35
                    Dim s() As String = {"Datum vytvoření :", "Data utworzenia:", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 36
                    Dim s() As String = {"Název složky :", "Nazwa folderu:", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 37
                    Dim s() As String = {"Šifrovat soubory v této složce", "Szyfruj pliki w tym folderze", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 38
                    Dim s() As String = {"Uložit", "Zapisz", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 39
                    Dim s() As String = {"Zavřít", "ZAmknij", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 40
                    Dim s() As String = {"FrmDiskWipe", "FrmDiskWipe", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 41
                    Dim s() As String = {"GetScan", "GetScan", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 42
                    Dim s() As String = {"Skenovat do souboru", "Skanuj do pliku", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 43
                    Dim s() As String = {"Label2", "Label2", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 44
                    Dim s() As String = {"Nastavení skenování", "Ustawienia skanowania", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 45
                    Dim s() As String = {"Aktuální složka :", "Aktualny folder:", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 46
                    Dim s() As String = {"Název souboru :", "Nazwa pliku:", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 47
                    Dim s() As String = {"Barevná hloubka :", "Głębia koloru:", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 48
                    Dim s() As String = {"Rozlišení (DPI)  :", "Rozdzielczość (DPI)", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 49
                    Dim s() As String = {"Zařízení (skener)  :", "Urzadzenie (skaner)", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 50
                    Dim s() As String = {"Informace o stavu", "Informacje o stanie", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 51
                    Dim s() As String = {"Aktuální stav :", "Aktualny stan:", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 52
                    Dim s() As String = {"Počet naskenovaných stránek :", "Ilość zeskanowanych stron:", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 53
                    Dim s() As String = {"Skenovat", "Skanuj", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 54
                    Dim s() As String = {"Uložit", "Zapisz", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 55
                    Dim s() As String = {"Zavřít", "Zamknij", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 56
                    Dim s() As String = {"Správce souborů", "Autor pliku", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                ' Every slot is empty, so ID 57 always resolves to the placeholder once it passes
                ' through LocalizedString.
                Case 57
                    Dim s() As String = {"", "", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 58
                    Dim s() As String = {"Zobrazit", "Pokaż", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 59
                    Dim s() As String = {"Seznam", "Lista", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 60
                    Dim s() As String = {"Ikony", "Ikony", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 61
                    Dim s() As String = {"Podrobnosti", "Szczegóły", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 62
                    Dim s() As String = {"Vedle sebe", "Obok siebie", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 63
                    Dim s() As String = {"Soubor", "Plik", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 64
                    Dim s() As String = {"Odstranit", "Usunąć", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 65
                    Dim s() As String = {"Otevřít", "Otwórz", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 66
                    Dim s() As String = {"Kopírovat", "Kopiuj", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 67
                    Dim s() As String = {"Vložit", "Wstaw", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 68
                    Dim s() As String = {"Vyjmout", "Wytnij", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 69
                    Dim s() As String = {"Složka", "Katalog", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 70
                    Dim s() As String = {"Zástupce", "Przedstawiciel", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 71
                    Dim s() As String = {"Nový objekt", "Nowy obiekt", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 72
                    Dim s() As String = {"Přejmenovat", "Zmień nazwę", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 73
                    Dim s() As String = {"Nahoru", "Do góry", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 74
                    Dim s() As String = {"Hledat : ", "Szukaj", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 75
                    Dim s() As String = {"Vlastnosti", "Własności", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 76
                    Dim s() As String = {"Předchozí", "Poprzedni", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 77
                    Dim s() As String = {"Další", "Następny", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 78
                    Dim s() As String = {"Importovat soubory", "Importuj pliki", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 79
                    Dim s() As String = {"Šifrovat soubor", "Zaszyfruj pliki", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 80
                    Dim s() As String = {"Dešifrovat soubor", "Deszyfruj pliki", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 81
                    Dim s() As String = {"Šifrování", "Szyfrowanie", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 82
                    Dim s() As String = {"Získat ze skeneru", "Ze skaneru", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 83
                    Dim s() As String = {"Zapnout/vypnout hledání", "Włączyć/Wyłączyć wyszukiwanie", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 84
                    Dim s() As String = {"Exportovat na disk", "Eksportuj na dysk", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 85
                    Dim s() As String = {"Aktualizovat", "Aktualizuj", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 86
                    Dim s() As String = {"Možnosti", "Możliwości", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 87
                    Dim s() As String = {"Otevřít", "Otwórz", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 88
                    Dim s() As String = {"Vlastnosti", "Własności", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 89
                    Dim s() As String = {"Informace o souboru", "Informacje o pliku", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 90
                    Dim s() As String = {"Hledání  v souborech a složkách", "Wyszukiwanie w plikach i katalogach", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 91
                    Dim s() As String = {"Tento nástroj umožňuje hledání v souborech a složkách zadáním části textu, kterou má název složky nebo souboru obsahovat.", "To narzędzie umożliwia wyszukiwanie w plikach i katalogach w zależności od wpisanego słowa.", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 92
                    Dim s() As String = {"Hledat", "Szukaj", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 93
                    Dim s() As String = {"Složka", "Katalog", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 94 'Nástroje 
                    Dim s() As String = {"Nástroje", "Narzędzia", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 95
                    Dim s() As String = {"Nová složka", "Nowy katalog", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 96
                    Dim s() As String = {"Vložit", "Wstaw", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 97
                    Dim s() As String = {"Kopírovat", "Kopiuj", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 98
                    Dim s() As String = {"Vyjmout", "Wytnij", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 99
                    Dim s() As String = {"Přejmenovat", "Zmień nazwę", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 100
                    Dim s() As String = {"Odstranit", "Usuń", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 101
                    Dim s() As String = {"Aktualizovat", "Aktualizuj", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 102
                    Dim s() As String = {"Vlastnosti složky", "Właściwości katalogu", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 103
                    Dim s() As String = {"Importovat složku", "Importuj katalog", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 104 'obnovit
                    Dim s() As String = {"Obnovit", "Przywróc", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 105 'vysypat
                    Dim s() As String = {"Vysypat koš", "Opróżnij kosz", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 106
                    Dim s() As String = {"Obnovit zálohu", "Przywróć kopię zapasową", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 107
                    Dim s() As String = {"Nastavení složky", "Ustawienia katalogu", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 108
                    Dim s() As String = {"Oprávnění přístupu", "Ustawienia dostępu", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 109
                    Dim s() As String = {"Ostatní nastavení", "Inne ustawienia", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 110
                    Dim s() As String = {"Soubor", "Plik", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 111
                    Dim s() As String = {"Oprávnění", "Uprawnieni", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 112
                    Dim s() As String = {"Zálohy", "Kopie zapasowe", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 113
                    Dim s() As String = {"Protokol přístupů", "Protokół dostępu", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 114
                    Dim s() As String = {"Nenalezeno žádné WIA kompatiblní zařízení !!!", "Nie odnaleziono żadnego kompatybilnego urządzenia !!!", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 115
                    Dim s() As String = {"Zkontrolujte nastavení DPI apod., vaše hodnota je mimo očekávaný rozsah.", "Skontroluj ustawienia DPI. Wpisana wartość jest niepoprawna.", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 116
                    Dim s() As String = {"Zadané klíče nejsou shodné.", "Wpisane klucze są niepoprawne.", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 117
                    Dim s() As String = {"Nezadali jste klíč.", "Brak klucza.", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 118
                    Dim s() As String = {"Nezadali jste klíč.", "Brak klucza.", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 119
                    Dim s() As String = {"Není zadán hledaný text.", "Brak wyszukiwanego tekstu.", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 120
                    Dim s() As String = {"Není vybrána složka pro uložení dokumentů.", "Katalog nie został wybrany.", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 121
                    Dim s() As String = {"Soubor je již šifrován.", "Plik jest już zaszyfrowany.", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 122
                    Dim s() As String = {"Soubor není šifrován.", "Plik nie jest zaszyfrowany.", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 123
                    Dim s() As String = {"Není zadán hledaný text.", "Brak tekstu do wyszukiwania.", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 124
                    Dim s() As String = {"Označené složky se náchazejí v koši. Přejete si složky a soubory v nich uložené trvale odstranit?", "Zaznaczone katalogi znajdują się w koszu. Czy na pewno chcesz usunąć całkowicie katalogi i pliki w nich zawarte?", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 125
                    Dim s() As String = {"Složky a soubory v koši budou trvale odstraněny. Opravdu si přeje vysypat koš?", "Katalogi i pliki w koszu zostaną usunięte. Czy na pewno chcesz opróżnić kosz?", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 126
                    Dim s() As String = {"Přejete si obnovit soubor z vybrané zálohy?", "Chcesz przywrócić plik z wybranego katalogu?", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 127
                    Dim s() As String = {"Není vybráno skenovací zařízení. Nelze skenovat.", "Nie wybrano urządzenia skanującego. Skanowanie nie powiodło się.", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 128
                    Dim s() As String = {"Nepodařilo se sejmout obraz ze skeneru!", "Skanowanie nie powiodło się.", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                Case 129
                    Dim s() As String = {"Přejete si obnovit soubor z vybrané zálohy?", "Chcesz przywrócić plik z wybranej kopii zapasowej?", "", "", "", "", "", ""}
                    Return s(CInt(Ixleza.Controls.TSaver.ActiveLanguage))
                ' IDs with no Case, including 0 from an unparsable key and any negative or
                ' too-large number, return an empty string without reading ActiveLanguage, so they
                ' never throw here.
                Case Else
                    Return ""
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Walks a control tree. For each direct child it sets trimming on Ixleza labels and buttons,
    ''' replaces the Text of any child whose string Tag contains "&lt;LS:", and then descends into
    ''' that child's own children. Only controls that exist at the moment of the call are labelled,
    ''' so call it after the container's controls have been created.
    ''' </summary>
    Public Shared Sub TranslateContainer(ByVal container As System.Windows.Forms.Control)
        ' The Try covers the loop at this level only. An exception at one child, such as an
        ' out-of-range language index, ends the loop for the remaining siblings here and is
        ' silently dropped. A failure inside a recursive call is caught by that call's own Try, so
        ' the parent's loop goes on with the next child.
        Try
            ' The loop only changes Text and Appearance, never adds or removes controls, so
            ' enumerating the Controls collection stays valid while text is written.
            For Each ctc As System.Windows.Forms.Control In container.Controls
                ' Trimming is set from the literal enum value 9 on every ILabel and
                ' IStandardButton met in the walk, whether or not the control has a translatable
                ' tag.
                If TypeOf ctc Is Ixleza.Controls.ILabel Then CType(ctc, Ixleza.Controls.ILabel).Appearance.TextTrimming = CType(9, Infragistics.Win.TextTrimming)
                If TypeOf ctc Is Ixleza.Controls.IStandardButton Then CType(ctc, Ixleza.Controls.IStandardButton).Appearance.TextTrimming = CType(9, Infragistics.Win.TextTrimming)
                If TypeOf ctc.Tag Is String Then
                    ' Tag is an Object, so Contains is resolved late-bound at run time. A tag that
                    ' is not a string is skipped.
                    If ctc.Tag.Contains("<LS:") Then
                        ' The whole tag is passed, so a tag with words before "<LS:" yields ID 0
                        ' and the placeholder, while non-numeric text after "#>" is ignored by
                        ' Val.
                        ctc.Text = LocalizedStringByKey(ctc.Tag)
                    End If
                End If
                ' Children of a UserControl are not visited, so a user control's inner controls
                ' keep their text after this walk. The UserControl itself is still labelled,
                ' because its Tag is checked above before this test. The Count test skips the call
                ' for controls without children.
                If ctc.Controls.Count > 0 AndAlso Not TypeOf (ctc) Is System.Windows.Forms.UserControl Then TranslateContainer(ctc)
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Labels the tools of an Ixleza toolbar by writing each tagged tool's caption. The argument is
    ''' cast to UltraToolbarsManager, so it must be one at run time or the cast throws
    ''' InvalidCastException. Unlike the control overload there is no Try, so that exception and any
    ''' lookup exception reach the caller.
    ''' </summary>
    Public Shared Sub TranslateContainer(ByVal toolbar As Ixleza.Controls.IToolbar)
        ' Tools is the manager's collection of tool definitions, visited once per tool. Captions
        ' go through SharedProps, the properties a tool shares across its instances, so one
        ' assignment relabels the tool wherever it is shown.
        For Each ic As Infragistics.Win.UltraWinToolbars.ToolBase In CType(toolbar, Infragistics.Win.UltraWinToolbars.UltraToolbarsManager).Tools
            ' Only Nothing is filtered here, and Contains is resolved late-bound on the Tag
            ' object. A tool tag must therefore be a string or Nothing, since an object with no
            ' Contains member raises MissingMemberException at this point.
            If Not ic.SharedProps.Tag Is Nothing Then
                If ic.SharedProps.Tag.Contains("<LS:") Then
                    ' Same key format and parsing as the control overload; a tool whose tag lacks
                    ' "<LS:" keeps its existing caption.
                    ic.SharedProps.Caption = LocalizedStringByKey(ic.SharedProps.Tag)
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Labels the tabs of an Ixleza tab control, reading Tabs directly from the interface and
    ''' writing the header text of each tab whose Tag holds a key.
    ''' </summary>
    Public Shared Sub TranslateContainer(ByVal ultratab As Ixleza.Controls.ITabControl)
        For Each utb As Infragistics.Win.UltraWinTabControl.UltraTab In ultratab.Tabs
            ' As with toolbar tools, the null check is the only guard before the late-bound
            ' Contains, so tab tags must be strings or Nothing. Nothing here catches a lookup
            ' exception.
            If Not utb.Tag Is Nothing Then
                If utb.Tag.Contains("<LS:") Then
                    ' Only the tab headers change; controls placed on the tab pages are not
                    ' visited by this overload and need the Control overload called on them.
                    utb.Text = LocalizedStringByKey(utb.Tag)
                End If
            End If
        Next
    End Sub
End Class
