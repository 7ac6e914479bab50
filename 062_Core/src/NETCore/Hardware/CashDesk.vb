Namespace NETCore.Hardware
''' <summary>
''' Pokladni system (pokladni zasuvka) pripojeny k tomuto pocitaci. Nastaveni (Kasa.PouzivatPokladniSystem,
''' Kasa.InterfaceType) a blokace zasuvky uzivatelem (Kasa.Zamek = ID uzivatele) se drzi pro kazdy
''' pocitac v SYSTEM_FiskalSetting, jako nastaveni fiskalni pokladny.
''' </summary>
Partial Public Class CashDesk

    Public Enum InterfaceType
        None = 0
        Quido = 1
    End Enum

    Public Structure PokladniSystemySetting
        Dim PouzivatPokladniSystem As Boolean
        Dim InterfaceType As InterfaceType
    End Structure

    Public Shared Function LoadPSSettings() As PokladniSystemySetting
        Return FiscalRegister.NactiNastaveni(Of PokladniSystemySetting)("Kasa.")
    End Function

    ''' <summary>Uzivatel, ktery ma zasuvku zablokovanou (0 = nikdo).</summary>
    Public Shared ReadOnly Property KasaLockedForUserID As Integer
        Get
            Return CInt(Val(FiscalRegister.Hodnota("Kasa.Zamek") & ""))
        End Get
    End Property

    Public Shared ReadOnly Property IsKasaLocked As Boolean
        Get
            Return KasaLockedForUserID > 0
        End Get
    End Property

    Public Shared Sub KasaLock(ByVal IDUzivatel As Integer)
        FiscalRegister.UlozHodnotu("Kasa.Zamek", CStr(IDUzivatel))
    End Sub

    Public Shared Sub KasaUnLock()
        FiscalRegister.UlozHodnotu("Kasa.Zamek", "")
    End Sub

End Class
End Namespace
