Namespace NETCore.Hardware
''' <summary>Platidla pokladny PosNet nabizena na tomto pocitaci (nazvy PosNet.ShowPL0Cash ... v SYSTEM_FiskalSetting).</summary>
Public Class PosNet_FiskalSettings

    Public Structure Settings
        Dim ShowPL0Cash, ShowPL2Card, ShowPL3Check, ShowPL4GiftVoucher As Boolean
        Dim ShowPL5Credit, ShowPL6Other, ShowPL7Voucher, ShowPL8ClientAccount As Boolean
    End Structure

    Public Shared Function LoadFiskalSettings() As Settings
        Return FiscalRegister.NactiNastaveni(Of Settings)("PosNet.")
    End Function

End Class
End Namespace
