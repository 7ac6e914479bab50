' Returns a user-interface text for a numeric ID in the language that is active at the moment of
' the call. Each read runs a Select Case on the ID, builds a small array with one translation per
' language slot and indexes it with the integer value of ActiveLanguage. Slot 0 holds Czech text
' and slot 1 Polish text. Nothing is cached, so a language switch shows up on the very next read
' without any reload here. The texts label bank accounts, holidays, attendance, employment terms,
' payroll items and the employee card, and also cover their validation and confirmation messages.
Imports Ixleza.Controls.TSaver
Partial Public Class Translator

#Region "Language strings"
    ''' <summary>
    ''' The property is read-only, shared and takes a parameter, so callers write
    ''' Translator.LocalizedString2(25) on the class itself and receive text only. There is no
    ''' setter, so the table changes only by editing these Cases. IDString is an Integer: values
    ''' from 1 to 600 match a Case below and anything else drops to Case Else. The language is not a
    ''' parameter. It is read from ActiveLanguage inside each branch, so two calls with the same ID
    ''' return different text if the active language changes between them.
    ''' </summary>
    Public Shared ReadOnly Property LocalizedString2(ByVal IDString As Integer) As String
        Get
            ' Select Case compares IDString against the numeric labels. Visual Basic does not fall
            ' through from one Case to the next, and each branch ends in Return, so a call builds
            ' at most one array and leaves the Get as soon as that Return runs. The Cases are
            ' listed in ascending order, which makes it easy to find an entry by number, but the
            ' order has no effect on the result. If the same number were ever listed twice, only
            ' the first matching Case would run.
            Select Case IDString
                ' Worked example for ID 1: if ActiveLanguage converts to 0, the first element
                ' "Bankovní účet" is returned; if it converts to 1, the Polish "Rachunek bankowy"
                ' comes back; any value from 2 to 7 reads one of the remaining six positions of
                ' this array.
                Case 1
                    ' The array literal is evaluated anew on each call, so each caller gets a
                    ' freshly created array that no other call shares. Slot positions are the
                    ' contract between this table and ActiveLanguage: position 0 is Czech,
                    ' position 1 is Polish, and positions 2 to 7 are what language values 2 to 7
                    ' read. Inserting or reordering elements in one row would shift that row's
                    ' languages out of line with all the others.
                    Dim s() As String = {"Bankovní účet", "Rachunek bankowy", "", "", "", "", "", ""}
                    ' CInt converts the current ActiveLanguage value to an Integer index. This
                    ' array has eight elements, indexes 0 to 7. An index below 0 or above 7 makes
                    ' the array access throw IndexOutOfRangeException rather than return a
                    ' fallback, so a new language value must stay inside that range or the rows
                    ' must be widened to match.
                    Return s(CInt(ActiveLanguage))
                ' ID 2 carries exactly the same texts as ID 1, but the two are separate entries.
                ' Editing one translation leaves the other as it is, and a caller that uses ID 1
                ' is not affected by changes made to ID 2.
                Case 2
                    Dim s() As String = {"Bankovní účet", "Rachunek bankowy", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' IDs 3 and 4 tell a domestic account from a foreign one. Like IDs 1 and 2, they
                ' are plain labels without a trailing colon, unlike the field captions that follow
                ' them.
                Case 3
                    Dim s() As String = {"Tuzemský účet", "Rachunek krajowy", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 4
                    Dim s() As String = {"Zahraniční účet", "Rachunek zagraniczny", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' From ID 5 on, the Czech field captions put a space before the colon, as in "Měna
                ' účtu :", while the Polish ones put the colon straight after the word. The
                ' spacing is part of the returned string, so trimming or reformatting it here
                ' changes the exact text that every caller of that ID receives.
                Case 5
                    Dim s() As String = {"Měna účtu :", "Waluta rachunku:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 6
                    Dim s() As String = {"Číslo účtu :", "Numer rachunku:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 7
                    Dim s() As String = {"Banka :", "Bank:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' IDs 8 and 9 return SWIFT and IBAN captions. The standard abbreviations stay
                ' nearly the same in both languages: only the spacing differs, plus the "No."
                ' versus "nr" suffix on the SWIFT caption.
                Case 8
                    Dim s() As String = {"Swift No. :", "SWIFT nr :", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 9
                    Dim s() As String = {"IBAN :", "IBAN:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' ID 10 is the caption for a note field. The same Czech text appears again at ID
                ' 176 as a separate entry, so a change here does not reach that second caption.
                Case 10
                    Dim s() As String = {"Poznámka :", "Uwaga:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' IDs 11 and 12 label the main bank account and verified bank account options.
                ' Their shorter column-heading forms appear later at 36 and 37.
                Case 11
                    Dim s() As String = {"Hlavní bankovní účet", "Główny rachunek bankowy", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 12
                    Dim s() As String = {"Ověřený bankovní účet", "Potwierdzony rachunek bankowy", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' ID 13 returns the Czech word for lock followed by five spaces, while the Polish
                ' entry has no padding. The spaces are returned unchanged, so a caller that
                ' measures or compares this text sees the extra characters only when the Czech
                ' slot is active.
                Case 13
                    Dim s() As String = {"Zámek     ", "Zamek", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' IDs 14 to 20 cover user and date captions plus the save, close, cancel and
                ' choose actions. Save appears at both 16 and 18, and each is an independent
                ' entry.
                Case 14
                    Dim s() As String = {"Uživatel :", "Użytkownik:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 15
                    Dim s() As String = {"Datum :", "Data:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 16
                    Dim s() As String = {"Uložit", "Zapisz", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 17
                    Dim s() As String = {"Zavřít", "Zamknij", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 18
                    Dim s() As String = {"Uložit", "Zapisz", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 19
                    Dim s() As String = {"Storno", "Anuluj", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 20
                    Dim s() As String = {"vybrat", "Wybierz", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' IDs 21 to 27 hold the texts for locking a received document: a title, a
                ' locked-state message, user and date captions with colons, separate unlock and
                ' lock actions, and a close action. Both Polish actions are built on the word for
                ' lock.
                Case 21
                    Dim s() As String = {"Uzamčení přijetého dokladu", "Zamknięcie przyjętego dokumentu", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 22
                    Dim s() As String = {"Doklad je uzamčen", "Dokument zamknięty", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 23
                    Dim s() As String = {"Uživatel :", "Użytkownik:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 24
                    Dim s() As String = {"Datum :", "Data:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 25
                    Dim s() As String = {"Odemknout", "Otwórz zamek", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 26
                    Dim s() As String = {"Zamknout", "Zamknij zamek", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 27
                    Dim s() As String = {"Zavřít", "Zamknij", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' ID 28 opens the first of many new/open/delete triplets. The same three words
                ' recur at 48 to 50, 74 to 76, 82 to 84, 156 to 158, 168 to 170 and further on,
                ' each under its own IDs. A change of wording must therefore be repeated in every
                ' triplet that should follow it.
                Case 28
                    Dim s() As String = {"Nový", "Nowy", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 29
                    Dim s() As String = {"Otevřít", "Otwórz", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 30
                    Dim s() As String = {"Odstranit", "Usuń", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 31
                    Dim s() As String = {"Zámek", "Zamek", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' IDs 31 to 37 are short heading forms for a bank account list: lock, account
                ' number, currency, bank name, account type, main account and verified account.
                ' They have no colons, whereas the matching captions at 5 to 12 do.
                Case 32
                    Dim s() As String = {"Číslo účtu", "Numer rachunku", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 33
                    Dim s() As String = {"Měna účtu", "Waluta rachunku", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 34
                    Dim s() As String = {"Název banky", "Nazwa banku", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 35
                    Dim s() As String = {"Typ účtu", "Typ rachunku", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 36
                    Dim s() As String = {"Hlavní účet", "Główny rachunek", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 37
                    Dim s() As String = {"Ověřený účet", "Potwierdzony rachunek", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' ID 38 keeps a trailing space after the colon in Czech only. Like the padding at
                ' ID 13, that space is part of the returned text.
                Case 38
                    Dim s() As String = {"Jméno : ", "Nazwisko:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 39
                    Dim s() As String = {"Hledat", "Szukaj", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' IDs 40 to 46 are single letters that read as weekday initials from Monday to
                ' Sunday. The Czech and Polish letters differ only for Tuesday (U against W),
                ' Wednesday (S against Ś) and Thursday (Č against C). Swapping two of these rows
                ' would change which initial a given ID returns.
                Case 40
                    Dim s() As String = {"P", "P", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 41
                    Dim s() As String = {"U", "W", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 42
                    Dim s() As String = {"S", "Ś", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 43
                    Dim s() As String = {"Č", "C", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 44
                    Dim s() As String = {"P", "P", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 45
                    Dim s() As String = {"S", "S", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 46
                    Dim s() As String = {"N", "N", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' ID 47 is the week heading that sits with those initials, and 48 to 50 repeat the
                ' new/open/delete triplet under new numbers.
                Case 47
                    Dim s() As String = {"Týden", "Tydzień", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 48
                    Dim s() As String = {"Nový", "Nowy", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 49
                    Dim s() As String = {"Otevřít", "Otwórz", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 50
                    Dim s() As String = {"Odstranit", "Usuń", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' IDs 51 to 58 cover holidays: a single holiday, month, day, the plural heading, a
                ' year caption, an action that sets holidays, and the titles for the holiday code
                ' list and the holiday overview. The Czech plural at 54 ends with a trailing space
                ' that is returned as is.
                Case 51
                    Dim s() As String = {"Svátek", "Święto", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 52
                    Dim s() As String = {"Měsíc", "Miesiąc", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 53
                    Dim s() As String = {"Den", "Dzień", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 54
                    Dim s() As String = {"Svátky ", "Święta", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 55
                    Dim s() As String = {"Rok:", "Rok:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 56
                    Dim s() As String = {"Nastavit svátky", "Ustaw święta", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 57
                    Dim s() As String = {"Číselník svátků", "Numerator świąt", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 58
                    Dim s() As String = {"Seznam svátků", "Zestawienie świąt", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' ID 59 is another close action. Its wording matches 17, 27 and many later IDs,
                ' but it is edited separately from all of them.
                Case 59
                    Dim s() As String = {"Zavřít", "Zamknij", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 60
                    Dim s() As String = {"Svátek", "Święto", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' IDs 60 to 72 serve holiday entry: the holiday name, month and day captions with
                ' colons, save and close actions, a day heading, a sentence for marking one day as
                ' a holiday, a date caption, and a second set of name, save, close and month
                ' texts.
                Case 61
                    Dim s() As String = {"Název svátku:", "Nazwa święta:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 62
                    Dim s() As String = {"Měsíc:", "Miesiąc:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 63
                    Dim s() As String = {"Den:", "Dzień:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 64
                    Dim s() As String = {"Uložit", "Zapisz", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 65
                    Dim s() As String = {"Zavřít", "Zamknij", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 66
                    Dim s() As String = {"Den", "Dzień", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 67
                    Dim s() As String = {"Nastavit tento den jako svátek", "Ustaw ten dzień jako święto", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 68
                    Dim s() As String = {"Datum:", "Data:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 69
                    Dim s() As String = {"Název svátku:", "Nazwa Święta:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 70
                    Dim s() As String = {"Uložit", "Zapisz", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 71
                    Dim s() As String = {"Zavřít", "Zamknij", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 72
                    Dim s() As String = {"Měsíc", "Miesiąc", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' ID 73 is the employment period caption. IDs 74 to 90 then list new/open/delete
                ' and up/down actions twice, name, worked hours and overtime headings, export,
                ' print, work and lock.
                Case 73
                    Dim s() As String = {"Období pracovního poměru :", "Wymiar okresu pracy:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 74
                    Dim s() As String = {"Nový", "Nowy", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 75
                    Dim s() As String = {"Otevřít", "Otwórz", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 76
                    Dim s() As String = {"Odstranit", "Usuń", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 77
                    Dim s() As String = {"Nahoru", "W górę", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 78
                    Dim s() As String = {"Dolů", "W dół", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 79
                    Dim s() As String = {"Název", "Nazwa", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 80
                    Dim s() As String = {"Odpracované hodiny", "Przepracowane godziny", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 81
                    Dim s() As String = {"Přesčasy", "Nadgodziny", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 82
                    Dim s() As String = {"Nový", "Nowy", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 83
                    Dim s() As String = {"Otevřít", "Otwórz", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 84
                    Dim s() As String = {"Odstranit", "Usuń", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 85
                    Dim s() As String = {"Nahoru", "W górę", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 86
                    Dim s() As String = {"Dolů", "W dół", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 87
                    Dim s() As String = {"Export", "Eksportuj", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 88
                    Dim s() As String = {"Tisk", "Drukuj", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 89
                    Dim s() As String = {"Práce", "Praca", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 90
                    Dim s() As String = {"Zámek", "Zamek", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' IDs 91 to 98 place vbNewLine between two word groups, so each returns a two-line
                ' text, for example "Začátek" on the first line and "pracovní doby" on the second.
                ' The line break is part of the string in both languages, and the concatenation is
                ' rebuilt on each call. A caller that needs single-line text must remove the break
                ' itself.
                Case 91
                    Dim s() As String = {"Začátek" & vbNewLine & "pracovní doby", "Początek" & vbNewLine & "czasu pracy", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 92
                    Dim s() As String = {"Začátek" & vbNewLine & "přestávky", "Początek" & vbNewLine & "przerwy", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 93
                    Dim s() As String = {"Konec" & vbNewLine & "přestávky", "Koniec" & vbNewLine & "przerwy", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 94
                    Dim s() As String = {"Konec" & vbNewLine & "pracovní doby", "Koniec" & vbNewLine & "czasu pracy", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 95
                    Dim s() As String = {"Přerušení" & vbNewLine & "začátek", "Przerwanie" & vbNewLine & "poczatek", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 96
                    Dim s() As String = {"Důvod" & vbNewLine & "přerušení", "Powód" & vbNewLine & "przerwania", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 97
                    Dim s() As String = {"Přerušení" & vbNewLine & "konec", "Przerwanie" & vbNewLine & "koniec", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 98
                    Dim s() As String = {"Celkem" & vbNewLine & "odpracovaných hodin", "Razem" & vbNewLine & "przepracowanych godzin", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' IDs 99 to 116 cover a day-based work record: date and day columns; employee,
                ' month and year captions; work type; working time with a start and an end; a
                ' break with its own start and end; a work interruption; and save and close
                ' actions.
                Case 99
                    Dim s() As String = {"Datum", "Data", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 100
                    Dim s() As String = {"Den", "Dzień", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 101
                    Dim s() As String = {"Zaměstnanec :", "Pracownik:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 102
                    Dim s() As String = {"Měsíc:", "Miesiąc:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 103
                    Dim s() As String = {"Rok:", "Rok:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 104
                    Dim s() As String = {"Druh práce", "Rodzaj pracy", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 105
                    Dim s() As String = {"Druh práce:", "Rodzaj pracy:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 106
                    Dim s() As String = {"Pracovní doba", "Czas pracy", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 107
                    Dim s() As String = {"Začátek:", "Początek:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 108
                    Dim s() As String = {"Konec:", "Koniec:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 109
                    Dim s() As String = {"Přestávka", "Przerwa:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 110
                    Dim s() As String = {"Začátek:", "Początek:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 111
                    Dim s() As String = {"Konec:", "Koniec:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 112
                    Dim s() As String = {"Přerušení práce", "Przerwanie pracy", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 113
                    Dim s() As String = {"Uložit", "Zapisz", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 114
                    Dim s() As String = {"Zavřít", "Zamknij", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 115
                    Dim s() As String = {"Druh práce", "Rodzaj pracy", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 116
                    Dim s() As String = {"Zavřít", "Zamknij", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' IDs 117 to 119 give a work report title, an attendance heading and a longer
                ' sentence telling the user where the attendance form is. Of the three, only 119
                ' is written as a full sentence.
                Case 117
                    Dim s() As String = {"Pracovní výkaz", "Ewidencja pracy", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 118
                    Dim s() As String = {"Docházka zaměstnance", "Rejestrator obecności pracowników", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 119
                    Dim s() As String = {"Zde najdete formulář pro vyplnění docházky", "Tutaj znajdziesz formularz rejestratora obecności do wypełnienia", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' ID 120 is another holidays label, independent of the one at 54, and 121 repeats
                ' the work report title of 117 under a new number.
                Case 120
                    Dim s() As String = {"Svatky", "Święta", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 121
                    Dim s() As String = {"Pracovní výkaz", "Ewidencja pracy", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' IDs 122 to 134 describe a single work entry: kind and detail captions, work and
                ' break from/to times, an interruption outside the statutory break with its reason
                ' and detail, interruption from/to times, and save and close actions.
                Case 122
                    Dim s() As String = {"Druh :", "Rodzaj:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 123
                    Dim s() As String = {"Upřesnění :", "Uściślenie:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 124
                    Dim s() As String = {"Práce od :", "Praca od:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 125
                    Dim s() As String = {"Přestávka od :", "Przerwa od:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 126
                    Dim s() As String = {"Práce do :", "Praca do:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 127
                    Dim s() As String = {"Přestávka do :", "Przerwa do:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' ID 128 is the only caption in this group written as a phrase rather than a
                ' single term. It names an interruption of work that falls outside the statutory
                ' break, which keeps it distinct from the break times at 125 and 127.
                Case 128
                    Dim s() As String = {"Přerušení práce mimo zákonnou přestávku", "Przerwanie pracy po za przysługującą przerwę", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 129
                    Dim s() As String = {"Důvod přerušení :", "Powód przerwania:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 130
                    Dim s() As String = {"Upřesnění :", "Uściślenie:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 131
                    Dim s() As String = {"Přerušení od :", "Przerwanie od:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 132
                    Dim s() As String = {"Přerušení do :", "Przerwanie do:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 133
                    Dim s() As String = {"Uložit", "Zapisz", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 134
                    Dim s() As String = {"Zavřít", "Zamknij", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' ID 135 is the organisational structure title. IDs 136 and 137 are arrow-like
                ' markers that are identical in both languages, so switching language leaves them
                ' unchanged, and 138 offers to include archived items.
                Case 135
                    Dim s() As String = {"Organizační struktura firmy", "Struktura organizacyjna firmy", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 136
                    Dim s() As String = {"<<<", "<<<", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 137
                    Dim s() As String = {">>>", ">>>", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 138
                    Dim s() As String = {"Zobrazit včetně archivovaných položek", "Pokaż razem z pozycjami archiwalnymi", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' ID 139 returns an identifier-style string that is the same in both language
                ' slots, so its result does not depend on whether ActiveLanguage is 0 or 1. ID 225
                ' repeats the same text.
                Case 139
                    Dim s() As String = {"ControlContainerTool1", "ControlContainerTool1", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' IDs 140 to 142 are captions for employee count, branch and centre. In Czech each
                ' ends with a space after the colon; in Polish none does.
                Case 140
                    Dim s() As String = {"Počet zaměstnanců : ", "Ilość pracowników:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 141
                    Dim s() As String = {"Provozovna : ", "Filia:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 142
                    Dim s() As String = {"Středisko : ", "Lokalizacja:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 143
                    ' ID 143 is an employee heading and 144 a print action; the same print word
                    ' appears again at 88 and 150 as separate entries.
                    Dim s() As String = {"Zaměstnanec", "Pracownik", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 144
                    Dim s() As String = {"Tisk", "Drukuj", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 145
                    Dim s() As String = {"Tiskopis :", "Wydruk", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' IDs 145 to 155 belong to print setup: the form, settings, printer, copies, an
                ' option not to print the document, print, preview, two close actions, print
                ' quality and paper source.
                Case 146
                    Dim s() As String = {"Nastavení", "Ustawienia", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 147
                    Dim s() As String = {"Tiskárna :", "Drukarka:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 148
                    Dim s() As String = {"Kopie :", "Kopii:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 149
                    Dim s() As String = {"Netisknout doklad", "Nie drukuj dokumentu", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 150
                    Dim s() As String = {"Tisk", "Drukuj", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 151
                    Dim s() As String = {"Náhled", "Podgląd", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 152
                    Dim s() As String = {"Zavřít", "Zamknij", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 153
                    Dim s() As String = {"Zavřít", "Zamknij", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 154
                    Dim s() As String = {"Kvalita :", "Jakość:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 155
                    Dim s() As String = {"Zdroj papíru :", "Źródło papieru:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' IDs 156 to 167 cover language skills: a new/open/delete triplet; language,
                ' knowledge and exam columns; their captioned forms with colons; and save and
                ' close actions.
                Case 156
                    Dim s() As String = {"Nový", "Nowy", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 157
                    Dim s() As String = {"Otevřít", "Otwórz", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 158
                    Dim s() As String = {"Odstranit", "Usuń", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 159
                    Dim s() As String = {"Jazyk", "Język", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 160
                    Dim s() As String = {"Znalost", "Znajomość", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 161
                    Dim s() As String = {"Zkoušky", "Testy", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 162
                    Dim s() As String = {"Jazyky", "Języki", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 163
                    Dim s() As String = {"Jazyk :", "Język:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 164
                    Dim s() As String = {"Stupeň znalosti :", "Stopień znajomości:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 165
                    Dim s() As String = {"Zkoušky :", "Testy:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 166
                    Dim s() As String = {"Uložit", "Zapisz", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 167
                    Dim s() As String = {"Zavřít", "Zamknij", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 168
                    Dim s() As String = {"Nový", "Nowy", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 169
                    Dim s() As String = {"Otevřít", "Otwórz", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 170
                    Dim s() As String = {"Odstranit", "Usuń", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' IDs 168 to 180 cover contacts: a new/open/delete triplet, contact type and
                ' contact columns (172 and 173 return identical texts), their captions, a note, a
                ' main-contact option, an information sentence, and save and cancel actions.
                Case 171
                    Dim s() As String = {"Typ kontaktu", "Typ kontaktu", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 172
                    Dim s() As String = {"Kontakt", "Kontakt", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 173
                    Dim s() As String = {"Kontakt", "Kontakt", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 174
                    Dim s() As String = {"Typ kontaktu :", "Typ kontaktu:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 175
                    Dim s() As String = {"Kontakt :", "Kontakt:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 176
                    Dim s() As String = {"Poznámka :", "Uwaga", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 177
                    Dim s() As String = {"Hlavní kontakt (použít při tisku atd.)", "Główny kontakt (używaj w wydrukach itd)", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' ID 178 is a full instruction telling the user to enter phone numbers without
                ' spaces and with the international prefix. The property only returns this text
                ' and checks nothing about any number.
                Case 178
                    Dim s() As String = {"Informace : Teleofnní čísla je potřeba uvádět bez mezer a včetně mezinárodního telefonního předčíslí (prefixu)", "Informacja: Numery telefonów należy wpisywać bez przerw oraz z międzynarodowym prefiksem", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 179
                    Dim s() As String = {"Uložit", "Zapisz", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 180
                    Dim s() As String = {"Storno", "Anuluj", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' IDs 181 to 191 label employee records: a title, save, close, open, delete,
                ' export and new actions, the record type, a two-line date column joined with
                ' vbNewLine, a description, and who entered the record.
                Case 181
                    Dim s() As String = {"Záznam zaměstnance", "Rejestr pracowników", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 182
                    Dim s() As String = {"Uložit", "Zapisz", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 183
                    Dim s() As String = {"Zavřít", "Zamknij", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 184
                    Dim s() As String = {"Otevřít", "Otwórz", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 185
                    Dim s() As String = {"Odstranit", "Usuń", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 186
                    Dim s() As String = {"Export", "Eksportuj", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 187
                    Dim s() As String = {"Nový", "Nowy", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 188
                    Dim s() As String = {"Typ záznamu", "Typ rejestru", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 189
                    Dim s() As String = {"Datum" & vbNewLine & "zavedení", "Data" & vbNewLine & "rejestracji", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 190
                    Dim s() As String = {"Popis", "Opis", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 191
                    Dim s() As String = {"Zavedl", "Zarejestrował", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' ID 192 is a permission-denied message for viewing these records. It is a
                ' complete sentence in both slots, unlike the headings around it.
                Case 192
                    Dim s() As String = {"Nemáte oprávnění prohlížet tyto záznamy.", "Nie masz uprawnień do tych rejestrów", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 193
                    Dim s() As String = {"Nový", "Nowy", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 194
                    Dim s() As String = {"Otevřít", "Otwórz", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 195
                    Dim s() As String = {"Odstranit", "Usuń", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 196
                    Dim s() As String = {"Export", "Eksportuj", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' IDs 193 to 207 form a rewards and penalties list: new/open/delete/export
                ' actions, employee name, processed, date written, reward or penalty, kind,
                ' description, amount, active, entered by, cancelled by, and the list title.
                Case 197
                    Dim s() As String = {"Jméno zaměstnance", "Nazwisko pracownika", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 198
                    Dim s() As String = {"Zpracováno", "Wykonano", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 199
                    Dim s() As String = {"Datum zapsání", "Data zapisu", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 200
                    Dim s() As String = {"Odměna/Pokuta", "Premia/kara", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 201
                    Dim s() As String = {"Druh", "Rodzaj", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 202
                    Dim s() As String = {"Popis", "Opis", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 203
                    Dim s() As String = {"Částka", "Kwota", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 204
                    Dim s() As String = {"Aktivní", "Aktywny", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 205
                    Dim s() As String = {"Zavedl", "Wpisał", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 206
                    Dim s() As String = {"Zrušil", "Usunął", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 207
                    Dim s() As String = {"Odměny a pokuty", "Premie i kary", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' IDs 208 to 221 hold the reward editing captions: employee, reward kind, the
                ' payroll period it falls in, the first possible payroll, amount, description,
                ' date and author, save and close actions, and overview titles with month and year
                ' captions.
                Case 208
                    Dim s() As String = {"Zaměstnanec :", "Pracownik:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 209
                    Dim s() As String = {"Druh odměny :", "Rodzaj premii:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 210
                    Dim s() As String = {"Ve výplatě za :", "W wynagrodzeniu za:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 211
                    Dim s() As String = {"První možná výplata :", "Pierwsza możliwa wypłata:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 212
                    Dim s() As String = {"Výše odměny :", "Wysokość premii:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 213
                    Dim s() As String = {"Popis :", "Opis:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 214
                    Dim s() As String = {"Datum zapsání :", "Data zapisania:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 215
                    Dim s() As String = {"Zapsal :", "Zapisał", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 216
                    Dim s() As String = {"Uložit", "Zapisz", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 217
                    Dim s() As String = {"Zavřít", "Zamknij", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 218
                    Dim s() As String = {"Přehled odměn a pokut zaměstnanců", "Przegląd premii i kar pracowników", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 219
                    Dim s() As String = {"Měsíc:", "Miesiąc:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 220
                    Dim s() As String = {"Rok:", "Rok:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 221
                    Dim s() As String = {"Odměny a pokuty zaměstnance", "Premie i kary pracownika", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' ID 222 offers to show archived employees. Its meaning is close to ID 138, which
                ' includes archived items in general, but the two are separate entries.
                Case 222
                    Dim s() As String = {"Zobrazit archivované zaměstnance", "Pokaż pracowników z archiwum", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 223
                    Dim s() As String = {"Měsíc:", "Miesiąc:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 224
                    Dim s() As String = {"Rok:", "Rok:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' ID 225 repeats the identifier-style text of 139 in both slots. IDs 226 to 229
                ' follow with an employee heading and another new/open/delete triplet.
                Case 225
                    Dim s() As String = {"ControlContainerTool1", "ControlContainerTool1", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 226
                    Dim s() As String = {"Zaměstnanec", "Pracownik", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 227
                    Dim s() As String = {"Nový", "Nowy", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 228
                    Dim s() As String = {"Otevřít", "Otwórz", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 229
                    Dim s() As String = {"Odstranit", "Usuń", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' IDs 230 to 235 label an employment list: an update action, state, start date,
                ' function, employment kind and end date.
                Case 230
                    Dim s() As String = {"Aktualizovat", "Aktualizuj", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 231
                    Dim s() As String = {"Stav", "Stan", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 232
                    Dim s() As String = {"Datum vzniku", "Data powstania", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 233
                    Dim s() As String = {"Funkce", "Funkcja", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 234
                    Dim s() As String = {"Druh poměru", "Rodzaj etatu", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 235
                    Dim s() As String = {"Datum ukončení", "Data zwolnienia", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' ID 236 returns an identifier-style text in each slot. Unlike 139, the Polish
                ' slot holds a different word here, so the result does change with the language.
                Case 236
                    Dim s() As String = {"frmPracovniPomer", "frmetatypracowników", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' IDs 237 to 249 are employment settings captions: start and end dates, function,
                ' wage group, pay grade, base salary, hourly wage, workload, probation, fixed
                ' bonus, coefficients for bonus distribution and for personal evaluation, and
                ' whether this pay counts in the salary budget.
                Case 237
                    Dim s() As String = {"Datum vzniku :", "Data rozpoczęcia:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 238
                    Dim s() As String = {"Datum ukončení :", "Data zakończenia:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 239
                    Dim s() As String = {"Funkce :", "Funkcja:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 240
                    Dim s() As String = {"Mzdová skupina :", "Grupa wynagrodzeń:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 241
                    Dim s() As String = {"Platová třída :", "Poziom płacowy:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 242
                    Dim s() As String = {"Základní plat :", "Wynagrodzenie podstawowe:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 243
                    Dim s() As String = {"Hodinová mzda :", "Stawka godzinowa:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 244
                    Dim s() As String = {"Délka úvazku :", "Rozmiar etatu:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 245
                    Dim s() As String = {"Zkušební doba :", "Okres próbny:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 246
                    Dim s() As String = {"Pevná odměna :", "Stała premia:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 247
                    Dim s() As String = {"Koeficient rozdělení odměn :", "Wskaźnik rozdziału premii:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 248
                    Dim s() As String = {"Koeficient osobního hodnocení :", "Wskaźnik premii indywidualnej:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 249
                    Dim s() As String = {"Tento plat počítat v rozpočtu na platy :", "Tą wypłatę przelicz w rozliczeniu na wypłaty:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' IDs 250 and 251 return yes and no, with the Polish slot in capitals. The yes at
                ' 460 and 465 is not in capitals, so these IDs return different Polish text even
                ' though their Czech text is identical.
                Case 250
                    Dim s() As String = {"Ano", "TAK", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 251
                    Dim s() As String = {"Ne", "NIE", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 252
                    Dim s() As String = {"Vyplácet v hotovosti", "Wypłata w gotówce", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' IDs 252 and 253 are the two payment methods, cash or transfer to an account. IDs
                ' 254 to 256 caption an ending of employment: the request date, the date the
                ' employment ends, and its grounds.
                Case 253
                    Dim s() As String = {"Zasílat na účet", "Przelew na konto", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 254
                    Dim s() As String = {"Den podání žádosti :", "Dzień złożenia wniosku:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 255
                    Dim s() As String = {"Rozvázání PP ke dni :", "Rozwiązanie stosunku pracy w dniu:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 256
                    Dim s() As String = {"Na základě :", "Na podstawie:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 257
                    ' IDs 257 and 258 are save and close, and 259 to 263 are group titles for
                    ' employment setup, pay calculation, payment method, current state and
                    ' termination.
                    Dim s() As String = {"Uložit", "Zapisz", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 258
                    Dim s() As String = {"Zavřít", "Zamknij", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 259
                    Dim s() As String = {"Nastavení pracovního poměru", "Ustawienie stosunku pracy", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 260
                    Dim s() As String = {"Výpočet platu", "Wyliczenie wynagrodzenia", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 261
                    Dim s() As String = {"Způsob vyplácení", "Sposób wypłaty", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 262
                    Dim s() As String = {"Současný pracovní stav", "Aktualny stan stosunku pracy", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 263
                    Dim s() As String = {"Ukončení pracovního poměru", "Zakończenie stosunku pracy", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' IDs 264 to 286 cover allowances for functions: a new/open/delete triplet,
                ' processed, kind, fixed or linked allowance, description, amount, date, active,
                ' entered and cancelled by, the list title, and the editing captions with save and
                ' close actions.
                Case 264
                    Dim s() As String = {"Nový", "Nowy", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 265
                    Dim s() As String = {"Otevřít", "Otwórz", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 266
                    Dim s() As String = {"Odstranit", "Usuń", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 267
                    Dim s() As String = {"Zpracováno", "Wykonano", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 268
                    Dim s() As String = {"Druh", "Rodzaj", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 269
                    Dim s() As String = {"Pevný/vázaný příplatek", "Stały/powiązany dodatek", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 270
                    Dim s() As String = {"Popis", "Opis", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 271
                    Dim s() As String = {"Částka", "Kwota", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 272
                    Dim s() As String = {"Datum vzniku", "Data powstania", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 273
                    Dim s() As String = {"Aktivní", "Aktywny", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 274
                    Dim s() As String = {"Zavedl", "Wpisał", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 275
                    Dim s() As String = {"Zrušil", "Usunął", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 276
                    Dim s() As String = {"Příplatky za funkce", "Dodatki funkcyjne", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 277
                    Dim s() As String = {"Zaměstnanec :", "Pracownik:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 278
                    Dim s() As String = {"Druh připlatku :", "Rodzaj dodatku:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 279
                    Dim s() As String = {"Výše příplatku :", "Wysokość dodatku:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 280
                    Dim s() As String = {"Ve výplatě za :", "W wynagrodzeniu za:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 281
                    Dim s() As String = {"První možná výplata :", "Pierwsza możliwa wypłata:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 282
                    Dim s() As String = {"Popis :", "Opis:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 283
                    Dim s() As String = {"Datum vzniku :", "Data powstania:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 284
                    Dim s() As String = {"Zavedl :", "Wpisał:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 285
                    Dim s() As String = {"Uložit", "Zapisz", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 286
                    Dim s() As String = {"Zavřít", "Zamknij", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 287
                    Dim s() As String = {"Nový", "Nowy", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 288
                    Dim s() As String = {"Otevřít", "Otwórz", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 289
                    Dim s() As String = {"Odstranit", "Usuń", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' IDs 287 to 304 cover family members: a new/open/delete triplet, person, name,
                ' date of birth, residence, employment, the list title, the captioned fields with
                ' colons, a disability heading at 302, and save and close actions at 303 and 304.
                Case 290
                    Dim s() As String = {"Osoba", "Osoba", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 291
                    Dim s() As String = {"Jméno", "Nazwisko", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 292
                    Dim s() As String = {"Datum narození", "Data urodzenia", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 293
                    Dim s() As String = {"Invalidní", "Indywidualny", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 294
                    Dim s() As String = {"Bydliště", "Zamieszkanie", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 295
                    Dim s() As String = {"Zaměstnání", "Zatrudnienie", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 296
                    Dim s() As String = {"Rodinní příslušníci", "Członkowie rodziny", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 297
                    Dim s() As String = {"Osoba :", "Osoba:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 298
                    Dim s() As String = {"Jméno a příjmení :", "Imię i nazwisko:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 299
                    Dim s() As String = {"Datum narození :", "Data urodzenia:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 300
                    Dim s() As String = {"Bydliště :", "Zamieszkanie:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 301
                    Dim s() As String = {"Zaměstnání - kde :", "Zatrudnienie - gdzie:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 302
                    Dim s() As String = {"Invalidita", "Niepełnosprawność", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 303
                    Dim s() As String = {"Uložit", "Zapisz", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 304
                    Dim s() As String = {"Zavřít", "Zamknij", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 305
                    Dim s() As String = {"Nový", "Nowy", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 306
                    Dim s() As String = {"Otevřít", "Otwórz", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 307
                    Dim s() As String = {"Odstranit", "Usuń", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' IDs 305 to 319 cover wage deductions: a new/open/delete triplet, processed,
                ' kind, by whom, account number, first deduction, total amount, number of
                ' deductions, date entered, active, entered and cancelled by, and the list title
                ' at 319.
                Case 308
                    Dim s() As String = {"Zpracováno", "Wykonano", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 309
                    Dim s() As String = {"Druh", "Rodzaj", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 310
                    Dim s() As String = {"Kým", "Przez kogo", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 311
                    Dim s() As String = {"Číslo účtu", "Numer rachunku", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 312
                    Dim s() As String = {"První srážka", "Pierwsze potrącenie", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 313
                    Dim s() As String = {"Celková částka", "Cała kwota", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 314
                    Dim s() As String = {"Počet srážek", "Ilość potrąceń", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 315
                    Dim s() As String = {"Datum zavedení", "Data wpisania", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 316
                    Dim s() As String = {"Aktivní", "Aktywny", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 317
                    Dim s() As String = {"Zavedl", "Wpisał", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 318
                    Dim s() As String = {"Zrušil", "Usunął", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 319
                    Dim s() As String = {"Srážky ze mzdy", "Potrącenia z wynagrodzenia", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 320
                    Dim s() As String = {"Zaměstnanec :", "Pracownik:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' IDs 320 to 333 caption the deduction editing form. IDs 326, 327 and 328 name the
                ' total amount, the number of deductions and the partial amount, while 324 and 329
                ' name the first and last payroll periods. This property holds no relation between
                ' those values; it returns labels only.
                Case 321
                    Dim s() As String = {"Druh srážky :", "Rodzaj potrącenia:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 322
                    Dim s() As String = {"Kým :", "Przez kogo:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 323
                    Dim s() As String = {"Číslo účtu :", "Numer rachunku", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 324
                    Dim s() As String = {"První srážka ve výplatě za :", "Pierwsze potrącenie w wypłacie za:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 325
                    Dim s() As String = {"První možná výplata :", "Pierwsza możliwa wypłata:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 326
                    Dim s() As String = {"Výše celkové srážky :", "Całkowita wyskość potrącenia:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 327
                    Dim s() As String = {"Počet srážek :", "Ilość potrąceń:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 328
                    Dim s() As String = {"Výše dílčí srážky :", "Wysokość częściowego potrącenia:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 329
                    Dim s() As String = {"Poslední srážka ve výplatě za :", "Ostatnie potrącenie w wypłacie za:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 330
                    Dim s() As String = {"Datum zavedení :", "Data wpisania:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 331
                    Dim s() As String = {"Zavedl :", "Wpisał", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 332
                    Dim s() As String = {"Uložit", "Zapisz", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 333
                    Dim s() As String = {"Zavřít", "Zamknij", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 334
                    Dim s() As String = {"Nový", "Nowy", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 335
                    Dim s() As String = {"Otevřít", "Otwórz", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 336
                    Dim s() As String = {"Odstranit", "Usuń", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' IDs 334 to 351 cover exams and trainings: type, kind, specification, validity
                ' from and to, the group title at 342, the two kinds (exam and training), their
                ' captions, unlimited validity at 348, and save and close actions.
                Case 337
                    Dim s() As String = {"Typ", "Typ", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 338
                    Dim s() As String = {"Druh", "Rodzaj", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 339
                    Dim s() As String = {"Specifikace", "Specyfikacja", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 340
                    Dim s() As String = {"Platnost od", "Ważność od", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 341
                    Dim s() As String = {"Platnost do", "Ważność do", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 342
                    Dim s() As String = {"Zkouška / školení spojené s výkonem povolání", "Test/ szkolenie połączone z wydajnością pracy", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 343
                    Dim s() As String = {"Zkouška", "Test", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 344
                    Dim s() As String = {"Školení", "Szkolenie", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 345
                    Dim s() As String = {"Druh :", "Rodzaj:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 346
                    Dim s() As String = {"Specifikace :", "Specyfikacja:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 347
                    Dim s() As String = {"Platnost od :", "Ważność od:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' ID 348 names the unlimited-validity choice. The "validity to" caption follows at
                ' 349, and message 553 later speaks of limited validity without a date, so these
                ' three texts belong to one rule.
                Case 348
                    Dim s() As String = {"Neomezená platnost", "Ważność nieograniczona", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 349
                    Dim s() As String = {"Platnost do :", "Ważność do:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 350
                    Dim s() As String = {"Uložit", "Zapisz", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 351
                    Dim s() As String = {"Zavřít", "Zamknij", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 352
                    Dim s() As String = {"Nový", "Nowy", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 353
                    Dim s() As String = {"Otevřít", "Otwórz", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 354
                    Dim s() As String = {"Odstranit", "Usuń", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' IDs 352 to 369 cover education: state, kind of study, school, number of classes,
                ' year finished, exam kind, the title at 361, the captioned versions with colons,
                ' and save and close actions.
                Case 355
                    Dim s() As String = {"Stav", "Stan", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 356
                    Dim s() As String = {"Druh studia", "Rodzaj wykształcenia", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 357
                    Dim s() As String = {"Škola", "Szkoła", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 358
                    Dim s() As String = {"Počet tříd", "Ilość klas", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 359
                    Dim s() As String = {"Rok ukončení", "Rok ukończenia", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 360
                    Dim s() As String = {"Druh zkoušky", "Rodzaj testu", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 361
                    Dim s() As String = {"Vzdělání", "Edukacja", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 362
                    Dim s() As String = {"Stav :", "Stan:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 363
                    Dim s() As String = {"Druh studia :", "Rodzaj wykształcenia", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 364
                    Dim s() As String = {"Škola :", "Szkoła:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 365
                    Dim s() As String = {"Počet tříd :", "Ilość klas:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 366
                    Dim s() As String = {"Rok ukončení :", "Rok ukończenia:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 367
                    Dim s() As String = {"Druh zkoušky :", "Rodzaj testu", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 368
                    Dim s() As String = {"Uložit", "Zapisz", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 369
                    Dim s() As String = {"Zavřít", "Zamknij", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 370
                    Dim s() As String = {"Nový", "Nowy", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 371
                    Dim s() As String = {"Otevřít", "Otwórz", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 372
                    Dim s() As String = {"Odstranit", "Usuń", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' IDs 370 to 383 cover another employment relationship: organisation, from,
                ' position, workload, the title at 377, captions for organisation, from, activity
                ' and workload, and save and close actions.
                Case 373
                    Dim s() As String = {"Organizace", "Organizacja", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 374
                    Dim s() As String = {"Od", "Od", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 375
                    Dim s() As String = {"Zařazení", "Przydział", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 376
                    Dim s() As String = {"Úvazek", "Etat", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 377
                    Dim s() As String = {"Jiný pracovní poměr", "Inny stosunek pracy", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 378
                    Dim s() As String = {"Organizace :", "Organizacja:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 379
                    Dim s() As String = {"Od :", "Od:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 380
                    Dim s() As String = {"Činnost :", "Czynność:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 381
                    Dim s() As String = {"Úvazek :", "Etat:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 382
                    Dim s() As String = {"Uložit", "Zapisz", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 383
                    Dim s() As String = {"Zavřít", "Zamknij", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 384
                    Dim s() As String = {"Nový", "Nowy", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 385
                    Dim s() As String = {"Otevřít", "Otwórz", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 386
                    Dim s() As String = {"Odstranit", "Usuń", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 387
                    Dim s() As String = {"Organizace", "Organizacja", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 388
                    Dim s() As String = {"Zařazení", "Przydział", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 389
                    Dim s() As String = {"Od", "Od", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' IDs 384 to 397 cover previous employment: organisation, position, and from/to
                ' dates as columns, the title at 391, matching captions with colons, and save and
                ' close actions.
                Case 390
                    Dim s() As String = {"Do", "Do", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 391
                    Dim s() As String = {"Průběh předchozích zaměstnání", "Przebieg zatrudnienia", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 392
                    Dim s() As String = {"Organizace :", "Organizacja:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 393
                    Dim s() As String = {"Prac. zařazení :", "Przydzial:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 394
                    Dim s() As String = {"Od :", "Od:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 395
                    Dim s() As String = {"Do :", "Do:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 396
                    Dim s() As String = {"Uložit", "Zapisz", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 397
                    Dim s() As String = {"Zavřít", "Zamknij", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' IDs 398 to 406 belong to an add-employee wizard: a title, a birth number
                ' caption, a hint to type only digits without a slash, titles before and after the
                ' name, name and surname captions, and save and close actions. The hint at 400 is
                ' text only and enforces nothing.
                Case 398
                    Dim s() As String = {"Průvodce přidáním zaměstnance", "Przewodnik dodania pracownika", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 399
                    Dim s() As String = {"Rodné číslo :", "PESEL:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 400
                    Dim s() As String = {"(pouze čísla bez lomítka)", "(tylko cyfry bez '/')", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 401
                    Dim s() As String = {"Titul :", "Tytuł:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 402
                    Dim s() As String = {"Jméno :", "Nazwisko:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 403
                    Dim s() As String = {"Příjmení :", "Imię:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 404
                    Dim s() As String = {"Titul za :", "Tytuł za:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 405
                    Dim s() As String = {"Uložit", "Zapisz", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 406
                    Dim s() As String = {"Zavřít", "Zamknij", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 407
                    Dim s() As String = {"Otevřít", "Otwórz", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 408
                    Dim s() As String = {"Odstranit", "Usuń", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 409
                    Dim s() As String = {"Export", "Eksportuj", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' IDs 407 to 421 label the employee list: open, delete, export and new actions,
                ' full name, function, workload, employment, street, city, phone, email, a user
                ' flag, state, and a contacts title.
                Case 410
                    Dim s() As String = {"Nový", "Nowy", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 411
                    Dim s() As String = {"Jméno a příjmení", "Imię i nazwisko", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 412
                    Dim s() As String = {"Funkce", "Funkcja", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 413
                    Dim s() As String = {"Délka úvazku", "Rozmiar etatu", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 414
                    Dim s() As String = {"Pracovní poměr", "Stosunek pracy", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 415
                    Dim s() As String = {"Ulice", "Ulica", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 416
                    Dim s() As String = {"Město", "Miasto", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 417
                    Dim s() As String = {"Telefon", "Telefon", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 418
                    Dim s() As String = {"Email", "Email", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 419
                    Dim s() As String = {"Je uživatel", "Jest użytkownikiem", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 420
                    Dim s() As String = {"Stav", "Stan", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 421
                    Dim s() As String = {"Kontakty na zaměstnance", "Kontakty do pracowników", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' IDs 422 to 446 form the employee card's basic section: full name, title, name,
                ' surname and birth number captions; an address with street, postal code, city,
                ' region and state; date and place of birth with region and state; citizenship;
                ' identity document number, issue date, serial number and issuer; and a photo
                ' heading.
                Case 422
                    Dim s() As String = {"Karta zaměstnance", "Karta pracownika", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 423
                    Dim s() As String = {"Základní", "Podstawowe", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 424
                    Dim s() As String = {"Jméno a příjmení", "Imię i nazwisko", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 425
                    Dim s() As String = {"Titul :", "Tytuł:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 426
                    Dim s() As String = {"Jméno :", "Nazwisko:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 427
                    Dim s() As String = {"Příjmení :", "Imię:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 428
                    Dim s() As String = {"Rodné :", "PESEL:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 429
                    Dim s() As String = {"Titul za :", "Tytuł za:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 430
                    Dim s() As String = {"Ulice :", "Ulica:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 431
                    Dim s() As String = {"PSČ :", "Kod pocztowy:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 432
                    Dim s() As String = {"Město :", "Miasto:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 433
                    Dim s() As String = {"Kraj :", "Województwo:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' IDs 433 and 438 share the same texts, as do 434 and 439. Each pair is still two
                ' separate entries, so editing the address caption leaves the birthplace caption
                ' as it is.
                Case 434
                    Dim s() As String = {"Stát :", "Kraj", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 435
                    Dim s() As String = {"Datum a místo narození", "Data i miejsce urodzenia", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 436
                    Dim s() As String = {"Datum narození :", "Data urodzenia:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 437
                    Dim s() As String = {"Místo narození :", "Miejsce urodzenia:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 438
                    Dim s() As String = {"Kraj :", "Województwo:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 439
                    Dim s() As String = {"Stát :", "Kraj", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 440
                    Dim s() As String = {"Státní příslušnost :", "Przynależność państwowa:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 441
                    Dim s() As String = {"Rodné číslo ", "PESEL", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 442
                    ' IDs 442 to 445 caption an identity document: its number, issue date, serial
                    ' number and issuing body. The Polish number caption uses an abbreviation with
                    ' dots, returned exactly as written.
                    Dim s() As String = {"Evid. číslo :", "Numer D.O.:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 443
                    Dim s() As String = {"Datum vydání :", "Data wydania:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 444
                    Dim s() As String = {"Pod poř. číslem :", "Pod numerem porzadkowym:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 445
                    Dim s() As String = {"Vydán kým :", "Wydany przez:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 446
                    Dim s() As String = {"Fotografie", "Zdjęcie", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' IDs 447 to 453 give the employment relationships heading, the active and
                ' system-user states, an archive option, a create-user-card action, and save and
                ' close actions.
                Case 447
                    Dim s() As String = {"Pracovní poměry zaměstnance", "Stosunki pracy pracownika", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 448
                    Dim s() As String = {"Zaměstnanec je aktivní", "Pracownik jest aktywny", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 449
                    Dim s() As String = {"Zaměstnanec je uživatelem systému", "Pracownik jest użytkownikiem systemu", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 450
                    Dim s() As String = {"Archivovat zaměstnance", "Archiwizuj pracownika", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 451
                    Dim s() As String = {"Vytvořit kartu uživatele", "Utwórz kartę użytkownika", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 452
                    Dim s() As String = {"Uložit", "Zapisz", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 453
                    Dim s() As String = {"Zavřít", "Zamknij", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' IDs 454 to 476 cover further card sections: previous and other employments;
                ' health insurance with name and account; pension with kind, amount and decision
                ' date; a change in working capacity with from and decision dates; health state;
                ' family members; and other details such as labour office, court proceedings,
                ' marriage dates and commute.
                Case 454
                    Dim s() As String = {"Předchozí zaměstnání", "Poprzednie zatrudnienie", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 455
                    Dim s() As String = {"Jiné pracovní poměry", "Inne stosunki pracy", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 456
                    Dim s() As String = {"Zdravotní pojišťovna", "Ubezpieczenie społeczne", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 457
                    Dim s() As String = {"Název :", "Nazwa:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 458
                    Dim s() As String = {"Číslo účtu :", "Numer rachunku:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 459
                    Dim s() As String = {"Pobíraný důchod", "Pobierana emerytura", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 460
                    Dim s() As String = {"Ano", "Tak", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 461
                    Dim s() As String = {"Druh :", "Rodzaj:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 462
                    Dim s() As String = {"Výše důchodu :", "Wysokość dochodu:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 463
                    Dim s() As String = {"Datum výměru :", "Data przyznania:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 464
                    Dim s() As String = {"Změna prac. chopnosti - invalidita", "Zmiana zdolności do pracy - niepełnosprawność", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 465
                    Dim s() As String = {"Ano", "Tak", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 466
                    Dim s() As String = {"Od :", "Od:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 467
                    Dim s() As String = {"Datum výměru :", "Data przyznania:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 468
                    Dim s() As String = {"Zdravotní stav", "Stan zdrowia", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 469
                    Dim s() As String = {"Popis :", "Opis:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 470
                    Dim s() As String = {"Rodinní příslušníci", "Członkowie rodziny", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 471
                    Dim s() As String = {"Ostatní", "Inne", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 472
                    Dim s() As String = {"Pracovní nebo sociální úřad :", "Urząd pracy:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 473
                    Dim s() As String = {"Soudní řízení :", "Wyroki sądowe:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 474
                    Dim s() As String = {"Datum sňatku, rozvodu, ovdovění :", "Data małżeństwa, rozwodu, owdowienia:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 475
                    Dim s() As String = {"Ostatní", "Inne", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 476
                    Dim s() As String = {"Způsob dopravy do zaměstnání :", "Sposób dojazdu do pracy:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' ID 477 reports a missing work report. IDs 478 and 479 title the employee card
                ' with a description sentence, and 480 to 491 name employee lists, company
                ' structure, employees without a superior, options, and the rewards of a chosen
                ' employee.
                Case 477
                    Dim s() As String = {"Neexistuje pracovní výkaz", "Nieistnieje wykaz pracy", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 478
                    Dim s() As String = {"Karta zaměstnance", "Karta pracownika", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 479
                    Dim s() As String = {"Zde můžete nastavit vše co se týká tohoto zaměstnance", "Tutaj możesz ustawić wszystko co jest związane z tym pracownikiem", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 480
                    Dim s() As String = {"Seznam zaměstnanců", "Zestawienie pracowników", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 481
                    Dim s() As String = {"Zaměstnanci", "Pracownicy", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 482
                    Dim s() As String = {"Seznam zaměstnanců.", "Zestawienie pracowników", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 483
                    Dim s() As String = {"Číslo účtu :", "Numer rachunku:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 484
                    Dim s() As String = {"IBAN :", "IBAN:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 485
                    Dim s() As String = {"Swift No. :", "SWIFT:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 486
                    Dim s() As String = {"Název a adr. banky :", "Nazwa i adres banku:", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 487
                    Dim s() As String = {"Struktura firmy", "Struktura firmy", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 488
                    Dim s() As String = {"Zaměstnanci bez nadřízené osoby", "Pracownicy bez przełożonego", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 489
                    Dim s() As String = {"Možnosti", "Możliwości", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 490
                    Dim s() As String = {"Zaměstnanci", "Pracownicy", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 491
                    Dim s() As String = {"Odměny a pokuty vybraného zaměstnance", "Premie i kary wybranego pracownika", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' ID 492 states that only a member of the SUPERVISOR group may unlock. The group
                ' name is written in capitals in both slots and does not change with the language.
                Case 492
                    Dim s() As String = {"Oprávnění k odemknutí má pouze člen skupiny SUPERVISOR.", "Uprawnienia do odblokowania ma wyłącznie członek grupy SUPERVISOR.", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' ID 493 is an English message placed in both the Czech and Polish slots, so the
                ' language setting does not change it. It ends with a colon and a space after a
                ' vbNewLine, so any text appended after it starts on the second line, separated by
                ' that space.
                Case 493
                    Dim s() As String = {"FATAL ERROR: Converting double comma data type to double dot data type because it is no number " & vbNewLine & "Wrong number is: ", "FATAL ERROR: Converting double comma data type to double dot data type because it is no number " & vbNewLine & "Wrong number is: ", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' IDs 494 to 500 are validation messages for holiday input: a missing name, and
                ' the allowed ranges of 1 to 12 for months and 1 to 31 for days. The property
                ' checks none of these ranges. A month of 13, for instance, produces no message
                ' here; it only yields text when a caller asks for 495 or 496.
                Case 494
                    Dim s() As String = {"Nebyl vyplněn název svátku. ", "Nazwa święta nie została wypełniona.", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 495
                    Dim s() As String = {"Měsíc musí být číslo v rozmezí 1 - 12. ", "Miesiąc musi mieć numer w zakresie 1-12", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 496
                    Dim s() As String = {"Měsíc musí být číslo v rozmezí 1 - 12. ", "Miesiąc musi mieć numer w zakresie 1-12", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 497
                    Dim s() As String = {"Den musí být číslo v rozmezí 1 - 31. ", "Dzień musi mieć numer w zakresie 1-31", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 498
                    Dim s() As String = {"Den musí být číslo v rozmezí 1 - 31. ", "Dzień musi mieć numer w zakresie 1-31", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' ID 499 repeats the English message of 493 without the "because it is no number"
                ' clause, and is again identical in both slots.
                Case 499
                    Dim s() As String = {"FATAL ERROR: Converting double comma data type to double dot data type " & vbNewLine & "Wrong number is: ", "FATAL ERROR: Converting double comma data type to double dot data type " & vbNewLine & "Wrong number is: ", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 500
                    Dim s() As String = {"Nebyl vyplněn název svátku. ", "Nazwa świeta nie została wypełniona", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' ID 501 joins two sentences with vbNewLine, so slots 0 and 1 return a two-line
                ' message. The Czech text has a space before the break and the Polish text does
                ' not.
                Case 501
                    Dim s() As String = {"Zaměstnanec neni aktivní. " & vbNewLine & "Tento den nelze editovat", "Pracownik nieaktywny" & vbNewLine & "Nie można edytować tego dnia", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 502
                    Dim s() As String = {"Nebyl vyplněn druh práce. ", "Rodzaj pracy nie został wypełniony", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' IDs 503 to 506 state the time order a work entry must keep: work start before
                ' work end, break start before break end, break start after work start, and break
                ' end before work end. For example, work from 08:00 to 16:00 with a break from
                ' 12:00 to 12:30 satisfies all four, while a break starting at 07:30 matches 505.
                ' No comparison is made in this property.
                Case 503
                    Dim s() As String = {"Začátek práce musí být menší než konec práce. ", "Poczatek pracy musi być mniejszy od końca pracy", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 504
                    Dim s() As String = {"Začátek přestávky musí být menší než konec přestávky. ", "Początek przerwy musi być mniejszy niż koniec przerwy", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 505
                    Dim s() As String = {"Začátek přestávky musí být větší než začátek práce. ", "Poczatek przerwy musi być większy niż początek pracy", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 506
                    Dim s() As String = {"Konce přestávky musí být menší než konec práce. ", "Koniec przerwy musi być mniejszy niż koniec pracy", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 507
                    Dim s() As String = {"Pole '' musí být vyplněno. ", "Pole '' musi być wypełnione.", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' IDs 508 to 513 return the same time-format message, each under its own ID. The
                ' two apostrophes in "Pole ''" are literal characters in the returned text,
                ' because this property performs no substitution or formatting.
                Case 508
                    Dim s() As String = {"Pole '' musí být formátu čas (hh:mm). ", "Pole '' musi mieć format czasu (hh:mm)", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 509
                    Dim s() As String = {"Pole '' musí být formátu čas (hh:mm). ", "Pole '' musi mieć format czasu (hh:mm)", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 510
                    Dim s() As String = {"Pole '' musí být formátu čas (hh:mm). ", "Pole '' musi mieć format czasu (hh:mm)", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 511
                    Dim s() As String = {"Pole '' musí být formátu čas (hh:mm). ", "Pole '' musi mieć format czasu (hh:mm)", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 512
                    Dim s() As String = {"Pole '' musí být formátu čas (hh:mm). ", "Pole '' musi mieć format czasu (hh:mm)", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 513
                    Dim s() As String = {"Pole '' musí být formátu čas (hh:mm). ", "Pole '' musi mieć format czasu (hh:mm)", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' IDs 514 to 522 repeat the work-type and time-order messages under new numbers,
                ' and add 521 for an interruption whose start must come before its end.
                Case 514
                    Dim s() As String = {"Nebyl nalezen žádný druh práce. ", "Nie znaleziono żadnego rodzaju pracy", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 515
                    Dim s() As String = {"Nebyl nalezen žádný druh práce. ", "Nie znaleziono żadnego rodzaju pracy", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 516
                    Dim s() As String = {"Nebyl vyplněn druh práce", "Nie wypełniono rodzaju pracy", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 517
                    Dim s() As String = {"Začátek práce musí být menší než konec práce. ", "Początek pracy musi być mniejszy niż koniec pracy", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 518
                    Dim s() As String = {"Začátek přestávky musí být menší než konec přestávky. ", "Początek przerwy musi być mniejszy niż koniec przerwy", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 519
                    Dim s() As String = {"Začátek přestávky musí být větší než začátek práce. ", "Poczatek przerwy musi być większy niż początek pracy", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 520
                    Dim s() As String = {"Konce přestávky musí být menší než konec práce. ", "Koniec przerwy musi być mniejszy niż koniec pracy", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 521
                    Dim s() As String = {"Začátek přerušení práce musí být menší než konec přerušení práce. ", "Początek przerwania pracy musi być mniejszy niż koniec przerwania pracy", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 522
                    Dim s() As String = {"Nebyl nalezen žádný druh práce. ", "Nie znaleziono żadnego rodzaju pracy", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 523
                    Dim s() As String = {"Pole '' musí být vyplněno. ", "", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' IDs 524 to 529 repeat the time-format message of 508 word for word, again as
                ' independent entries that can be edited without affecting each other.
                Case 524
                    Dim s() As String = {"Pole '' musí být formátu čas (hh:mm). ", "Pole '' musi mieć format czasu (hh:mm)", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 525
                    Dim s() As String = {"Pole '' musí být formátu čas (hh:mm). ", "Pole '' musi mieć format czasu (hh:mm)", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 526
                    Dim s() As String = {"Pole '' musí být formátu čas (hh:mm). ", "Pole '' musi mieć format czasu (hh:mm)", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 527
                    Dim s() As String = {"Pole '' musí být formátu čas (hh:mm). ", "Pole '' musi mieć format czasu (hh:mm)", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 528
                    Dim s() As String = {"Pole '' musí být formátu čas (hh:mm). ", "Pole '' musi mieć format czasu (hh:mm)", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 529
                    Dim s() As String = {"Pole '' musí být formátu čas (hh:mm). ", "Pole '' musi mieć format czasu (hh:mm)", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' ID 530 reports that the requested work type was not found, which differs from
                ' 514, 515 and 522 where no work type was found at all.
                Case 530
                    Dim s() As String = {"Nebyl nalezen požadovaný druh práce", "Nie znaleziono wpisanego rodzaju pracy", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' IDs 531, 532, 534 and 535 carry the same message about failing to read the date
                ' and time from the server. ID 533, between them, reports an unknown part of a
                ' date.
                Case 531
                    Dim s() As String = {"Selhalo načtení datumu a času ze serveru. ", "Błędne odczytanie czasu z serwera", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 532
                    Dim s() As String = {"Selhalo načtení datumu a času ze serveru. ", "Błędne odczytanie czasu z serwera", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 533
                    Dim s() As String = {"Neznámá část data. ", "Nieznana część danych", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 534
                    Dim s() As String = {"Selhalo načtení datumu a času ze serveru. ", "Błędne odczytanie czasu z serwera", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 535
                    Dim s() As String = {"Selhalo načtení datumu a času ze serveru. ", "Błędne odczytanie czasu z serwera", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' ID 536 refuses to delete a person who is the superior of other people, matching
                ' the company structure texts at 487 and 488.
                Case 536
                    Dim s() As String = {"Nelze odstranit osobu, která je nadřízená jiným osobám.", "Nie można usunąć osoby, która jest przełożonym innych osób", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' ID 537 states a length rule of at least 6 and at most 16 characters for a birth
                ' number or other identification number. A 10-character number fits that rule,
                ' while 5 or 17 characters do not. ID 542 states only the lower bound. Neither
                ' rule is enforced here.
                Case 537
                    Dim s() As String = {"Rodné číslo nebo jiné identifikační číslo musí mít nejméně 6 a nejvíce 16 znaků.", "PESEL lub inny numer identyfikacyjny musi mieć min. 6 znaków, a maks. 16 znaków", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' IDs 538 to 541 handle duplicate birth numbers: a card with this number already
                ' exists; an archived card exists, with a question about reactivating it; a
                ' follow-up question about the user card; and a notice about building the employee
                ' card from an existing user card.
                Case 538
                    Dim s() As String = {"Karta zaměstnance s tímto rodným číslem již existuje.", "Karta pracownika z tym PESEL już istnieje", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 539
                    Dim s() As String = {"Karta zaměstnance s tímto rodným číslem již existuje ale je archivována. Přejete si kartu altivovat?", "Karta pracownika z tym PESEL już istnieje ale jest archiwizowana. Aktywować?", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 540
                    Dim s() As String = {"Aktivovali jste kartu zaměstnance. Přejete si aktivovat také kartu uživatele?", "Aktywowałeś kartę pracownika. Aktywować kartę użytkownika?", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 541
                    Dim s() As String = {"V systému je zavedena karta uživatele s tímto rodným číslem. Karta zaměstnanace bude vytvořena z této karty uživatele.", "W systemie istnieje karta użytkownika z tym PESEL. Utworzyć na jej podstawie kartę pracownika?", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 542
                    Dim s() As String = {"Rodné číslo nebo jiné identifikační číslo musí mít nejméně 6 znaků.", "PESEL lub inny numer identyfikacyjny musi mieć conajmniej 6 znaków", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' IDs 543 and 544 report a missing name or surname, and 545 reports that the
                ' chosen settings could not be saved.
                Case 543
                    Dim s() As String = {"Nebylo vyplněno jméno. ", "Nazwisko nie zostało wypełnione", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 544
                    Dim s() As String = {"Nebylo vyplněno příjmení. ", "Imię nie zostało wypełnione", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 545
                    Dim s() As String = {"Nezdarilo se ulozeni nastavenych hodnot.", "Nieudany zapis wpisanych wartości", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' IDs 546 and 547 ask whether archiving or activating an employee card should also
                ' archive or activate the linked user card, mirroring the archive option at 450.
                Case 546
                    Dim s() As String = {"Archivujete kartu zaměstnance. Tento zaměstnanec je zároveň uživatelem systému. Přejete si archivovat i kartu uživatele?", "Archiwizujesz kartę pracownika czy chcesz archiwizować również kartę użytkownika?", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 547
                    Dim s() As String = {"Aktivujete kartu zaměstnance. Přejete si nyní zároveň aktivovat kartu uživatele?", "Aktywujesz kartę pracownika, czy chcesz aktywować również kartę użytkownika?", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' ID 548 reports an unspecified loading error. IDs 549 and 550 guard deletion of
                ' an employment relationship: the first explains why one that was active cannot be
                ' removed, and the second asks for confirmation.
                Case 548
                    Dim s() As String = {"Nespecifikovaná chyba při načítání. ", "Nieznany błąd przy wczytywaniu", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 549
                    Dim s() As String = {"Tento pracovní poměr byl aktivní a nelze ho odstranit, protože se k němu mohou vztahovat jiné záznamy v systému.", "Ten etat był aktywny i nie można go usunąć, mogą z nim być powiązane inne rejestry w systemie", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 550
                    Dim s() As String = {"Opravdu odstranit vybraný pracovní poměr?", "Usunąć wybrany etat?", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' IDs 551 to 556 are validation messages for a missing person name, a missing
                ' validity start, limited validity without a date, a missing school, and a missing
                ' organisation, which appears twice as 555 and 556.
                Case 551
                    Dim s() As String = {"Nebylo vyplněno jméno osoby. ", "Nie wypełniono nazwiska osoby.", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 552
                    Dim s() As String = {"Nebyla vyplněna platnost od. ", "Nie wypełniono ważności od.", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 553
                    Dim s() As String = {"Byla vybrána omezená platnost a nebylo vyplněno datum. ", "Wybrana została ograniczona ważność ale nie wypełniono daty.", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 554
                    Dim s() As String = {"Nebyla vyplněna škola. ", "Nie wypełniono szkoły", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 555
                    Dim s() As String = {"Nebyla vyplněna organizace. ", "Nie wypełniono organizacji", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 556
                    Dim s() As String = {"Nebyla vyplněna organizace. ", "Nie wypełniono organizacji", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 557
                    Dim s() As String = {"", "", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 558
                    Dim s() As String = {"", "", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 559
                    Dim s() As String = {"", "", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 560
                    Dim s() As String = {"", "", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 561
                    Dim s() As String = {"", "", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 562
                    Dim s() As String = {"", "", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 563
                    Dim s() As String = {"", "", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 564
                    Dim s() As String = {"", "", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 565
                    Dim s() As String = {"", "", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 566
                    Dim s() As String = {"", "", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 567
                    Dim s() As String = {"", "", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 568
                    Dim s() As String = {"", "", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 569
                    Dim s() As String = {"", "", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 570
                    Dim s() As String = {"", "", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 571
                    Dim s() As String = {"", "", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 572
                    Dim s() As String = {"", "", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 573
                    Dim s() As String = {"", "", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 574
                    Dim s() As String = {"", "", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 575
                    Dim s() As String = {"", "", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 576
                    Dim s() As String = {"", "", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 577
                    Dim s() As String = {"", "", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 578
                    Dim s() As String = {"", "", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 579
                    Dim s() As String = {"", "", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 580
                    Dim s() As String = {"", "", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 581
                    Dim s() As String = {"", "", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 582
                    Dim s() As String = {"", "", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 583
                    Dim s() As String = {"", "", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 584
                    Dim s() As String = {"", "", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 585
                    Dim s() As String = {"", "", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 586
                    Dim s() As String = {"", "", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 587
                    Dim s() As String = {"", "", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 588
                    Dim s() As String = {"", "", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 589
                    Dim s() As String = {"", "", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 590
                    Dim s() As String = {"", "", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 591
                    Dim s() As String = {"", "", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 592
                    Dim s() As String = {"", "", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 593
                    Dim s() As String = {"", "", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 594
                    Dim s() As String = {"", "", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 595
                    Dim s() As String = {"", "", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 596
                    Dim s() As String = {"", "", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 597
                    Dim s() As String = {"", "", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 598
                    Dim s() As String = {"", "", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                Case 599
                    Dim s() As String = {"", "", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' ID 600 is the highest number that has its own Case. Extending the table means
                ' adding Cases above it and keeping the same slot layout as the rows before, so
                ' that each language index still lands on the right text.
                Case 600
                    Dim s() As String = {"", "", "", "", "", "", "", ""}
                    Return s(CInt(ActiveLanguage))
                ' IDs below 1 or above 600, including 0 and negative numbers, reach Case Else. It
                ' returns an empty string without reading ActiveLanguage, so an unknown ID does
                ' not throw here even when the language value is out of range.
                Case Else
                    Return ""
            End Select
        End Get
    End Property
#End Region
End Class
