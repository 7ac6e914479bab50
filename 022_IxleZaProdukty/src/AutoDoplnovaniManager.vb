''' <summary>
''' Rozdeleni textu pro automaticke doplnovani (Autodoplnovani): polozka nabidky "kód - název" na
''' kod a nazev, a uprava hledaneho vyrazu na slova.
''' </summary>
Public Class AutoDoplnovaniManager

    ''' <summary>Oddelovac kodu a nazvu v polozce nabidky.</summary>
    Public Const Oddelovac As String = " - "

    ''' <summary>
    ''' Rozdeli "kód - název" na kod a nazev. Bez oddelovace muze byt text kodem i nazvem: vrati se
    ''' v obou castech. Prazdny text da dve Nothing.
    ''' </summary>
    Public Shared Sub RozdelitPopis(ByVal strValue As String, ByRef KodCast As String, ByRef NazevCast As String)
        KodCast = Nothing : NazevCast = Nothing
        If String.IsNullOrWhiteSpace(strValue) Then Return
        Dim intIDX As Integer = strValue.IndexOf(Oddelovac, StringComparison.Ordinal)
        If intIDX < 0 Then
            KodCast = strValue.Trim : NazevCast = KodCast
        Else
            KodCast = strValue.Substring(0, intIDX).Trim
            NazevCast = strValue.Substring(intIDX + Oddelovac.Length).Trim
        End If
    End Sub

    ''' <summary>
    ''' Hledany vyraz po slovech (oddelenych mezerami), nejvyse pintNazevMaxC slov, spojenych jednou
    ''' mezerou (s pboolVracetPoCastech po radcich). Delsi nez pintFrontMaxC znaku se zkrati, s
    ''' pboolNeupravovatDelku vrati Nothing.
    ''' </summary>
    Public Shared Function RozparsujAutomat(ByVal pstrNazevCast1 As String, ByVal pintFrontMaxC As Integer, ByVal pintNazevMaxC As Integer, ByVal pboolNeupravovatDelku As Boolean, ByVal pboolVracetPoCastech As Boolean) As String
        If pstrNazevCast1 Is Nothing Then Return Nothing
        Dim Casti = pstrNazevCast1.Split(New Char() {" "c, ControlChars.Tab, ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries).Take(pintNazevMaxC)
        Dim Vysledek As String = String.Join(If(pboolVracetPoCastech, vbCrLf, " "), Casti)
        If Vysledek.Length > pintFrontMaxC Then
            If pboolNeupravovatDelku Then Return Nothing
            Vysledek = Vysledek.Substring(0, pintFrontMaxC)
        End If
        Return Vysledek
    End Function

End Class
