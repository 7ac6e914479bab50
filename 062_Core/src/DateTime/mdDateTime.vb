Namespace DateTime
''' <summary>
''' Kalendar: statni svatky podle seznamu svatku (KALENDAR_SeznamSvatku, mesic a den).
''' </summary>
Partial Public Module mdDateTime

    ''' <summary>True, kdyz hodnota je platne datum (ne prazdna, ne Nothing).</summary>
    Public Function IsDateTime(ByVal Value As Object) As Boolean
        If Value Is Nothing OrElse IsDBNull(Value) Then Return False
        If Not IsDate(Value) Then Return False
        Return CDate(Value) <> Date.MinValue
    End Function

    ''' <summary>True, kdyz na den a mesic datumu pripada svatek ze seznamu svatku.</summary>
    Public Function JeSvatek(ByVal Datum As Date) As Boolean
        Return GetSvatek(Datum) IsNot Nothing
    End Function

    ''' <summary>Nazev svatku pripadajiciho na datum; bez svatku Nothing.</summary>
    Public Function GetSvatek(ByVal Datum As Date) As String
        Dim Nazev As Object = Core.NETCore.Database.Scalar("SELECT Nazev FROM KALENDAR_SeznamSvatku WHERE Mesic=@Mesic AND Den=@Den", "@Mesic", Datum.Month, "@Den", Datum.Day)
        If Nazev Is Nothing Then Return Nothing
        Return Nazev & ""
    End Function

    ''' <summary>Datum a cas z textu; text, ktery neni datem, vraci prazdne datum (Nothing).</summary>
    Public Function DateTimeFromString(ByVal Text As String) As Date
        If IsDate(Text) Then Return CDate(Text)
        Return Nothing
    End Function

    ''' <summary>True, kdyz text je datum (a cas) v jazyce aplikace.</summary>
    Public Function IsDateTime(ByVal Text As String) As Boolean
        Return IsDate(Text)
    End Function

End Module
End Namespace
