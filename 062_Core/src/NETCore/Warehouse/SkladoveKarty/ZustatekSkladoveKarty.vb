Namespace NETCore.Warehouse.SkladoveKarty
''' <summary>Zustatek skladove karty: skladem, rezervovano, k dispozici (jak ho ukazuje skladova karta 008).</summary>
Public Structure ZustatekSkladoveKarty
    Public MJSkladem As Double
    Public MJRezervace As Double
    Public MJDispozice As Double

    Public Shared Widening Operator CType(ByVal z As Karta.Zustatek) As ZustatekSkladoveKarty
        Return New ZustatekSkladoveKarty With {.MJSkladem = z.MJSkladem, .MJRezervace = z.MJRezervace, .MJDispozice = z.MJDispozice}
    End Operator

    ''' <summary>Zustatek, jak ho vraci Core.Shared (038) Karta.MJZustatek.</summary>
    Public Shared Widening Operator CType(ByVal z As Core.[Shared].NETCore.Sklad.SkladoveKarty.ZustatekSkladoveKarty) As ZustatekSkladoveKarty
        Return New ZustatekSkladoveKarty With {.MJSkladem = z.MJSkladem, .MJRezervace = z.MJRezervace, .MJDispozice = z.MJDispozice}
    End Operator
End Structure
End Namespace
