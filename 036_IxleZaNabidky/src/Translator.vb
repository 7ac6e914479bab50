''' <summary>
''' Looks up interface texts by number in the active language and writes them onto Windows Forms
''' controls and Infragistics toolbar tools. The number travels inside a marker such as
''' "&lt;LS:25#&gt;" stored in a control's or tool's Tag. The TranslateContainer overloads find the
''' marker, LocalizedStringByKey strips it down to the number, LocalizedString replaces blank text
''' with a "&lt;nolabel:…&gt;" placeholder, and LocalizedString2 holds the table itself. Each table
''' entry is an eight-slot array indexed by Ixleza.Controls.TSaver.ActiveLanguage, so that shared
''' setting must be set before translating, and it alone decides which slot every call returns. All
''' members are Shared and keep no state of their own.
''' </summary>
Public Class Translator

#Region "Překladový modul aktivního projektu"
    ''' <summary>
    ''' Vrací z navoleného jazyka hodnotu text ze země aktivního jazyka
    ''' </summary>
    ''' <param name="IDString">ID kontrolní hodnoty : Nalezá se uvnitř pláště tzv:&lt;LS:ID#&gt;</param>
    Public Shared ReadOnly Property LocalizedStringByKey(ByVal IDString As String) As String
        Get
            ' Both halves of the marker are removed and the number that remains is read, so
            ' "<LS:25#>" becomes "25" and then 25. Val skips spaces and reads only leading digits,
            ' returning 0 when anything else comes first. For example, "x<LS:25#>" turns into
            ' "x25" and gives 0, which has no table entry, while "<LS:25#>abc" turns into "25abc"
            ' and still gives 25. The Double result is rounded when stored in the Integer.
            Dim Index As Integer = Val(Replace(Replace(IDString, "<LS:", ""), "#>", ""))
            ' IIf evaluates all of its arguments before choosing, so LocalizedString runs twice
            ' per call, and LocalizedString2 runs up to four times. Each run reads ActiveLanguage
            ' again, so the language must not change while a lookup is in progress. The
            ' placeholder contains ActiveLanguage's ToString text.
            Return IIf(Trim(LocalizedString(Index) & "").Length > 0, LocalizedString(Index), "<nolabel:" & Ixleza.Controls.TSaver.ActiveLanguage.ToString & ">")
        End Get
    End Property

    ''' <summary>
    ''' Funnkce vrací text podle lokalizačního čísla
    ''' </summary>
    ''' <param name="IDString">Je uchováno v Code klíče LableIdx</param>
    Public Shared ReadOnly Property LocalizedString(ByVal IDString As Integer) As String
        Get
            ' Empty or whitespace-only text counts as missing; appending "" turns a Nothing into
            ' an empty string before Trim. For example, with ActiveLanguage at 1, ID 106 has an
            ' empty Polish slot, so the result is "<nolabel:" plus ActiveLanguage's ToString text
            ' plus ">". An untranslated label therefore shows visibly instead of appearing blank.
            Return IIf(Trim(LocalizedString2(IDString) & "").Length > 0, LocalizedString2(IDString), "<nolabel:" & Ixleza.Controls.TSaver.ActiveLanguage.ToString & ">")
        End Get
    End Property

    ''' <summary>
    ''' Funnkce vrací text podle lokalizačního čísla
    ''' </summary>
    ''' <param name="IDString">Je uchováno v Code klíče LableIdx</param>
    Public Shared ReadOnly Property LocalizedString2(ByVal IDString As Integer) As String
        Get
            ' Each Case builds a fresh eight-element array and returns the slot at ActiveLanguage:
            ' slot 0 holds Czech text, slot 1 Polish, and slots 2 to 7 are empty. An
            ' ActiveLanguage outside 0 to 7 makes the index throw IndexOutOfRangeException. Select
            ' Case takes the first matching Case, so a number added twice would hide its later
            ' entry; keep IDs unique.
            Select Case IDString
                'NABÍDKY - 1 přijaté---------------------------------------------------------------------------------------------- 10001
                Case 1 : Dim Text() As String = {"Nabídky od dodavatelů", "Oferty od dostawców", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                ' The same caption is stored under separate IDs (Uložit sits under 3, 21, 33, 39,
                ' 59 and 69). Editing one entry therefore changes only the controls tagged with
                ' that exact number, not every control showing the same word.
                Case 2 : Dim Text() As String = {"Tisk", "Druk", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 3 : Dim Text() As String = {"Uložit", "Zapisz", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 4 : Dim Text() As String = {"Zavřít", "Zamknij", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 5 : Dim Text() As String = {"Nabídka", "Oferta", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 6 : Dim Text() As String = {"Dodavatel :", "Dostawca:", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 7 : Dim Text() As String = {"Položky nabídky :", "Pozycje oferty:", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 8 : Dim Text() As String = {"Číslo nabídky :", "Numer oferty:", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 9 : Dim Text() As String = {"Datum zavedení :", "Data rejestracji:", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 10 : Dim Text() As String = {"Středisko :", "Lokalizacja:", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 11 : Dim Text() As String = {"Zavedl :", "Zarejestrował:", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 12 : Dim Text() As String = {"Vyřízuje :", "Załatwia:", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 13 : Dim Text() As String = {"Obchodní případ :", "Zdarzenie handlowe:", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 14 : Dim Text() As String = {"Číslo nabídky dodavatele :", "Numer oferty dostawcy:", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 15 : Dim Text() As String = {"Nabídka dodavatele", "Oferta dostawcy", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 16 : Dim Text() As String = {"Změnit", "Zmień", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)

                ' Blank lines separate groups that belong together: 17 to 23 start with the title
                ' for a supplier offer's text item, followed by its field labels and its save and
                ' cancel captions.
                Case 17 : Dim Text() As String = {"Položka nabídky od dodavatele - text", "Pozycja oferty dostawcy - tekst", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 18 : Dim Text() As String = {"Text položky", "Tekst pozycji", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 19 : Dim Text() As String = {"Skladové číslo", "Numer magazynowy", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 20 : Dim Text() As String = {"Poznámka", "Uwaga:", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 21 : Dim Text() As String = {"Uložit", "Zapisz", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 22 : Dim Text() As String = {"Uložit + nová", "Zapisz + nowa", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 23 : Dim Text() As String = {"Storno", "Anuluj", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)

                ' These quantity, unit price and total labels reappear as 29 to 31 for goods
                ' items; change both sets if the wording should stay alike.
                Case 24 : Dim Text() As String = {"Množství MJ :", "Ilość JM:", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 25 : Dim Text() As String = {"Cena za MJ :", "Cena za JM:", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 26 : Dim Text() As String = {"Cena celkem :", "Suma", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)

                ' 27 to 35 repeat the item layout for goods rather than text items, beginning with
                ' the title and stock number label.
                Case 27 : Dim Text() As String = {"Položka nabídky od dodavatele - zboží", "Pozycja oferty od dostawcy - towar", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 28 : Dim Text() As String = {"Skladové číslo", "Numer magazynowy", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)

                Case 29 : Dim Text() As String = {"Množství MJ :", "Ilość JM:", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 30 : Dim Text() As String = {"Cena za MJ :", "Cena za JM:", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 31 : Dim Text() As String = {"Cena celkem :", "Suma:", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)

                Case 32 : Dim Text() As String = {"Poznámka", "Uwaga", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 33 : Dim Text() As String = {"Uložit", "Zapisz", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 34 : Dim Text() As String = {"Uložit + nová", "Zapisz + nowa", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 35 : Dim Text() As String = {"Storno", "Anuluj", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)

                'NABÍDKY - 2 přijaté---------------------------------------------------------------------------------------------- 20000
                Case 36 : Dim Text() As String = {"Nabídky odběratelům", "Oferty dla klientów", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                ' 36 to 71 mirror the layout of 1 to 35 for offers to customers (Odběratel)
                ' instead of suppliers. 51 takes the place of 14, labelling the customer's enquiry
                ' number rather than the supplier's offer number.
                Case 37 : Dim Text() As String = {"Nabídka odběrateli", "Oferta dla klientów", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 38 : Dim Text() As String = {"Tisk", "Druk", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 39 : Dim Text() As String = {"Uložit", "Zapisz", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 40 : Dim Text() As String = {"Zavřít", "Zamknij", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 41 : Dim Text() As String = {"Nabídka", "Oferta", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 42 : Dim Text() As String = {"Odběratel :", "Klient", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 43 : Dim Text() As String = {"Položky nabídky : :", "Pozycje oferty:", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 44 : Dim Text() As String = {"Číslo nabídky :", "Numer oferty:", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 45 : Dim Text() As String = {"Datum zavedení :", "Data rejestracji:", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 46 : Dim Text() As String = {"Středisko :", "Lokalizacja:", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 47 : Dim Text() As String = {"Zavedl :", "Zarejestrował:", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 48 : Dim Text() As String = {"Vyřizuje :", "Załatwia:", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 49 : Dim Text() As String = {"Obchodní případ :", "Zdarzenie handlowe:", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 50 : Dim Text() As String = {"Změnit", "Zmień", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 51 : Dim Text() As String = {"Číslo poptávky odběratele :", "Numer zapytania klienta:", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)

                Case 52 : Dim Text() As String = {"Položka nabídky odběrateli - text", "Pozycja oferty dla klienta - text", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 53 : Dim Text() As String = {"Text položky", "Treść pozycji", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 54 : Dim Text() As String = {"Skladové číslo", "Numer magazynowy", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 55 : Dim Text() As String = {"Množství MJ :", "Ilość JM:", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 56 : Dim Text() As String = {"Cena za MJ :", "Cena za JM:", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 57 : Dim Text() As String = {"Cena celkem :", "Suma:", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 58 : Dim Text() As String = {"Poznámka", "Uwaga", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 59 : Dim Text() As String = {"Uložit", "ZApisz", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 60 : Dim Text() As String = {"Uložit + nová", "Zapisz + nowa", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 61 : Dim Text() As String = {"Storno", "Anuluj", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)

                Case 62 : Dim Text() As String = {"Položka nabídky odběrateli - zboží", "Pozycja oferty dla klienta - towar", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 63 : Dim Text() As String = {"Skladové číslo", "Numer magazynowy", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 64 : Dim Text() As String = {"Množství MJ :", "Ilość JM:", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 65 : Dim Text() As String = {"Cena za MJ :", "Cena za JM:", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                ' There is no Case 66; the numbering jumps from 65 to 67. ID 66 therefore falls
                ' through to the empty return and appears as the nolabel placeholder.
                Case 67 : Dim Text() As String = {"Cena celkem :", "Suma:", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 68 : Dim Text() As String = {"Poznámka", "Uwaga", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 69 : Dim Text() As String = {"Uložit", "Zapisz", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 70 : Dim Text() As String = {"Uložit + nová", "Zapisz + nowa", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 71 : Dim Text() As String = {"Storno", "Anuluj", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)

                'POPTÁVKY----------------------------------------------------------------------------------- 30000
                Case 72 : Dim Text() As String = {"Číslo", "Numer", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                ' 72 and 73, 74 and 75, and 80 and 81 hold the halves of one phrase as separate
                ' entries. The full phrase "Obchodní případ" also exists on its own as 86.
                Case 73 : Dim Text() As String = {"poptávky", "Zapytania", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 74 : Dim Text() As String = {"Datum", "Data", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 75 : Dim Text() As String = {"zavedení", "rejestracji", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 76 : Dim Text() As String = {"Dodavatel", "Dostawca", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 77 : Dim Text() As String = {"Středisko", "Lokalizacja", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 78 : Dim Text() As String = {"Zavedl", "Zarejestrował", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 79 : Dim Text() As String = {"Vyřizuje", "Załatwia", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 80 : Dim Text() As String = {"Obchodní", "Zdarzenie", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 81 : Dim Text() As String = {"případ", "Handlowe", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 82 : Dim Text() As String = {"Poznámka", "Uwaga", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)

                Case 83 : Dim Text() As String = {"Položka", "Pozycja", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 84 : Dim Text() As String = {"Množství", "Ilość", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 85 : Dim Text() As String = {"Poznámka", "Uwaga", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 86 : Dim Text() As String = {"Obchodní případ", "Zdazrenie handlowe", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 87 : Dim Text() As String = {"Cena za MJ", "Cena za JM", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 88 : Dim Text() As String = {"Cena celkem", "Suma", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)

                'NABÍDKY - 3 odeslané ------------------------------------------------------------------ 40000
                Case 89 : Dim Text() As String = {"Číslo", "Numer", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                ' 89 to 105 repeat the list of 72 to 88 word for word, except that Dodavatel
                ' becomes Odběratel; the two lists must be edited separately.
                Case 90 : Dim Text() As String = {"poptávky", "zapytania", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 91 : Dim Text() As String = {"Datum", "Data", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 92 : Dim Text() As String = {"zavedení", "rejestracji", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 93 : Dim Text() As String = {"Odběratel", "Klient", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 94 : Dim Text() As String = {"Středisko", "Lokalizacja", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 95 : Dim Text() As String = {"Zavedl", "Zarejestrował", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 96 : Dim Text() As String = {"Vyřizuje", "Załatwia", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 97 : Dim Text() As String = {"Obchodní", "Zdarzenie", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 98 : Dim Text() As String = {"případ", "handlowe", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 99 : Dim Text() As String = {"Poznámka", "Uwaga", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)

                Case 100 : Dim Text() As String = {"Položka", "Pozycja", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 101 : Dim Text() As String = {"Množství", "Ilość", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 102 : Dim Text() As String = {"Poznámka", "Uwaga", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 103 : Dim Text() As String = {"Obchodní případ", "Zdarzenie handlowe", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 104 : Dim Text() As String = {"Cena za MJ", "Cena za JM", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 105 : Dim Text() As String = {"Cena celkem", "Suma", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)

                'NABÍDKY - 4 dodavatele----------------------------------------------------------------------------------- 50000
                Case 106 : Dim Text() As String = {"Otevřít", "", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                ' From 106 to 137 only the Czech slot is filled. With ActiveLanguage at 1, each of
                ' these IDs therefore yields the nolabel placeholder through LocalizedString.
                Case 107 : Dim Text() As String = {"Tisk", "", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 108 : Dim Text() As String = {"Export", "", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 109 : Dim Text() As String = {"Aktualizovat", "", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 110 : Dim Text() As String = {"Odstranit", "", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 111 : Dim Text() As String = {"Nová z produktových karet", "", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 112 : Dim Text() As String = {"Nová textová položka", "", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 113 : Dim Text() As String = {"Nová", "", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 114 : Dim Text() As String = {"Nabídky od dodavatelů", "", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 115 : Dim Text() As String = {"Seznam nabídek od dodavatelů.", "", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 116 : Dim Text() As String = {"Otevřít", "", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 117 : Dim Text() As String = {"Tisk", "", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 118 : Dim Text() As String = {"Export", "", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 119 : Dim Text() As String = {"Aktualizovat", "", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 120 : Dim Text() As String = {"Nová", "", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)

                'NABÍDKY - 5 Odběratel----------------------------------------------------------------------------------- 60000
                Case 121 : Dim Text() As String = {"Odstranit", "", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 122 : Dim Text() As String = {"Otevřít", "", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 123 : Dim Text() As String = {"Tisk", "", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 124 : Dim Text() As String = {"Export", "", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 125 : Dim Text() As String = {"Aktualizovat", "", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 126 : Dim Text() As String = {"Odstranit", "", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 127 : Dim Text() As String = {"Nová z produktových karet", "", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 128 : Dim Text() As String = {"Nová textová položka", "", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 129 : Dim Text() As String = {"Nová", "", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 130 : Dim Text() As String = {"Nabídky odběratelům", "", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 131 : Dim Text() As String = {"Seznam nabídek odběratelům.", "", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 132 : Dim Text() As String = {"Otevřít", "", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 133 : Dim Text() As String = {"Tisk", "", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 134 : Dim Text() As String = {"Export", "", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                'AKTUALIZOVAT
                Case 135 : Dim Text() As String = {"Aktualizovat", "", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 136 : Dim Text() As String = {"Nová", "", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 137 : Dim Text() As String = {"Odstranit", "", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)

                ' IDs 138 to 143 have no Case and return the empty string. From 144 onward the
                ' entries are questions and warnings rather than short captions.
                Case 144 : Dim Text() As String = {"Opravdu si přejete odstranit vybrané položky poptávky?", "Usunąć wybrane pozycji zapytania?", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 145 : Dim Text() As String = {"Obchodní případ byl změněn. Přejete si všechny položky nabídky zahrnout no nově zvoleného obchodního případu?", "Zdarzenie handlowe zostało zmienione. Wszystkie pozycje zapytania przypisać do nowo wybranego zdarzenia?", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 146 : Dim Text() As String = {"Nezadali jste poptávanou položku.", "Nie wpisałeś pozycji zapytania", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 147 : Dim Text() As String = {"Množství nesmí být rovno 0.", "Ilość nie może być równa '0'", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 148 : Dim Text() As String = {"Nevybrali jste kartu zboží.", "Nie wybrałeś karty towaru", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 149 : Dim Text() As String = {"Množství nesmí být rovno 0.", "Ilość nie może być równa '0'", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 150 : Dim Text() As String = {"Opravdu odstranit označenou poptávku?", "Usunąć wybrane zapytanie?", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)

                ' 151 to 155 repeat the Czech texts of 144, 145, 148, 147 and 150, so a wording
                ' change in one group does not reach the other.
                Case 151 : Dim Text() As String = {"Opravdu si přejete odstranit vybrané položky poptávky?", "Usunąć wybrane pozycje zapytania?", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 152 : Dim Text() As String = {"Obchodní případ byl změněn. Přejete si všechny položky nabídky zahrnout no nově zvoleného obchodního případu?", "Zdarzenie handlowe zostało zmienione. Wszystkie pozycje zapytania przypisać do nowo wybranego zdarzenia?", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 153 : Dim Text() As String = {"Nevybrali jste kartu zboží.", "Nie wybrałeś karty towaru", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 154 : Dim Text() As String = {"Množství nesmí být rovno 0.", "Ilość nie może być równa '0'", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 155 : Dim Text() As String = {"Opravdu odstranit označenou poptávku?", "Usunąć wybrane zapytanie?", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)

                Case 156 : Dim Text() As String = {"Partner není zaveden v systému.", "Partner nie jest zarejestrowany w systemie", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                ' 157 and 158 carry Czech text only, like 106 to 137.
                Case 157 : Dim Text() As String = {"Adresa příjemce je stejná jako odběratele", "", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 158 : Dim Text() As String = {"Jiná adresa příjemce...", "", "", "", "", "", "", ""} : Return Text(Ixleza.Controls.TSaver.ActiveLanguage)
            End Select
            ' Reached only for IDs without a Case: 0, negatives, 66, 138 to 143 and anything above
            ' 158. LocalizedString turns this empty result into the placeholder.
            Return ""
        End Get
    End Property

#Region "Slouží k lokalizace celého ovládacího containeru"
    ''' <summary>
    ''' Walks a control tree depth first, applying word trimming to the Ixleza label and button
    ''' types and replacing Text wherever a String Tag carries an "&lt;LS:" marker. Each recursive
    ''' call has its own Try, so an exception inside a child container ends only that child's walk,
    ''' and the parent carries on with its next control. An exception at this level skips the
    ''' remaining controls at this level, and nothing is reported.
    ''' </summary>
    Public Shared Sub TranslateContainer(ByVal container As System.Windows.Forms.Control)
        Try
            For Each ctrl As System.Windows.Forms.Control In container.Controls
                ' Word trimming is applied whether or not the control has a marker. A translated
                ' caption longer than its control is then cut at a word boundary.
                If TypeOf ctrl Is Ixleza.Controls.ILabel Then DirectCast(ctrl, Ixleza.Controls.ILabel).Appearance.TextTrimming = Infragistics.Win.TextTrimming.Word
                If TypeOf ctrl Is Ixleza.Controls.IStandardButton Then DirectCast(ctrl, Ixleza.Controls.IStandardButton).Appearance.TextTrimming = Infragistics.Win.TextTrimming.Word
                ' Tag is an Object. Only a String Tag is read for the marker; any other Tag
                ' is skipped.
                If TypeOf ctrl.Tag Is String Then
                    ' Contains is case sensitive, so a Tag holding "<ls:" is left alone. The whole
                    ' Tag is handed over, so text after the marker does no harm, but text before
                    ' it makes Val read 0, and the control then shows the placeholder for ID 0.
                    If ctrl.Tag.Contains("<LS:") Then ctrl.Text = IxleZa.Nabidky.Translator.LocalizedStringByKey(ctrl.Tag)
                End If

                ' Recurses into any control that has children, except UserControl instances and
                ' types derived from them. Controls inside a UserControl keep their text unless
                ' they are translated separately, but the UserControl's own Tag is still handled
                ' above.
                If ctrl.Controls.Count > 0 AndAlso Not TypeOf ctrl Is System.Windows.Forms.UserControl Then Translator.TranslateContainer(ctrl)
            Next
        Catch ex As Exception

        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Gives toolbar tools the same marker handling, setting Caption instead of Text. The Tools
    ''' collection is walked as one flat list, with no recursion and no trimming change.
    ''' </summary>
    Public Shared Sub TranslateContainer(ByVal toolbar As Ixleza.Controls.IToolbar)
        For Each item As Infragistics.Win.UltraWinToolbars.ToolBase In toolbar.Tools
            ' Tag must be a String whenever it is set, because Contains is resolved by late
            ' binding on the Object. This overload has no Try, so any exception reaches the
            ' caller.
            If Not item.SharedProps.Tag Is Nothing Then
                ' SharedProps apply to every instance of the tool, so the new caption appears on
                ' each toolbar or menu that shows it.
                If item.SharedProps.Tag.Contains("<LS:") Then item.SharedProps.Caption = Translator.LocalizedStringByKey(item.SharedProps.Tag)
            End If
        Next
    End Sub

#End Region

End Class
