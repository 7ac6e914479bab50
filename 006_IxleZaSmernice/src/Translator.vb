' Localizes WinForms controls and Infragistics toolbar tools. Each one whose Tag holds a key such
' as "<LS:12#>" gets that key resolved to the text for the active language. LocalizedStringByKey
' turns the key into a number, LocalizedString adds indirection and a fallback marker, and
' LocalizedString2 holds the per-language table. The two TranslateContainer overloads walk a
' control tree or a toolbar's tools and write the resolved text into Text or Caption.
Imports System.Windows.Forms

Public Class Translator


#Region "Translator"
    ' (string) IDString : Returns String of given #ID
    Public Shared ReadOnly Property LocalizedStringByKey(ByVal IDString As String) As String
        Get
            ' Strips the "<LS:" prefix and "#>" suffix, then Val reads the leading digits. For
            ' example, "<LS:12#>" becomes "12" and then 12. Text with no leading digits gives 0,
            ' which hits Case Else and ends up as the nolabel marker.
            Dim IdNumber As Integer = (Val(Replace(Replace(IDString, "<LS:", ""), "#>", "")))
            ' IIf evaluates both branches, so LocalizedString runs twice here. An empty or
            ' whitespace-only result becomes "<nolabel:n>", where n is the active language index.
            Return IIf(Trim(LocalizedString(IdNumber) & "").Length() > 0, LocalizedString(IdNumber), "<nolabel:" & Ixleza.Controls.TSaver.ActiveLanguage.ToString & ">")

        End Get
    End Property
    ''' <summary>
    ''' Looks up an entry by number. An entry containing "&lt;L&gt;!" is treated as a further key
    ''' and resolved again through LocalizedStringByKey rather than being returned as text.
    ''' </summary>
    Public Shared ReadOnly Property LocalizedString(ByVal IDString As Integer) As String
        Get
            If InStr(LocalizedString2(IDString), "<L>!") > 0 Then
                Return LocalizedStringByKey(LocalizedString2(IDString))
            Else
                ' Blank entries, such as every slot past index 1 in the table, are replaced with
                ' "<nolabel:n>" so a missing translation is visible instead of empty.
                Return IIf(Trim(LocalizedString2(IDString) & "").Length() > 0, LocalizedString2(IDString), "<nolabel:" & Ixleza.Controls.TSaver.ActiveLanguage.ToString & ">")
            End If
        End Get
    End Property
    ''' <summary>
    ''' Raw table lookup. Each case builds an eight-slot array indexed by TSaver.ActiveLanguage, so
    ''' that value must be 0 to 7 or the indexing throws. Unknown numbers return an empty string.
    ''' </summary>
    Public Shared ReadOnly Property LocalizedString2(ByVal IDString As Integer) As String
        Get
            ' Slot 0 and slot 1 are filled for every entry, and slots 2 to 7 are empty strings. A
            ' new language means filling one column across all cases.
            Select Case IDString
                Case 1 : Return New String() {"Upravit směrnici", "Zmiana procedury", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 2 : Return New String() {"Název :", "Nazwa:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 3 : Return New String() {"Vytvořeno :", "Utworzono:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 4 : Return New String() {"Změněno :", "Zmieniono:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 5 : Return New String() {"Složka :", "Folder:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 6 : Return New String() {"Směrnice pro všechny uživatele a zaměstnance", "Procedura dla wszystkich użytkowników i pracowników", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 7 : Return New String() {"Směrnice pro vybrané osoby", "Procedura dla wybranych osób", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 8 : Return New String() {"Rozeslat informaci o vytvoření nebo změně směrnice komunikátorem", "Rozeslij informację o utworzeniu lub zmianie procedury poprzez komunikator", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 9 : Return New String() {"Uložit", "Zapisz", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 10 : Return New String() {"Zavřít", "Zamknij", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 11 : Return New String() {"Směrnice", "Procedura", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 12 : Return New String() {"Směrnice : ", "procedura:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 13 : Return New String() {"Vytvořeno :", "Utworzono:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 14 : Return New String() {"Změněno :", "Zmieniono:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 15 : Return New String() {"Podepsat", "Podpisz", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 16 : Return New String() {"Nová složka", "Nowy folder", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 17 : Return New String() {"Odstranit", "Usuń", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 18 : Return New String() {"Přejmenovat", "Zmień nazwę", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 19 : Return New String() {"Aktualizovat", "Aktualizuj", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 20 : Return New String() {"Nová směrnice", "Nowa procedura", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 21 : Return New String() {"Upravit směrnici", "Zmień procedurę", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 22 : Return New String() {"Upravit obsah směrnice", "Zmień zawartość procedury", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 23 : Return New String() {"Export", "Eksportuj", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 24 : Return New String() {"Aktualizovat", "Aktualizuj", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 25 : Return New String() {"Podepsat směrnici", "Podpisz procedurę", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 26 : Return New String() {"Byla přidána nová směrnice : ", "Dodano nową procedurę:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 27 : Return New String() {"Byla změněna směrnice : ", "Zmieniono procedurę:", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 28 : Return New String() {"Není vybrána žádná směrnice.", "Nie wybrano żadnej procedury", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 29 : Return New String() {"Přečtení této směrnice jste podepsal(a) : ", "Czytając procedurę podpisałeś(aś):", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                Case 30 : Return New String() {"Ukládání směrnice", "Zapisanie procedury", "", "", "", "", "", ""}(Ixleza.Controls.TSaver.ActiveLanguage)
                ' Returning empty rather than throwing lets the callers above turn an unknown ID
                ' into the nolabel marker.
                Case Else : Return String.Empty
            End Select
        End Get
    End Property
#End Region


    ' Translate language
    Public Shared Sub TranslateContainer(ByVal container As Control)

        ' Any exception, including a non-string Tag failing the late-bound Contains, ends the walk
        ' silently. Controls not yet visited then keep their old text.
        Try
            For Each ctrl As Control In container.Controls
                If Not ctrl.Tag Is Nothing Then
                    ' Only tags containing "<LS:" are treated as keys. Other Tag values are left
                    ' alone, so the Tag can still carry unrelated data.
                    If ctrl.Tag.Contains("<LS:") Then ctrl.Text = LocalizedStringByKey(ctrl.Tag)
                End If

                ' Recursion goes into plain containers such as panels and group boxes but not into
                ' a UserControl's children. The UserControl's own Text is still translated on the
                ' line above.
                If ctrl.Controls.Count > 0 AndAlso (Not TypeOf (ctrl) Is System.Windows.Forms.UserControl) Then
                    TranslateContainer(ctrl)
                End If
            Next ctrl
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Toolbar counterpart. It sets each tool's shared Caption from its shared Tag the same way,
    ''' with no recursion and no exception handling.
    ''' </summary>
    Public Shared Sub TranslateContainer(ByVal toolbar As Ixleza.Controls.IToolbar)
        For Each t As Infragistics.Win.UltraWinToolbars.ToolBase In toolbar.Tools
            If Not CType(t, Infragistics.Win.UltraWinToolbars.ToolBase).SharedProps.Tag Is Nothing Then
                ' SharedProps are shared by every instance of a tool, so one caption change shows
                ' everywhere that tool appears.
                If CType(t, Infragistics.Win.UltraWinToolbars.ToolBase).SharedProps.Tag.Contains("<LS:") Then
                    CType(t, Infragistics.Win.UltraWinToolbars.ToolBase).SharedProps.Caption = LocalizedStringByKey(CType(t, Infragistics.Win.UltraWinToolbars.ToolBase).SharedProps.Tag)
                End If
            End If
        Next t
    End Sub
End Class
