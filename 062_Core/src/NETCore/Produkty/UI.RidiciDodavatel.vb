Imports System.Data.SqlClient
Imports Core.[Shared].NETCore.Produkty.Enums

Namespace NETCore.Produkty
''' <summary>Rizeni cen produktu ridicim dodavatelem (SYSTEM_Kontakty.ID_RidiciDodavatel, TvorbaCen_Podle).</summary>
Partial Public Class UI

    ''' <summary>Ridici dodavatel dodavatele IDDodavatel; nema-li zadny, on sam.</summary>
    Public Shared Function GetMasterSupplierID(ByVal IDDodavatel As Integer) As Integer
        Dim r As Integer = Core.[Shared].NETCore.Ceny.Prodejni.Zakaznika.IDRidiciDodavatel(IDDodavatel)
        Return If(r > 0, r, IDDodavatel)
    End Function

    ''' <summary>
    ''' Jak se ridi ceny produktu (ZpusobRizeniCeny): bez dodavatele -1; s vlastnimi cenami (ExtraIndivCeny)
    ''' nebo u dodavatele, ktery neprebira ceny ridiciho dodavatele, 1; jinak 2 (podle ridiciho dodavatele).
    ''' </summary>
    Public Shared Function RizeniCeny(ByVal IDProdukt As Integer) As Integer
        Dim IDDodavatel As Integer = Produkt.IDDodavatel(IDProdukt)
        If IDDodavatel < 1 Then Return ZpusobRizeniCeny._unknown
        If Produkt.ExtraIndividualniCeny(IDProdukt) Then Return ZpusobRizeniCeny.Vlastni
        If Not Core.[Shared].NETCore.Ceny.Prodejni.Zakaznika.PrevzitCenyRidicihoDodavatele(IDDodavatel) OrElse GetMasterSupplierID(IDDodavatel) = IDDodavatel Then Return ZpusobRizeniCeny.Vlastni
        Return ZpusobRizeniCeny.PodleRidicihoDodavatele
    End Function

    ''' <summary>
    ''' Produkt, jehoz ceny plati pro IDProdukt: pri rizeni podle ridiciho dodavatele produkt teze skupiny
    ''' od ridiciho dodavatele (existuje-li), jinak IDProdukt sam.
    ''' </summary>
    Public Shared Function GetMasterProductID(ByVal IDProdukt As Integer) As Integer
        If RizeniCeny(IDProdukt) <> ZpusobRizeniCeny.PodleRidicihoDodavatele Then Return IDProdukt
        Dim IDMaster As Integer = Produkt.GetID(Produkt.IDSkupina(IDProdukt), GetMasterSupplierID(Produkt.IDDodavatel(IDProdukt)), False)
        Return If(IDMaster > 0, IDMaster, IDProdukt)
    End Function

End Class
End Namespace
