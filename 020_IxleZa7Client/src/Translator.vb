' Maps numeric text identifiers to user-facing labels in the active language, and shows a visible
' placeholder when no text exists. LocalizedString2 holds the whole table as one Select Case over
' the identifier. Each branch builds an eight-slot string array and indexes it with
' TSaver.ActiveLanguage, so the language is read from shared state on every call and nothing is
' cached here. LocalizedString wraps that lookup and turns an empty or blank result into a
' "<nolabel:…>" marker built from the language value. Code that has to detect a missing entry
' itself can call LocalizedString2 and compare against "", because the wrapper never returns an
' empty string.
Imports Ixleza.Controls

''' <summary>
''' The class has only shared members and no fields, so there is nothing to construct or initialise.
''' All of its text lives in the code of LocalizedString2, and adding an entry or a language means
''' editing that property. The only input that changes the output, apart from the identifier, is
''' TSaver.ActiveLanguage, which is read at each call. A change of language therefore takes effect
''' on the next lookup, with no refresh step in this class.
''' </summary>
Public Class Translator


    ''' <summary>
    ''' Returns the text for IDString in the active language. When the table has no usable text, it
    ''' returns "&lt;nolabel:" followed by the string form of TSaver.ActiveLanguage and "&gt;". The
    ''' result is never empty. Example: with ActiveLanguage 1 and IDString 32, the table gives
    ''' "Zamknij", which is 7 characters after trimming, so that text is returned. With an integer
    ''' ActiveLanguage of 2, the same identifier finds an empty slot and the caller gets
    ''' "&lt;nolabel:2&gt;".
    ''' </summary>
    Public Shared ReadOnly Property LocalizedString(ByVal IDString As Integer) As String
        Get
            ' IIf is an ordinary function, so both result arguments are evaluated before it
            ' chooses. LocalizedString2 therefore runs twice per call, once for the test and once
            ' for the value, and the placeholder is built even when it is not used. IIf returns
            ' Object, hence the CStr. Trim is applied only inside the test, so a slot holding
            ' nothing but spaces counts as missing. Real text is returned with its own leading and
            ' trailing spaces intact.
            Return CStr(IIf(Len(Trim(LocalizedString2(IDString) + "")) > 0, LocalizedString2(IDString), "<nolabel:" + TSaver.ActiveLanguage.ToString + ">"))
        End Get
    End Property
    ''' <summary>
    ''' The raw table lookup returns exactly what the table holds for IDString and the active
    ''' language. That is "" when the identifier has no branch or when that language's slot is
    ''' empty. No placeholder is substituted here, so "" is the only signal that text is missing.
    ''' Each call allocates a new array for the matched branch only. Nothing is shared between
    ''' calls, so callers cannot change the table through a returned value.
    ''' </summary>
    Public Shared ReadOnly Property LocalizedString2(ByVal IDString As Integer) As String
        Get
            ' Identifiers run from 1 to 284, with 2 absent. Every branch has the same two-step
            ' form: an array literal, then an index into it with the language value. A new entry
            ' should copy that form with exactly eight elements. Nothing maps text back to an
            ' identifier, so renumbering a branch changes the text that every use of that number
            ' receives.
            Select Case IDString
                Case 1
                    ' Each array has eight slots, indexed 0 to 7. Here, as in nearly every entry,
                    ' only index 0 (the Czech text) and index 1 (the Polish text) are filled, and
                    ' indexes 2 to 7 are "". For ActiveLanguage values 2 to 7, this property
                    ' therefore returns "" and the wrapper shows the placeholder.
                    Dim texts() As String = {"Verze", "Wersja", "", "", "", "", "", ""}
                    ' The language value is used directly as the array index, with no range check.
                    ' Any value from 0 to 7 selects a slot, while a negative value or one above 7
                    ' throws IndexOutOfRangeException from inside the branch. The wrapper calls
                    ' this property first for its test, so the exception surfaces there before any
                    ' placeholder is built.
                    Return texts(TSaver.ActiveLanguage)
                ' There is no branch for identifier 2. A request for it falls through to Case
                ' Else, which yields "" here and the placeholder from LocalizedString, whatever
                ' the language.
                Case 3
                    Dim texts() As String = {"Středisko", "Lokalizacja", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                ' The keyboard shortcut appears only as part of the label wording, in both
                ' columns. This table binds no keys, so editing the text here does not change
                ' which keys act.
                Case 4
                    Dim texts() As String = {"Zámek (Ctrl+L)", "Blokada (Ctrl+L)", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 5
                    Dim texts() As String = {"Konec (Alt+F4)", "Koniec (Alt+F4)", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 6
                    Dim texts() As String = {"Aktualizační nástroj není dostupný.", "Funkcja aktualizacji niedostępna.", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                ' Identifiers 7 to 20 form a run of start-up progress messages, several of them
                ' ending in "...". They are ordered only by number. Nothing in this class enforces
                ' the order in which they are shown or ties one message to the next.
                Case 7
                    Dim texts() As String = {"Načtení výchozích nastavení", "Wczytywanie ustawień początkowych", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 8
                    Dim texts() As String = {"Nastavení lokalizace", "Ustawienia lokalizacji", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 9
                    Dim texts() As String = {"Spuštění systému sledování událostí", "Uruchomienie systemu śledzenia zdarzeń", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 10
                    Dim texts() As String = {"Nastavení systému na ON-LINE režim", "Ustawienie systemu w tryb on-line", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 11
                    Dim texts() As String = {"Načtení uživatelského rozhraní...", "Wczytywanie interfejsu użytkownika...", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                ' Identifiers 12 to 18 share nearly the same leading phrase in each column and
                ' differ in the bracketed part. Each is a separate literal, with no common piece
                ' built from one place. A wording change to the shared phrase therefore has to be
                ' repeated in all seven branches. The Polish spacing before the bracket already
                ' varies among them.
                Case 12
                    Dim texts() As String = {"Načtení osobního nastavení...(hlavní nabídka)", "Wczytanie ustawień osobistych... (główna oferta)", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 13
                    Dim texts() As String = {"Načtení osobního nastavení...(střediska a sklady)", "Wczytanie ustawień osobistych...(Lokalizacje i magazyny)", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 14
                    Dim texts() As String = {"Načtení osobního nastavení...(vizuální styly)", "Wczytanie ustawień osobistych...(Styl wizualizacji)", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 15
                    Dim texts() As String = {"Načtení osobního nastavení...(oblíbené položky)", "Wczytanie ustawień osobistych...(ulubione)", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 16
                    Dim texts() As String = {"Načtení osobního nastavení...(uživatelské rozhraní)", "Wczytanie ustawień osobistych...(Interfejs użytkownika)", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 17
                    Dim texts() As String = {"Načtení osobního nastavení...(komunikátor)", "Wczytanie ustawień osobistych...(Komunikator)", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 18
                    Dim texts() As String = {"Načtení osobního nastavení...(uvítací obrazovka)", "Wczytanie ustawień osobistych...(Ekran powitania)", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 19
                    Dim texts() As String = {"Načtení manageru", "Wczytanie managera", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 20
                    Dim texts() As String = {"Připojení modulů", "Podłączenie modułu", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                ' The Czech text ends with " : ", while the Polish text has no colon and no
                ' trailing space. A value appended by a caller is therefore separated differently
                ' in the two languages. Because LocalizedString does not trim what it returns,
                ' this difference reaches the screen exactly as written.
                Case 21
                    Dim texts() As String = {"Chyby při mapování knihoven : ", "Błedy przy podłączaniu bibliotek", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                ' Identifiers 22 to 26 each carry a fixed count of 0, 1, 2, 3 or 4 days inside the
                ' text, one branch per count. The noun form differs between counts in both
                ' languages, for example "1 den" against "2 dny" and "1 dzień" against "2 dni".
                ' Identifier 27 holds the phrase without any number.
                Case 22
                    Dim texts() As String = {"0 dní do ukončení", "0 dni do ukończenia", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 23
                    Dim texts() As String = {"1 den do ukončení", "1 dzień do ukończenia", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 24
                    Dim texts() As String = {"2 dny do ukončení", "2 dni do ukończenia", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 25
                    Dim texts() As String = {"3 dny do ukončení", "3 dni do ukończenia", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 26
                    Dim texts() As String = {"4 dny do ukončení", "4 dni do ukończenia", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                ' Unlike identifiers 22 to 26, this entry starts with the noun and has no count
                ' and no leading space. A caller that places a number in front of it must supply
                ' the separating space itself; "7" joined directly gives "7dní do ukončení".
                Case 27
                    Dim texts() As String = {"dní do ukončení", "dni do ukończenia", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 28
                    Dim texts() As String = {"Více", "Więcej", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 29
                    Dim texts() As String = {"Správce oblíbených položek", "Administrator ulubionych", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 30
                    Dim texts() As String = {"Oblíbené položky", "Ulubione", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 31
                    Dim texts() As String = {"Můžete odebrat oblíbené položky, které již nevyužíváte.", "Możesz usunąć ulubione, których nie używasz", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 32
                    Dim texts() As String = {"Zavřít", "Zamknij", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 33
                    Dim texts() As String = {"Odstranit", "Usuń", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 34
                    Dim texts() As String = {"IxleZa.NET - Uzamčení", "Ixleza.NET - zamknięcie", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 35
                    Dim texts() As String = {"Odemknout", "Otwórz", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 36
                    Dim texts() As String = {"Konec", "Koniec", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                ' The Czech text ends with a space after its last word, so appended text is
                ' separated. The Polish text ends directly on the letter with no trailing space.
                ' Both are returned exactly as written, because the wrapper's Trim affects only
                ' its emptiness test.
                Case 37
                    Dim texts() As String = {"Program IXLEZA.NET byl uzamčen v ", "Program Ixleza.NET został zamkniety w", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 38
                    Dim texts() As String = {"Program může odemknout pouze uživatel : ", "Program może otworzyć wyłącznie użytkownik:", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 39
                    Dim texts() As String = {"Chybný PIN.", "Niepoprawny PIN.", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                ' The attempt count appears only inside the message wording. This class keeps no
                ' attempt counter and takes no action, so the text and any counting logic
                ' elsewhere are not linked by this code.
                Case 40
                    Dim texts() As String = {"Chybný PIN (3. pokus). Program bude ukončen.", "Niepoprawny PIN (3 próba). Program zostanie zamknięty.", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                ' This entry differs from identifier 1 only in punctuation: "Verze : " against
                ' "Verze", and "Wersja:" against "Wersja". The same pairing exists between
                ' identifiers 3 and 104. The two members of each pair are not interchangeable when
                ' a caller appends a value after the label.
                Case 41
                    Dim texts() As String = {"Verze : ", "Wersja:", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 42
                    Dim texts() As String = {"Dnes :", "Dzisiaj:", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 43
                    Dim texts() As String = {"Dnes nemá nikdo ve firmě narozeniny.", "Nikt w firmie nie ma dzisiaj urodzin", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 44
                    Dim texts() As String = {"Zítra : ", "Jutro:", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 45
                    Dim texts() As String = {"Zítra nemá nikdo ve firmě narozeniny.", "Jutro w firmie nikt nie ma urodzin.", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 46
                    Dim texts() As String = {"Nejbližší : ", "Najbliższe:", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                ' This is the only entry with text beyond the first two slots. Index 2 repeats the
                ' Czech text from index 0, and index 3 holds a German sentence. For ActiveLanguage
                ' 2 or 3 this identifier returns real text, while its neighbours return "" and
                ' show the placeholder. Example: with ActiveLanguage 3, identifier 47 gives the
                ' German line and identifier 46 gives the placeholder. Indexes 4 to 7 are still
                ' empty.
                Case 47
                    Dim texts() As String = {"Do konce tohoto roku již nikdo ve firmě nemá narozeniny...", "Do końca roku w firmie nikt nie ma urodzin...", "Do konce tohoto roku již nikdo ve firmě nemá narozeniny...", "Die Geburtstage des Unternehmens ware in dieses Jahr nzu Ende...", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                ' Identifiers 48 to 52 are field captions. In Czech they keep a space on each side
                ' of the colon, while in Polish they end at the colon. Joining a caption and the
                ' value 123 gives "Telefon : 123" in Czech and "Telefon:123" in Polish, unless the
                ' caller adds its own spacing.
                Case 48
                    Dim texts() As String = {"Telefon : ", "Telefon:", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 49
                    Dim texts() As String = {"Fax : ", "Fax:", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 50
                    Dim texts() As String = {"Mobil : ", "Tel. komórkowy:", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 51
                    Dim texts() As String = {"Email : ", "Email:", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 52
                    Dim texts() As String = {"Www : ", "www:", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 53
                    Dim texts() As String = {"Provozovna : ", "Filia:", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 54
                    Dim texts() As String = {"Tuto záložku nelze zavřít.", "Tej zakładki nie można zamknąć.", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 55
                    Dim texts() As String = {"Nevyřešené objednávky zákazníků (k objednání u dodavatele)", "NIezałatwione zamówienia klientów (do zamówienia u dostawców)", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 56
                    Dim texts() As String = {"Dodavatelé: ", "Dostawca:", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                ' The entry starts with a separator so that it can follow other text directly.
                ' Czech uses " | " and Polish uses " / ", and only the Czech text has a space
                ' after the colon. Appending 5 gives " | Položky: 5" in Czech against " /
                ' Pozycje:5" in Polish.
                Case 57
                    Dim texts() As String = {" | Položky: ", " / Pozycje:", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 58
                    Dim texts() As String = {"Novinky & akce", "Promocje & aktualności", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 59
                    Dim texts() As String = {"Aktuální adresa", "Aktualny adres", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 60
                    Dim texts() As String = {"Svátky & výročí", "Święta & rocznice", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 61
                    Dim texts() As String = {"Sklad", "Magazyn", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                ' The Czech text begins with its own ": " separator, while the Polish text starts
                ' directly with "<". A caller placing this after a label gets the colon only in
                ' Czech.
                Case 62
                    Dim texts() As String = {": <žádné středisko>", "<brak lokalizacji>", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 63
                    Dim texts() As String = {"Nastavení středisek", "Ustawienia lokalizacji", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                ' Identifiers 64 and 105 differ only in whitespace in Czech: "Sklad : " has a
                ' trailing space and "Sklad :" does not. Their Polish texts are identical.
                ' Swapping one identifier for the other therefore changes spacing only when Czech
                ' is active.
                Case 64
                    Dim texts() As String = {"Sklad : ", "Magazyn:", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 65
                    Dim texts() As String = {"<žádný sklad>", "<brak magazynu>", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 66
                    Dim texts() As String = {"Nastavení skladů", "Ustawienia magazynu", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                ' Both columns start with a run of spaces, five in Czech and seven in Polish.
                ' LocalizedString trims only for its emptiness test, so these spaces reach the
                ' caller unchanged and keep the text indented.
                Case 67
                    Dim texts() As String = {"     Podsklad :", "       Podmagazyn:", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                ' This entry holds the same text as identifier 29 in both columns, but the two
                ' branches are separate arrays. Editing one leaves the other unchanged, so the two
                ' can drift apart. The same applies to other repeated pairs, such as 32 and 118,
                ' 61 and 179, 84 and 103, 99 and 205, 134 and 142, 149 and 150, 200 and 227, 235
                ' and 236, 247 and 248, and 275 and 276.
                Case 68
                    Dim texts() As String = {"Správce oblíbených položek", "Administrator ulubionych", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 69
                    Dim texts() As String = {"Styl : ", "Styl:", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 70
                    Dim texts() As String = {"Tuto záložku nelze otevřít v externím okně.", "Tej zakładki nie można otworzyć w nowym oknie", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 71
                    Dim texts() As String = {"Ukončení aplikace...", "Zakończenie aplikacji...", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                ' The Czech text is lower-case while the Polish text is capitalised. The Polish
                ' word is also the same as identifier 33's Polish text, although the two Czech
                ' words differ. In Polish, two distinct Czech labels therefore appear as one.
                Case 72
                    Dim texts() As String = {"zrušit", "Usuń", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 73
                    Dim texts() As String = {"POZOR: Probíhá výkonově náročná operace (systém může mít snížený výkon)", "UWAGA: Trwa funkcja wymagająca dużej wydajności systemu. System może mieć niższą wydajność", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 74
                    Dim texts() As String = {"Zprávy", "Wiadomości", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 75
                    Dim texts() As String = {"Zprávy (soukromé)", "Wiadomości (prywatne)", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 76
                    Dim texts() As String = {"Uživatelé on-line", "Użytkownicy on-line", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 77
                    Dim texts() As String = {"Klienti on-line", "Klienci on-line", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 78
                    Dim texts() As String = {"Hledaný text...", "Wyszukiwany tekst...", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 79
                    Dim texts() As String = {"Vše", "Wszystkie", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                ' The leading ampersand is part of the returned text in both columns. Nothing here
                ' strips or interprets it, so the control that displays the label decides its
                ' meaning. Identifiers 85, 90 and 91 have the same form, and the character it
                ' precedes differs between the two columns.
                Case 80
                    Dim texts() As String = {"&Program", "&Program", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 81
                    Dim texts() As String = {"Ukončit program", "Zakończ program", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 82
                    Dim texts() As String = {"Uzamknout", "Zamknij", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 83
                    Dim texts() As String = {"Zálohování", "Zapisz kopię", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 84
                    Dim texts() As String = {"Nastavení", "Ustawienia", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 85
                    Dim texts() As String = {"&Nápověda", "&Pomoc", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 86
                    Dim texts() As String = {"Nápověda k programu", "Przewodnik programu", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 87
                    Dim texts() As String = {"www stránky : ixleza.example", "strony www: ixleza.example", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 88
                    Dim texts() As String = {"O programu...", "O programie...", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 89
                    Dim texts() As String = {"Aktualizace programu", "Aktualizacje programu", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 90
                    Dim texts() As String = {"&Nástroje", "&Ustawienia", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 91
                    Dim texts() As String = {"&Uložiště", "&Folder zapisu", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 92
                    Dim texts() As String = {"Zobrazit", "Pokaż", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 93
                    Dim texts() As String = {"Oblíbené", "Ulubione", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 94
                    Dim texts() As String = {"Rozbalit", "Rozpakuj", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 95
                    Dim texts() As String = {"Sbalit", "Spakuj", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 96
                    Dim texts() As String = {"Přidat k oblíbeným", "Dodaj do ulubionych", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 97
                    Dim texts() As String = {"Otevřít", "Otwórz", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 98
                    Dim texts() As String = {"Odhlásit uživatele", "Wyloguj użytkownika", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 99
                    Dim texts() As String = {"Pokladna", "Kasa", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 100
                    Dim texts() As String = {"Docházka", "Obecność", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 101
                    Dim texts() As String = {"Osobní nastavení", "Ustawienia osobiste", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 102
                    Dim texts() As String = {"Změna hesel", "Zmiana haseł", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 103
                    Dim texts() As String = {"Nastavení", "Ustawienia", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 104
                    Dim texts() As String = {"Středisko :", "Lokalizacja:", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 105
                    Dim texts() As String = {"Sklad :", "Magazyn:", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 106
                    Dim texts() As String = {"Vizuální styl", "Styl wizualizacji", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 107
                    Dim texts() As String = {"Otevřít (v novém okně)", "Otwórz w nowym oknie", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 108
                    Dim texts() As String = {"Docházka (původní)", "Obecność (początkowa)", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                ' Identifiers 109 and 193 have the same Czech text but different Polish texts,
                ' while 109's Polish text equals that of identifiers 84 and 103. A caller
                ' switching between these identifiers therefore sees a change in only one of the
                ' two languages.
                Case 109
                    Dim texts() As String = {"Nástroje", "Ustawienia", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 110
                    Dim texts() As String = {"Importy dat", "Import danych", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 111
                    Dim texts() As String = {"Aktualizace skupin produktů", "Aktualizacja grup produktów", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 112
                    Dim texts() As String = {"Import struktury skladu", "Import struktury magazynu", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 113
                    Dim texts() As String = {"Import OE čísel (cross)", "Import numerów OE (cross)", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 114
                    Dim texts() As String = {"Import minim a maxim", "Import min i maks", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 115
                    Dim texts() As String = {"Produkty & sklad:", "Produkty & magazyn:", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 116
                    Dim texts() As String = {"Převodníky (Cross):", "Przewodniki (cross):", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 117
                    Dim texts() As String = {"Přehled importů", "Podgląd importu", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 118
                    Dim texts() As String = {"Zavřít", "Zamknij", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 119
                    Dim texts() As String = {"Zavřít ostaní záložky", "Zamknij inne zakładki", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 120
                    Dim texts() As String = {"Zavřít všechny záložky", "Zamknij wszystkie zakładki", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 121
                    Dim texts() As String = {"Úvodní stánka", "Główna zakładka", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 122
                    Dim texts() As String = {"Záložky", "Zakładki", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 123
                    Dim texts() As String = {"Otevřít záložku v samostatném okně", "Otwórz zakładkę w nowym oknie", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 124
                    Dim texts() As String = {"Import náhrad (záměn)", "Import zamienników", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 125
                    Dim texts() As String = {"Import rozkladů celků", "Import sumy", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 126
                    Dim texts() As String = {"Fiskální modul", "Moduł fiskalny", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 127
                    Dim texts() As String = {"Historie verzí", "Historia wersji", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 128
                    Dim texts() As String = {"Uzamykání období", "Zamykany okres", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 129
                    Dim texts() As String = {"Oprava čísel skupin a značek", "Zmiana numerów grup i marek", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 130
                    Dim texts() As String = {"Import vázaných produktů", "Import powiązanych produktów", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 131
                    Dim texts() As String = {"Archivace/aktivace karet skupin pomocí importu", "Archiwizacja/aktywacja kart grup przy pomocy importu", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 132
                    Dim texts() As String = {"Import skupin produktů", "Import grup produktów", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                ' Only the Czech slot holds text here; the Polish slot is empty, as are slots 2 to
                ' 7. With ActiveLanguage 1 this identifier returns "" from this property and the
                ' placeholder from LocalizedString, whereas the surrounding entries return Polish
                ' text for that language.
                Case 133
                    Dim texts() As String = {"Přejete si ukončit aplikaci Ixleza .NET ?", "", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 134
                    Dim texts() As String = {"Cross", "Cross", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 135
                    Dim texts() As String = {"Hlavní nabídka", "Menu główne", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                ' This entry and identifier 77 have different Czech texts but the same Polish
                ' text. The same is true of identifier 137 against 76, whose Czech texts differ by
                ' one letter. In Polish each pair is indistinguishable.
                Case 136
                    Dim texts() As String = {"Zákazníci on-line", "Klienci on-line", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 137
                    Dim texts() As String = {"Uživatele on-line", "Użytkownicy on-line", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 138
                    Dim texts() As String = {"Komunikátor", "Komunikator", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 139
                    Dim texts() As String = {"Manager", "Manager", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 140
                    Dim texts() As String = {"Kontaktní centrum (Manager)", "Centrum kontaktowe (Manager)", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 141
                    Dim texts() As String = {"Správce fakturace", "Fakturowanie", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 142
                    Dim texts() As String = {"Cross", "Cross", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 143
                    Dim texts() As String = {"Cross hledání", "Cross wyszukiwanie", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 144
                    Dim texts() As String = {"Hledání podle vlastností", "Wyszukiwanie według właściwości", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 145
                    Dim texts() As String = {"Import dat", "Importowanie danych", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 146
                    Dim texts() As String = {"Editor výrobců", "Edytor producentów", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 147
                    Dim texts() As String = {"TecDoc", "TecDoc", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 148
                    Dim texts() As String = {"TecDoc - hledání", "TecDoc - wyszukiwanie", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 149
                    Dim texts() As String = {"Adresář partnerů", "Katalog partnerów", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 150
                    Dim texts() As String = {"Adresář partnerů", "Katalog partnerów", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 151
                    Dim texts() As String = {"CRM - Jednání s partnery", "CRM - kontakty z partnerami", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 152
                    Dim texts() As String = {"CRM - Telefonní hovory", "CRM - Rozmowy telefoniczne", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 153
                    Dim texts() As String = {"Nákup & Prodej", "Kupno i sprzedaż", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 154
                    Dim texts() As String = {"Nákup", "Kupno", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 155
                    Dim texts() As String = {"Faktury", "Faktury", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                ' The Polish text here is the same as for identifier 169, while the two Czech
                ' texts differ. The purchase and sales groups also repeat labels in both
                ' languages, for example identifiers 155 and 165, 158 and 166, 159 and 167, 160
                ' and 168, and 163 and 171. Only the identifier tells these entries apart.
                Case 156
                    Dim texts() As String = {"Dodací listy", "Listy przewozowe", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 157
                    Dim texts() As String = {"Zálohové faktury", "Faktury proforma", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 158
                    Dim texts() As String = {"Poptávky", "Zapytania", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 159
                    Dim texts() As String = {"Nabídky", "Oferty", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 160
                    Dim texts() As String = {"Objednávky", "Zamówienia", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 161
                    Dim texts() As String = {"Návrhář objednávek - sklad", "Propozycje zleceń - magazyn", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 162
                    Dim texts() As String = {"Návrhář objednávek - zákazníci", "Propozycje zleceń - klienci", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 163
                    Dim texts() As String = {"Reklamace", "Reklamacje", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 164
                    Dim texts() As String = {"Prodej", "Sprzedaż", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 165
                    Dim texts() As String = {"Faktury", "Faktury", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 166
                    Dim texts() As String = {"Poptávky", "Zapytania", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 167
                    Dim texts() As String = {"Nabídky", "Oferty", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 168
                    Dim texts() As String = {"Objednávky", "Zamówienia", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 169
                    Dim texts() As String = {"Nákladové listy", "Listy przewozowe", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 170
                    Dim texts() As String = {"Zpětne listy", "Zwroty towaru", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 171
                    Dim texts() As String = {"Reklamace", "Reklamacje", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 172
                    Dim texts() As String = {"Obchodní případy", "Przypadki handlu", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 173
                    Dim texts() As String = {"Ostatní", "Inne", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 174
                    Dim texts() As String = {"Smlouvy", "Umowy", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 175
                    Dim texts() As String = {"Zápočty", "Kredyty", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 176
                    Dim texts() As String = {"Factoring", "Factoring", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 177
                    Dim texts() As String = {"Interní doklady", "Dokumenty wewnętrzne", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 178
                    Dim texts() As String = {"Zadejte hledaný text...", "Wpisz wyszukiwane słowo...", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 179
                    Dim texts() As String = {"Sklad", "Magazyn", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 180
                    Dim texts() As String = {"Přijem & výdej", "Przyjęcia i wydania", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 181
                    Dim texts() As String = {"Výdejky", "Wydania magazynowe", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 182
                    Dim texts() As String = {"Přjemky", "Przyjęcia magazynowe", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 183
                    Dim texts() As String = {"Příprava expedice", "Przygotowanie ekspedycji", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 184
                    Dim texts() As String = {"Převody", "Przelewy", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 185
                    Dim texts() As String = {"Evidence seriových čísel", "Ewidencja numerów seryjnych", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 186
                    Dim texts() As String = {"Produkty & sklad", "Produkty i magazyn", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 187
                    Dim texts() As String = {"Karty produktů (skupiny)", "Karta produktu (grupy)", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 188
                    Dim texts() As String = {"Karty produktů", "Karty produktu", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 189
                    Dim texts() As String = {"Skladové karty (skupiny)", "Karty magazynowe (grupy)", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 190
                    Dim texts() As String = {"Skladové karty", "Karty magazynowe", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 191
                    Dim texts() As String = {"Správce umístění", "Lokalizator, rozmieszczenie towaru", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 192
                    Dim texts() As String = {"Inventura skladů", "Inwentaryzacja magazynu", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 193
                    Dim texts() As String = {"Nástroje", "Narzędzia", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 194
                    Dim texts() As String = {"Správa cenové politiky", "Cenowa polityka", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 195
                    Dim texts() As String = {"Cenové přehledy & sestavy", "Cenowe zestawienia i przeglądy", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 196
                    Dim texts() As String = {"Editor názvosloví", "Edytor nazewnictwa", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 197
                    Dim texts() As String = {"Advanced comparator 1.0", "Advanced comparator 1.0", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 198
                    Dim texts() As String = {"Priorita dodavatelů", "Priorytety dostawców", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 199
                    Dim texts() As String = {"Cenové akce", "Cenowe promocje, obniżki", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 200
                    Dim texts() As String = {"Přehled skladů", "Przegląd magazynu", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 201
                    Dim texts() As String = {"Banka & pokladna", "Bank i kasa", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 202
                    Dim texts() As String = {"Banka", "Bank", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 203
                    Dim texts() As String = {"Bankovní doklady (výpisy)", "Dokumenty bankowe (wyciągi)", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 204
                    Dim texts() As String = {"Přikazy k úhradě", "Polecenia zapłaty", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 205
                    Dim texts() As String = {"Pokladna", "Kasa", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 206
                    Dim texts() As String = {"Pokladní kniha", "Rejestr kasowy", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 207
                    Dim texts() As String = {"Příjmové pokladní doklady", "Dokumenty KP", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 208
                    Dim texts() As String = {"Výdajové pokladní doklady", "Dokumenty KW", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 209
                    Dim texts() As String = {"Informace", "Informacje", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 210
                    Dim texts() As String = {"Seznam úhrad", "Lista płatności", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 211
                    Dim texts() As String = {"Zálohy na staré kusy", "Zaliczki", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 212
                    Dim texts() As String = {"Závazky & pohledávky", "Zobowiązania i należności", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 213
                    Dim texts() As String = {"Závazky", "Zobowiązania", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 214
                    Dim texts() As String = {"Závayky k úhradě", "Zobowiązania do zapłaty", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 215
                    Dim texts() As String = {"Pohledávky", "Należności", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 216
                    Dim texts() As String = {"Balíky pohledávek", "Zestawy należności", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 217
                    Dim texts() As String = {"Seznam neplatičů", "Lista dłużników", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 218
                    Dim texts() As String = {"BI - Statistiky & Přehledy", "BI - Statystyki i przeglądy", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 219
                    Dim texts() As String = {"Obecné", "Ogólne", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 220
                    Dim texts() As String = {"Statistiky", "Statystyki", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                ' In identifiers 221 to 225, the Czech texts carry a short prefix and a dash that
                ' the Polish texts lack. Caption length, and any ordering by caption text,
                ' therefore differ between the two languages for these entries.
                Case 221
                    Dim texts() As String = {"SKL - Obrat po značkách za partnery", "Obroty klienta i producenta", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 222
                    Dim texts() As String = {"SKL - Obrat partnera po značkách", "Obroty klienta po firmach", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 223
                    Dim texts() As String = {"ADR - Vývoj obratů partnerů", "Rozwój obrotu klientów", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 224
                    Dim texts() As String = {"ADR - Internetový obchod", "Sklep internetowy", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 225
                    Dim texts() As String = {"ADR - Zákaznické přehledy", "Przeglądy klientów", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 226
                    Dim texts() As String = {"Skladové statistiky", "Statystyki magazynowe", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 227
                    Dim texts() As String = {"Přehled skladů", "Przegląd magazynu", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 228
                    Dim texts() As String = {"Inventarizace zásob", "Inwentaryzacja zasobów", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 229
                    Dim texts() As String = {"Finanční", "Finanse", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 230
                    Dim texts() As String = {"Přehled pokladen", "Przegląd kas pracowników", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 231
                    Dim texts() As String = {"Přehled bankovních účtů", "Stany kont bankowych", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 232
                    Dim texts() As String = {"Internetový obchod", "Sklep internetowy", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 233
                    Dim texts() As String = {"Přehled návstěv", "Przegląd odwiedzin", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 234
                    Dim texts() As String = {"Uživatelé & zaměstnanci", "Użytkownicy i pracownicy", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 235
                    Dim texts() As String = {"Zaměstnanci", "Pracownicy", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 236
                    Dim texts() As String = {"Zaměstnanci", "Pracownicy", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 237
                    Dim texts() As String = {"Organizační struktura", "Struktura organizacyjna", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 238
                    Dim texts() As String = {"Kontakty nazaměstnance", "Kontakty na pracowników", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 239
                    Dim texts() As String = {"Hodnocení zaměstnanců", "Ocena pracowników", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 240
                    Dim texts() As String = {"Návrhář mezd", "Planowanie wynagrodzeń", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 241
                    Dim texts() As String = {"Návrhář mezd - odměny a pokuty", "Planowanie wynagrodzeń - nagrody i kary", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 242
                    Dim texts() As String = {"Návrhář mezd - příplatky a srážky", "Planowanie wynagrodzeń - premie i rabaty", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 243
                    Dim texts() As String = {"Návrhář mezd - hodnocení nadřízeným", "Planowanie wynagrodzeń - premia przełożonego", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                ' Identifiers 100 and 244 share the Czech text but not the Polish text. Editing
                ' one Czech text to match a new Polish wording does not affect the other
                ' identifier.
                Case 244
                    Dim texts() As String = {"Docházka", "Frekwencja", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 245
                    Dim texts() As String = {"Docházka - dle zaměstnanců", "Frekwencja - według pracowników", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 246
                    Dim texts() As String = {"Docházka - hromadný přehled", "Frekwencja - grupowy przegląd", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 247
                    Dim texts() As String = {"Uživatelé", "Użytkownicy", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 248
                    Dim texts() As String = {"Uživatelé", "Użytkownicy", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 249
                    Dim texts() As String = {"Skupiny uživatelů", "Grupy użytkowników", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 250
                    Dim texts() As String = {"Uživatelé - přehled přístupů", "Użytkownicy - dostępy", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 251
                    Dim texts() As String = {"Účetnictví", "Księgowość", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 252
                    Dim texts() As String = {"Hlavní účetní kniha", "Księga główna handlowa", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 253
                    Dim texts() As String = {"Účetni deník - podrobný", "Szczegółowe zapisy księgowe", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 254
                    Dim texts() As String = {"Účetni deník - sumární", "Sumaryczne zapisy księgowe", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 255
                    Dim texts() As String = {"Inventarizace účtů", "Inwentaryzacja rachunku", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 256
                    Dim texts() As String = {"Účetni výkazy", "Sprawozdania finansowe", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 257
                    Dim texts() As String = {"Účetni závěrka", "Sprawozdanie finansowe - końcowe", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 258
                    Dim texts() As String = {"Kontrola zaúčtování dokladů", "Kontrola dokumentów księgowych", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 259
                    Dim texts() As String = {"Počateční stavy účtů", "Początkowy stan konta", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 260
                    Dim texts() As String = {"Nástroje pro sledování a opravy", "Narzędzia do monitorowania i edycji", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 261
                    Dim texts() As String = {"DPH - daň z přidané hodnoty", "VAT", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 262
                    Dim texts() As String = {"Účtová osnova", "Plan kont", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 263
                    Dim texts() As String = {"Kurzovni lístek", "Waluty", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 264
                    Dim texts() As String = {"Kniha přijmu zboží", "Książka przyjęcia towaru", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 265
                    Dim texts() As String = {"Kniha výdeje zboží", "Książka wydania towaru", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                ' The Polish texts of this entry and the next equal those of identifiers 213 and
                ' 215, while the Czech texts add a suffix. In Polish, both pairs show identical
                ' captions.
                Case 266
                    Dim texts() As String = {"Závazky - Účetní", "Zobowiązania", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 267
                    Dim texts() As String = {"Pohledávky - Účetní", "Należności", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 268
                    Dim texts() As String = {"Majetek", "Środki trwałe", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 269
                    Dim texts() As String = {"Evidence majetku", "Ewidencja środków trwałych", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 270
                    Dim texts() As String = {"Likvidace majetku", "Likwidacja środków trwałych", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 271
                    Dim texts() As String = {"Informace", "Informacje", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 272
                    Dim texts() As String = {"Firemní směrnice", "Dyrektywa firmy ???", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 273
                    Dim texts() As String = {"Obchodní podmínky", "Regulamin", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 274
                    Dim texts() As String = {"Nápověda", "Pomoc", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 275
                    Dim texts() As String = {"Správce úkolů", "Edytor zadań", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 276
                    Dim texts() As String = {"Správce úkolů", "Edytor zadań", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                ' The Polish text begins with a space that the Czech text lacks. Every entry is
                ' returned untrimmed, so that space reaches the caller and shifts the Polish
                ' caption by one character.
                Case 277
                    Dim texts() As String = {"DMS - Správce souborů", " DMS - Manager plików", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 278
                    Dim texts() As String = {"Správce souborů", "Manager plików", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 279
                    Dim texts() As String = {"Správce systému", "Administrator systemu", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 280
                    Dim texts() As String = {"Globální nastavení", "Ustawienia globalne", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 281
                    Dim texts() As String = {"Naplánované úlohy", "Zaplanowane zadania", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 282
                    Dim texts() As String = {"Archivace dat", "Archiwizacja danych", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                Case 283
                    Dim texts() As String = {"Export dat do jiných IS", "Export danych do innych IS", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                ' This is the highest identifier in the table. Any larger identifier, as well as
                ' zero and negative values, falls through to Case Else. A new entry needs an
                ' unused number and an eight-element array, so that every language index from 0 to
                ' 7 stays within bounds.
                Case 284
                    Dim texts() As String = {"Import dat do jiných IS", "Import danych do innych IS", "", "", "", "", "", ""}
                    Return texts(TSaver.ActiveLanguage)
                ' Returns "" for any identifier without a branch, before the language value is
                ' used as an index. An unknown identifier therefore never throws, even when the
                ' language value is out of range. Example: identifier 2 or 285 with an integer
                ' ActiveLanguage of 0 gives "" here and "<nolabel:0>" from LocalizedString.
                Case Else
                    Return ""
            End Select
        End Get
    End Property

End Class
