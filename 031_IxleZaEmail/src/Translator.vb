' Replaces the text of form controls, toolbar tool captions and tab headers with Czech or Polish
' strings, driven by "<LS:n#>" markers stored in their Tag. TranslateContainer finds a marker and
' passes it to LocalizedStringByKey, which turns it into a number for LocalizedString.
' LocalizedString then looks the text up in LocalizedString2 for the index TSaver.ActiveLanguage.
' Any id or language with an empty entry comes back as a "<nolabel:language>" placeholder instead
' of blank text.
Imports Ixleza.Controls
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTabControl

Public Class Translator

    Public Shared ReadOnly Property LocalizedStringByKey(ByVal IDString As String) As String
        Get

            Dim id As Integer
            ' The markers are stripped and Val parses what remains, so "<LS:4#>" gives 4. A tag
            ' that leaves no leading digits gives 0, which falls into Case Else and ends up as the
            ' placeholder.
            id = Val(Replace(Replace(IDString, "<LS:", ""), "#>", ""))
            ' Appending "" turns a Nothing result into an empty string before Trim, so only
            ' non-blank text is returned as it stands.
            Return IIf(Trim(LocalizedString(id) & "").Length > 0, LocalizedString(id), "<nolabel:" & TSaver.ActiveLanguage.ToString & ">")
        End Get
    End Property

    Public Shared ReadOnly Property LocalizedString(ByVal IDString As Integer) As String
        Get
            Return IIf(Trim(LocalizedString2(IDString) & "").Length > 0, LocalizedString2(IDString), "<nolabel:" & TSaver.ActiveLanguage.ToString & ">")
        End Get
    End Property

    Public Shared ReadOnly Property LocalizedString2(ByVal IDString As Integer) As String
        Get
            ' Each table holds eight entries: index 0 is Czech, index 1 is Polish, and indexes 2
            ' to 7 are empty. For ActiveLanguage 2, case 9 returns "", which LocalizedString
            ' replaces with "<nolabel:2>". An index above 7 raises an out-of-range exception.
            Select Case IDString
                Case 1
                    Dim txt() As String = {"Odesílatel:", "Nadawca", "", "", "", "", "", ""}
                    Return txt(TSaver.ActiveLanguage)
                Case 2
                    Dim txt() As String = {"Příjemci:", "Odbiorcy", "", "", "", "", "", ""}
                    Return txt(TSaver.ActiveLanguage)
                Case 3
                    Dim txt() As String = {"Kopie:", "Kopie", "", "", "", "", "", ""}
                    Return txt(TSaver.ActiveLanguage)
                Case 4
                    Dim txt() As String = {"Předmět:", "Temat", "", "", "", "", "", ""}
                    Return txt(TSaver.ActiveLanguage)
                Case 5
                    Dim txt() As String = {"Příloha", "Załączniki", "", "", "", "", "", ""}
                    Return txt(TSaver.ActiveLanguage)
                Case 6
                    Dim txt() As String = {"Přidat", "Dodaj", "", "", "", "", "", ""}
                    Return txt(TSaver.ActiveLanguage)
                Case 7
                    Dim txt() As String = {"Odstranit", "Usuń", "", "", "", "", "", ""}
                    Return txt(TSaver.ActiveLanguage)
                Case 8
                    Dim txt() As String = {"Emailová zpráva", "Wyślij wiadomość email", "", "", "", "", "", ""}
                    Return txt(TSaver.ActiveLanguage)
                Case 9
                    Dim txt() As String = {"Odeslat", "Wyślij", "", "", "", "", "", ""}
                    Return txt(TSaver.ActiveLanguage)
                Case 10
                    Dim txt() As String = {"Storno", "Anuluj", "", "", "", "", "", ""}
                    Return txt(TSaver.ActiveLanguage)
                Case 11
                    Dim txt() As String = {"Odeslat informační kopii na osobní email", "Wyślij kopię na prywatny email", "", "", "", "", "", ""}
                    Return txt(TSaver.ActiveLanguage)
                ' Unknown ids return an empty string rather than failing, which leaves the
                ' placeholder decision to the callers.
                Case Else
                    Return ""
            End Select
        End Get
    End Property

    Public Shared Sub TranslateContainer(ByVal container As System.Windows.Forms.Control)
        Dim wcItem As System.Windows.Forms.Control

        For Each wcItem In container.Controls

            If TypeOf (wcItem) Is ILabel Then
                ' TextTrimming.None stops the translated caption from being cut off with an
                ' ellipsis.
                CType(wcItem, ILabel).Appearance.TextTrimming = TextTrimming.None
            End If

            If TypeOf (wcItem) Is IStandardButton Then
                CType(wcItem, IStandardButton).Appearance.TextTrimming = TextTrimming.None
            End If

            ' Only controls whose Tag holds an "<LS:" marker are relabelled. Controls without one
            ' keep the text they were designed with.
            If Not wcItem.Tag Is Nothing Then
                If wcItem.Tag.Contains("<LS:") Then
                    wcItem.Text = LocalizedStringByKey(CType(wcItem.Tag, String))
                End If

            End If

            ' translate child controls
            If wcItem.Controls.Count > 0 Then
                ' Recursion walks nested panels and group boxes depth-first, so a single call on a
                ' form reaches every descendant control.
                TranslateContainer(wcItem)
            End If
        Next

    End Sub

    Public Shared Sub TranslateContainer(ByVal toolbar As Ixleza.Controls.IToolbar)
        Dim tItem As Infragistics.Win.UltraWinToolbars.ToolBase

        ' Only this toolbar's Tools collection is walked, and each matching tool has its shared
        ' Caption replaced.
        For Each tItem In toolbar.Tools
            If Not tItem.SharedProps.Tag Is Nothing Then
                If tItem.SharedProps.Tag.Contains("<LS:") Then
                    tItem.SharedProps.Caption = LocalizedStringByKey(tItem.SharedProps.Tag)
                End If
            End If
        Next
    End Sub

    Public Shared Sub TranslateContainer(ByVal ultratab As Ixleza.Controls.ITabControl)
        Dim tItem As UltraTab

        ' Only the tab headers are changed here. The controls inside each tab page are not visited
        ' by this overload.
        For Each tItem In ultratab.Tabs
            If Not tItem.Tag Is Nothing Then
                If tItem.Tag.Contains("<LS:") Then
                    tItem.Text = LocalizedStringByKey(tItem.Tag)
                End If
            End If
        Next
    End Sub

End Class
