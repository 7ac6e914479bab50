' Turns numeric label IDs, or keys of the form "<LS:n#>", into display text for the language in
' TSaver.ActiveLanguage. LocalizedStringByKey strips the key markers and parses the number.
' LocalizedString swaps blank text for a "<nolabel:language>" marker. LocalizedString2 holds the
' per-ID text arrays indexed by language. IDs without an entry, and languages whose slot is empty,
' both end up showing the marker.
Imports Ixleza.Controls

Public Class Translator
    Public Shared ReadOnly Property LocalizedStringByKey(ByVal IDString As String) As String
        Get
            Dim myInt As Integer
            ' Val reads the leading number once the markers are removed, so "<LS:7#>" becomes "7"
            ' and then 7; a key that doesn't start with digits gives 0, which has no case below.
            myInt = Val(Replace(Replace(IDString, "<LS:", ""), "#>", ""))
            ' IIf evaluates both branches, so LocalizedString runs both for the test and for the
            ' returned value.
            Return IIf(Trim(LocalizedString(myInt) & "").Length > 0, LocalizedString(myInt), "<nolabel:" & TSaver.ActiveLanguage.ToString & ">")
        End Get
    End Property

    Public Shared ReadOnly Property LocalizedString(ByVal IDString As Integer) As String
        Get
            ' Appending "" before Trim makes Nothing, empty and whitespace-only text all count as
            ' missing.
            Return IIf(Trim(LocalizedString2(IDString) & "").Length > 0, LocalizedString2(IDString), "<nolabel:" & TSaver.ActiveLanguage.ToString & ">")
        End Get
    End Property

    Public Shared ReadOnly Property LocalizedString2(ByVal IDString As Integer) As String
        Get
            ' Each array has eight slots indexed by TSaver.ActiveLanguage: slot 0 holds Czech,
            ' slot 1 Polish, and the rest are empty; a language value outside 0 to 7 throws on the
            ' array access.
            Select Case IDString
                Case 1
                    Dim mystring1() As String = {"Manažer výroby", "Manager produkcji", "", "", "", "", "", ""}
                    Return mystring1(TSaver.ActiveLanguage)
                Case 2
                    Dim mystring2() As String = {"Manažer výroby", "Manager produkcji", "", "", "", "", "", ""}
                    Return mystring2(TSaver.ActiveLanguage)
                Case 3
                    Dim mystring3() As String = {"Karta výrobku :", "Karta wyrobu:", "", "", "", "", "", ""}
                    Return mystring3(TSaver.ActiveLanguage)
                Case 4
                    Dim mystring4() As String = {"Hledat", "Szukaj", "", "", "", "", "", ""}
                    Return mystring4(TSaver.ActiveLanguage)
                Case 5
                    Dim mystring5() As String = {"Informace o výrobku :", "Informacje o wyrobie:", "", "", "", "", "", ""}
                    Return mystring5(TSaver.ActiveLanguage)
                Case 6
                    Dim mystring6() As String = {"Číslo karty :", "Numer karty:", "", "", "", "", "", ""}
                    Return mystring6(TSaver.ActiveLanguage)
                Case 7
                    Dim mystring7() As String = {"Název :", "Nazwa:", "", "", "", "", "", ""}
                    Return mystring7(TSaver.ActiveLanguage)
                Case 8
                    Dim mystring8() As String = {"Varianta :", "Wariant:", "", "", "", "", "", ""}
                    Return mystring8(TSaver.ActiveLanguage)
                Case 9
                    Dim mystring9() As String = {"Požadované množství (Ks) :", "Oczekiwana ilośćn (szt.):", "", "", "", "", "", ""}
                    Return mystring9(TSaver.ActiveLanguage)
                Case 10
                    Dim mystring10() As String = {"Ověřit stav materiálu", "Potwierdź stan surowca", "", "", "", "", "", ""}
                    Return mystring10(TSaver.ActiveLanguage)
                Case 11
                    Dim mystring11() As String = {"Vyrobit požadované množství", "Wyprodukować oczekiwaną ilość", "", "", "", "", "", ""}
                    Return mystring11(TSaver.ActiveLanguage)
                Case 12
                    Dim mystring12() As String = {"Karta", "Karta", "", "", "", "", "", ""}
                    Return mystring12(TSaver.ActiveLanguage)
                Case 13
                    Dim mystring13() As String = {"Informace :", "Informacje:", "", "", "", "", "", ""}
                    Return mystring13(TSaver.ActiveLanguage)
                ' Unlisted IDs, including 0 from an unparsable key, return an empty string, which
                ' the callers above turn into the marker.
                Case Else
                    Return ""
            End Select

        End Get
    End Property

End Class
