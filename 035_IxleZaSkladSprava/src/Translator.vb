' Resolves numeric label keys into display text for the active language and applies that text to
' Windows Forms controls and toolbar tools. A tag of the form "<LS:n#>" is parsed into an integer
' and looked up in a per-key table whose entries are indexed by TSaver.ActiveLanguage. An empty
' result is replaced by a "<nolabel:language>" placeholder. TranslateContainer walks a control
' tree, or the tools of a toolbar manager, and writes the looked-up text into Text or Caption
' wherever the Tag carries such a key. TSaver.ActiveLanguage is the only shared state, and it
' should be set before translating, because the text is copied once at call time and is not
' updated afterwards.
Imports Ixleza.Controls

Public Class Translator
    ''' <summary>
    ''' Parses the key by deleting every "&lt;LS:" and "#&gt;" and letting Val read the leading
    ''' number. For example, "&lt;LS:12#&gt;" becomes "12" and so id 12, which gives "Sklad :" in
    ''' language 0. Text without a leading number gives 0, which has no entry, so the result is the
    ''' placeholder. Val returns a Double that is converted to Integer on assignment, so
    ''' "&lt;LS:3.6#&gt;" rounds to 4.
    ''' </summary>
    Public Shared ReadOnly Property LocalizedStringByKey(ByVal IDString As String) As String
        Get
            Dim id As Integer = Val(Replace(Replace(IDString, "<LS:", ""), "#>", ""))
            ' IIf evaluates both branches, so LocalizedString is called twice per key.
            ' LocalizedString already supplies the placeholder, so its result is what comes back
            ' here.
            Return IIf(Trim(LocalizedString(id) & "").Length > 0, LocalizedString(id), "<nolabel:" & TSaver.ActiveLanguage.ToString & ">")

        End Get
    End Property
    ''' <summary>
    ''' Wraps the raw table so callers never get an empty string. Trim(x &amp; "") also treats
    ''' Nothing as empty. A whitespace-only or missing entry turns into "&lt;nolabel:" plus the
    ''' language number, e.g. "&lt;nolabel:3&gt;" for every key while language 3 is active, as only
    ''' slots 0 and 1 are filled.
    ''' </summary>
    Public Shared ReadOnly Property LocalizedString(ByVal IDString As Integer) As String
        Get
            Return IIf(Trim(LocalizedString2(IDString) & "").Length > 0, LocalizedString2(IDString), "<nolabel:" & TSaver.ActiveLanguage.ToString & ">")
        End Get
    End Property
    ''' <summary>
    ''' Raw table. Each key builds an eight-slot array on every call (slot 0 Czech, slot 1 Polish,
    ''' slots 2 to 7 empty) and returns the slot at TSaver.ActiveLanguage. A language outside 0 to 7
    ''' throws IndexOutOfRangeException for any listed key, while unlisted keys reach Case Else
    ''' without indexing. Keys stay distinct even where the text repeats (2 and 7, or 5, 10 and 30),
    ''' so each screen element can be reworded on its own.
    ''' </summary>
    Public Shared ReadOnly Property LocalizedString2(ByVal IDString As Integer) As String
        Get
            'HLAVICKA
            Select Case IDString
                Case 1
                    Dim a() = {"Tisk pozičního čísla", "Drukowanie numeru adresowego", "", "", "", "", "", ""}
                    Return a(TSaver.ActiveLanguage)
                Case 2
                    Dim a() = {"Tiskopis :", "Wydruk:", "", "", "", "", "", ""}
                    Return a(TSaver.ActiveLanguage)
                Case 3
                    Dim a() = {"Tiskárna :", "Drukarka:", "", "", "", "", "", ""}
                    Return a(TSaver.ActiveLanguage)
                Case 4
                    Dim a() = {"Tisk", "Drukuj", "", "", "", "", "", ""}
                    Return a(TSaver.ActiveLanguage)
                Case 5
                    Dim a() = {"Zavřít", "Zamknij", "", "", "", "", "", ""}
                    Return a(TSaver.ActiveLanguage)
                Case 6
                    Dim a() = {"Vyberte tiskárnu pro tisk pozičního číslo", "Wybierz drukarkę do druku numeru adresowego", "", "", "", "", "", ""}
                    Return a(TSaver.ActiveLanguage)
                Case 7
                    Dim a() = {"Tiskopis :", "Wydruk:", "", "", "", "", "", ""}
                    Return a(TSaver.ActiveLanguage)
                Case 8
                    Dim a() = {"Tiskárna :", "Drukarka:", "", "", "", "", "", ""}
                    Return a(TSaver.ActiveLanguage)
                Case 9
                    Dim a() = {"OK", "Ok", "", "", "", "", "", ""}
                    Return a(TSaver.ActiveLanguage)
                Case 10
                    Dim a() = {"Zavřít", "Zamknij", "", "", "", "", "", ""}
                    Return a(TSaver.ActiveLanguage)
                Case 11
                    Dim a() = {"Umístění ve skladu", "Adres w magazynie", "", "", "", "", "", ""}
                    Return a(TSaver.ActiveLanguage)
                Case 12
                    Dim a() = {"Sklad :", "Magazyn:", "", "", "", "", "", ""}
                    Return a(TSaver.ActiveLanguage)
                Case 13
                    Dim a() = {"Velikost a typ pozice :", "Wielkość i typ pozycji:", "", "", "", "", "", ""}
                    Return a(TSaver.ActiveLanguage)
                Case 14
                    Dim a() = {"Podlaží :", "Piętro:", "", "", "", "", "", ""}
                    Return a(TSaver.ActiveLanguage)
                Case 15
                    Dim a() = {"Ulice :", "Ulica:", "", "", "", "", "", ""}
                    Return a(TSaver.ActiveLanguage)
                Case 16
                    Dim a() = {"Řada :", "Rząd:", "", "", "", "", "", ""}
                    Return a(TSaver.ActiveLanguage)
                Case 17
                    Dim a() = {"Regál :", "Regał:", "", "", "", "", "", ""}
                    Return a(TSaver.ActiveLanguage)
                Case 18
                    Dim a() = {"Police :", "Półka:", "", "", "", "", "", ""}
                    Return a(TSaver.ActiveLanguage)
                Case 19
                    Dim a() = {"Oddíl police :", "Część półki:", "", "", "", "", "", ""}
                    Return a(TSaver.ActiveLanguage)
                Case 20
                    Dim a() = {"Pořadí v oddílu police :", "Rząd w części półki:", "", "", "", "", "", ""}
                    Return a(TSaver.ActiveLanguage)
                Case 21
                    Dim a() = {"Umístění vytvořil :", "Adres utworzył:", "", "", "", "", "", ""}
                    Return a(TSaver.ActiveLanguage)
                Case 22
                    Dim a() = {"Umístění odstranil :", "Adres usunął:", "", "", "", "", "", ""}
                    Return a(TSaver.ActiveLanguage)
                Case 23
                    Dim a() = {"Datum :", "Data:", "", "", "", "", "", ""}
                    Return a(TSaver.ActiveLanguage)
                Case 24
                    Dim a() = {"Datum :", "Data:", "", "", "", "", "", ""}
                    Return a(TSaver.ActiveLanguage)
                Case 25
                    Dim a() = {"Tato pozice je již přiřazena ke skladové podkartě. Tuto pozici nelze editovat !!! Pro editaci odeberte toto umístění skladové podkartě.", "Ta pozycja jest już przydzielona do podkarty magazynowej. Tej pozycji nie można edytować!!! Aby edytować usuń adres z tej podkarty.", "", "", "", "", "", ""}
                    Return a(TSaver.ActiveLanguage)
                    'HLAVICKA
                Case 26
                    Dim a() = {"Tisk", "Drukuj", "", "", "", "", "", ""}
                    Return a(TSaver.ActiveLanguage)
                Case 27
                    Dim a() = {"Uložit", "Zapisz", "", "", "", "", "", ""}
                    Return a(TSaver.ActiveLanguage)
                Case 28
                    Dim a() = {"Uložit & nové", "Zapisz & nowe", "", "", "", "", "", ""}
                    Return a(TSaver.ActiveLanguage)
                Case 29
                    Dim a() = {"Uložit & kopie", "Zapisz & kopia", "", "", "", "", "", ""}
                    Return a(TSaver.ActiveLanguage)
                Case 30
                    Dim a() = {"Zavřít", "Zamknij", "", "", "", "", "", ""}
                    Return a(TSaver.ActiveLanguage)
                    'OKNO 
                Case 31
                    Dim a() = {"frmSpravceUmisteni", "frmadministratoradresów", "", "", "", "", "", ""}
                    Return a(TSaver.ActiveLanguage)
                Case 32
                    Dim a() = {"Správce umístění ve skladu", "Administrator adresów w magazynie", "", "", "", "", "", ""}
                    Return a(TSaver.ActiveLanguage)
                Case 33
                    Dim a() = {"Zde lze vytvářet nová nebo odstraňovat neplatná umístění ve skladu.", "Tutaj można utworzyć nowy lub usunąć nieaktualny adres w magazynie", "", "", "", "", "", ""}
                    Return a(TSaver.ActiveLanguage)
                Case 34
                    Dim a() = {"Přidat", "Dodaj", "", "", "", "", "", ""}
                    Return a(TSaver.ActiveLanguage)
                Case 35
                    Dim a() = {"Upravit", "Zmień", "", "", "", "", "", ""}
                    Return a(TSaver.ActiveLanguage)
                Case 36
                    Dim a() = {"Odstranit", "Usuń", "", "", "", "", "", ""}
                    Return a(TSaver.ActiveLanguage)
                Case 37
                    Dim a() = {"Aktualizovat", "Aktualizuj", "", "", "", "", "", ""}
                    Return a(TSaver.ActiveLanguage)
                Case 38
                    Dim a() = {"Export", "Eksportuj", "", "", "", "", "", ""}
                    Return a(TSaver.ActiveLanguage)
                    'OKNO Tisk Vybirka 
                Case 39
                    Dim a() = {"Hromadný tisk pozičních čísel", "Zbiorczy wydruk numerów adresowych", "", "", "", "", "", ""}
                    Return a(TSaver.ActiveLanguage)
                    'GRID
                Case 40
                    Dim a() = {"Umístění", "Adres", "", "", "", "", "", ""}
                    Return a(TSaver.ActiveLanguage)
                Case 41
                    Dim a() = {"Sklad", "Magazyn", "", "", "", "", "", ""}
                    Return a(TSaver.ActiveLanguage)
                Case 42
                    Dim a() = {"Patro", "Pietro", "", "", "", "", "", ""}
                    Return a(TSaver.ActiveLanguage)
                Case 43
                    Dim a() = {"Ulice", "Ulica", "", "", "", "", "", ""}
                    Return a(TSaver.ActiveLanguage)
                Case 44
                    Dim a() = {"Řada", "Rząd", "", "", "", "", "", ""}
                    Return a(TSaver.ActiveLanguage)
                Case 45
                    Dim a() = {"Regál", "Regał", "", "", "", "", "", ""}
                    Return a(TSaver.ActiveLanguage)
                Case 46
                    Dim a() = {"Police", "Półka", "", "", "", "", "", ""}
                    Return a(TSaver.ActiveLanguage)
                Case 47
                    Dim a() = {"Oddíl police", "Część półki", "", "", "", "", "", ""}
                    Return a(TSaver.ActiveLanguage)
                Case 48
                    Dim a() = {"Pořadí v oddílu police", "Rząd w części półki", "", "", "", "", "", ""}
                    Return a(TSaver.ActiveLanguage)
                ' Key 0, negative keys and keys above 48 land here, and the empty string makes
                ' LocalizedString substitute its placeholder.
                Case Else
                    Return ""
            End Select
        End Get
    End Property
    ''' <summary>
    ''' Walks the children of the container depth first. Labels and standard buttons get
    ''' word-boundary ellipsis trimming, any child whose String Tag contains "&lt;LS:" gets its Text
    ''' replaced, and children with their own children are visited recursively. Only Text changes
    ''' while the Tag stays, so calling this again after a language change retranslates the same
    ''' controls.
    ''' </summary>
    Public Shared Sub TranslateContainer(container As Windows.Forms.Control)
        ' The empty Catch swallows any exception, which ends the walk at that control. Later
        ' siblings and their subtrees keep their existing text, and the caller is not told.
        Try
            Dim k As Windows.Forms.Control
            For Each k In container.Controls
                ' Trimming is applied whether or not the Tag holds a key, so untagged labels and
                ' buttons are affected too.
                If TypeOf k Is Ixleza.Controls.ILabel Then
                    CType(k, Ixleza.Controls.ILabel).Appearance.TextTrimming = Infragistics.Win.TextTrimming.EllipsisWord
                End If
                If TypeOf k Is Ixleza.Controls.IStandardButton Then
                    CType(k, Ixleza.Controls.IStandardButton).Appearance.TextTrimming = Infragistics.Win.TextTrimming.EllipsisWord
                End If
                If TypeOf k.Tag Is String Then
                    ' Tag is read late bound as a string. A Tag of another type is skipped.
                    If k.Tag.Contains("<LS:") Then
                        ' The whole Tag is passed, so any text around the "<LS:n#>" marker takes
                        ' part in the Val parse described on LocalizedStringByKey.
                        k.Text = LocalizedStringByKey(k.Tag)

                    End If
                End If
                If k.Controls.Count > 0 Then
                    ' A UserControl is not entered, so its inner controls are translated only when
                    ' this method is called with the UserControl itself as the container.
                    If TypeOf k IsNot System.Windows.Forms.UserControl Then
                        TranslateContainer(k)
                    End If

                End If
            Next
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Applies the same tag rule to toolbar tools. The toolbar must actually be an
    ''' UltraToolbarsManager, otherwise the cast throws. There is no Try here, so that exception and
    ''' any other reach the caller.
    ''' </summary>
    Public Shared Sub TranslateContainer(toolbar As Ixleza.Controls.IToolbar)
        Dim t As Infragistics.Win.UltraWinToolbars.ToolBase
        For Each t In CType(toolbar, Infragistics.Win.UltraWinToolbars.UltraToolbarsManager).Tools
            ' Only a Nothing Tag is skipped; any other Tag object reaches the late-bound Contains
            ' call.
            If t.SharedProps.Tag IsNot Nothing Then
                If t.SharedProps.Tag.Contains("<LS:") Then
                    ' Caption is written on SharedProps, so every instance of a tool that shares
                    ' those properties shows the new text.
                    CType(t, Infragistics.Win.UltraWinToolbars.ToolBase).SharedProps.Caption = LocalizedStringByKey(t.SharedProps.Tag)
                End If
            End If
        Next

    End Sub
End Class
