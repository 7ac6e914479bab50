Namespace Utils
''' <summary>
''' Textove pomucky: normalizace textu (bez diakritiky a oddelovacu) a castka slovy.
''' </summary>
Public Class UtilsString

    ''' <summary>
    ''' Text bez diakritiky, jen pismena a cislice (s Mezery i mezery), zkraceny na MaxDelka znaku
    ''' (0 bez omezeni). Napr. "602 00" da "60200".
    ''' </summary>
    Public Shared Function Normalize(ByVal Text As String, Optional ByVal Mezery As Boolean = False, Optional ByVal MaxDelka As Integer = 0) As String
        Dim sb As New System.Text.StringBuilder
        For Each c As Char In (Text & "").Normalize(System.Text.NormalizationForm.FormD)
            If Char.IsLetterOrDigit(c) OrElse (Mezery AndAlso c = " "c) Then sb.Append(c)
        Next
        Dim Result As String = sb.ToString
        If MaxDelka > 0 AndAlso Result.Length > MaxDelka Then Result = Result.Substring(0, MaxDelka)
        Return Result
    End Function

    ''' <summary>
    ''' Vrati jen cislice z textu ("CZ 123 45" -> "12345"); s AllowDecimal zustanou i desetinne
    ''' oddelovace ("," a ".").
    ''' </summary>
    Public Shared Function ExtractNumbers(ByVal Text As String, Optional ByVal AllowDecimal As Boolean = False) As String
        Dim sb As New System.Text.StringBuilder
        For Each c As Char In If(Text, "")
            If Char.IsDigit(c) OrElse (AllowDecimal AndAlso (c = ","c OrElse c = "."c)) Then sb.Append(c)
        Next
        Return sb.ToString
    End Function

    ''' <summary>True, kdyz je text platna e-mailova adresa (jedna nebo vice oddelenych strednikem).</summary>
    Public Shared Function ValidateEmail(ByVal Text As String) As Boolean
        Dim adresy = (If(Text, "")).Split(";"c).Select(Function(a) a.Trim).Where(Function(a) a.Length > 0).ToList
        If adresy.Count = 0 Then Return False
        Return adresy.All(Function(a) System.Text.RegularExpressions.Regex.IsMatch(a, "^[^@\s]+@[^@\s]+\.[^@\s]+$"))
    End Function

    ''' <summary>Nahodne heslo z pismen a cislic dane delky.</summary>
    Public Shared Function GeneratePassword(ByVal Length As Integer) As String
        Const Znaky As String = "abcdefghijkmnpqrstuvwxyzABCDEFGHJKLMNPQRSTUVWXYZ23456789"
        Dim sb As New System.Text.StringBuilder
        Using rng As New System.Security.Cryptography.RNGCryptoServiceProvider
            Dim b(0) As Byte
            While sb.Length < Length
                rng.GetBytes(b)
                sb.Append(Znaky(b(0) Mod Znaky.Length))
            End While
        End Using
        Return sb.ToString
    End Function

    Private Shared ReadOnly Jednotky() As String = {"", "jedna", "dvě", "tři", "čtyři", "pět", "šest", "sedm", "osm", "devět", "deset", "jedenáct", "dvanáct", "třináct", "čtrnáct", "patnáct", "šestnáct", "sedmnáct", "osmnáct", "devatenáct"}
    Private Shared ReadOnly Desitky() As String = {"", "", "dvacet", "třicet", "čtyřicet", "padesát", "šedesát", "sedmdesát", "osmdesát", "devadesát"}
    Private Shared ReadOnly Stovky() As String = {"", "sto", "dvěstě", "třista", "čtyřista", "pětset", "šestset", "sedmset", "osmset", "devětset"}

    ''' <summary>
    ''' Castka slovy, jak se pise na slozenku: cele cislo slovy bez mezer, haléře jako zlomek
    ''' ("1250,5" da "jedentisícdvěstěpadesát 50/100"; 0 da "nula"). Zaporna castka ma "minus".
    ''' </summary>
    Public Shared Function NumberToWord(ByVal Castka As Object) As String
        Dim d As Decimal = Math.Round(CDec(Val(Replace(Castka & "", ",", "."))), 2)
        Dim Result As String = If(d < 0, "minus ", "")
        d = Math.Abs(d)
        Dim Cele As Long = CLng(Math.Floor(d))
        Dim Halere As Integer = CInt((d - Cele) * 100)
        If Cele = 0 Then
            Result &= "nula"
        Else
            Result &= Rad(Cele \ 1000000000L, "miliarda", "miliardy", "miliard") & Rad((Cele \ 1000000L) Mod 1000, "milion", "miliony", "milionů") & Rad((Cele \ 1000L) Mod 1000, "tisíc", "tisíce", "tisíc") & Trojice(CInt(Cele Mod 1000))
        End If
        If Halere > 0 Then Result &= " " & Halere.ToString("00") & "/100"
        Return Result
    End Function

    Private Shared Function Rad(ByVal n As Long, ByVal Jeden As String, ByVal DvaAzCtyri As String, ByVal Pet As String) As String
        If n = 0 Then Return ""
        If n = 1 Then Return If(Jeden = "miliarda", "jedna", "jeden") & Jeden
        If n = 2 Then Return If(Jeden = "miliarda", "dvě", "dva") & DvaAzCtyri
        If n < 5 Then Return Trojice(CInt(n)) & DvaAzCtyri
        Return Trojice(CInt(n)) & Pet
    End Function

    Private Shared Function Trojice(ByVal n As Integer) As String
        Dim s As String = Stovky(n \ 100)
        n = n Mod 100
        If n < 20 Then Return s & Jednotky(n)
        Return s & Desitky(n \ 10) & Jednotky(n Mod 10)
    End Function
End Class
End Namespace
