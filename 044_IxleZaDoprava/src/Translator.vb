''' <summary>
''' Shared lookup of on-screen texts by number and by the active language, plus two helpers that put
''' those texts onto a form's controls and a toolbar's tools. The language is read from
''' Ixleza.Controls.TSaver.ActiveLanguage on every lookup. Captions are set once, so a language
''' change shows only after the controls or tools are translated again.
''' </summary>
Public Class Translator

	''' <summary>
	''' Turns a Tag marker such as "&lt;LS:37#&gt;" into display text, and is the entry point both
	''' TranslateContainer overloads use. It only pulls the number out of the marker and passes it
	''' to LocalizedString. The result therefore follows LocalizedString's rules: a known, non-blank
	''' entry comes back exactly as stored, and anything else comes back as the "&lt;nolabel:…&gt;"
	''' marker holding the current language value.
	''' </summary>
	Public Shared ReadOnly Property LocalizedStringByKey(ByVal IDString As String) As String
		Get
			' The "<LS:" prefix and "#>" suffix are removed, and Val then reads the leading
			' number, skipping blanks and stopping at the first character that cannot belong to a
			' number. "<LS:37#>" gives "37" and then 37, and "<LS:37" without the suffix also
			' gives 37, because Replace leaves text unchanged when the substring is absent. A Tag
			' with text before the marker, such as "Heslo <LS:37#>", becomes "Heslo 37", and Val
			' returns 0. Val returns a Double, and assigning it to an Integer rounds it, so
			' "<LS:12.6#>" gives 13.
			Dim cislo As Integer = Val(Replace(Replace(IDString, "<LS:", ""), "#>", ""))
			' IIf evaluates both branches before it chooses one. So LocalizedString runs twice,
			' and the fallback text, including ActiveLanguage.ToString, is built on every call
			' even when a label is found. Appending "" turns Nothing into an empty string before
			' Trim runs. Whitespace-only text counts as missing. The Object returned by IIf is
			' converted back to String on return.
			Return IIf(Trim(LocalizedString(cislo) & "").Length > 0, LocalizedString(cislo), "<nolabel:" & Ixleza.Controls.TSaver.ActiveLanguage.ToString & ">")
		End Get
	End Property

	''' <summary>
	''' Looks up a text by its plain number and never hands back an empty string. Numbers with no
	''' case, numbers whose entry is blank, and entries whose slot for the active language is empty
	''' all become "&lt;nolabel:" + the language value's ToString text + "&gt;". For example,
	''' language value 1 gives "&lt;nolabel:1&gt;" if that ToString yields the digit.
	''' </summary>
	Public Shared ReadOnly Property LocalizedString(ByVal IDString As Integer) As String
		Get
			' The same IIf pattern as above, so LocalizedString2 runs twice and builds its array
			' twice for each lookup. Trim is used only in the test. The returned text keeps any
			' leading or trailing spaces it was stored with.
			Return IIf(Trim(LocalizedString2(IDString) & "").Length > 0, LocalizedString2(IDString), "<nolabel:" & Ixleza.Controls.TSaver.ActiveLanguage.ToString & ">")
		End Get
	End Property

	''' <summary>
	''' The raw table, with no fallback of its own. A matching Case returns the array slot chosen by
	''' TSaver.ActiveLanguage, which is read fresh on each call. An empty slot comes back as "", and
	''' LocalizedString is what turns that into the marker. Because nothing is cached, a change of
	''' ActiveLanguage affects the very next lookup. Controls and tools already captioned keep their
	''' old text until they are translated again.
	''' </summary>
	Public Shared ReadOnly Property LocalizedString2(ByVal IDString As Integer) As String
		Get

			' Only the matching Case runs, and it builds a new array literal each time it is hit.
			' The number is compared exactly, so the key in a Tag must equal a Case number here.
			' Adding a text means adding a Case, or filling one of the empty ones further down,
			' and then putting its number into a control's or tool's Tag as "<LS:n#>".
			Select Case IDString
				' Each array holds eight slots, indexed by the active language value. In the
				' filled entries the first slot holds Czech text, the second holds Polish text,
				' and the other six are empty. So language values 2 to 7 make every lookup return
				' "" here and the marker from LocalizedString. A value below 0 or above 7 makes
				' the array access throw IndexOutOfRangeException.
				Case 1
					Dim value = {"Automatická položka", "Automatyczna pozycja", "", "", "", "", "", ""}
					' The language value is used directly as an array index, so it must convert to
					' a whole number. The same Return line repeats in every Case, and changing how
					' the slot is chosen means changing it in each one.
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 2
					Dim value = {"Cena za MJ :", "Cena za JM:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 3
					Dim value = {"Množství MJ :", "Ilość JM:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 4
					' Several numbers hold identical text. The save caption, for example, sits
					' under 4, 11, 14, 81, 125 and 131, and the cancel caption under 5, 12, 15,
					' 82, 126 and 132. Each number is its own key referenced by its own Tag.
					' Rewording one entry therefore changes only the controls whose Tag holds that
					' number, and a consistent change needs every such entry edited.
					Dim value = {"Uložit", "Zapisz", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 5
					Dim value = {"Storno", "Anuluj", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 6
					Dim value = {"Sklad. číslo", "Numer magazynowy", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 7
					Dim value = {"Název", "Nazwa", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 8
					Dim value = {"Množství", "Ilość", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 9
					Dim value = {"Cena", "Cena", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 10
					Dim value = {"Ceník služby", "Cennik usługi", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 11
					Dim value = {"Uložit", "Zapisz", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 12
					Dim value = {"Storno", "Anuluj", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 13
					Dim value = {"Seznam karet služeb", "Zestawienie kart usług", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 14
					Dim value = {"Uložit", "Zapisz", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 15
					Dim value = {"Storno", "Anuluj", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 16
					Dim value = {"Číslo služby :", "Numer usługi", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 17
					Dim value = {"Název :", "Nazwa", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 18
					Dim value = {"Hledat", "Szukaj", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 19
					Dim value = {"Zadejte k váhu zásilce", "Wpisz wagę przesyłki", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 20
					Dim value = {"Zásilka číslo :", "Przesyłka numer:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 21
					Dim value = {"Příjemce :", "Odbiorca:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 22
					Dim value = {"Váha zásilky v kg :", "Waga przesyłki w kg:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 23
					Dim value = {"Export nákladových listů", "Export list załadunkowych", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 24
					Dim value = {"Typ a umístění exportu", "Typ i lokalizacja exportu", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 25
					Dim value = {"Formát exportu :", "Format exportu:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 26
					Dim value = {"Umístění souboru :", "Lokalizacja pliku:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 27
					Dim value = {"Vybrat jiné umístění pro export", "Wybrać inną lokalizację eksportu", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 28
					Dim value = {"Odeslání emailem", "Wysłanie emailem", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 29
					Dim value = {"Odeslat emailem", "Odeślij emailem", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 30
					' Entries 30, 87, 128 and 21 all describe the same field with small
					' differences in trailing colons and spaces. Whichever number a Tag names is
					' exactly what appears, so copying a Tag from one form to another carries that
					' entry's punctuation with it.
					Dim value = {"Příjemce :", "Odbiorca:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 31
					Dim value = {"Předmět :", "Temat:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 32
					Dim value = {"Zpráva :", "Wiadomość:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 33
					Dim value = {"Odeslání pomoci FTP", "Wysłanie przez FTP", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 34
					Dim value = {"Odeslat pomoci FTP", "Wyślij przez FTP", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 35
					Dim value = {"Server FTP:", "Serwer FTP", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 36
					Dim value = {"Uživatelské jméno:", "Login:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 37
					Dim value = {"Uživatelské heslo :", "Hasło:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 38
					Dim value = {"Odeslat", "Wyślij", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 39
					Dim value = {"Zavřít", "Zamknij", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 40
					Dim value = {"Hmotnosti zásilek", "Masa przesyłek", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 41
					Dim value = {"Nákladový list", "List załadunkowy", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 42
					Dim value = {"Interní informace", "Informacje wewnętrzne", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 43
					Dim value = {"Interní číslo :", "Numer wewnętrzny:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 44
					Dim value = {"Datum zavedení :", "Data rejestracji:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 45
					Dim value = {"Zavedl :", "zarejestrował:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 46
					Dim value = {"K dokladu :", "Do dokumentu:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 47
					Dim value = {"Obchodní případ :", "Zdarzenie handlowe:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 48
					Dim value = {"Doprava :", "Dostawa:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 49
					Dim value = {"Hodonta zásliky (dobírka)", "Wartość przesyłki (pobranie)", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 50
					Dim value = {"Var. symbol :", "Var. numer:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 51
					Dim value = {"Konst. symbol :", "Stały numer:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 52
					Dim value = {"Spec. symbol :", "Spec. numer:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 53
					Dim value = {"Číslo účtu :", "Numer konta:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 54
					Dim value = {"Částka :", "Kwota:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 55
					' Entry 55 holds only a slash in its filled slots. That is non-blank, so it is
					' returned as stored rather than replaced by the marker.
					Dim value = {"/", "/", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 56
					Dim value = {"Měna :", "Waluta", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 57
					Dim value = {"Číslo nákladového listu :", "Numer listu załadunkowego:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 58
					Dim value = {"Číselná řada zásilek :", "Grupa numeryczna przesyłek:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 59
					Dim value = {"Stanice určení :", "Stacja docelowa:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 60
					Dim value = {"Podací pošta :", "Poczta nadawcza:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 61
					Dim value = {"Popis obsahu :", "Opis zawartości:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 62
					Dim value = {"Hmotnost zásilky v kg :", "Masa przesyłki w kg:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 63
					Dim value = {"Počet balíků :", "Ilość paczek:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 64
					Dim value = {"Číslo balíku :", "Numer paczki:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 65
					Dim value = {"Rozměry (X,Y,Z) :", "Rozmiary (X,Y,Z):", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 66
					Dim value = {"Název příjemce", "Nazwa odbiorcy:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 67
					Dim value = {"Ulice :", "Ulica:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 68
					Dim value = {"PSČ :", "Kod pocztowy:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 69
					Dim value = {"Město :", "Miasto:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 70
					Dim value = {"Okres :", "Powiat:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 71
					Dim value = {"Kraj :", "Województwo:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 72
					' Entries 72 and 159 have different punctuation in their first slot. The table
					' returns each string verbatim and adds or removes nothing.
					Dim value = {"Stát", "Kraj:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 73
					Dim value = {"IČ :", "Regon:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 74
					Dim value = {"DIČ :", "NIP:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 75
					Dim value = {"Telefon :", "Telefon:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 76
					Dim value = {"Fax :", "Fax:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 77
					Dim value = {"Mobil :", "Tel. kom.:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 78
					Dim value = {"E-mail :", "E-mail:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 79
					Dim value = {"Dokumenty", "Dokumenty", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 80
					Dim value = {"Tisk", "Druk", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 81
					Dim value = {"Uložit", "Zapisz", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 82
					Dim value = {"Storno", "Anuluj", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 83
					Dim value = {"Přílohy", "Załaczniki", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 84
					Dim value = {"Číslo nákl. listu", "Numer listu załadunkowego", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 85
					Dim value = {"Datum vystavení", "Data wystawienia", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 86
					Dim value = {"Doprava", "Transport", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 87
					Dim value = {"Příjemce", "Odbiorca", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 88
					Dim value = {"Ulice", "Ulica", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 89
					Dim value = {"Město", "Miasto", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 90
					Dim value = {"PSČ", "Kod pocztowy", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 91
					Dim value = {"Stát", "Kraj", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 92
					Dim value = {"IČ", "Regon", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 93
					Dim value = {"Telefon", "Telefon", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 94
					Dim value = {"Číslo NL", "Numer LZ", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 95
					Dim value = {"Čárový kód NL", "BarCode LZ", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 96
					Dim value = {"Stanice určení", "Stacja docelowa", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 97
					Dim value = {"Cena zásilky", "Cena przesyłki", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 98
					Dim value = {"Měna", "Waluta", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 99
					Dim value = {"Var. symbol", "Var. numer", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 100
					Dim value = {"Spec. symbol", "Spec. numer", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 101
					Dim value = {"Tisk", "Druk", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 102
					Dim value = {"Tiskopis :", "Wydruk", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 103
					Dim value = {"Tiskárna :", "Drukarka", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 104
					Dim value = {"Nastavení", "Ustawienia", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 105
					Dim value = {"Kopie :", "Kopie:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 106
					Dim value = {"Kvalita :", "Jakość:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 107
					Dim value = {"Zdroj papíru :", "Źródło papieru:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 108
					Dim value = {"Tisk", "Druk", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 109
					Dim value = {"Náhled", "Podgląd", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 110
					Dim value = {"Zavřít", "Zamknij", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 111
					Dim value = {"Tisk", "Druk", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 112
					Dim value = {"Tiskopis :", "Wydruk:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 113
					Dim value = {"Tiskárna :", "Drukarka:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 114
					Dim value = {"Nastavení", "Ustawienia", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 115
					Dim value = {"Kopie :", "Kopie:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 116
					Dim value = {"Kvalita :", "Jakość:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 117
					Dim value = {"Zdroj papíru :", "Źródło papieru:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 118
					Dim value = {"Tisk", "Druk", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 119
					Dim value = {"Náhled", "Podgląd", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 120
					Dim value = {"Zavřít", "Zamknij", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 121
					Dim value = {"Doprava", "Transport", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 122
					Dim value = {"Skupina doprav :", "Grupa transportów:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 123
					Dim value = {"Název dopravy :", "Nazwa transportu:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 124
					Dim value = {"Popis :", "Opis", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 125
					Dim value = {"Uložit", "Zapisz", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 126
					Dim value = {"Storno", "Anuluj", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 127
					Dim value = {"Položka nákladového listu...", "Pozycja listu załadunkowego...", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 128
					Dim value = {"Příjemce :", "Odbiorca:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 129
					Dim value = {"Název dopravy :", "Nazwa transportu:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 130
					Dim value = {"Požadovaná informace :", "Wymagana informacja:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 131
					Dim value = {"Uložit", "Zapisz", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 132
					Dim value = {"Storno", "Anuluj", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 133
					Dim value = {"Přepravní listy", "Listy przewozowe", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 134
					Dim value = {"Přepravní listy", "Listy przewozowe", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 135
					Dim value = {"Seznam přepravních listů.", "Zestawienie listów przewozowych", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 136
					Dim value = {"Cenové hladiny", "Poziomy cenowe", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 137
					Dim value = {"Nový", "Nowy", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 138
					Dim value = {"Otevřít", "Otwórz", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 139
					Dim value = {"Odstranit", "Usuń", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 140
					Dim value = {"Export", "Eksportuj", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 141
					Dim value = {"Aktualizovat", "Aktualizuj", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 142
					Dim value = {"Editovat hmotnost", "Edytuj wagę", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 143
					' The first slot here ends with a space, unlike entry 140. Trim is applied
					' only in LocalizedString's blank test, so the trailing space reaches the
					' control's Text or the tool's Caption.
					Dim value = {"Export ", "Eksportuj", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 144
					Dim value = {"Hromadné zadávání  hmotnosti", "Zbiorcze wpisywanie wagi", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 145
					Dim value = {"Název příjemce :", "Nazwa odbiorcy:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 146
					Dim value = {"Ulice :", "Ulica:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 147
					Dim value = {"PSČ :", "Kod pocztowy:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 148
					Dim value = {"Nový", "Nowy", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 149
					Dim value = {"Otevřít", "Otwórz", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 150
					Dim value = {"Odstranit", "Usuń", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 151
					Dim value = {"Export (excel)", "Eksportuj (excel)", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 152
					Dim value = {"Aktualizovat seznam", "Aktualizuj zestawienie", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 153
					Dim value = {"Tisk", "Drukuj", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 154
					Dim value = {"Export (speciální formáty)", "Eksportuj (formaty specjalne)", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 155
					Dim value = {"Export", "Eksportuj", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 156
					Dim value = {"Vazba na doklad", "Powiązanie z dokumentem", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 157
					Dim value = {"Okres :", "Powiat:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 158
					Dim value = {"Kraj :", "Województwo:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 159
					Dim value = {"Stát :", "Kraj:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 160
					Dim value = {"IČ :", "Regon:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 161
					Dim value = {"DIČ :", "NIP:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 162
					Dim value = {"Telefon :", "Telefon:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 163
					Dim value = {"Fax :", "Fax:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 164
					Dim value = {"Mobil :", "Tel. kom.:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 165
					Dim value = {"E-mail :", "E-mail:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 166
					Dim value = {"Město :", "Miasto:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 167
					Dim value = {"Není vybrána žádná položka.", "Nie wybrano żadnej pozycji.", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 168
					Dim value = {"Číslo služby nebylo nalezeno.", "Nie znaleziono numeru usługi.", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 169
					Dim value = {"Není vybrána žádná položka.", "Nie wybrano żadnej pozycji.", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 170
					Dim value = {"Zadali jste neplatný formát váhy !", "Wpisano niepoprawny format wagi.", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 171
					' Entries 171 to 178 have strings that begin or end with spaces. These are
					' returned with the spaces intact, so code that concatenates them with other
					' text gets the spacing exactly as stored.
					Dim value = {" Email byl úspěšně odeslán ", "Email wysłano z sukcesem", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 172
					Dim value = {" Odesílání emailu se nezdařilo", "Nie udało się wysłać e-maila", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 173
					Dim value = {" FTP Upload úspěšně dokončen - datový soubor", "FTP upload ukończony sukcesem - plik danych", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 174
					' Entries 174, 176 and 178 carry the same text under three numbers. Code that
					' shows one of them cannot be told apart by the wording alone, only by which
					' number it asked for.
					Dim value = {" FTP spojení selhalo", "FTP połączenie nieudane", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 175
					Dim value = {" FTP Upload úspěšně dokončen - soubor semaforu ", "FTP upload ukośczony sukcesem - plik semaforu", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 176
					Dim value = {" FTP spojení selhalo", "FTP połączenie nieudane", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 177
					Dim value = {" FTP Upload úspěšně dokončen ", "FTP upload ukończony sukcesem", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 178
					Dim value = {" FTP spojení selhalo", "FTP połączenie nieudane", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 179
					Dim value = {"Musíte vybrat formát exportu.", "Wybierz format eksportu.", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 180
					Dim value = {"Vytisknuto na tiskárně : ", "Wydrukowane na drukarce:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 181
					Dim value = {"Není definovám dopravce!", "Przewożnik nie jest zdefiniowany!!", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 182
					Dim value = {"Externí tisk nák listu :", "Zewnętrzny wydruk listu zakup.:", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 183
					' Entries 167, 169 and 183 repeat the same message under three numbers, in the
					' same way as the captions above.
					Dim value = {"Není vybrána žádná položka.", "Nie wybrano żadnej pozycji.", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 184
					' From 184 through 270 every slot in every language is empty. These numbers
					' therefore behave like unknown ones: "" here and the "<nolabel:…>" marker
					' from LocalizedString. Writing a string into a slot of one of these entries
					' is enough for a Tag with that number to show it, with no other change.
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 185
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 186
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 187
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 188
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 189
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 190
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 191
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 192
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 193
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 194
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 195
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 196
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 197
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 198
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 199
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 200
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 201
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 202
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 203
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 204
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 205
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 206
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 207
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 208
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 209
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 210
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 211
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 212
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 213
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 214
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 215
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 216
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 217
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 218
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 219
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 220
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 221
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 222
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 223
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 224
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 225
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 226
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 227
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 228
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 229
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 230
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 231
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 232
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 233
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 234
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 235
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 236
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 237
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 238
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 239
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 240
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 241
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 242
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 243
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 244
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 245
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 246
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 247
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 248
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 249
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 250
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 251
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 252
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 253
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 254
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 255
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 256
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 257
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 258
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 259
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 260
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 261
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 262
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 263
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 264
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 265
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 266
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 267
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 268
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 269
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				Case 270
					Dim value = {"", "", "", "", "", "", "", ""}
					Return value(Ixleza.Controls.TSaver.ActiveLanguage)
				' Reached for 0 (what Val yields for a Tag with no readable leading number), for
				' negative numbers and for numbers above 270. The "" returned here becomes the
				' marker in LocalizedString.
				Case Else
					Return ""
			End Select
		End Get

	End Property

	''' <summary>
	''' Walks a control tree and writes each control's Text from the marker in its Tag. Controls are
	''' handled in the order of their parent's Controls collection. For each control it applies
	''' trimming to the two interface types, then translates the Text, then descends into children.
	''' Text is set once and the Tag is left unchanged. After ActiveLanguage changes, calling this
	''' again on the same container resolves the same keys in the new language.
	''' </summary>
	Public Shared Sub TranslateContainer(ByVal container As Windows.Forms.Control)
		' An exception at this level ends the loop for the remaining siblings at this level and is
		' discarded with no message. This includes an out-of-range language index raised during
		' the lookup. Each recursive call has its own Try, so a failure inside a child's subtree
		' stops only that subtree, and the loop here moves on to the next sibling.
		Try
			For Each ctrl As Windows.Forms.Control In container.Controls
				' ILabel controls get EllipsisWord trimming, so a caption that does not fit is cut
				' at a word boundary and shown with an ellipsis instead of being clipped. This
				' runs for every such control, whether or not its Tag carries a marker.
				If TypeOf ctrl Is Ixleza.Controls.ILabel Then
					DirectCast(ctrl, Ixleza.Controls.ILabel).Appearance.TextTrimming = Infragistics.Win.TextTrimming.EllipsisWord
				End If
				' Buttons get the same trimming. The two checks are independent, so a control that
				' implements both interfaces gets the same value set twice.
				If TypeOf ctrl Is Ixleza.Controls.IStandardButton Then
					DirectCast(ctrl, Ixleza.Controls.IStandardButton).Appearance.TextTrimming = Infragistics.Win.TextTrimming.EllipsisWord
				End If

				' Tag is an Object, so Contains is a late-bound call that works when the Tag holds
				' a String. A Tag of another type is skipped.
				If TypeOf ctrl.Tag Is String Then
					' Contains is an ordinal, case-sensitive check, so "<ls:" in lower case is not
					' recognised and the control keeps its design-time text. The check tests only
					' that the prefix is present, not where it is. A marker that does not start
					' the Tag yields the "<nolabel:…>" text, as traced in LocalizedStringByKey.
					If ctrl.Tag.Contains("<LS:") Then
						' The whole Tag is passed as the key, converted from Object to String. A
						' Tag that passed the check always produces some text here: either the
						' stored entry or the marker, never an empty caption.
						ctrl.Text = Translator.LocalizedStringByKey(ctrl.Tag)
					End If
				End If
				' Descends only into controls that have children, and never into a UserControl. A
				' UserControl's own Tag is translated by the step above, but the controls inside
				' it are not visited by this walk. Their captions stay as they are unless
				' something else passes them here.
				If ctrl.Controls.Count > 0 AndAlso Not TypeOf ctrl Is UserControl Then
					' Recursion depth follows the nesting depth of the controls. Each level runs
					' the same trimming and Tag steps for its own children.
					Translator.TranslateContainer(ctrl)
				End If
			Next
		Catch ex As Exception
		End Try
	End Sub

	''' <summary>
	''' The toolbar counterpart of the Control overload. It captions each tool whose Tag holds a
	''' marker, and it has no recursion and no trimming step. Like the Control overload, it sets
	''' captions once, so it must be called again after the language changes.
	''' </summary>
	Public Shared Sub TranslateContainer(ByVal toolbar As Ixleza.Controls.IToolbar)
		' Tools are visited in the order the Tools collection gives them. Every tool in the
		' collection is checked, whether or not it is currently shown on a toolbar or menu.
		For Each tool As Infragistics.Win.UltraWinToolbars.ToolBase In toolbar.Tools
			' Only Nothing is filtered out. There is no check that the Tag is a String and no Try
			' here. A Tag whose type has no matching Contains method makes the late-bound call
			' throw, and that exception, like an out-of-range language index from the lookup,
			' reaches the caller. The remaining tools are then left untranslated.
			If tool.SharedProps.Tag IsNot Nothing Then
				' The same case-sensitive prefix test as in the Control overload. A Tag without
				' "<LS:" keeps the tool's existing caption.
				If tool.SharedProps.Tag.Contains("<LS:") Then
					' In the Infragistics toolbars manager, SharedProps are shared by every
					' instance of a tool. One assignment therefore changes the caption wherever
					' that tool appears, on toolbars and in menus alike.
					tool.SharedProps.Caption = Translator.LocalizedStringByKey(tool.SharedProps.Tag)
				End If
			End If
		Next
	End Sub
End Class
