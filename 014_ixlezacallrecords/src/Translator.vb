' Supplies localized UI text from numeric keys and applies it to forms and toolbars. Controls and
' tools carry a key such as "<LS:12#>" in their Tag, TranslateContainer reads that tag,
' LocalizedStringByKey parses the number, and LocalizedString2 picks the text for ActiveLanguage.
' Blank entries fall back to a "<nolabel:…>" marker instead of empty text.
Imports Ixleza.Controls
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinToolbars
Public Class Translator

    Public Shared ReadOnly Property LocalizedStringByKey(ByVal IDString As String) As String
        Get
            Dim IDStringNumber As Integer
            ' Strips the "<LS:" and "#>" markers and lets Val read the leading number, so
            ' "<LS:12#>" gives 12. A key with no leading digits gives 0, which no case matches.
            IDStringNumber = Val(Replace(Replace(IDString, "<LS:", ""), "#>", ""))
            ' IIf evaluates both branches, so the lookup runs twice whichever branch is returned.
            Return IIf(Trim(LocalizedString(IDStringNumber) & "").Length > 0, LocalizedString(IDStringNumber), "<nolabel:" & ActiveLanguage.ToString & ">")
        End Get
    End Property

    Public Shared ReadOnly Property LocalizedString(ByVal IDString As Integer) As String
        Get
            ' A blank text is swapped for the marker naming ActiveLanguage, so this property never
            ' returns an empty string.
            Return IIf(Trim(LocalizedString2(IDString) & "").Length > 0, LocalizedString2(IDString), "<nolabel:" & ActiveLanguage.ToString & ">")
        End Get
    End Property

    Public Shared ReadOnly Property LocalizedString2(ByVal IDString As Integer) As String
        Get
            ' Each key builds an eight-slot array indexed by ActiveLanguage. Slot 0 holds Czech
            ' and slot 1 Polish, and the empty remaining slots trigger the callers' fallback. An
            ' ActiveLanguage outside 0–7 throws IndexOutOfRangeException. Keys 20–28 repeat the
            ' texts of 11–19.
            Select Case IDString
                Case 1 : Dim LS() As String = {"Přehrávač záznamů", "Odtwarzacz nagrań", "", "", "", "", "", ""} : Return LS(ActiveLanguage)
                Case 2 : Dim LS() As String = {"Partner :", "Partner:", "", "", "", "", "", ""} : Return LS(ActiveLanguage)
                Case 3 : Dim LS() As String = {"Jméno souboru :", "Nazwa pliku:", "", "", "", "", "", ""} : Return LS(ActiveLanguage)
                Case 4 : Dim LS() As String = {"Délka souboru :", "Wielkość pliku:", "", "", "", "", "", ""} : Return LS(ActiveLanguage)
                Case 5 : Dim LS() As String = {"Poznámka :", "Uwaga:", "", "", "", "", "", ""} : Return LS(ActiveLanguage)
                Case 6 : Dim LS() As String = {"Přehrát", "Odtwórz", "", "", "", "", "", ""} : Return LS(ActiveLanguage)
                Case 7 : Dim LS() As String = {"Předchozí", "Poprzedni", "", "", "", "", "", ""} : Return LS(ActiveLanguage)
                Case 8 : Dim LS() As String = {"Další", "Następny", "", "", "", "", "", ""} : Return LS(ActiveLanguage)
                Case 9 : Dim LS() As String = {"Stop", "Stop", "", "", "", "", "", ""} : Return LS(ActiveLanguage)
                Case 10 : Dim LS() As String = {"Ukončit", "Zakończ", "", "", "", "", "", ""} : Return LS(ActiveLanguage)
                Case 11 : Dim LS() As String = {"Číslo", "Numer", "", "", "", "", "", ""} : Return LS(ActiveLanguage)
                Case 12 : Dim LS() As String = {"volaného", "wzywanego", "", "", "", "", "", ""} : Return LS(ActiveLanguage)
                Case 13 : Dim LS() As String = {"Číslo", "Numer", "", "", "", "", "", ""} : Return LS(ActiveLanguage)
                Case 14 : Dim LS() As String = {"volajícího", "dzwoniącego", "", "", "", "", "", ""} : Return LS(ActiveLanguage)
                Case 15 : Dim LS() As String = {"Název", "Nazwa", "", "", "", "", "", ""} : Return LS(ActiveLanguage)
                Case 16 : Dim LS() As String = {"souboru", "pliku", "", "", "", "", "", ""} : Return LS(ActiveLanguage)
                Case 17 : Dim LS() As String = {"Partner", "Partner", "", "", "", "", "", ""} : Return LS(ActiveLanguage)
                Case 18 : Dim LS() As String = {"Datum", "Data", "", "", "", "", "", ""} : Return LS(ActiveLanguage)
                Case 19 : Dim LS() As String = {"Směr hovoru", "Kierunek rozmowy", "", "", "", "", "", ""} : Return LS(ActiveLanguage)
                Case 20 : Dim LS() As String = {"Číslo", "Numer", "", "", "", "", "", ""} : Return LS(ActiveLanguage)
                Case 21 : Dim LS() As String = {"volaného", "wzywanego", "", "", "", "", "", ""} : Return LS(ActiveLanguage)
                Case 22 : Dim LS() As String = {"Číslo", "Numer", "", "", "", "", "", ""} : Return LS(ActiveLanguage)
                Case 23 : Dim LS() As String = {"volajícího", "dzwoniącego", "", "", "", "", "", ""} : Return LS(ActiveLanguage)
                Case 24 : Dim LS() As String = {"Název", "Nazwa", "", "", "", "", "", ""} : Return LS(ActiveLanguage)
                Case 25 : Dim LS() As String = {"souboru", "pliku", "", "", "", "", "", ""} : Return LS(ActiveLanguage)
                Case 26 : Dim LS() As String = {"Partner", "Partner", "", "", "", "", "", ""} : Return LS(ActiveLanguage)
                Case 27 : Dim LS() As String = {"Datum", "Data", "", "", "", "", "", ""} : Return LS(ActiveLanguage)
                Case 28 : Dim LS() As String = {"Směr hovoru", "Kierunek rozmowy", "", "", "", "", "", ""} : Return LS(ActiveLanguage)
                Case 29 : Dim LS() As String = {"Záznamy telefonních hovorů", "Nagrania rozmów telefonicznych", "", "", "", "", "", ""} : Return LS(ActiveLanguage)
                Case 30 : Dim LS() As String = {"Přehrát", "Odtwórz", "", "", "", "", "", ""} : Return LS(ActiveLanguage)
                Case 31 : Dim LS() As String = {"Aktualizovat", "Aktualizuj", "", "", "", "", "", ""} : Return LS(ActiveLanguage)
            End Select
            ' Unknown keys, including the 0 from an unparsable tag, end here with an empty string.
            Return ""
        End Get
    End Property

    ''' <summary>
    ''' Recursively relabels nested controls whose Tag holds an "&lt;LS:" key. The empty Catch
    ''' swallows any error. That stops the loop over the current container's remaining children, but
    ''' the parent's loop continues because each recursive call has its own Try.
    ''' </summary>
    Public Shared Sub TranslateContainer(ByVal container As Control)
        Dim cntrl As Control
        Try
            For Each cntrl In container.Controls
                If TypeOf cntrl Is ILabel Then
                    ' Sets the trimming mode to enum value 9 on labels and buttons, whether or not
                    ' they carry a key.
                    CType(cntrl, ILabel).Appearance.TextTrimming = CType(9, Infragistics.Win.TextTrimming)
                End If
                If TypeOf cntrl Is IStandardButton Then
                    CType(cntrl, IStandardButton).Appearance.TextTrimming = CType(9, Infragistics.Win.TextTrimming)
                End If
                If Not cntrl.Tag Is Nothing Then
                    ' Tag is an Object, so Contains is late-bound. A non-string Tag can throw here
                    ' and end this container's loop.
                    If cntrl.Tag.Contains("<LS:") Then cntrl.Text = LocalizedStringByKey(cntrl.Tag)
                End If
                ' Children of a UserControl are not visited, so they stay untranslated unless that
                ' UserControl is passed to this method itself.
                If cntrl.Controls.Count > 0 AndAlso Not TypeOf cntrl Is UserControl Then
                    TranslateContainer(cntrl)
                End If
            Next
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Applies the same Tag-key rule to each tool's shared caption. There is no Try here, so errors
    ''' reach the caller.
    ''' </summary>
    Public Shared Sub TranslateContainer(ByVal toolbar As Ixleza.Controls.IToolbar)
        Dim tool As Infragistics.Win.UltraWinToolbars.ToolBase
        Dim tenum As ToolEnumerator
        tenum = toolbar.Tools.GetEnumerator
        Do While tenum.MoveNext
            tool = tenum.Current
            If Not tool.SharedProps.Tag Is Nothing Then
                If tool.SharedProps.Tag.Contains("<LS:") Then tool.SharedProps.Caption = LocalizedStringByKey(tool.SharedProps.Tag)
            End If
        Loop
    End Sub
End Class

''' <summary>
''' Holds two file-name strings plus Jmeno and IDZaznamu. As a Structure it is copied on assignment,
''' so changing a copy leaves the original unchanged.
''' </summary>
Public Structure PhoneRecordInfo
    Public FileName As String
    Public FullFileName As String
    Public Jmeno As String
    Public IDZaznamu As Integer
End Structure
