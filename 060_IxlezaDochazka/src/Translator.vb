' Maps numeric text IDs to interface strings for the active language and writes them into Windows
' Forms controls and Infragistics toolbar tools. A control or tool opts in by carrying a key such
' as "<LS:14#>" in its Tag. TranslateContainer reads that Tag, LocalizedStringByKey turns it into
' the number 14, and LocalizedString asks LocalizedString2 for the text, substituting a
' "<nolabel:...>" marker when the text is empty. Every lookup reads TSaver.ActiveLanguage at call
' time, so it must be set before translating. Because the Tag is left unchanged, calling
' TranslateContainer again after a language change rewrites the same texts.
Imports Ixleza.Controls

''' <summary>
''' Holds only Shared members and no state of its own. Every result depends only on the ID passed in
''' and the current value of TSaver.ActiveLanguage.
''' </summary>
Public Class Translator
       ' preklad pomoci parametru string
       Public Shared ReadOnly Property LocalizedStringByKey(IDString As String) As String
           Get
               'Label je tam na mista kde je predany string primo v XML souboru
               'Pokud nektery jazyk nema preklad, tak se vrati string <nolabel:jazyk>
               Dim intdecoded As Integer = Val(Replace(Replace(IDString, "<LS:", ""), "#>", ""))

               ' The key is decoded by deleting every "<LS:" and "#>" and passing the rest to Val,
               ' which reads leading digits and stops at the first other character. So "<LS:14#>"
               ' becomes 14, while a key with no leading number becomes 0, which no Case matches.
               ' Val returns a Double that is converted to Integer on assignment. LocalizedString
               ' already replaces an empty result with the "<nolabel:...>" marker, so this
               ' property gets either real text or that marker, never an empty string.
               Return IIf(Trim(LocalizedString(intdecoded) & "").Length > 0, LocalizedString(intdecoded), "<nolabel:" & TSaver.ActiveLanguage.ToString & ">")

           End Get
       End Property
       ' preklad pomoci ID 
       Public Shared ReadOnly Property LocalizedString(IDString As Integer) As String
           Get
               ' Text that is Nothing, empty or only whitespace counts as missing (the & "" turns
               ' Nothing into ""). In that case the result is "<nolabel:" plus the text form of
               ' TSaver.ActiveLanguage plus ">", so a gap in the tables shows on screen instead of
               ' blanking the control. IIf is an ordinary function, so the test and both branches
               ' are evaluated on every call: LocalizedString2 runs twice, and the marker is built
               ' even when a translation exists.
               Return IIf(Trim(LocalizedString2(IDString) & "").Length > 0, LocalizedString2(IDString), "<nolabel:" & TSaver.ActiveLanguage.ToString & ">")
           End Get
       End Property
       ''' <summary>
       ''' Each ID owns an eight-slot array indexed by TSaver.ActiveLanguage. Slot 0 holds Czech
       ''' text, slot 1 Polish text and the other six are empty, so any other language falls through
       ''' to the marker in LocalizedString. The index must stay within 0 to 7, otherwise the array
       ''' access throws IndexOutOfRangeException to the caller. The array is built anew on every
       ''' call.
       ''' </summary>
       Public Shared ReadOnly Property LocalizedString2(IDString As Integer) As String
           Get
               'Label je tam na mista kde je predany string primo v XML souboru
               'Pokud nektery jazyk nema preklad, tak se vrati string ""
               Select Case IDString
                   ' Example: with ActiveLanguage 0, ID 1 returns value1(0), the Czech form title,
                   ' and with ActiveLanguage 1 it returns the Polish one. Supporting index 8 or
                   ' higher would mean lengthening every array in this Select, since a shorter
                   ' array throws for that index.
                   Case 1 : Dim value1 = {"Docházka - Editace", "Obecność - edytor", "", "", "", "", "", ""} : Return (value1(TSaver.ActiveLanguage))
                   Case 2 : Dim value2 = {"Uživatel", "Użytkownik", "", "", "", "", "", ""} : Return (value2(TSaver.ActiveLanguage))
                   Case 3 : Dim value3 = {"Uživatel :", "Użytkownik:", "", "", "", "", "", ""} : Return (value3(TSaver.ActiveLanguage))
                   Case 4 : Dim value4 = {"Středisko :", "Lokalizacja", "", "", "", "", "", ""} : Return (value4(TSaver.ActiveLanguage))
                   Case 5 : Dim value5 = {"Prac. směna :", "Zmiana:", "", "", "", "", "", ""} : Return (value5(TSaver.ActiveLanguage))
                   Case 6 : Dim value6 = {"Začátek akce ", "Początek obecności", "", "", "", "", "", ""} : Return (value6(TSaver.ActiveLanguage))
                   Case 7 : Dim value7 = {"Akce : ", "Obecność:", "", "", "", "", "", ""} : Return (value7(TSaver.ActiveLanguage))
                   Case 8 : Dim value8 = {"Datum :", "Data:", "", "", "", "", "", ""} : Return (value8(TSaver.ActiveLanguage))
                   Case 9 : Dim value9 = {"Čas : ", "Czas:", "", "", "", "", "", ""} : Return (value9(TSaver.ActiveLanguage))
                   Case 10 : Dim value10 = {"Konec akce :", "Koniec obecności:", "", "", "", "", "", ""} : Return (value10(TSaver.ActiveLanguage))
                   Case 11 : Dim value11 = {"Akce : ", "Obecność:", "", "", "", "", "", ""} : Return (value11(TSaver.ActiveLanguage))
                   Case 12 : Dim value12 = {"Datum :", "Data:", "", "", "", "", "", ""} : Return (value12(TSaver.ActiveLanguage))
                   Case 13 : Dim value13 = {"Čas :", "Czas", "", "", "", "", "", ""} : Return (value13(TSaver.ActiveLanguage))
                   Case 14 : Dim value14 = {"Uložit", "Zapisz", "", "", "", "", "", ""} : Return (value14(TSaver.ActiveLanguage))
                   Case 15 : Dim value15 = {"Storno", "Anuluj", "", "", "", "", "", ""} : Return (value15(TSaver.ActiveLanguage))
                   Case 16 : Dim value16 = {"Docházka - Přehled", "Obecność - podgląd", "", "", "", "", "", ""} : Return (value16(TSaver.ActiveLanguage))
                   ' The same wording repeats under several IDs, for example 23, 25, 33 and 35.
                   ' Each ID is looked up on its own, so editing one row changes only the places
                   ' whose Tag carries that number.
                   Case 17 : Dim value17 = {"Přehled dle zaměstnance", "Podgląd wg. pracowników", "", "", "", "", "", ""} : Return (value17(TSaver.ActiveLanguage))
                   Case 18 : Dim value18 = {"Zaměstnanci", "Pracownicy", "", "", "", "", "", ""} : Return (value18(TSaver.ActiveLanguage))
                   Case 19 : Dim value19 = {"Zobrazit archivované zaměstnance", "Wyświetl zapisanych pracowników", "", "", "", "", "", ""} : Return (value19(TSaver.ActiveLanguage))
                   Case 20 : Dim value20 = {"Přehled detaily", "Podgład szczegółów", "", "", "", "", "", ""} : Return (value20(TSaver.ActiveLanguage))
                   Case 21 : Dim value21 = {"Docházka - Hromadný přehled", "Obecność - podgląd zbiorczy", "", "", "", "", "", ""} : Return (value21(TSaver.ActiveLanguage))
                   Case 22 : Dim value22 = {"Přehled", "Podgląd", "", "", "", "", "", ""} : Return (value22(TSaver.ActiveLanguage))
                   Case 23 : Dim value23 = {"Datum", "Data", "", "", "", "", "", ""} : Return (value23(TSaver.ActiveLanguage))
                   Case 24 : Dim value24 = {"Prac. směna", "Zmiana", "", "", "", "", "", ""} : Return (value24(TSaver.ActiveLanguage))
                   Case 25 : Dim value25 = {"Datum", "Data", "", "", "", "", "", ""} : Return (value25(TSaver.ActiveLanguage))
                   Case 26 : Dim value26 = {"následné akce", "następnej obecności", "", "", "", "", "", ""} : Return (value26(TSaver.ActiveLanguage))
                   Case 27 : Dim value27 = {"Čas", "Czas", "", "", "", "", "", ""} : Return (value27(TSaver.ActiveLanguage))
                   Case 28 : Dim value28 = {"Ćas", "Czas", "", "", "", "", "", ""} : Return (value28(TSaver.ActiveLanguage))
                   Case 29 : Dim value29 = {"následné akce", "następnej obecności", "", "", "", "", "", ""} : Return (value29(TSaver.ActiveLanguage))
                   Case 30 : Dim value30 = {"Akce", "Obecność", "", "", "", "", "", ""} : Return (value30(TSaver.ActiveLanguage))
                   Case 31 : Dim value31 = {"Následná akce", "Następna obecność", "", "", "", "", "", ""} : Return (value31(TSaver.ActiveLanguage))
                   Case 32 : Dim value32 = {"Čas akce", "Czas obecności", "", "", "", "", "", ""} : Return (value32(TSaver.ActiveLanguage))
                   Case 33 : Dim value33 = {"Datum", "Data", "", "", "", "", "", ""} : Return (value33(TSaver.ActiveLanguage))
                   Case 34 : Dim value34 = {"Prac. směna", "Zmiana", "", "", "", "", "", ""} : Return (value34(TSaver.ActiveLanguage))
                   Case 35 : Dim value35 = {"Datum", "Data", "", "", "", "", "", ""} : Return (value35(TSaver.ActiveLanguage))
                   Case 36 : Dim value36 = {"následné akce", "następnej obecności", "", "", "", "", "", ""} : Return (value36(TSaver.ActiveLanguage))
                   Case 37 : Dim value37 = {"Čas", "Czas", "", "", "", "", "", ""} : Return (value37(TSaver.ActiveLanguage))
                   Case 38 : Dim value38 = {"Ćas", "Czas", "", "", "", "", "", ""} : Return (value38(TSaver.ActiveLanguage))
                   Case 39 : Dim value39 = {"ukončení", "zakończenia", "", "", "", "", "", ""} : Return (value39(TSaver.ActiveLanguage))
                   Case 40 : Dim value40 = {"Akce", "Obecność", "", "", "", "", "", ""} : Return (value40(TSaver.ActiveLanguage))
                   Case 41 : Dim value41 = {"Následná akce", "Następna obecność", "", "", "", "", "", ""} : Return (value41(TSaver.ActiveLanguage))
                   Case 42 : Dim value42 = {"Čas akce", "Czas obecności", "", "", "", "", "", ""} : Return (value42(TSaver.ActiveLanguage))
                   Case 43 : Dim value43 = {"Funkce", "Funkcja", "", "", "", "", "", ""} : Return (value43(TSaver.ActiveLanguage))
                   Case 44 : Dim value44 = {"Jméno uživatele", "Nazwa użytkownika", "", "", "", "", "", ""} : Return (value44(TSaver.ActiveLanguage))
                   Case 45 : Dim value45 = {"Pracovní výkaz", "Ewidencja czasu pracy", "", "", "", "", "", ""} : Return (value45(TSaver.ActiveLanguage))
                   Case 46 : Dim value46 = {"Rok :", "Rok:", "", "", "", "", "", ""} : Return (value46(TSaver.ActiveLanguage))
                   Case 47 : Dim value47 = {"Měsíc :", "Miesiąc:", "", "", "", "", "", ""} : Return (value47(TSaver.ActiveLanguage))
                   Case 48 : Dim value48 = {"Docházka", "Obecność", "", "", "", "", "", ""} : Return (value48(TSaver.ActiveLanguage))
                   Case 49 : Dim value49 = {"Tento modul slouží k nastavení nebo korekci docházky zaměstnance za vybraný měsíc.", "Ten moduł umożliwia korektę obecności pracownika za wybrany miesiąc", "", "", "", "", "", ""} : Return (value49(TSaver.ActiveLanguage))
                   Case 50 : Dim value50 = {"frmPlanDochazky", "frmPlanObecności", "", "", "", "", "", ""} : Return (value50(TSaver.ActiveLanguage))
                   Case 51 : Dim value51 = {"Rok :", "Rok:", "", "", "", "", "", ""} : Return (value51(TSaver.ActiveLanguage))
                   Case 52 : Dim value52 = {"Měsíc :", "Miesiąc:", "", "", "", "", "", ""} : Return (value52(TSaver.ActiveLanguage))
                   Case 53 : Dim value53 = {"Středisko", "Lokalizacja", "", "", "", "", "", ""} : Return (value53(TSaver.ActiveLanguage))
                   Case 54 : Dim value54 = {"Uložit nastavení", "Zapisz ustawienia", "", "", "", "", "", ""} : Return (value54(TSaver.ActiveLanguage))
                   Case 55 : Dim value55 = {"Plánování směn", "Planowanie zmian", "", "", "", "", "", ""} : Return (value55(TSaver.ActiveLanguage))
                   Case 56 : Dim value56 = {"Tento modul slouží k plánování směn na vybraný měsíc.", "Ten moduł umożliwia planowanie zmian za wybrany miesiąc", "", "", "", "", "", ""} : Return (value56(TSaver.ActiveLanguage))
                   Case 57 : Dim value57 = {"Nová", "Nowa", "", "", "", "", "", ""} : Return (value57(TSaver.ActiveLanguage))
                   Case 58 : Dim value58 = {"Editovat", "Edytuj", "", "", "", "", "", ""} : Return (value58(TSaver.ActiveLanguage))
                   Case 59 : Dim value59 = {"Aktualizovat", "Aktualizuj", "", "", "", "", "", ""} : Return (value59(TSaver.ActiveLanguage))
                   Case 60 : Dim value60 = {"Odstranit", "Usuń", "", "", "", "", "", ""} : Return (value60(TSaver.ActiveLanguage))
                   Case 61 : Dim value61 = {"Tisk", "Drukuj", "", "", "", "", "", ""} : Return (value61(TSaver.ActiveLanguage))
                   Case 62 : Dim value62 = {"Editovat", "Edytuj", "", "", "", "", "", ""} : Return (value62(TSaver.ActiveLanguage))
                   Case 63 : Dim value63 = {"Nová", "Nowa", "", "", "", "", "", ""} : Return (value63(TSaver.ActiveLanguage))
                   Case 64 : Dim value64 = {"Aktualizovat", "Aktualizuj", "", "", "", "", "", ""} : Return (value64(TSaver.ActiveLanguage))
                   Case 65 : Dim value65 = {"Odstranit", "Usuń", "", "", "", "", "", ""} : Return (value65(TSaver.ActiveLanguage))
                   Case 66 : Dim value66 = {"Tisk", "Drukuj", "", "", "", "", "", ""} : Return (value66(TSaver.ActiveLanguage))
                   Case 67 : Dim value67 = {"Tiskopis :", "Wydruk:", "", "", "", "", "", ""} : Return (value67(TSaver.ActiveLanguage))
                   Case 68 : Dim value68 = {"Tiskárna :", "Drukarka:", "", "", "", "", "", ""} : Return (value68(TSaver.ActiveLanguage))
                   Case 69 : Dim value69 = {"Nastavení", "Ustawienia", "", "", "", "", "", ""} : Return (value69(TSaver.ActiveLanguage))
                   Case 70 : Dim value70 = {"Kopie :", "Kopii:", "", "", "", "", "", ""} : Return (value70(TSaver.ActiveLanguage))
                   Case 71 : Dim value71 = {"Kvalita :", "Jakość:", "", "", "", "", "", ""} : Return (value71(TSaver.ActiveLanguage))
                   Case 72 : Dim value72 = {"Zdroj papíru :", "Źródło papieru:", "", "", "", "", "", ""} : Return (value72(TSaver.ActiveLanguage))
                   Case 73 : Dim value73 = {"Tisk", "Drukuj", "", "", "", "", "", ""} : Return (value73(TSaver.ActiveLanguage))
                   Case 74 : Dim value74 = {"Náhled", "Podgląd", "", "", "", "", "", ""} : Return (value74(TSaver.ActiveLanguage))
                   Case 75 : Dim value75 = {"Zavřít", "Zamknij", "", "", "", "", "", ""} : Return (value75(TSaver.ActiveLanguage))
                   Case 76 : Dim value76 = {"Nastavit směnu", "Ustaw zmianę", "", "", "", "", "", ""} : Return (value76(TSaver.ActiveLanguage))
                   Case 77 : Dim value77 = {"Selhalo načtení datumu a času ze serveru. ", "Nieprawidłowy odczyt daty i czasu z serwera", "", "", "", "", "", ""} : Return (value77(TSaver.ActiveLanguage))
                   Case 78 : Dim value78 = {"Neznámá část data. ", "Nieznana część daty", "", "", "", "", "", ""} : Return (value78(TSaver.ActiveLanguage))
                   Case 79 : Dim value79 = {"Selhalo načtení datumu a času ze serveru. ", "Nieprawidłowy odczyt daty i czasu z serwera", "", "", "", "", "", ""} : Return (value79(TSaver.ActiveLanguage))
                   ' IDs 80 to 100 have every slot empty, so they always come back from
                   ' LocalizedString as the "<nolabel:...>" marker until text is filled in.
                   Case 80 : Dim value80 = {"", "", "", "", "", "", "", ""} : Return (value80(TSaver.ActiveLanguage))
                   Case 81 : Dim value81 = {"", "", "", "", "", "", "", ""} : Return (value81(TSaver.ActiveLanguage))
                   Case 82 : Dim value82 = {"", "", "", "", "", "", "", ""} : Return (value82(TSaver.ActiveLanguage))
                   Case 83 : Dim value83 = {"", "", "", "", "", "", "", ""} : Return (value83(TSaver.ActiveLanguage))
                   Case 84 : Dim value84 = {"", "", "", "", "", "", "", ""} : Return (value84(TSaver.ActiveLanguage))
                   Case 85 : Dim value85 = {"", "", "", "", "", "", "", ""} : Return (value85(TSaver.ActiveLanguage))
                   Case 86 : Dim value86 = {"", "", "", "", "", "", "", ""} : Return (value86(TSaver.ActiveLanguage))
                   Case 87 : Dim value87 = {"", "", "", "", "", "", "", ""} : Return (value87(TSaver.ActiveLanguage))
                   Case 88 : Dim value88 = {"", "", "", "", "", "", "", ""} : Return (value88(TSaver.ActiveLanguage))
                   Case 89 : Dim value89 = {"", "", "", "", "", "", "", ""} : Return (value89(TSaver.ActiveLanguage))
                   Case 90 : Dim value90 = {"", "", "", "", "", "", "", ""} : Return (value90(TSaver.ActiveLanguage))
                   Case 91 : Dim value91 = {"", "", "", "", "", "", "", ""} : Return (value91(TSaver.ActiveLanguage))
                   Case 92 : Dim value92 = {"", "", "", "", "", "", "", ""} : Return (value92(TSaver.ActiveLanguage))
                   Case 93 : Dim value93 = {"", "", "", "", "", "", "", ""} : Return (value93(TSaver.ActiveLanguage))
                   Case 94 : Dim value94 = {"", "", "", "", "", "", "", ""} : Return (value94(TSaver.ActiveLanguage))
                   Case 95 : Dim value95 = {"", "", "", "", "", "", "", ""} : Return (value95(TSaver.ActiveLanguage))
                   Case 96 : Dim value96 = {"", "", "", "", "", "", "", ""} : Return (value96(TSaver.ActiveLanguage))
                   Case 97 : Dim value97 = {"", "", "", "", "", "", "", ""} : Return (value97(TSaver.ActiveLanguage))
                   Case 98 : Dim value98 = {"", "", "", "", "", "", "", ""} : Return (value98(TSaver.ActiveLanguage))
                   Case 99 : Dim value99 = {"", "", "", "", "", "", "", ""} : Return (value99(TSaver.ActiveLanguage))
                   Case 100 : Dim value100 = {"", "", "", "", "", "", "", ""} : Return (value100(TSaver.ActiveLanguage))
                   ' Catches 0 (what Val yields for a malformed key), negative numbers and
                   ' anything above 100. It returns an empty string, which LocalizedString turns
                   ' into the marker. This branch never indexes an array, so a bad ActiveLanguage
                   ' cannot throw here.
                   Case Else
                       Return ""
               End Select

           End Get
       End Property

       ''' <summary>
       ''' Walks a control tree depth first. For each control whose Tag is a String containing
       ''' "&lt;LS:", it replaces Text with the looked-up translation; controls without such a Tag
       ''' keep their designer text.
       ''' </summary>
       Public Shared Sub TranslateContainer(container As System.Windows.Forms.Control)
           'prelozi texty v kontejneru
           Try
               ' The whole loop sits in one Try with an empty Catch, so the first exception at
               ' this level silently ends the walk and later siblings stay untranslated. A nested
               ' call has its own Try, so a failure inside a child only stops that child's subtree
               ' and the parent loop carries on.
               For Each ctrl As Windows.Forms.Control In container.Controls
                   ' ILabel and IStandardButton get ellipsis trimming whether or not they carry a
                   ' key. A translation longer than the space allows is then shortened with an
                   ' ellipsis.
                   If TypeOf (ctrl) Is Ixleza.Controls.ILabel Then DirectCast(ctrl, Ixleza.Controls.ILabel).Appearance.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
                   If TypeOf (ctrl) Is Ixleza.Controls.IStandardButton Then DirectCast(ctrl, Ixleza.Controls.IStandardButton).Appearance.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
                   ' Tag is an Object here and Contains is resolved at run time. A Tag that is
                   ' not a String is skipped.
                   If TypeOf ctrl.Tag Is String Then If ctrl.Tag.Contains("<LS:") Then ctrl.Text = Translator.LocalizedStringByKey(ctrl.Tag)

                   ' Recurses into any child that has children of its own, except UserControl
                   ' instances. The UserControl's own Tag and Text are still handled on this
                   ' line's pass, but its inner controls are not visited, so they must be passed
                   ' to TranslateContainer directly if they carry keys.
                   If ctrl.Controls.Count > 0 AndAlso Not TypeOf (ctrl) Is UserControl Then TranslateContainer(ctrl)
               Next
           Catch
           End Try

       End Sub
       ''' <summary>
       ''' Toolbar counterpart of the control overload. The IToolbar is cast to
       ''' UltraToolbarsManager, so passing any other implementation throws InvalidCastException.
       ''' There is no Try here, so that error and any lookup error reach the caller.
       ''' </summary>
       Public Shared Sub TranslateContainer(toolbar As Ixleza.Controls.IToolbar)
           ' Each tool in the manager's Tools collection is visited in turn. Only the caption is
           ' changed, and tools whose Tag is Nothing keep the caption they already have.
           For Each tbt As Infragistics.Win.UltraWinToolbars.ToolBase In CType(toolbar, Infragistics.Win.UltraWinToolbars.UltraToolbarsManager).Tools
               ' Only Nothing is filtered out here, unlike the String check in the control
               ' overload, so Contains is late-bound on whatever object the Tag holds. Example: a
               ' Tag of "<LS:61#>" sets the caption to ID 61's text, "Tisk" when ActiveLanguage is
               ' 0.
               If tbt.SharedProps.Tag IsNot Nothing Then If tbt.SharedProps.Tag.Contains("<LS:") Then tbt.SharedProps.Caption = Translator.LocalizedStringByKey(tbt.SharedProps.Tag)
           Next
       End Sub

   End Class
