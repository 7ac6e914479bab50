Imports Core.NETCore.Hardware

Namespace Printing
Partial Public Module Print

    ''' <summary>
    ''' Nahled storna paragonu IDDoklad na fiskalni pokladne FM520: pokladne jde prikaz STORNO s ID
    ''' dokladu jako netisknuty (nefiskalni) doklad, u dokladu se nic neoznaci. Priznaky Nahled,
    ''' Original a Zprava jdou pokladne s prikazem (1/0).
    ''' </summary>
    Public Function PreviewParagonStornoOnFiskal_FM520(ByVal IDDoklad As Integer, ByVal Nahled As Boolean, ByVal Original As Boolean, ByVal Zprava As Boolean) As Boolean
        Return TiskniNaFiskal(IDDoklad, FiscalRegister.TypDatovehoStreamu.TypNofiskal, False, "STORNO", "NAHLED=" & If(Nahled, 1, 0), "ORIGINAL=" & If(Original, 1, 0), "ZPRAVA=" & If(Zprava, 1, 0))
    End Function

End Module
End Namespace
