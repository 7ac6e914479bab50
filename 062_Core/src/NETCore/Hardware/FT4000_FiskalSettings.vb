Namespace NETCore.Hardware
''' <summary>
''' Platidla pokladny FT4000 na tomto pocitaci (nazvy FT4000.PL6_Popis, FT4000.Show_PL6,
''' FT4000.ShowPlatebniKarty ... v SYSTEM_FiskalSetting); FT4000.Mena_ID je platidlo meny ID.
''' </summary>
Public Class FT4000_FiskalSettings

    Public Enum TypPlatidla
        Nezadano = 0
        Hotovost = 1
        PlatebniKarta = 2
        Stravenky = 3
        Seky = 4
        PL5 = 5
        PL6 = 6
        PL7 = 7
        PL8 = 8
        PL9 = 9
        PL10 = 10
    End Enum

    Public Structure Settings
        Dim PL6_Popis, PL7_Popis, PL8_Popis, PL9_Popis, PL10_Popis As String
        Dim ShowPlatebniKarty, ShowStravenky, ShowSeky As Boolean
        Dim Show_PL6, Show_PL7, Show_PL8, Show_PL9, Show_PL10 As Boolean
    End Structure

    Public Shared Function LoadFiskalSettings() As Settings
        Dim s = FiscalRegister.NactiNastaveni(Of Settings)("FT4000.")
        s.PL6_Popis &= "" : s.PL7_Popis &= "" : s.PL8_Popis &= "" : s.PL9_Popis &= "" : s.PL10_Popis &= ""
        Return s
    End Function

    ''' <summary>Platidlo, na ktere jdou castky v mene IDMena; bez nastaveni Nezadano.</summary>
    Public Shared Function GetTypPlatidlaForIDMena(ByVal IDMena As Integer) As TypPlatidla
        Return CType(CInt(Val(FiscalRegister.Hodnota("FT4000.Mena_" & IDMena) & "")), TypPlatidla)
    End Function

End Class
End Namespace
