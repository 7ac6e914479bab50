''' <summary>
''' Vraci identifikator prekladu a funkce pro prekladac 
''' </summary>
Public Class Translator

    ''' <summary>
    ''' Vraci aktualni text komponenty pokud byla predana v parametru pozice
    ''' </summary>
    Public Shared ReadOnly Property LocalizedStringByKey(ByVal IDString As String) As String
        Get
            ' Val returns a Double, which is narrowed to Integer on assignment. A fraction is
            ' rounded to the nearest whole number, with ties going to the even one, so "12.5"
            ' becomes 12 and "13.5" becomes 14. A value beyond the Integer range throws
            ' OverflowException, which the control walk below catches and writes to the trace.
            Dim intID As Integer
            ' LocalizedStringByKey turns a Tag-style key into display text. Replace removes every
            ' "<LS:" and "#>" wherever they sit, and Val then reads the number at the front of
            ' what is left. For example, "<LS:25#>" becomes "25", Val gives 25, and the lookup
            ' returns key 25's text for the active language. Text after the marker is ignored once
            ' a non-digit comes: "<LS:12#>x" becomes "12x", which Val reads as 12. A string with
            ' no leading digits, such as "<LS:abc#>", gives 0, which has no Case, so the result is
            ' the "<nolabel:...>" marker. Val skips blanks, so "<LS: 3#>" reads as 3.
            intID = Val(Replace(Replace(IDString, "<LS:", ""), "#>", ""))
            ' IIf is an ordinary function, so both of its value arguments are evaluated before the
            ' test picks one. LocalizedString(intID) therefore runs twice on every call, and each
            ' run builds its language array again. The chosen value comes back as Object and is
            ' converted to String on return. The marker's suffix is the text that ToString gives
            ' for the active language, so the screen shows which language has no entry for the
            ' key.
            Return IIf(Trim(LocalizedString(intID) & "").Length > 0, LocalizedString(intID), "<nolabel:" & Ixleza.Controls.TSaver.ActiveLanguage.ToString() & ">")
        End Get
    End Property

    ''' <summary>
    ''' Vraci aktualni text komponenty pokud byla predana v parametru pozice
    ''' </summary>
    ''' <value>Pozice retezce</value>
    ''' <returns>Vraci aktualni prelozeny retezec</returns>
    Public Shared ReadOnly Property LocalizedString(ByVal IDString As Integer) As String
        Get
            ' LocalizedString adds the missing-text fallback on top of the raw table. Appending ""
            ' turns a Nothing into "" before Trim, and Trim makes an entry of only spaces count as
            ' missing. The trim applies only to the test: a non-blank value is returned untrimmed,
            ' so key 895's English-slot text keeps its leading space. Both IIf arms are evaluated,
            ' so LocalizedString2 runs twice here, and four times for each LocalizedStringByKey
            ' call. The result is either the non-blank table text or "<nolabel:...>" and is never
            ' empty.
            Return IIf(Trim(LocalizedString2(IDString) & "").Length > 0, LocalizedString2(IDString), "<nolabel:" & Ixleza.Controls.TSaver.ActiveLanguage.ToString() & ">")
        End Get
    End Property

    ''' <summary>
    ''' Vraci aktualni text komponenty pokud byla predana v parametru pozice
    ''' </summary>
    ''' <value>Pozice retezce</value>
    ''' <returns>Vraci aktualni prelozeny retezec</returns>
    Public Shared ReadOnly Property LocalizedString2(ByVal IDString As Integer) As String
        Get
            ' LocalizedString2 is the table itself. Each Case builds a fresh eight-slot String
            ' array, fills every slot and returns the slot for the active language. Nothing is
            ' cached, so each call reflects ActiveLanguage as it stands at that moment: after the
            ' language is switched, walking a form again gives the new texts. The keys with a Case
            ' are 1 to 55, 500 to 503, 894 to 896, 1289 and 1290. A new label needs a new Case
            ' with an unused number; a Tag that names a number without a Case shows the marker.
            Select Case IDString
                ' A Tag "<LS:1#>" reaches this Case: Replace leaves "1" and Val gives 1. Key 12
                ' holds the same two strings. The two entries are independent, so to keep them
                ' alike an edit must be made in both.
                Case 1
                    ' An upper bound of 7 gives eight slots, indexed 0 to 7, one for each language
                    ' member assigned below. Every language member used as an index must convert
                    ' to a value from 0 to 7, otherwise the assignment throws
                    ' IndexOutOfRangeException; in the control walk that exception is caught and
                    ' written to the trace. A ninth language would need a larger bound in every
                    ' Case of this table.
                    Dim arr1(7) As String
                    ' The language member is converted to its underlying number and used as the
                    ' index, so the slot a text lands in follows the member's value, not the order
                    ' of these lines.
                    arr1(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Otevřít"
                    arr1(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "Otwórz"
                    ' The six slots from German to Hungarian hold "" on every key in this table.
                    ' With one of those languages active, LocalizedString2 returns "" and
                    ' LocalizedString replaces it with "<nolabel:...>". Those languages therefore
                    ' show markers, not another language's text as a fallback.
                    arr1(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr1(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr1(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr1(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr1(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr1(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    ' ActiveLanguage is read again for the returned index, as it is on each
                    ' assignment above. The array is local and is discarded once the value is
                    ' returned.
                    Return arr1(Ixleza.Controls.TSaver.ActiveLanguage)
                ' Keys 2 and 7 hold the same strings. They are separate entries, so a change to
                ' one does not reach the other.
                Case 2
                    Dim arr2(7) As String
                    arr2(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Odstranit"
                    arr2(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "Usuń"
                    arr2(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr2(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr2(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr2(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr2(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr2(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr2(Ixleza.Controls.TSaver.ActiveLanguage)
                ' Key 3 holds the same two strings as key 9. Editing one leaves the other as it
                ' was.
                Case 3
                    Dim arr3(7) As String
                    arr3(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Export"
                    arr3(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "Eksportuj"
                    arr3(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr3(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr3(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr3(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr3(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr3(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr3(Ixleza.Controls.TSaver.ActiveLanguage)
                ' Key 4 repeats the strings of key 11; each is looked up on its own.
                Case 4
                    Dim arr4(7) As String
                    arr4(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Nový"
                    arr4(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "Nowy"
                    arr4(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr4(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr4(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr4(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr4(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr4(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr4(Ixleza.Controls.TSaver.ActiveLanguage)
                ' Key 5 and key 13 carry identical text in both filled slots.
                Case 5
                    Dim arr5(7) As String
                    arr5(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Aktualizovat"
                    arr5(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "Aktualizuj"
                    arr5(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr5(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr5(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr5(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr5(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr5(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr5(Ixleza.Controls.TSaver.ActiveLanguage)
                ' Key 6's Polish text is longer than its English-slot text. When it is shown on an
                ' ILabel or IStandardButton, the ellipsis trimming set in TranslateContainer
                ' applies if it does not fit.
                Case 6
                    Dim arr6(7) As String
                    arr6(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Převody mezi sklady/kartami"
                    arr6(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "Przesunięcie między magazynami/kartami"
                    arr6(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr6(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr6(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr6(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr6(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr6(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr6(Ixleza.Controls.TSaver.ActiveLanguage)
                ' Key 7 duplicates key 2; a Tag may use either number with the same visible
                ' result.
                Case 7
                    Dim arr7(7) As String
                    arr7(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Odstranit"
                    arr7(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "Usuń"
                    arr7(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr7(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr7(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr7(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr7(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr7(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr7(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 8
                    Dim arr8(7) As String
                    arr8(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Vazby"
                    arr8(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "Powiązania"
                    arr8(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr8(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr8(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr8(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr8(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr8(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr8(Ixleza.Controls.TSaver.ActiveLanguage)
                ' Key 9 duplicates key 3.
                Case 9
                    Dim arr9(7) As String
                    arr9(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Export"
                    arr9(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "Eksportuj"
                    arr9(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr9(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr9(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr9(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr9(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr9(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr9(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 10
                    Dim arr10(7) As String
                    arr10(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Skladová karta - zdrojová položka"
                    arr10(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "Karta magazynowa - pozycja źródłowa"
                    arr10(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr10(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr10(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr10(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr10(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr10(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr10(Ixleza.Controls.TSaver.ActiveLanguage)
                ' Key 11 duplicates key 4.
                Case 11
                    Dim arr11(7) As String
                    arr11(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Nový"
                    arr11(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "Nowy"
                    arr11(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr11(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr11(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr11(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr11(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr11(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr11(Ixleza.Controls.TSaver.ActiveLanguage)
                ' Key 12 duplicates key 1.
                Case 12
                    Dim arr12(7) As String
                    arr12(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Otevřít"
                    arr12(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "Otwórz"
                    arr12(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr12(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr12(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr12(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr12(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr12(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr12(Ixleza.Controls.TSaver.ActiveLanguage)
                ' Key 13 duplicates key 5.
                Case 13
                    Dim arr13(7) As String
                    arr13(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Aktualizovat"
                    arr13(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "Aktualizuj"
                    arr13(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr13(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr13(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr13(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr13(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr13(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr13(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 14
                    Dim arr14(7) As String
                    arr14(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Zapsat na sklad"
                    arr14(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "Zapisz na magazyn"
                    arr14(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr14(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr14(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr14(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr14(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr14(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr14(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 15
                    Dim arr15(7) As String
                    arr15(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Příjemka"
                    arr15(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "Przyjęcie"
                    arr15(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr15(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr15(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr15(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr15(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr15(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr15(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 16
                    Dim arr16(7) As String
                    arr16(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Výdejka"
                    arr16(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "Wydanie"
                    arr16(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr16(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr16(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr16(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr16(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr16(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr16(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 17
                    Dim arr17(7) As String
                    arr17(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Karta produktu - cílová položka"
                    arr17(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "Karta produktowa - pozycja docelowa"
                    arr17(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr17(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr17(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr17(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr17(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr17(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr17(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 18
                    Dim arr18(7) As String
                    arr18(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Skladová karta - cílová položka"
                    arr18(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "Karta magazynowa - pozycja docelowa"
                    arr18(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr18(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr18(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr18(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr18(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr18(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr18(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 19
                    Dim arr19(7) As String
                    arr19(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Karta produktu - zdrojová položka"
                    arr19(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "Karta produktowa - pozycja żródłowa"
                    arr19(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr19(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr19(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr19(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr19(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr19(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr19(Ixleza.Controls.TSaver.ActiveLanguage)
                ' For keys 20 and 21, and for keys 23 to 29, the trailing colon is part of the
                ' stored text in both filled slots. A caller that adds its own colon to these keys
                ' would show two.
                Case 20
                    Dim arr20(7) As String
                    arr20(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Zdrojová položka:"
                    arr20(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "Pozycja źródłowa:"
                    arr20(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr20(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr20(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr20(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr20(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr20(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr20(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 21
                    Dim arr21(7) As String
                    arr21(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Cílová položka:"
                    arr21(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "Pozycja docelowa:"
                    arr21(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr21(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr21(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr21(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr21(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr21(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr21(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 22
                    Dim arr22(7) As String
                    arr22(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Položka interního převodu mezi sklady/kartami"
                    arr22(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "Pozycja wewnętrznego przesunięcia między magazynami/kartami"
                    arr22(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr22(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr22(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr22(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr22(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr22(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr22(Ixleza.Controls.TSaver.ActiveLanguage)
                ' Key 23's English-slot text has a space before the colon and its Polish text does
                ' not. No step removes the space, so it shows on screen. Key 44 holds the same two
                ' strings.
                Case 23
                    Dim arr23(7) As String
                    arr23(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Zdrojový sklad :"
                    arr23(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "Magazyn źródłowy:"
                    arr23(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr23(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr23(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr23(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr23(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr23(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr23(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 24
                    Dim arr24(7) As String
                    arr24(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Cílový sklad :"
                    arr24(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "Magazyn docelowy:"
                    arr24(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr24(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr24(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr24(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr24(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr24(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr24(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 25
                    Dim arr25(7) As String
                    arr25(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Množství k dispozici :"
                    arr25(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "Dostępna ilość:"
                    arr25(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr25(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr25(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr25(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr25(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr25(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr25(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 26
                    Dim arr26(7) As String
                    arr26(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Množství k převedení :"
                    arr26(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "Ilość do przesunięcia:"
                    arr26(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr26(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr26(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr26(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr26(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr26(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr26(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 27
                    Dim arr27(7) As String
                    arr27(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Cena za MJ :"
                    arr27(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "Cena za JM:"
                    arr27(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr27(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr27(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr27(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr27(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr27(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr27(Ixleza.Controls.TSaver.ActiveLanguage)
                ' Keys 28 and 42 differ only in the trailing colon, which in the English slot
                ' comes with a space before it. Keys 29 and 52, and keys 24 and 38, differ in the
                ' same way. The choice of key decides whether the colon appears.
                Case 28
                    Dim arr28(7) As String
                    arr28(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Cena celkem :"
                    arr28(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "Wartość:"
                    arr28(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr28(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr28(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr28(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr28(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr28(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr28(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 29
                    Dim arr29(7) As String
                    arr29(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Poznámka :"
                    arr29(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "Uwaga:"
                    arr29(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr29(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr29(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr29(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr29(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr29(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr29(Ixleza.Controls.TSaver.ActiveLanguage)
                ' Key 30 is a whole sentence, not a short caption. On an ILabel it falls under the
                ' ellipsis trimming set in TranslateContainer, so a narrow label can show it cut
                ' short.
                Case 30
                    Dim arr30(7) As String
                    arr30(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Cena je pouze orinetační. Po zápisu převodu se může změnit."
                    arr30(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "Cena jest orientacyjna. Po zapisaniu przesunięcia może ulec zmianie"
                    arr30(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr30(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr30(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr30(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr30(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr30(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr30(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 31
                    Dim arr31(7) As String
                    arr31(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Předkontace"
                    arr31(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "Przypisania"
                    arr31(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr31(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr31(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr31(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr31(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr31(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr31(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 32
                    Dim arr32(7) As String
                    arr32(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Uložit"
                    arr32(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "Zapisz"
                    arr32(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr32(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr32(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr32(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr32(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr32(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr32(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 33
                    Dim arr33(7) As String
                    arr33(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Uložit + nová"
                    arr33(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "Zapisz + nowa"
                    arr33(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr33(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr33(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr33(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr33(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr33(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr33(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 34
                    Dim arr34(7) As String
                    arr34(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Zavřít"
                    arr34(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "Zamknij"
                    arr34(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr34(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr34(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr34(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr34(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr34(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr34(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 35
                    Dim arr35(7) As String
                    arr35(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Zdrojová pol."
                    arr35(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "Pozycja źród."
                    arr35(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr35(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr35(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr35(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr35(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr35(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr35(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 36
                    Dim arr36(7) As String
                    arr36(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Zdrojový sklad"
                    arr36(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "Magazyn źródł."
                    arr36(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr36(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr36(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr36(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr36(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr36(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr36(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 37
                    Dim arr37(7) As String
                    arr37(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Cílová pol."
                    arr37(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "Pozycja docelowa"
                    arr37(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr37(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr37(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr37(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr37(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr37(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr37(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 38
                    Dim arr38(7) As String
                    arr38(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Cílový sklad"
                    arr38(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "Magazyn docelowy"
                    arr38(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr38(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr38(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr38(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr38(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr38(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr38(Ixleza.Controls.TSaver.ActiveLanguage)
                ' Key 39 is key 501's text with the unit abbreviation added in parentheses.
                Case 39
                    Dim arr39(7) As String
                    arr39(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Vydáno (MJ)"
                    arr39(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "Wydano (JM)"
                    arr39(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr39(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr39(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr39(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr39(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr39(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr39(Ixleza.Controls.TSaver.ActiveLanguage)
                ' Key 40 holds the unit abbreviation alone. Keys 27, 39, 41, 502 and 503 write the
                ' same letters into their own text, because the table has no placeholder for one
                ' entry to refer to another. Changing the abbreviation means editing each of them.
                Case 40
                    Dim arr40(7) As String
                    arr40(Ixleza.Controls.TSaver.ActiveLanguage.English) = "MJ"
                    arr40(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "JM"
                    arr40(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr40(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr40(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr40(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr40(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr40(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr40(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 41
                    Dim arr41(7) As String
                    arr41(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Cena MJ"
                    arr41(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "Cena za JM"
                    arr41(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr41(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr41(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr41(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr41(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr41(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr41(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 42
                    Dim arr42(7) As String
                    arr42(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Cena celkem"
                    arr42(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "Wartość"
                    arr42(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr42(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr42(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr42(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr42(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr42(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr42(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 43
                    Dim arr43(7) As String
                    arr43(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Provedeno"
                    arr43(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "Przesunięto"
                    arr43(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr43(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr43(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr43(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr43(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr43(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr43(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 44
                    Dim arr44(7) As String
                    arr44(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Zdrojový sklad :"
                    arr44(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "Magazyn źródłowy:"
                    arr44(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr44(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr44(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr44(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr44(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr44(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr44(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 45
                    Dim arr45(7) As String
                    arr45(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Druh výdeje :"
                    arr45(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "Rodzaj wydania:"
                    arr45(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr45(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr45(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr45(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr45(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr45(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr45(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 46
                    Dim arr46(7) As String
                    arr46(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Císlový sklad :"
                    arr46(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "Magazyn docelowy:"
                    arr46(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr46(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr46(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr46(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr46(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr46(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr46(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 47
                    Dim arr47(7) As String
                    arr47(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Druh příjmu :"
                    arr47(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "Rodzaj przyjęcia:"
                    arr47(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr47(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr47(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr47(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr47(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr47(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr47(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 48
                    Dim arr48(7) As String
                    arr48(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Interní číslo převodu :"
                    arr48(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "Numer wewnętrzny przesunięcia:"
                    arr48(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr48(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr48(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr48(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr48(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr48(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr48(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 49
                    Dim arr49(7) As String
                    arr49(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Zavedl :"
                    arr49(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "Wpisał:"
                    arr49(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr49(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr49(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr49(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr49(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr49(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr49(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 50
                    Dim arr50(7) As String
                    arr50(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Datum :"
                    arr50(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "Data:"
                    arr50(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr50(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr50(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr50(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr50(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr50(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr50(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 51
                    Dim arr51(7) As String
                    arr51(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Obecné"
                    arr51(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "Aktualne"
                    arr51(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr51(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr51(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr51(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr51(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr51(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr51(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 52
                    Dim arr52(7) As String
                    arr52(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Poznámka"
                    arr52(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "Uwaga"
                    arr52(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr52(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr52(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr52(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr52(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr52(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr52(Ixleza.Controls.TSaver.ActiveLanguage)
                ' Key 53 has the same word in both filled slots. Both assignments are still
                ' needed, because an empty Polish slot would show the marker instead.
                Case 53
                    Dim arr53(7) As String
                    arr53(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Dokumenty"
                    arr53(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "Dokumenty"
                    arr53(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr53(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr53(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr53(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr53(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr53(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr53(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 54
                    Dim arr54(7) As String
                    arr54(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Skladový převod"
                    arr54(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "Przesunięcie magazynowe"
                    arr54(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr54(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr54(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr54(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr54(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr54(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr54(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 55
                    Dim arr55(7) As String
                    arr55(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Nástroj k převádění položek mezi sklady nebo mezi skladovými kartami."
                    arr55(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "Narzędzie do przesuniecia pozycji pomiedzy magazynami lub kartami magazynowymi"
                    arr55(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr55(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr55(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr55(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr55(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr55(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr55(Ixleza.Controls.TSaver.ActiveLanguage)
                ' Key 500 starts a separate block after 55. Every number from 56 to 499 has no
                ' Case and falls through to the Return "" at the end.
                Case 500
                    Dim arr500(7) As String
                    arr500(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Přijato"
                    arr500(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "Przyjęto"
                    arr500(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr500(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr500(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr500(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr500(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr500(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr500(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 501
                    Dim arr501(7) As String
                    arr501(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Vydáno"
                    arr501(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "Wydano"
                    arr501(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr501(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr501(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr501(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr501(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr501(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr501(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 502
                    Dim arr502(7) As String
                    arr502(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Přiato (MJ)"
                    arr502(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "Przyjęto (JM)"
                    arr502(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr502(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr502(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr502(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr502(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr502(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr502(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 503
                    Dim arr503(7) As String
                    arr503(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Rozdíl (MJ)"
                    arr503(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "Różnica (JM)"
                    arr503(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr503(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr503(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr503(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr503(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr503(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr503(Ixleza.Controls.TSaver.ActiveLanguage)
                ' Key 894's English-slot text ends in a colon and a space, and key 895's
                ' English-slot text begins with a space. If the two are joined with a count
                ' between them, each side of the number keeps a gap, as in "... : " & "3" & "
                ' kus/kusů štítků". The Polish pair has neither space, so the same join leaves no
                ' gaps. The Trim in LocalizedString only tests for emptiness and does not remove
                ' these spaces.
                Case 894
                    Dim arr894(7) As String
                    arr894(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Dle vašeho výběru bude vytištěno : "
                    arr894(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "zgodnie z wyborem zostanie wydrukowane:"
                    arr894(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr894(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr894(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr894(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr894(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr894(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr894(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 895
                    Dim arr895(7) As String
                    arr895(Ixleza.Controls.TSaver.ActiveLanguage.English) = " kus/kusů štítků"
                    arr895(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "szt. etykiet"
                    arr895(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr895(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr895(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr895(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr895(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr895(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr895(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 896
                    Dim arr896(7) As String
                    arr896(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Přejete si zahájit tiskovou úlohu ?"
                    arr896(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "Rozpocząć zadania drukowania?"
                    arr896(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr896(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr896(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr896(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr896(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr896(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr896(Ixleza.Controls.TSaver.ActiveLanguage)
                ' Keys 1289 and 1290 are the highest in the table. LocalizedStringByKey passes on
                ' any number that fits an Integer, so 1291 or more lands on the Return "" below.
                Case 1289
                    Dim arr1289(7) As String
                    arr1289(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Zadejte požadovaný počet kopií."
                    arr1289(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "Wprowadź liczbę kopii."
                    arr1289(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr1289(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr1289(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr1289(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr1289(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr1289(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr1289(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 1290
                    Dim arr1290(7) As String
                    arr1290(Ixleza.Controls.TSaver.ActiveLanguage.English) = "Tisk skladového štítku"
                    arr1290(Ixleza.Controls.TSaver.ActiveLanguage.Polish) = "Wydruk etykiety towaru"
                    arr1290(Ixleza.Controls.TSaver.ActiveLanguage.German) = ""
                    arr1290(Ixleza.Controls.TSaver.ActiveLanguage.French) = ""
                    arr1290(Ixleza.Controls.TSaver.ActiveLanguage.Spanish) = ""
                    arr1290(Ixleza.Controls.TSaver.ActiveLanguage.Italian) = ""
                    arr1290(Ixleza.Controls.TSaver.ActiveLanguage.Slovak) = ""
                    arr1290(Ixleza.Controls.TSaver.ActiveLanguage.Hungarian) = ""
                    Return arr1290(Ixleza.Controls.TSaver.ActiveLanguage)
            End Select
            ' Every key without a Case reaches this line. That includes 0 from a Tag with no
            ' leading digits and any negative number, such as -5 from "<LS:-5#>". The empty string
            ' is what LocalizedString treats as missing and turns into "<nolabel:...>".
            Return ""
        End Get
    End Property

    ''' <summary>
    ''' Prelozi controly na formulari 
    ''' </summary>
    Public Shared Sub TranslateContainer(ByVal container As System.Windows.Forms.Control)
        ' TranslateContainer walks a form's control tree depth-first. Each child of the container
        ' is handled in the order of its Controls collection, and each parent is handled before
        ' its own children. For each control it sets text trimming on labels and standard buttons,
        ' puts in the localized text when the Tag carries an "<LS:" key, and then goes down into
        ' that control's children. The Tag is never changed, so the method can run again after a
        ' language change and each keyed control is resolved afresh.
        Dim ctl As System.Windows.Forms.Control
        ' The Catch covers one control at a time. An exception leaves that control with its
        ' design-time text and is written to the trace output; the walk carries on with the
        ' next control. Causes include a Tag whose type has no Contains taking a string,
        ' or a key too large for an Integer. A recursive call has its own Try for each
        ' control, so an exception deep in a nested panel affects only that control; the
        ' parent loop carries on with its next control.
            For Each ctl In container.Controls
                Try
                ' The two type tests are separate Ifs, so a control that implements both ILabel
                ' and IStandardButton gets the setting from each. Trimming is applied to every
                ' such control, with or without a key in its Tag. It comes before the Tag step, so
                ' it stays in place even if translating that control then throws.
                If TypeOf (ctl) Is Ixleza.Controls.ILabel Then
                    ' EllipsisCharacterWithLineLimit makes the Infragistics appearance cut text
                    ' that does not fit and end it with an ellipsis. This matters here because the
                    ' Polish strings are often longer than the English-slot ones, for example in
                    ' key 6.
                    DirectCast(ctl, Ixleza.Controls.ILabel).Appearance.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacterWithLineLimit
                End If
                If TypeOf (ctl) Is Ixleza.Controls.IStandardButton Then
                    DirectCast(ctl, Ixleza.Controls.IStandardButton).Appearance.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacterWithLineLimit
                End If
                ' The Nothing check must come first: calling Contains on Nothing would throw,
                ' and through the Catch that would skip the rest of this control's handling.
                If Not ctl.Tag Is Nothing Then
                    ' Tag is typed Object, so Contains is bound at run time. For a String Tag this
                    ' is String.Contains: an ordinal, case-sensitive search anywhere in the text.
                    ' "<ls:5#>" therefore does not match, and the control keeps its text.
                    ' "x<LS:5#>" does match, but Replace leaves "x5", Val reads 0, and the control
                    ' shows the marker. A Tag of another type, such as an Integer, has no such
                    ' method; the late binder throws MissingMemberException, which the Catch below
                    ' handles.
                    If ctl.Tag.Contains("<LS:") Then
                        ' The whole Tag is passed and converted to String, and
                        ' LocalizedStringByKey strips the markers itself. Text is overwritten even
                        ' when the result is the "<nolabel:...>" marker, so a missing translation
                        ' replaces the design-time text on screen.
                        ctl.Text = LocalizedStringByKey(ctl.Tag)
                    End If
                End If
                ' The walk enters a control only when it has children and is not a UserControl.
                ' TypeOf ... Is also matches derived classes, so the inner controls of any
                ' UserControl subclass are left as they are by this walk. AndAlso ends the test
                ' early when the count is zero. The recursion sits inside the same Try as the Tag
                ' step, so an exception earlier in this control's handling also skips all of its
                ' children.
                If ctl.Controls.Count > 0 AndAlso Not TypeOf (ctl) Is UserControl Then
                    ' Each nested container adds one call, so the call depth equals how deeply the
                    ' form's containers are nested.
                    TranslateContainer(ctl)
                End If
                Catch ex As Exception
                    ' Trace.WriteLine sends the full exception text, stack trace included, to the
                    ' configured trace listeners. With only the default listener, it appears in an
                    ' attached debugger's output. The user sees nothing, and the method finishes
                    ' normally.
                    System.Diagnostics.Trace.WriteLine(ex.ToString())
                End Try
            Next
    End Sub

    ''' <summary>
    ''' Prelozi tlacitka a textove nazvy v toolbaru
    ''' </summary>
    Public Shared Sub TranslateContainer(ByVal toolbar As Ixleza.Controls.IToolbar)
        ' The toolbar overload does the same key replacement for every tool in an Infragistics
        ' toolbars manager, but it differs from the control walk in three ways. It has no Try, so
        ' the first exception ends the loop and reaches the caller, and later tools keep their
        ' captions. It sets no text trimming. It goes through the manager's Tools collection once,
        ' without recursion.
        Dim tool As Infragistics.Win.UltraWinToolbars.ToolBase
        ' CType needs the IToolbar instance to be an UltraToolbarsManager or convertible to one.
        ' Otherwise InvalidCastException is thrown before any caption changes.
        For Each tool In CType(toolbar, Infragistics.Win.UltraWinToolbars.UltraToolbarsManager).Tools
            ' SharedProps.Tag is Object. The Nothing test has to come first, as in the control
            ' walk, because calling Contains on Nothing would throw and, with no Try here, end the
            ' whole loop.
            If Not tool.SharedProps.Tag Is Nothing Then
                ' This is late-bound like the control version: a String Tag gets an ordinal,
                ' case-sensitive match anywhere in its text, and a Tag of another type throws and
                ' stops the walk.
                If tool.SharedProps.Tag.Contains("<LS:") Then
                    ' Setting Caption on SharedProps, not on a single tool instance, gives every
                    ' instance of that tool the new caption in one assignment, on whichever
                    ' toolbars and menus it appears. A key with no text for the active language
                    ' gets the "<nolabel:...>" marker here too.
                    tool.SharedProps.Caption = LocalizedStringByKey(tool.SharedProps.Tag)
                End If
            End If
        Next

    End Sub
End Class
