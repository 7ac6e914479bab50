Namespace NETCore.Doklady.Ostatni
''' <summary>
''' Zapocet (DOKLADY druhu Zapocet) a jeho doklady (DOKLADY_Zapocty): drzi rozhrani casti
''' Zapocty, ktere program pri startu preda.
''' </summary>
Public Class Zapocet

    Private Shared iInterface As IxlezaInterface_Zapocty = Nothing

    Public Shared Sub SetNew(ByVal Value As IxlezaInterface_Zapocty)
        iInterface = Value
    End Sub

    Public Shared ReadOnly Property GetNew As IxlezaInterface_Zapocty
        Get
            Return iInterface
        End Get
    End Property

    ''' <summary>
    ''' Po dotazu smaze zapocet i s jeho doklady; zapocet v uzamcene periode nesmaze. Vraci True,
    ''' kdyz byl smazan.
    ''' </summary>
    Public Shared Function Delete(ByVal ID As Integer) As Boolean
        Return Factoring.Smazat(ID, "Opravdu odstranit vybraný zápočet?", "DELETE FROM DOKLADY_Zapocty WHERE ID_Zapocet=@ID")
    End Function

    ''' <summary>
    ''' Prida do zapoctu IDZapocet doklady Doklady na strane Typ, kazdy se zbytkem k uhrade v cizi
    ''' mene (pohledavka kladne, zavazek zaporne) prepoctenym kurzem zapoctu.
    ''' </summary>
    Public Shared Sub AddDocuments(ByVal IDZapocet As Integer, ByVal Doklady As List(Of Integer), ByVal Typ As Enums.TypDkl)
        Dim Hlavicka As UniversalController.CastkaDokladu = UniversalController.Castka(IDZapocet)
        Dim IDMenaCizi As Integer = UniversalController.IDMenaCizi(IDZapocet)
        For Each IDDoklad As Integer In Doklady
            Dim CastkaCizi As Double = Math.Abs(UniversalController.Castka(IDDoklad).Castka_ZbyvaUhradit_Cizi)
            If Typ = Enums.TypDkl.Obligace Then CastkaCizi *= -1
            Dim Castka As Double = If(Core.Setting.SettingForMenaKurz.RateDivide, CastkaCizi / Hlavicka.Kurz, CastkaCizi * Hlavicka.Kurz)
            Database.Execute("INSERT INTO DOKLADY_Zapocty (ID_Typ, ID_Zapocet, ID_Doklad, ID_Mena, ID_Mena_Cizi, Castka_Pouzita, Castka_Pouzita_Cizi, Kurz) " &
                             "VALUES (@Typ, @IDZapocet, @IDDoklad, @IDMena, @IDMenaCizi, @Castka, @CastkaCizi, @Kurz)",
                             "@Typ", CInt(Typ), "@IDZapocet", IDZapocet, "@IDDoklad", IDDoklad, "@IDMena", Core.Setting.SettingForMenaKurz.HlavniObchodniMena,
                             "@IDMenaCizi", IDMenaCizi, "@Castka", Castka, "@CastkaCizi", CastkaCizi, "@Kurz", Hlavicka.Kurz)
        Next
    End Sub
End Class
End Namespace
