Namespace NETCore.Hardware
''' <summary>
''' Platidla pokladny BOWA na tomto pocitaci (nazvy BOWA.PopisPL1, BOWA.ShowPL1, BOWA.IDMenaPL1,
''' BOWA.IDFormaUhradyPL1 ... v SYSTEM_FiskalSetting): popis, zda se nabizi, mena a forma uhrady.
''' </summary>
Public Class BOWA_FiskalSettings

    Public Structure Settings
        Dim PopisPL1, PopisPL2, PopisPL3, PopisPL4, PopisPL5, PopisPL6, PopisPL7, PopisPL8, PopisPL16 As String
        Dim ShowPL1, ShowPL2, ShowPL3, ShowPL4, ShowPL5, ShowPL6, ShowPL7, ShowPL8, ShowPL16 As Boolean
        Dim IDMenaPL1, IDMenaPL2, IDMenaPL3, IDMenaPL4, IDMenaPL5, IDMenaPL6, IDMenaPL7, IDMenaPL8, IDMenaPL16 As Integer
        Dim IDFormaUhradyPL1, IDFormaUhradyPL2, IDFormaUhradyPL3, IDFormaUhradyPL4, IDFormaUhradyPL5, IDFormaUhradyPL6, IDFormaUhradyPL7, IDFormaUhradyPL8, IDFormaUhradyPL16 As Integer
    End Structure

    Public Shared Function LoadFiskalSettings() As Settings
        Dim s = FiscalRegister.NactiNastaveni(Of Settings)("BOWA.")
        s.PopisPL1 &= "" : s.PopisPL2 &= "" : s.PopisPL3 &= "" : s.PopisPL4 &= "" : s.PopisPL5 &= ""
        s.PopisPL6 &= "" : s.PopisPL7 &= "" : s.PopisPL8 &= "" : s.PopisPL16 &= ""
        Return s
    End Function

End Class
End Namespace
