' Turns a numeric text ID into a caption, column header or message for screens about customer
' complaints, return notes, credit notes and task assignment, in the language slot chosen by the
' shared setting Ixleza.Controls.TSaver.ActiveLanguage. The whole table lives inline in one shared
' read-only property as a single Select Case, so there is no instance state, no load step and no
' cache. A change to the shared language setting therefore shows up on the very next lookup. Slot
' 0 holds Czech text, slot 1 holds Polish text for IDs 1 to 549, and slots 2 to 7 are empty in
' every row. IDs 600 to 642 carry Czech text only, and IDs 643 to 700 carry no text in any slot.
Partial Public Class Translator

#Region "Overrides"


    ''' <summary>
    ''' Returns the text for IDString in the user's active language. Each defined ID builds an
    ''' eight-slot array of literals and returns the slot at
    ''' Ixleza.Controls.TSaver.ActiveLanguage. Every branch returns a literal or "", so the result
    ''' is never Nothing. Reading it changes no state. A fresh array is built on every call, so
    ''' nothing a caller does to one result can affect the next.
    ''' </summary>
    Public Shared ReadOnly Property LocalizedString2(ByVal IDString As Integer) As String
        Get
            ' Each Case is a single integer constant, with no ranges and no fall-through, so two
            ' rows with identical text are still independent: editing one never changes the other.
            ' Select Case runs the first matching branch only, so adding a Case whose number
            ' already appears would leave the later branch unreachable. A new string therefore
            ' needs a fresh number and a full eight-element array. IDs below 1, the gap from 550
            ' to 599, ID 665 and anything above 700 all reach Case Else.
            Select Case IDString
                ' Numbering starts at 1, so an IDString of 0 goes to Case Else rather than to this
                ' row.
                Case 1
                    ' Worked example: with ActiveLanguage = 0 the new array is indexed at 0 and
                    ' "Reklamace" is returned, with 1 it returns "Reklamacje", and with 2 through
                    ' 7 it returns "". The index is applied directly to an eight-element array, so
                    ' a setting below 0 or above 7 throws IndexOutOfRangeException on every row
                    ' that reaches an array. If a row were given fewer than eight elements, a
                    ' setting that works elsewhere would throw only for that ID.
                    Return New String() {"Reklamace", "Reklamacje", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 2 to 7 are field captions for the first two numbered sections: customer,
                ' claimed item, stock number, name, source document and document paid. The numbers
                ' "1." and "2." are part of the literal, so renumbering a section means editing
                ' the text in both slots. Czech captions end in " :" with a space before the
                ' colon, while the Polish ones end in ":" with no space, so the two languages
                ' differ in length beyond the wording itself.
                Case 2
                    Return New String() {"1. Odběratel :", "1. Klient:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 3
                    Return New String() {"2. Reklamovaná položka :", "2. Reklamowana pozycja:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 4
                    Return New String() {"Skladové číslo :", "Numer magazynowy:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 5
                    Return New String() {"Název :", "Nazwa:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 6
                    Return New String() {"Z dokladu :", "Z dokumentu:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 7
                    Return New String() {"Doklad uhrazen :", "Dokument zapłacony:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 8 and 9 are action captions ("select item", "open") and carry no colon. The
                ' same "Otevřít"/"Otwórz" pair appears again under 128, 331, 418, 427, 433, 443,
                ' 448 and 457, and each of those is edited separately.
                Case 8
                    Return New String() {"Vybrat položku", "Wbór pozycji", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 9
                    Return New String() {"Otevřít", "Otwórz", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' ID 10 is the heading of section "3." for assessing the complaint. IDs 11 and 12
                ' are its field captions: "complaint assessed" and a description of the defect.
                Case 10
                    Return New String() {"3. Posouzení reklamace :", "3. Ocena reklamacji:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 11
                    Return New String() {"Reklamace posouzena :", "Reklamacja oceniona:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 12
                    Return New String() {"Popis závady :", "Opis uszkodzenia/niesprawności:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 13, 14 and 15 are the three verdicts: accepted, not accepted, and accepted
                ' as a goodwill gesture. Message 520 names the same three outcomes in its own
                ' wording, so rewording a verdict here does not update that message.
                Case 13
                    Return New String() {"Reklamace uznána", "Reklamacja uznana", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 14
                    Return New String() {"Reklamace neuznána", "Reklamacja nieuznana", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 15
                    Return New String() {"Reklamace uznána na kulanc", "REklamacja uznana marketingowo", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 16
                    Return New String() {"Spoluúčast zákazníka :", "Współuczestnictwo klienta:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 17 to 20 are header captions for the complaint number, cost centre, entered
                ' by and date entered. The same Czech words return under 211 to 215, where the
                ' Polish differs (for example "Wystawił:" here and "Wprowadził:" at 212), so the
                ' two groups cannot be merged without changing Polish output.
                Case 17
                    Return New String() {"Číslo reklamace :", "Numer reklamacji:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 18
                    Return New String() {"Středisko :", "Lokalizacja:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 19
                    Return New String() {"Zavedl :", "Wystawił:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 20
                    Return New String() {"Datum zavedení :", "Data wystawienia:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 21 to 23 are the batch, OEM number and serial number captions, each with the
                ' " :" ending. ID 24 is a caption without a colon for the defect detail.
                Case 21
                    Return New String() {"Šarže :", "Partia:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 22
                    Return New String() {"OEM číslo :", "Numer OEM:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 23
                    Return New String() {"Výrobní číslo :", "Numer seryjny:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 24
                    Return New String() {"Detail závady", "Szczegóły uszkodzenia", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' ID 25 is the heading of section "4." for resolving the complaint, and the
                ' solution choices that follow belong under it.
                Case 25
                    Return New String() {"4. Řešení reklamace :", "4. Realizacja reklamacji:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 26 to 31 are six solution choices, in ascending order: none chosen, issue a
                ' credit note, repair, exchange, send the rejected item back, and cancel the
                ' document. The Czech text of 28 ends with a trailing space. That space is part of
                ' the returned string and stays there unless a caller trims it.
                Case 26
                    Return New String() {"Není určeno řešení", "nie jest określona realizacja", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 27
                    Return New String() {"Na reklamovanu položku vystavit dobropis", "Na reklamowaną pozycję wystawić korektę", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 28
                    Return New String() {"Oprava reklamované položky ", "Naprawa reklamowanej pozycji", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 29
                    Return New String() {"Výměna reklamované položky", "Wymiana reklamowanej pozycji", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 30
                    Return New String() {"Zaslání neuznané reklamace zpět", "Wysyłaka reklamowanej pozycji do klienta", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' The Czech "STORNO" and the Polish "ANULOWANIE" are upper case inside the
                ' literal, not produced by any formatting, and the same pair appears again as ID
                ' 283.
                Case 31
                    Return New String() {"STORNO Dokladu", "ANULOWANIE dokumentu", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 32 to 35 return identical text in both slots: "Řešení" for 0 and
                ' "Realizacja" for 1. Keeping them as four IDs lets each caption be reworded
                ' alone.
                Case 32
                    Return New String() {"Řešení", "Realizacja", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 33
                    Return New String() {"Řešení", "Realizacja", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 34
                    Return New String() {"Řešení", "Realizacja", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 35
                    Return New String() {"Řešení", "Realizacja", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 36
                    Return New String() {"Převod", "Realizacja", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 37 to 40 are button captions: archive, print, save and close.
                ' "Uložit"/"Zapisz" and "Zavřít"/"Zamknij" recur under many later IDs (for example
                ' 50/51, 134/135, 148/149, 382/383), and each copy must be edited on its own.
                Case 37
                    Return New String() {"Archivace", "Archiwizacja", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 38
                    Return New String() {"Tisk", "Druk", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 39
                    Return New String() {"Uložit", "Zapisz", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 40
                    Return New String() {"Zavřít", "Zamknij", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 41 and 42 are identical. The Czech text ends with a full stop and the Polish
                ' text does not, so the two languages end differently.
                Case 41
                    Return New String() {"Reklamace odběratele.", "Reklamacje klientów", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 42
                    Return New String() {"Reklamace odběratele.", "Reklamacje klientów", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' ID 43 is the title text for the credit-note item editor. The Czech word
                ' "dobropis" is rendered as "korekta" throughout slot 1.
                Case 43
                    Return New String() {"Editor položek dobropisu", "Edytor pozycji korekty", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 44 to 49 are search captions: due date from, to, search text, the customer's
                ' document list, the item list of the selected document, and the searched number.
                ' IDs 292 to 294 repeat the Czech of 44 to 46, but 292 uses different Polish, so
                ' they are separate rows.
                Case 44
                    Return New String() {"Datum splatnosti od :", "Data płatności od:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 45
                    Return New String() {"Do :", "Do:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 46
                    Return New String() {"Hledaný text :", "Szukany tekst:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 47
                    Return New String() {"Seznam dokladů zákazníka :", "Zestawienie dokumentów klienta:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 48
                    Return New String() {"Seznam položek vybraného dokladu :", "Zestawienie pozycji wybranego dokumentu:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 49
                    Return New String() {"Hledané číslo :", "Szukany numer:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 50 and 51 are another save/close pair with the same text as 39 and 40.
                Case 50
                    Return New String() {"Uložit", "Zapisz", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 51
                    Return New String() {"Zavřít", "Zamknij", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 52 and 54 are identical. ID 53 is "show archive" and ID 55 is a list
                ' caption. ID 627 has the same Czech as 53 but an empty Polish slot, so with
                ' ActiveLanguage = 1, ID 53 gives "Pokaż archiwum" while 627 gives "".
                Case 52
                    Return New String() {"Reklamace odběratelů", "Reklamacje klientów", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 53
                    Return New String() {"Zobrazit archív", "Pokaż archiwum", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 54
                    Return New String() {"Reklamace odběratelů", "Reklamacje klientów", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 55
                    Return New String() {"Seznam reklamací odběratelů", "Zestawienie reklamacji klientów", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 56 to 103 are column headers split into two halves, one ID per half. Worked
                ' example: with ActiveLanguage = 1, IDs 56 and 57 return "Numer" and "reklamacji".
                ' Editing only one half in one slot leaves the joined header mixing old and new
                ' wording.
                Case 56
                    Return New String() {"Číslo", "Numer", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 57
                    Return New String() {"reklamace", "reklamacji", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 58 to 61 are two date headers, received and assessed. "Datum" appears twice,
                ' under 58 and 60, so the two columns can be worded apart later.
                Case 58
                    Return New String() {"Datum", "Data", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 59
                    Return New String() {"přijetí", "przyjęcia", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 60
                    Return New String() {"Datum", "Data", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 61
                    Return New String() {"posouzení", "rozpatrzenia", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 62
                    Return New String() {"Spoluúčast", "Współuczestnictwo", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 62 and 63 form the header for the customer's co-payment on a goodwill
                ' settlement. The Polish second half is the literal "przy ...", which is returned
                ' as written.
                Case 63
                    Return New String() {"při kulanci", "przy ...", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 64 to 68 are headers for the OEM number, serial number and batch. Capital
                ' letters are not uniform between the halves: the Polish of 65 is "Numer" and of
                ' 67 is "numer". ID 68 stands alone as a one-piece header.
                Case 64
                    Return New String() {"OEM", "OEM", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 65
                    Return New String() {"číslo", "Numer", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 66
                    Return New String() {"Výrobní", "Seryjny", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 67
                    Return New String() {"číslo", "numer", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 68
                    Return New String() {"Šarže", "Partia", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 69 to 72 are halves for the detailed defect description and the current
                ' task.
                Case 69
                    Return New String() {"Popis závady", "Opis uszkodzenia", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 70
                    Return New String() {"(podrobný)", "(szczegółowy)", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 71
                    Return New String() {"Současný", "Aktualne", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 72
                    Return New String() {"úkol", "zadanie", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 73 to 78 cover the customer, who entered the complaint, the current defect
                ' description, and the reason for rejection or goodwill. IDs 69 and 75 carry
                ' identical text but separate IDs.
                Case 73
                    Return New String() {"Odběratel", "Klient", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 74
                    Return New String() {"Zavedl", "Zarejestrował", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 75
                    Return New String() {"Popis závady", "Opis uszkodzenia", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 76
                    Return New String() {"(obecný)", "(aktualny)", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 77
                    Return New String() {"Důvod", "Powód", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 78
                    Return New String() {"neuznání/kulance", "Nieuznanie/...", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 79 to 82 are halves for the credit-note number and its issue date. The
                ' second halves 80 and 82 are both "dobropisu"/"korekty".
                Case 79
                    Return New String() {"Číslo", "Numer", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 80
                    Return New String() {"dobropisu", "korekty", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 81
                    Return New String() {"Datum vystavení", "Data wystawienia", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 82
                    Return New String() {"dobropisu", "korekty", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 83 to 86 are headers for the assessment, the solution and the person
                ' assigned to the solution. IDs 84 and 85 differ only in grammatical case
                ' ("Řešení" and "Řešením").
                Case 83
                    Return New String() {"Posouzení", "Ocena", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 84
                    Return New String() {"Řešení", "Realizacja", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 85
                    Return New String() {"Řešením", "Realizacją", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 86
                    Return New String() {"pověřen", "obciążony", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 87 to 92 are halves for the stock number, the item name and the supplier
                ' abbreviation.
                Case 87
                    Return New String() {"Skladové", "Magazynowy", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 88
                    Return New String() {"číslo", "Numer", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 89
                    Return New String() {"Název", "Nazwa", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 90
                    Return New String() {"položky", "pozycji", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 91
                    Return New String() {"Zkratka", "Skrót", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 92
                    Return New String() {"dodavatele", "dostawcy", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 93 to 103 cover the credit-note note and the dates the credit note was sent,
                ' received and paid, plus the date goods were sent to the customer and a second
                ' note. The Czech first halves are abbreviated ("odesl.", "prij.", "propl."),
                ' while the Polish halves are written in full, so the Polish headers run longer.
                Case 93
                    Return New String() {"Poznámka", "Uwaga", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 94
                    Return New String() {"k dobropisu", "do korekty", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 95
                    Return New String() {"Datum odesl.", "Data wysłania", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 96
                    Return New String() {"dobropisu", "korekty", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 97
                    Return New String() {"Datum prij.", "Data przyjęcia", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 98
                    Return New String() {"dobropisu", "korekty", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 99
                    Return New String() {"Datum propl.", "Data zapłaty", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 100
                    Return New String() {"dobropisu", "korekty", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 101
                    Return New String() {"Datum odesl.", "Data wysłania", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 102
                    Return New String() {"zboží zákazník.", "towaru klientowi", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 103
                    Return New String() {"Poznámka", "Uwaga", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 104 to 113 form five pairs of "Dny:" plus a span, giving the number of days
                ' between two events. Worked example: 105 in slot 0 reads "přijetí>posouzení",
                ' from receipt to assessment. Czech marks the span with ">", while Polish uses "/"
                ' in most pairs and ">" in 109. The Polish "Dni" has no colon.
                Case 104
                    Return New String() {"Dny:", "Dni", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 105
                    Return New String() {"přijetí>posouzení", "przyjęcia/oceny", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 106
                    Return New String() {"Dny:", "Dni", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 107
                    Return New String() {"přijetí>vystav.dobrop.", "przyjęcia/wystawienia korekty", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 108
                    Return New String() {"Dny:", "Dni", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 109
                    Return New String() {"přijetí dobrop.>proplacení", "przyjęcia korekty>zapłaty", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 110
                    Return New String() {"Dny:", "Dni", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 111
                    Return New String() {"přijetí>odeslání zpět", "przyjęcia/odesłania", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 112
                    Return New String() {"Dny:", "Dni", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 113
                    Return New String() {"přijetí>proplacení", "przyjęcia/zapłaty", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 114 to 120 are captions for archiving a user: the title, "user is archived",
                ' who archived, the archive date, and the activate, archive and close buttons.
                Case 114
                    Return New String() {"Archivace uživatele", "Archiwizacja użytkownika", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 115
                    Return New String() {"Uživatel je archivován", "Użytkownik jest zarchiwizowany", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 116
                    Return New String() {"Archivaci provedl :", "Archiwizację przeprowadził:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 117
                    Return New String() {"Datum archivace :", "Data archiwizacji", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 118 and 119 are the two opposite actions, activate and archive. The message
                ' text of 521 refers to the same activation.
                Case 118
                    Return New String() {"Aktivovat", "Aktywuj", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 119
                    Return New String() {"Archivace", "Archiwizuj", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 120
                    Return New String() {"Zavřít", "Zamknij", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 121 to 136 are captions for settling a complaint by credit note. The
                ' literals carry two numbered sections: 122 (issue and send) and 130 (receive and
                ' pay).
                Case 121
                    Return New String() {"Řešení dobropisem", "Rozpatrzenie korektą", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 122
                    Return New String() {"1. Vystavení a odeslání dobropisu", "1. Wystawienie i wysłanie korekty", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 123
                    Return New String() {"Číslo dobropisu :", "Numer korekty:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 124
                    Return New String() {"Datum vystavení :", "Data wystawienia:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 125
                    Return New String() {"Způsob odeslání :", "Sposób wysłania:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 126 to 129 are the amount caption and the select, open and cancel buttons.
                ' The Czech of 129 means cancel, while its Polish means delete, so the two slots
                ' do not describe the same action in the same words.
                Case 126
                    Return New String() {"Částka :", "Kwota:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 127
                    Return New String() {"Vybrat", "Wybierz", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 128
                    Return New String() {"Otevřít", "Otwórz", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 129
                    Return New String() {"Zrušit", "Usuń", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 130 to 133 are the second section: the date the credit note was received,
                ' the date it was paid, and the payment method. IDs 134 and 135 are save and
                ' close.
                Case 130
                    Return New String() {"2. Přijetí a proplacení dobropisu", "2. Przyjęcie i zapłata korekty", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 131
                    Return New String() {"Datum přijetí dobrop. :", "Data przyjęcia korekty:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 132
                    Return New String() {"Datum proplacení dobrop. :", "Data zapłaty korekty:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 133
                    Return New String() {"Způsob proplacení :", "Sposób zapłaty:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 134
                    Return New String() {"Uložit", "Zapisz", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 135
                    Return New String() {"Zavřít", "Zamknij", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' ID 136 is the date-sent caption, numbered after the close button even though its
                ' text belongs to the first section. The order of IDs does not follow the order of
                ' the captions.
                Case 136
                    Return New String() {"Datum odeslání :", "Data wysłania:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 137 to 144 are captions for the repair route: the title, repaired by, item
                ' repair, repair order date, repair date, document number, and select and new.
                Case 137
                    Return New String() {"Oprava zboží", "Naprawa towaru", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 138
                    Return New String() {"Opravil", "Naprawił", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 139
                    Return New String() {"Oprava položky", "Naprawa pozycji", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 140
                    Return New String() {"Datum zadání opravy :", "Data zlecenia naprawy:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 141
                    Return New String() {"Datum opravy :", "Data naprawy:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 142
                    Return New String() {"Číslo dokladu :", "Numer dokumentu:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 143
                    Return New String() {"Vybrat", "Wbierz", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 144
                    Return New String() {"Nový", "Nowy", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 145 to 149 are the send-back captions: title, date, method, save and close.
                ' Their Czech text repeats at 151 to 155 and 157 to 161.
                Case 145
                    Return New String() {"Odeslání zpět", "Wysyłka zwrotna", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 146
                    Return New String() {"Datum odeslání zpět :", "Data wysyłki:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 147
                    Return New String() {"Způsob odeslání zpět :", "Sposób wysysłki", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 148
                    Return New String() {"Uložit", "Zapisz", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 149
                    Return New String() {"Zavřít", "Zamknij", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 150 to 155 are the return-of-goods captions. Worked example: 152 and 146
                ' both return "Datum odeslání zpět :" in slot 0, but they are different IDs, so
                ' changing one leaves the other as it was.
                Case 150
                    Return New String() {"Vrácení zboží zpět", "Zwrot towaru", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 151
                    Return New String() {"Odeslání zpět", "Wysyłka zwrotna", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 152
                    Return New String() {"Datum odeslání zpět :", "Data wysyłki:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 153
                    Return New String() {"Způsob odeslání zpět :", "Sposób wysyłki:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 154
                    Return New String() {"Uložit", "Zapisz", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 155
                    Return New String() {"Zavřít", "Zamknij", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 156 to 161 are the exchange captions. Only the title at 156 differs from the
                ' block 150 to 155. The remaining five rows match 151 to 155 in both slots.
                Case 156
                    Return New String() {"Výměna zboží", "Wymiana towaru", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 157
                    Return New String() {"Odeslání zpět", "Wysyłka zwrotna", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 158
                    Return New String() {"Datum odeslání zpět :", "Data wysyłki:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 159
                    Return New String() {"Způsob odeslání zpět :", "Sposób wysyłki:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 160
                    Return New String() {"Uložit", "Zapisz", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 161
                    Return New String() {"Zavřít", "Zamknij", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 162 to 168 are captions for locking a received document: title, locked
                ' status, user, date, unlock, lock and close. The Polish texts of 166 and 167 are
                ' infinitives ("Otworzyć", "Zamknąć").
                Case 162
                    Return New String() {"Uzamčení přijetého dokladu", "Zamknięcie przyjętego dokumentu", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 163
                    Return New String() {"Doklad je uzamčen", "Dokument zamknięty", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 164
                    Return New String() {"Uživatel :", "Użytkownik:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 165
                    Return New String() {"Datum :", "Data:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 166
                    Return New String() {"Odemknout", "Otworzyć", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 167
                    Return New String() {"Zamknout", "Zamknąć", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 168
                    Return New String() {"Zavřít", "Zamknij", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' ID 169 is the caption of the list of complaints lodged with suppliers.
                Case 169
                    Return New String() {"Seznam reklamací u dodavatele", "Zestawienie reklamacji u dostawców", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 170 to 206 mirror 56 to 92 with an offset of 114. Worked example: 170 = 56 +
                ' 114, and both return "Číslo". 206 = 92 + 114, and both return "dodavatele". The
                ' Polish halves differ in several places (173 "Przyjęcia", 180 "seryjny", 182
                ' "partii"), so the lists cannot share IDs without changing Polish output.
                Case 170
                    Return New String() {"Číslo", "Numer", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 171
                    Return New String() {"reklamace", "reklamacji", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 172
                    Return New String() {"Datum", "Data", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 173
                    Return New String() {"přijetí", "Przyjęcia", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 174
                    Return New String() {"Datum", "Data", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 175
                    Return New String() {"posouzení", "rozpatrzenia", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 176
                    Return New String() {"Spoluúčast", "Współuczestnictwo", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 177
                    Return New String() {"při kulanci", "przy ...", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 178
                    Return New String() {"OEM", "OEM", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 179
                    Return New String() {"číslo", "Numer", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 180
                    Return New String() {"Výrobní", "seryjny", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 181
                    Return New String() {"číslo", "Numer", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 182
                    Return New String() {"Šarže", "partii", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 183
                    Return New String() {"Popis závady", "Opis uszkodzenia", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 184
                    Return New String() {"(podrobný)", "(szczegółowy)", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 185
                    Return New String() {"Současný", "Aktualne", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 186
                    Return New String() {"úkol", "zadanie", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 187
                    Return New String() {"Odběratel", "Klient", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 188
                    Return New String() {"Zavedl", "Zapisał", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 189
                    Return New String() {"Popis závady", "Opis uszkodzenia", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 190
                    Return New String() {"(obecný)", "(aktualny)", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 191
                    Return New String() {"Důvod", "Powód", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 192
                    Return New String() {"neuznání/kulance", "Nieuznanie/...", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 193
                    Return New String() {"Číslo", "Numer", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 194
                    Return New String() {"dobropisu", "korekty", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 195
                    Return New String() {"Datum vystavení", "Data wystawienia", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 196
                    Return New String() {"dobropisu", "korekty", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 197
                    Return New String() {"Posouzení", "Ocena", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 198 to 200 use "Rozwiązanie" twice and "powierzone" in Polish, where 84 to
                ' 86 use "Realizacja", "Realizacją" and "obciążony". This is another spot where
                ' the mirrored block gives different text in slot 1.
                Case 198
                    Return New String() {"Řešení", "Rozwiązanie", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 199
                    Return New String() {"Řešením", "Rozwiązanie", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 200
                    Return New String() {"pověřen", "powierzone", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 201
                    Return New String() {"Skladové", "Magazynowy", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 202
                    Return New String() {"číslo", "numer", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 203
                    Return New String() {"Název", "Nazwa", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 204
                    Return New String() {"položky", "pozycji", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 205
                    Return New String() {"Zkratka", "Skrót", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 206
                    Return New String() {"dodavatele", "dostawcy", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' ID 207 is the shipment caption and ID 208 the return-note caption. ID 208 has
                ' the same text in both slots as 220.
                Case 207
                    Return New String() {"Zásilka", "Dostawa", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 208
                    Return New String() {"Zpětný list", "Dokument zwrotny", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 209 to 221 are captions for the return-note header. ID 209 repeats ID 2's
                ' text, and ID 210 is a general tab. ID 211's Polish is lower-case "numer
                ' reklamacji" with no colon, unlike 17.
                Case 209
                    Return New String() {"1. Odběratel :", "1. Klient:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 210
                    Return New String() {"Obecné", "Aktualny", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 211
                    Return New String() {"Číslo reklamace :", "numer reklamacji", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 212
                    Return New String() {"Zavedl :", "Wprowadził:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 213
                    Return New String() {"Datum zavedení :", "Data wprowadzenia:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 214 and 215 are the note and cost-centre captions. ID 216 is section "2.",
                ' which lists the return-note items, and its Polish text has no "2." prefix. IDs
                ' 217 to 219 are print, save and close.
                Case 214
                    Return New String() {"Poznámka :", "Uwaga:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 215
                    Return New String() {"Středisko :", "Lokalizacja:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 216
                    Return New String() {"2. Položky zpětného listu :", "Pozycje dokumentu zwrotnego:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 217
                    Return New String() {"Tisk", "Druk", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 218
                    Return New String() {"Uložit", "Zapisz", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 219
                    Return New String() {"Zavřít", "Zamknij", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 220
                    Return New String() {"Zpětný list", "Dokument zwrotny", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' ID 221 is a descriptive sentence about a customer returning undamaged, unused
                ' goods. Its Czech ends with a full stop and its Polish does not.
                Case 221
                    Return New String() {"Vrácení nepoškozeného a nepoužitého zboží odběratelem.", "Zwrot pełnowartościowego towaru od klienta", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 222 and 223 are identical list captions. ID 224 is the title of the
                ' return-note list, with a full stop in Czech only.
                Case 222
                    Return New String() {"Zpětné listy", "Dokumenty zwrotne", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 223
                    Return New String() {"Zpětné listy", "Dokumenty zwrotne", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 224
                    Return New String() {"Seznam zpětných listů.", "Zestawienie dokumentów zwrotnych", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 225 to 258 are column headers for the return-note list. IDs 228/229 and
                ' 230/231 are two stock-number headers, the second marked "without abbreviation"
                ' ("bez zkratky"/"bez skrótu").
                Case 225
                    Return New String() {"Číslo", "Numer", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 226
                    Return New String() {"Odběratel", "Klient", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 227
                    Return New String() {"Zavedl", "Wprowadził", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 228
                    Return New String() {"Skladové", "Magazynowy", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 229
                    Return New String() {"číslo", "numer", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 230
                    Return New String() {"Skladové", "Magazynowy", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 231
                    Return New String() {"číslo bez zkratky", "numer bez skrótu", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 232
                    Return New String() {"Název položky", "Nazwa pozycji", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 233 to 240 are single-piece headers: reason for return, assessment,
                ' solution, note, original document, credit note, date entered and date assessed.
                Case 233
                    Return New String() {"Důvod vrácení", "Powód zwrotu", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 234
                    Return New String() {"Posouzení", "Ocena", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 235
                    Return New String() {"Řešení", "Rozpatrzenie", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 236
                    Return New String() {"Poznámka", "Uwaga", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 237
                    Return New String() {"Původní doklad", "Dokument źródłowy", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 238
                    Return New String() {"Dobropis", "Korekta", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 239
                    Return New String() {"Datum zavedení", "Data wprowadzenia", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 240
                    Return New String() {"Datum posouzení", "Data oceny", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 241 to 248 are four pairs of "Datum" plus a second half, for when the credit
                ' note was issued, sent, received and paid. The second halves use the same
                ' abbreviations as 93 to 103.
                Case 241
                    Return New String() {"Datum", "Data", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 242
                    Return New String() {"vystav. dobrop.", "wystawienia korekty", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 243
                    Return New String() {"Datum", "Data", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 244
                    Return New String() {"odesl. dobrop.", "wysłania korekty", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 245
                    Return New String() {"Datum", "Data", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 246
                    Return New String() {"prijetí dobrop.", "przyjęcia korekty", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 247
                    Return New String() {"Datum", "Data", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 248
                    Return New String() {"proplac. dobrop.", "zapłaty korekty", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 249 to 256 are four more "Dny:" pairs. Their Czech spans start from entry
                ' ("zavedení") rather than receipt. Worked example: 256 in slot 0 reads
                ' "zavedení>posouzení", from entry to assessment.
                Case 249
                    Return New String() {"Dny:", "Dni", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 250
                    Return New String() {"zavedení>proplac. dobrop.", "wprowadzenia>zapłaty korekty", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 251
                    Return New String() {"Dny:", "Dni", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 252
                    Return New String() {"zavedení>vystav. dobrop.", "wprowadzenia>wystawienia korekty", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 253
                    Return New String() {"Dny:", "Dni", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 254
                    Return New String() {"vystav. dobrop.>proplac.dobrop", "wystawienia korekty.zapłaty korekty", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 255
                    Return New String() {"Dny:", "Dni", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 256
                    Return New String() {"zavedení>posouzení", "wprowadzenia>oceny", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 257 and 258 are the state and assigned headers. ID 321 repeats 257.
                Case 257
                    Return New String() {"Stav", "Stan", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 258
                    Return New String() {"Přidělen", "Przydzielony", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 259 to 290 are captions for the return-note item editor. ID 260 opens
                ' section "1." for the returned item, and IDs 261 to 263 repeat the Czech of 4 to
                ' 6.
                Case 259
                    Return New String() {"Položka zpětného listu", "Pozycja dokumentu zwrotnego", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 260
                    Return New String() {"1. Vrácená položka", "1. Zwrócona pozycja", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 261
                    Return New String() {"Skladové číslo :", "Numer magazynowy:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 262
                    Return New String() {"Název :", "Nazwa:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 263
                    Return New String() {"Z dokladu :", "Z dokumentu:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 264 to 266 are the quantity, return reason and business-case captions.
                ' Message 535 says the return reason must be set.
                Case 264
                    Return New String() {"Množství :", "Ilość:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 265
                    Return New String() {"Důvod vrácení :", "Powód zwrotu:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 266
                    Return New String() {"Obchodní případ :", "Zdarzenie handlowe:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' ID 267 is section "2.", which decides who is at fault, and its Polish has no
                ' number. IDs 268 and 269 are the two choices, each stating who pays the
                ' transport. Message 536 says the fault must be set.
                Case 267
                    Return New String() {"2. Určení viny", "Ustalenie winy", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 268
                    Return New String() {"Vina je na naší straně (dopravu uhradíme my)", "Wina jest po naszej stronie (transport jest naszym kosztem)", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 269
                    Return New String() {"Vina je na straně zákazníka (dopravu uhradí zákazník)", "Wina jest po stronie klienta (transport pokryje klient)", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' ID 270 is section "3." for the assessment, and ID 271 is its caption. IDs 272 to
                ' 274 are the outcomes: undecided, return accepted, and return not accepted. The
                ' goodwill outcome comes later, at 289. IDs 276 and 277 are identical.
                Case 270
                    Return New String() {"3. Posouzení", "3. Ocena", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 271
                    Return New String() {"Posouzeno :", "Oceniono", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 272
                    Return New String() {"Nerozhodnuto", "Niezdecydowano", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 273
                    Return New String() {"Vrácení uznáno", "Uznano zwrot", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 274
                    Return New String() {"Vrácení neuznáno", "Nieuznano zwrotu", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 275
                    Return New String() {"Spoluúčast zákazníka :", "Współudział klienta:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 276
                    Return New String() {"důvod :", "Powód:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 277
                    Return New String() {"důvod :", "Powód:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 278
                    Return New String() {"Poznámka", "Uwaga", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' ID 279 is section "4." for the item's solution. IDs 280 to 284 are the choices:
                ' none, credit note, send back, cancel document, and other. ID 283 has the same
                ' text as 31, and IDs 285 and 286 are identical.
                Case 279
                    Return New String() {"4. Řešení položky", "Realizacja pozycji", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 280
                    Return New String() {"Není určeno řešení", "Nie określono realizacji", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 281
                    Return New String() {"Na vrácenou položku vystavit dobropis", "Korekta dla zwracanej pozycji", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 282
                    Return New String() {"Zaslání neuznané položky zpět", "Wysyłka nieuznanej pozycji klientowi", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 283
                    Return New String() {"STORNO Dokladu", "ANULOWANIE dokumentu", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 284
                    Return New String() {"Jiné řešení", "Inna realizacja", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 285
                    Return New String() {"Popis řešení", "Opis realizacji", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 286
                    Return New String() {"Popis řešení", "Opis realizacji", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 287
                    Return New String() {"Uložit", "Zapisz", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 288
                    Return New String() {"Zavřít", "Zamknij", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' ID 289 is the goodwill outcome that completes 272 to 274. ID 290 is the editor's
                ' title, with different Polish wording ("Edycja") from 43 ("Edytor").
                Case 289
                    Return New String() {"Vrácení uznáno na kulanc", "Zwrot uznano...", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 290
                    Return New String() {"Editor položek zpětného listu", "Edycja pozycji dokumentu zwrotnego", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 291 to 296 are captions for searching the documents issued to a customer. ID
                ' 292 has the same Czech as 44 but the Polish "Data zapłaty od:" instead of "Data
                ' płatności od:".
                Case 291
                    Return New String() {"Seznam vydaných dokladů na zákazníka", "Zestawienie dokumentów wydanych klientowi", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 292
                    Return New String() {"Datum splatnosti od :", "Data zapłaty od:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 293
                    Return New String() {"Do :", "Do:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 294
                    Return New String() {"Hledaný text :", "Szukany tekst:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 295
                    Return New String() {"Položky vybraného dokladu", "Pozycje wybranego dokumentu", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 296
                    Return New String() {"Hledané číslo :", "Szukany numer:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' ID 297 is the return-note items list, 298 the credit-note items list, and 299
                ' close.
                Case 297
                    Return New String() {"Položky zpětného listu", "Pozycje dokumentu zwrotnego", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 298
                    Return New String() {"Seznam položek dobropisu", "Zestawienie pozycji korekty", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 299
                    Return New String() {"Zavřít", "Zamknij", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 300 to 320 repeat 228 to 248 with an offset of 72. Worked example: 300 = 228
                ' + 72, and both return "Skladové"/"Magazynowy". 320 = 248 + 72, and both return
                ' "proplac. dobrop.". At 307 the Polish is "Realizacja", while 235 has
                ' "Rozpatrzenie".
                Case 300
                    Return New String() {"Skladové", "Magazynowy", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 301
                    Return New String() {"číslo", "numer", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 302
                    Return New String() {"Skladové", "Magazynowy", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 303
                    Return New String() {"číslo bez zkratky", "numer bez skrótu", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 304
                    Return New String() {"Název položky", "Nazwa pozycji", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 305
                    Return New String() {"Důvod vrácení", "Powód zwrotu", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 306
                    Return New String() {"Posouzení", "Ocena", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 307
                    Return New String() {"Řešení", "Realizacja", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 308
                    Return New String() {"Poznámka", "Uwaga", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 309
                    Return New String() {"Původní doklad", "Dokument źródłowy", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 310
                    Return New String() {"Dobropis", "Korekta", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 311
                    Return New String() {"Datum zavedení", "Data wprowadzenia", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 312
                    Return New String() {"Datum posouzení", "Data oceny", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 313
                    Return New String() {"Datum", "Data", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 314
                    Return New String() {"vystav. dobrop.", "wystawienia korekty", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 315
                    Return New String() {"Datum", "Data", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 316
                    Return New String() {"odesl. dobrop.", "wysłania korekty", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 317
                    Return New String() {"Datum", "Data", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 318
                    Return New String() {"prijetí dobrop.", "przyjęcia korekty", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 319
                    Return New String() {"Datum", "Data", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 320
                    Return New String() {"proplac. dobrop.", "zapłaty korekty", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' ID 321 has the same text as 257 in both slots.
                Case 321
                    Return New String() {"Stav", "Stan", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 322 to 338 are the credit-note captions for return notes. They follow 121 to
                ' 135 but add a date-sent caption at 326 and a new button at 330, so no fixed
                ' offset maps one block onto the other. ID 323 matches 122, and ID 333 matches
                ' 130.
                Case 322
                    Return New String() {"Řešeí dobropisem", "Realizacja korektą", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 323
                    Return New String() {"1. Vystavení a odeslání dobropisu", "1. Wystawienie i wysłanie korekty", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 324
                    Return New String() {"Číslo dobropisu :", "Numer korekty:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 325
                    Return New String() {"Datum vystavení :", "Data wystawienia:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 326
                    Return New String() {"Datum odeslání :", "Data wysłania:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 327
                    Return New String() {"Způsob odeslání :", "Sposób wysyłki:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 328
                    Return New String() {"Částka :", "Kwota:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 329
                    Return New String() {"Vybrat", "Wybierz", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 330
                    Return New String() {"Nový", "Nowy", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 331
                    Return New String() {"Otevřít", "Otwórz", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 332
                    Return New String() {"Zrušit", "Usuń", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 333 to 336 have the same Czech as 130 to 133, including the abbreviated
                ' "dobrop.". IDs 337 and 338 are save and close.
                Case 333
                    Return New String() {"2. Přijetí a proplacení dobropisu", "2. Przyjęcie i zapłata korekty", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 334
                    Return New String() {"Datum přijetí dobrop. :", "Data przyjęcia korekty:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 335
                    Return New String() {"Datum proplacení dobrop. :", "Data zapłaty korekty:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 336
                    Return New String() {"Způsob proplacení :", "Sposób zapłaty:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 337
                    Return New String() {"Uložit", "Zapisz", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 338
                    Return New String() {"Zavřít", "Zamknij", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 339 to 344 have the same Czech as 150 to 155, at an offset of 189. Their
                ' Polish differs at 340 to 342 ("Wysyłka zwrotu", "Data zwrotu:"), so the two
                ' groups produce different text in slot 1.
                Case 339
                    Return New String() {"Vrácení zboží zpět", "Zwrot towaru", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 340
                    Return New String() {"Odeslání zpět", "Wysyłka zwrotu", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 341
                    Return New String() {"Datum odeslání zpět :", "Data zwrotu:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 342
                    Return New String() {"Způsob odeslání zpět :", "Sposób wysyłki zwrotu:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 343
                    Return New String() {"Uložit", "Zapisz", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 344
                    Return New String() {"Zavřít", "Zamknij", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 345 to 383 are captions for configuring task assignment for complaints.
                ' Stage captions sit under four route headings: 349 credit note, 354 repair, 358
                ' exchange and 360 send back. Each heading ends with whether the complaint was
                ' accepted.
                Case 345
                    Return New String() {"Natavení přidělování úkolů pro reklamace", "Ustawienia przydziału zadań w procesie reklamacji", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 346 to 348 are the stages common to every complaint: receipt, assessment,
                ' and deciding the solution.
                Case 346
                    Return New String() {"Přijetí reklamace :", "Przyjęcie reklamacji:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 347
                    Return New String() {"Posouzení reklamace :", "Ocena reklamacji:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 348
                    Return New String() {"Rozhodnutí o řešení reklamace :", "Decyzja o realizacji reklamacji:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 349 to 353 cover the credit-note route: issue, send, receive confirmation
                ' and pay. The Czech literals of 351 to 353 end with a trailing space, which is
                ' returned as is.
                Case 349
                    Return New String() {"Řešení reklamace dobropisem  - uznaná reklamace", "Realizacja reklamacji poprze korektę - uznana reklamacja", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 350
                    Return New String() {"Vystavení dobropisu :", "Wystawienie korekty:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 351
                    Return New String() {"Odeslání dobropisu : ", "Wysłanie korekty:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 352
                    Return New String() {"Přijetí potvrz. dobropisu : ", "Przyjęcie potwierdzenia korekty:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 353
                    Return New String() {"Proplacení dobropisu : ", "Zapłata korekty:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 354 to 357 cover the repair route: send for repair, receive the repaired
                ' goods, and send them back.
                Case 354
                    Return New String() {"Řešení reklamace opravou zboží - uznaná reklamace", "Realizacja reklamacji poprzez naprawę towaru - uznana reklamacja", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 355
                    Return New String() {"Odeslání zboží k opravě : ", "Wysyłka towaru do naprawy:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 356
                    Return New String() {"Přijetí opravaného zboží :", "Przyjęcie naprawionego towatu:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 357
                    Return New String() {"Odeslání oprav. zboží zpět :", "Wysyłka naprawionego towaru do klienta:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 358 and 359 cover the exchange route, and IDs 360 and 361 the send-back
                ' route for a rejected complaint. Each of these routes has one stage caption.
                Case 358
                    Return New String() {"Řešení výměnou položky - uznaná reklamace", "Realizacja reklamacji poprzez wymianę towaru", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 359
                    Return New String() {"Odeslání vyměňeného zboží zák. : ", "Wysyłka wymienionego towaru klientowi:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 360
                    Return New String() {"Zaslání zboží zpět - neuznaná reklamace", "Wysyłka reklamowanego towaru klientowi - nieuznana reklamacja", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 361
                    Return New String() {"Odeslání zboží zpět zákazníkovi : ", "Wysyłka reklamowanego towaru klientowi:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 362 to 366 are five identical "assigned user" captions. Here the Polish ends
                ' with ":" and the Czech has no colon, which reverses the pattern of the field
                ' captions.
                Case 362
                    Return New String() {"Přidělený uživatel", "Przydzielony użytkownik:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 363
                    Return New String() {"Přidělený uživatel", "Przydzielony użytkownik:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 364
                    Return New String() {"Přidělený uživatel", "Przydzielony użytkownik:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 365
                    Return New String() {"Přidělený uživatel", "Przydzielony użytkownik:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 366
                    Return New String() {"Přidělený uživatel", "Przydzielony użytkownik:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 367 to 371 are five identical row-background captions. The Polish "Tło"
                ' omits the word for row.
                Case 367
                    Return New String() {"Pozadí řádku", "Tło", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 368
                    Return New String() {"Pozadí řádku", "Tło", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 369
                    Return New String() {"Pozadí řádku", "Tło", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 370
                    Return New String() {"Pozadí řádku", "Tło", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 371
                    Return New String() {"Pozadí řádku", "Tło", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 372 to 376 are five identical row text-colour captions. The Czech keeps " :"
                ' and the Polish has no colon.
                Case 372
                    Return New String() {"Barva textu v řádku :", "Kolor textu", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 373
                    Return New String() {"Barva textu v řádku :", "Kolor textu", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 374
                    Return New String() {"Barva textu v řádku :", "Kolor textu", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 375
                    Return New String() {"Barva textu v řádku :", "Kolor textu", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 376
                    Return New String() {"Barva textu v řádku :", "Kolor textu", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 377 to 381 are five identical limit-in-days captions. IDs 382 and 383 close
                ' the block with save and close.
                Case 377
                    Return New String() {"Limit (dny)", "Limit (dni)", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 378
                    Return New String() {"Limit (dny)", "Limit (dni)", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 379
                    Return New String() {"Limit (dny)", "Limit (dni)", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 380
                    Return New String() {"Limit (dny)", "Limit (dni)", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 381
                    Return New String() {"Limit (dny)", "Limit (dni)", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 382
                    Return New String() {"Uložit", "Zapisz", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 383
                    Return New String() {"Zavřít", "Zamknij", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 384 to 408 are the same settings for return notes. The stage captions are
                ' 385 to 387, then the credit-note heading 388 with 389 to 392, then the send-back
                ' heading 393 with 394.
                Case 384
                    Return New String() {"Natavení přidělování úkolů pro zpětné listy", "Ustawienia przydziału zadań dla dokumentów zwrotu", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 385
                    Return New String() {"Přijetí zpětného listu :", "Przyjęcie dokumentu zwrotu:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 386
                    Return New String() {"Posouzení zpětného listu : ", "Ocena dokumentu zwrotu:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 387
                    Return New String() {"Rozhodnutí o řešení zpětného listu : ", "Realizacja dokumentu zwrotu:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 388
                    Return New String() {"Řešení zpětného listu dobropisem ", "Realizacja dokumentu zwrotu korektą", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 389
                    Return New String() {"Vystavení dobropisu : ", "Wystawienie korekty:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 390
                    Return New String() {"Odeslání dobropisu : ", "Wysłanie korekty:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 391
                    Return New String() {"Přijetí potvrz. dobropisu : ", "Przyjęcie potwierdzenia korekty:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 392
                    Return New String() {"Proplacení dobropisu : ", "Zapłata korekty", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 393
                    Return New String() {"Zaslání zboží zpět - neuznaný zpětný list", "Wysyłka zwrotna towaru - nieuznany dokument zwrotu", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 394
                    Return New String() {"Odeslání zboží zpět zákazníkovi : ", "Wysyłka towaru klientowi:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 395 to 397, 398 to 400, 401 to 403 and 404 to 406 hold three copies of each
                ' column caption, where the complaint block holds five (362 to 381). IDs 407 and
                ' 408 are save and close.
                Case 395
                    Return New String() {"Přidělený uživatel", "Przydzielony użytkownik:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 396
                    Return New String() {"Přidělený uživatel", "Przydzielony użytkownik:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 397
                    Return New String() {"Přidělený uživatel", "Przydzielony użytkownik:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 398
                    Return New String() {"Pozadí řádku", "Tło", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 399
                    Return New String() {"Pozadí řádku", "Tło", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 400
                    Return New String() {"Pozadí řádku", "Tło", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 401
                    Return New String() {"Barva textu v řádku :", "Kolor textu", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 402
                    Return New String() {"Barva textu v řádku :", "Kolor textu", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 403
                    Return New String() {"Barva textu v řádku :", "Kolor textu", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 404
                    Return New String() {"Limit (dny)", "Limit (dni)", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 405
                    Return New String() {"Limit (dny)", "Limit (dni)", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 406
                    Return New String() {"Limit (dny)", "Limit (dni)", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 407
                    Return New String() {"Uložit", "Zapisz", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 408
                    Return New String() {"Zavřít", "Zamknij", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 409 to 416 are captions for assigning a single task: title, task type,
                ' assigned user, row background, text colour, limit, save and close. The Czech of
                ' 412 and 414 adds " :", which 367 and 377 lack.
                Case 409
                    Return New String() {"Přidělení úkolu uživateli", "Przydział zadań użytkownikom", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 410
                    Return New String() {"Typ úkolu :", "Rodzaj zadania:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 411
                    Return New String() {"Přidělený uživatel :", "Przydzielony użytkownik", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 412
                    Return New String() {"Pozadí řádku :", "Tło", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 413
                    Return New String() {"Barva textu v řádku :", "Kolor textu", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 414
                    Return New String() {"Limit (dny) :", "Limit (dni)", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 415
                    Return New String() {"Uložit", "Zapisz", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 416
                    Return New String() {"Zavřít", "Zamknij", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 417 to 457 are toolbar and menu captions. Many repeat the same pair under
                ' new IDs, for example "Odstranit"/"Usuń" at 419, 428, 434, 446 and 449, so each
                ' toolbar's text can be changed alone.
                Case 417
                    Return New String() {"Nová", "Nowa", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 418
                    Return New String() {"Otevřít", "Otwórz", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 419
                    Return New String() {"Odstranit", "Usuń", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 420 to 423 are settings, print, export and options. ID 420 has the same text
                ' as 450, and the Polish for export is "Eksportuj" here but "Eksport" at 436.
                Case 420
                    Return New String() {"Nastavení reklamací", "Ustawienia reklamacji", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 421
                    Return New String() {"Tisk", "Drukuj", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 422
                    Return New String() {"Export", "Eksportuj", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 423
                    Return New String() {"Možnosti", "Możliwości", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' ID 424 is create credit note, 425 recalculate complaint states, and 426 refresh
                ' list. Message 515 asks whether the individual complaint states should be
                ' evaluated.
                Case 424
                    Return New String() {"Vytvořit dobropis", "Utwórz korektę", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 425
                    Return New String() {"Přehonocení stavů reklamací", "Przeliczenie stanu reklamacji", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 426
                    Return New String() {"Aktualizovat seznam", "Aktualizuj zestawienie", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 427
                    Return New String() {"Otevřít", "Otwórz", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 428
                    Return New String() {"Odstranit", "Usuń", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 427 to 431 are open, delete, print, export and add to shipment.
                Case 429
                    Return New String() {"Tisk", "Drukuj", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 430
                    Return New String() {"Export", "Eksportuj", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 431
                    Return New String() {"Přidat do zásilky", "Dodaj do wysyłki", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 432 to 437 are new, open, delete, settings, export and refresh. ID 437 has
                ' the same text as 426 and 452.
                Case 432
                    Return New String() {"Nový", "Nowy", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 433
                    Return New String() {"Otevřít", "Otwórz", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 434
                    Return New String() {"Odstranit", "Usuń", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 435
                    Return New String() {"Nastavení", "Ustawienia", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 436
                    Return New String() {"Export", "Eksport", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 437
                    Return New String() {"Aktualizovat seznam", "Aktualizuj zestawienie", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 438 to 441 are links, original document, credit note and options. ID 438 has
                ' the same text as 461.
                Case 438
                    Return New String() {"Vazby", "Powiązania", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 439
                    Return New String() {"Původní doklad", "Dokument źródłowy", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 440
                    Return New String() {"Dobropis", "Korekta", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 441
                    Return New String() {"Možnosti", "Możliwości", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' ID 442 is create a credit note for the selected items, and message 541 is the
                ' matching question for return-note items. IDs 443 and 444 are open and export.
                Case 442
                    Return New String() {"Vytvořit dobropis k vybraným položkám", "Utwórz korektę do wybranych pozycji", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 443
                    Return New String() {"Otevřít", "Otwórz", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 444
                    Return New String() {"Export", "Eksportuj", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 445 to 452 are more new, delete, open, settings, export and refresh
                ' captions, each a separate copy of earlier text.
                Case 445
                    Return New String() {"Nový", "Nowy", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 446
                    Return New String() {"Odstranit", "Usuń", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 447
                    Return New String() {"Nový", "Nowy", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 448
                    Return New String() {"Otevřít", "Otwórz", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 449
                    Return New String() {"Odstranit", "Usuń", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 450
                    Return New String() {"Nastavení reklamací", "Ustawienia reklamacji", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 451
                    Return New String() {"Export", "Eksportuj", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 452
                    Return New String() {"Aktualizovat seznam", "Aktualizuj zestawienie", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' ID 453 is transfer, with Polish "Przesunięcie". IDs 454 to 456 are add, add all
                ' and remove, and ID 457 is open.
                Case 453
                    Return New String() {"Převod", "Przesunięcie", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 454
                    Return New String() {"Přidat", "Dodaj", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 455
                    Return New String() {"Přidat vše", "Dodaj wszystkie", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 456
                    Return New String() {"Odebrat", "Odejmij", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 457
                    Return New String() {"Otevřít", "Otwórz", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 458 to 462 are tab captions: general, note, additional notes, links, and
                ' documents (attachments).
                Case 458
                    Return New String() {"Obecné", "Aktualne", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 459
                    Return New String() {"Poznámka", "Uwaga", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 460
                    Return New String() {"Dodatečné poznámky", "Uwagi dodatkowe", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 461
                    Return New String() {"Vazby", "Powiązania", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 462
                    Return New String() {"Dokumenty (přílohy)", "Dokumenty (załączniki)", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 463 to 472 are document-list headers: document number, customer, issue date,
                ' taxable supply date, due date, paid amount, invoiced amount, amount remaining,
                ' document type and document kind. Polish uses "VAT" where Czech uses "DPH".
                Case 463
                    Return New String() {"Doklad číslo", "Dokument numer", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 464
                    Return New String() {"Odběratel", "Odbiorca", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 465
                    Return New String() {"Datum - vystavení", "Data - wystawienie", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 466
                    Return New String() {"Datum zdanitelného plnění", "Data opodatkowania", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 467
                    Return New String() {"Datum splatnosti", "Data płatności", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 468
                    Return New String() {"Uhrazená částka", "Rozliczona kwota", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 469
                    Return New String() {"Fakturovaná částka", "Fakturowana kwota", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 470
                    Return New String() {"Zbývá uhradit", "Pozostało do rozliczenia", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 471
                    Return New String() {"Typ dokladu", "Typ dokumentu", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 472
                    Return New String() {"Druh dokladu", "Rodzaj dokumentu", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 473
                    Return New String() {"Skladové", "Magazynowy", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 474
                    Return New String() {"číslo", "numer", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 475
                    Return New String() {"Název", "Nazwa", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 476
                    Return New String() {"Množství", "Ilość", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 473 to 487 are item-list header halves: stock number, name, quantity, unit
                ' price without VAT, total without VAT, VAT rate, discount percent, discount
                ' amount and delivery-note number. Worked example: 481 and 482 in slot 1 give
                ' "Stawka" and "VAT".
                Case 477
                    Return New String() {"Cena za MJ", "Cena za JM", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 478
                    Return New String() {"bez DPH", "bez VAT", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 479
                    Return New String() {"Cena celk.", "Wartość", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 480
                    Return New String() {"bez DPH", "bez VAT", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 481
                    Return New String() {"Sazba", "Stawka", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 482
                    Return New String() {"DPH", "VAT", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 483
                    Return New String() {"Sleva (%)", "Rabat (%)", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 484
                    Return New String() {"Sleva", "Rabat", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 485
                    Return New String() {"částka", "kwota", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 486
                    Return New String() {"Číslo", "Numer", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 487
                    Return New String() {"výdejky", "wydania (WZ)", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' ID 488 is the reason for rejection or goodwill, where the Polish leaves out the
                ' goodwill part. ID 489 is the reason for return.
                Case 488
                    Return New String() {"Důvod neuznání (uznání na kulanc)", "Powód nie uznania", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 489
                    Return New String() {"Důvod vrácení", "Powód zwrotu", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 490 to 514 repeat 463 to 487 at an offset of 27. Worked example: 490 = 463 +
                ' 27, and both return "Doklad číslo". The Polish differs at 497 ("Pozostaje"), 506
                ' ("Razem") and 514 ("wydania" without "(WZ)"), so the blocks are not
                ' interchangeable in slot 1.
                Case 490
                    Return New String() {"Doklad číslo", "Dokument numer", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 491
                    Return New String() {"Odběratel", "Odbiorca", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 492
                    Return New String() {"Datum - vystavení", "Data - wystawienie", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 493
                    Return New String() {"Datum zdanitelného plnění", "Data opodatkowania", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 494
                    Return New String() {"Datum splatnosti", "Data płatności", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 495
                    Return New String() {"Uhrazená částka", "Rozliczona kwota", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 496
                    Return New String() {"Fakturovaná částka", "Fakturowana kwota", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 497
                    Return New String() {"Zbývá uhradit", "Pozostaje do rozliczenia", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 498
                    Return New String() {"Typ dokladu", "Typ dokumentu", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 499
                    Return New String() {"Druh dokladu", "Rodzaj dokumentu", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 500
                    Return New String() {"Skladové", "Magazynowy", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 501
                    Return New String() {"číslo", "Numer", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 502
                    Return New String() {"Název", "Nazwa", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 503
                    Return New String() {"Množství", "Ilość", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 504
                    Return New String() {"Cena za MJ", "Cena za JM", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 505
                    Return New String() {"bez DPH", "bez VAT", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 506
                    Return New String() {"Cena celk.", "Razem", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 507
                    Return New String() {"bez DPH", "bez VAT", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 508
                    Return New String() {"Sazba", "Stawka", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 509
                    Return New String() {"DPH", "VAT", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 510
                    Return New String() {"Sleva (%)", "Rabat (%)", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 511
                    Return New String() {"Sleva", "Rabat", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 512
                    Return New String() {"částka", "kwota", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 513
                    Return New String() {"Číslo", "Numer", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 514
                    Return New String() {"výdejky", "wydania", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' From 515 to 549 the rows are message texts rather than captions. ID 515 is a
                ' yes/no question, 516 reports completion, and 517 is an error about checking a
                ' complaint item, whose Czech repeats at 531 and 547.
                Case 515
                    Return New String() {"Přejete si vyhodnotit stav jednotlivých reklamací?", "Chcesz podsumować wartości indywidualnych reklamacji?", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 516
                    Return New String() {"Hotovo", "Gotowe", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 517
                    Return New String() {"Chyba při ověřování položky reklamace.", "Bład przy potwierdzaniu pozycji reklamacji", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' ID 518 asks whether to move the selected complaint, quantity 1, from the main
                ' warehouse to the complaints warehouse. ID 519 confirms that the move happened.
                ' The figure 1 is part of the literal, not filled in.
                Case 518
                    Return New String() {"Přejete si vybranou reklamaci převést v počtu 1 z hlavního skladu na sklad reklamací?", "Przenieść reklamacje numer 1. z magazynu głównego do magazynu reklamacji?", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 519
                    Return New String() {"Položka reklamace byla převedena na sklad reklamací.", "Pozycja reklamacji została przeniesiona na stan mag. reklamacji", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' ID 520 states a rule: an assessed complaint must also be decided as accepted,
                ' not accepted or accepted on goodwill. Those are the verdicts of 13 to 15.
                Case 520
                    Return New String() {"Pokud je reklamace posouzena, musí být i rozhodnuto zda je uznána, neuznána či uznána na kulanc.", "Jeśli reklamacja jest rozpatrzona musi być decyzja: uznano, nieuznano lub uznano marketingowo", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 521, 532 and 534 name the group SUPERVISOR inside the literal in both slots.
                ' Text for a different group would have to be edited in each slot. IDs 525 and 548
                ' are identical no-permission messages.
                Case 521
                    Return New String() {"Oprávnění k zaktivnění má pouze člen skupiny SUPERVISOR.", "Uprawnienia do aktywacji ma tylko członek grupy SUPERVISOR", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 522
                    Return New String() {"Není vybrána položka", "Pozycja nie została wybrana", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 523
                    Return New String() {"Opravdu si přejete zrušit vazbu na doklad?", "Usunąć powiązanie z dokumentem?", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 522 to 527 are messages for no item selected, removing a document link,
                ' creating a credit note, missing permission, selecting complaints of one customer
                ' only, and finding no complaint eligible for a credit note.
                Case 524
                    Return New String() {"Přejete si k vybraným reklamacím vytvořit dobropis?.", "Utworzyć korektę do wybranych pozycji reklamacji?", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 525
                    Return New String() {"Nemáte potřebné oprávnění.", "Brak uprawnień", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 526
                    Return New String() {"Musí být vybrány reklamace pouze jednoho zákazníka.", "Może zostać wybrana reklamacja tylko jednego klienta", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 527
                    Return New String() {"Není vybrána žádná reklamace, pro kterou lze vystavi dobropis.", "Nie została wybrana żadna reklamacja do której należy wystawić korektę", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 528 and 529 are halves built to surround a complaint number. 528 ends with a
                ' space and 529 begins with one. Worked example: "Reklamace " & "15" & " je již
                ' součástí jiného dobropisu..." joins to "Reklamace 15 je již součástí...".
                ' Dropping either space would run the words together.
                Case 528
                    Return New String() {"Reklamace ", "Reklamacja ", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 529
                    Return New String() {" je již součástí jiného dobropisu. Do tohoto dobropisu nebude přidána.", " jest już częścią innej korekty. Do tej korekty nie zostanie dodana.", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' The Czech of 530 ends with ": ", so appended detail follows after a space. The
                ' Polish of 530 has no colon at all. Worked example: appending "X" to 540 gives
                ' "Chyba při odstaňování položky : X" in slot 0 and "Bład przy usuwaniu pozycji:X"
                ' in slot 1.
                Case 530
                    Return New String() {"Chyba při aktualizaci dobropisu v reklamaci : ", "Bład przy aktualizacji korekty z reklamacji", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 531
                    Return New String() {"Chyba při ověřování položky reklamace.", "Błąd przy potwierdzeniu pozycji reklamacji", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 532
                    Return New String() {"Oprávnění k odemknutí má pouze člen skupiny SUPERVISOR.", "Uprawnienia do otwarcia ma tylko członek grupy SUPERVISOR", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 533
                    Return New String() {"Přejete si k vybraným reklamacím vytvořit dobropis?.", "Chcesz do wybranych reklamacji utworzyć korektę?", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' ID 534 restricts deleting a complaint to SUPERVISOR. IDs 535 to 538 are
                ' validation messages for a return-note item: return reason, fault, assessment and
                ' assessment date, which match the sections at 265, 267 and 270.
                Case 534
                    Return New String() {"Oprávnění k odstranění reklamace pouze SUPERVISOR.", "Uprawnienia do usunięcia reklamacji ma tylko członek grupy SUPERVISOR", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 535
                    Return New String() {"Důvod vrácení musí být určen.", "Powód zwrotu musi zostać ustalony", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 536
                    Return New String() {"Vina musí být určena.", "Wina musi zostać ustalona", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 537
                    Return New String() {"Položka musí být posouzena (uznáno,neuznáno...).", "Pozycja musi zostać rozpatrzona (uznano/nie uznano)", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 538
                    Return New String() {"Datum posouzení položky musí být vyplněno.", "Data rozpatrzenia musi być wpisana", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' ID 539 asks for confirmation before deleting a credit-note item. ID 540 is the
                ' error prefix whose spacing is traced above.
                Case 539
                    Return New String() {"Opravdu odstranit vybranou položku dobropisu ?", "Usunąć wybraną pozycję korekty?", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 540
                    Return New String() {"Chyba při odstaňování položky : ", "Bład przy usuwaniu pozycji:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 541 to 543 mirror 524 to 527 for return notes: create a credit note, one
                ' customer only, and no eligible return note.
                Case 541
                    Return New String() {"Přejete si k vybraným položkám zpětných listů vytvořit dobropis?.", "Chcesz do wybranych pozycji dokumentu zwrotu utworzyć korektę?", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 542
                    Return New String() {"Musí být vybrány zpětné listy pouze jednoho zákazníka.", "Mogą być wybrane tylko pozycje zwrotu jednego klienta", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 543
                    Return New String() {"Není vybrán žádný zpětný list, pro kteroý lze vystavit dobropis.", "Nie wybrano dokumentu zwrotu dla którego należy wystawić korektę", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 544 and 545 have the same Czech as 528 and 529, keeping the complaint
                ' wording "Reklamace". The spaces at the joining ends match 528 and 529, so the
                ' same concatenation works. ID 546's Czech ends with ": ".
                Case 544
                    Return New String() {"Reklamace ", "Reklamacja ", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 545
                    Return New String() {" je již součástí jiného dobropisu. Do tohoto dobropisu nebude přidána.", " jest już częścią innej korekty. Do tej korekty nie zostanie dodana", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 546
                    Return New String() {"Chyba při aktualizaci dobropisu ve zpětném listu : ", "Bład przy aktualizacji kkorekty w dokumencie zwrotu", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 547
                    Return New String() {"Chyba při ověřování položky reklamace.", "Bład przy potwierdzeniu pozycji reklamacji", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 548
                    Return New String() {"Nemáte potřebné oprávnění.", "Brak uprawnień", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' ID 549 asks whether to delete the selected records. The next defined ID is 600,
                ' so 550 to 599 fall to Case Else and give "" without reading ActiveLanguage.
                Case 549
                    Return New String() {"Opravdu si přejete odstranit vybrané záznamy?", "Usunąć wybrane rejestry?", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' From 600 to 642 slot 1 is empty. Worked example: ID 600 gives "Číslo reklamace"
                ' with ActiveLanguage = 0 and "" with 1. These are one-piece versions of headers
                ' that 56 to 103 split into halves.
                Case 600
                    Return New String() {"Číslo reklamace", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 601
                    Return New String() {"OEM číslo", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 602
                    Return New String() {"Výrobní číslo", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 603
                    Return New String() {"Popis závady (podrobný)", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 604
                    Return New String() {"Odběratel", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 604 to 610 continue the Czech-only complaint captions: customer, goods code,
                ' item name, credit-note number, and dates received, assessed and credit note
                ' issued.
                Case 605
                    Return New String() {"Kód zboží", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 606
                    Return New String() {"Název položky", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 607
                    Return New String() {"Číslo dobropisu", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 608
                    Return New String() {"Datum přijetí", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 609
                    Return New String() {"Datum posouzení", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 610
                    Return New String() {"Datum vystavení dobropisu", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 611 to 627 are a second Czech-only set. It adds batch (614), stock number
                ' (618) and the credit-note dates for sending, receipt and payment (623 to 625),
                ' plus the date goods were sent to the customer (626). ID 627 repeats 53's Czech
                ' without the Polish.
                Case 611
                    Return New String() {"Číslo reklamace", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 612
                    Return New String() {"OEM číslo", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 613
                    Return New String() {"Výrobní číslo", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 614
                    Return New String() {"Šarže", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 615
                    Return New String() {"Popis závady", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 616
                    Return New String() {"Odběratel", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 617
                    Return New String() {"Číslo dobropisu", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 618
                    Return New String() {"Skladové číslo", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 619
                    Return New String() {"Název položky", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 620
                    Return New String() {"Datum přijetí", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 621
                    Return New String() {"Datum posouzení", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 622
                    Return New String() {"Datum vystavení dobropisu", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 623
                    Return New String() {"Datum odeslání dobropisu", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 624
                    Return New String() {"Datum přijetí dobropisu", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 625
                    Return New String() {"Datum proplacení dobropisu", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 626
                    Return New String() {"Datum odeslání zboží zákazníkovi", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 627
                    Return New String() {"Zobrazit archív", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 628 to 642 are Czech-only return-note captions. The Czech of 635 to 638
                ' matches 237 to 240, but here slot 1 is empty instead of Polish.
                Case 628
                    Return New String() {"Číslo zpětného listu", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 629
                    Return New String() {"Odběratel", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 630
                    Return New String() {"Zavedl", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 631
                    Return New String() {"Poznámka", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 632
                    Return New String() {"Kód zboží;", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 633
                    Return New String() {"Název položky", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 634
                    Return New String() {"Důvod vrácení", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 635
                    Return New String() {"Původní doklad", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 636
                    Return New String() {"Dobropis", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 637
                    Return New String() {"Datum zavedení", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 638
                    Return New String() {"Datum posouzení", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 639
                    Return New String() {"Datum vystavení dobropisu", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 640
                    Return New String() {"Datum odeslání dobropisu", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 641
                    Return New String() {"Datum přijetí dobropisu", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 642
                    Return New String() {"Datum proplacení dobropisu", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' IDs 643 to 700 have all eight slots empty, so they return "" for any
                ' ActiveLanguage from 0 to 7. Unlike Case Else they still index a new array, so a
                ' setting outside 0 to 7 throws here.
                Case 643
                    Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 644
                    Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 645
                    Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 646
                    Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 647
                    Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 648
                    Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 649
                    Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 650
                    Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 651
                    Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 652
                    Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 653
                    Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 654
                    Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 655
                    Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 656
                    Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 657
                    Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 658
                    Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 659
                    Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 660
                    Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 661
                    Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 662
                    Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 663
                    Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 664
                    Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' No Case 665 exists between 664 and 666, so 665 reaches Case Else. The result
                ' differs from its neighbours only when ActiveLanguage is outside 0 to 7: 664 and
                ' 666 then throw IndexOutOfRangeException, while 665 returns "".
                Case 666
                    Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 667
                    Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 668
                    Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 669
                    Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 670
                    Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 671
                    Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 672
                    Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 673
                    Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 674
                    Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 675
                    Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 676
                    Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 677
                    Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 678
                    Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 679
                    Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 680
                    Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 681
                    Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 682
                    Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 683
                    Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 684
                    Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 685
                    Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 686
                    Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 687
                    Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 688
                    Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 689
                    Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 690
                    Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 691
                    Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 692
                    Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 693
                    Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 694
                    Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 695
                    Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 696
                    Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 697
                    Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 698
                    Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 699
                    Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' ID 700 is the highest defined ID. ID 701 and every larger value, up to
                ' Integer.MaxValue, fall to Case Else.
                Case 700
                    Return New String() {"", "", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' Covers every Integer not listed, including 0, negatives, the 550 to 599 gap and
                ' 665. It builds no array and never reads ActiveLanguage, so it cannot raise the
                ' index exception that listed IDs raise for a bad setting.
                Case Else
                    Return ""
            End Select
        End Get
    End Property


#End Region

End Class
