Imports System.Data.SqlClient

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
        If Core.Periody.Overovani.Uzamceno(ID) Then
            Ixleza.Controls.UI.MsgboxTranslated("Doklad se nachází v uzamčené účetní periodě a nelze jej odstranit.", MsgBoxStyle.Information, Nothing, "")
            Return False
        End If
        If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit vybraný zápočet?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, Nothing, "") <> MsgBoxResult.Yes Then Return False
        Using cn As SqlConnection = Database.Connection
            Dim cm As New SqlCommand("DELETE FROM DOKLADY_Zapocty WHERE ID_Zapocet=@ID; DELETE FROM DOKLADY WHERE ID=@ID", cn)
            cm.Parameters.AddWithValue("@ID", ID)
            cm.ExecuteNonQuery()
        End Using
        Return True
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
            Using cn As SqlConnection = Database.Connection
                Dim cm As New SqlCommand("INSERT INTO DOKLADY_Zapocty (ID_Typ, ID_Zapocet, ID_Doklad, ID_Mena, ID_Mena_Cizi, Castka_Pouzita, Castka_Pouzita_Cizi, Kurz) " &
                                         "VALUES (@Typ, @IDZapocet, @IDDoklad, @IDMena, @IDMenaCizi, @Castka, @CastkaCizi, @Kurz)", cn)
                cm.Parameters.AddWithValue("@Typ", CInt(Typ))
                cm.Parameters.AddWithValue("@IDZapocet", IDZapocet)
                cm.Parameters.AddWithValue("@IDDoklad", IDDoklad)
                cm.Parameters.AddWithValue("@IDMena", Core.Setting.SettingForMenaKurz.HlavniObchodniMena)
                cm.Parameters.AddWithValue("@IDMenaCizi", IDMenaCizi)
                cm.Parameters.AddWithValue("@Castka", Castka)
                cm.Parameters.AddWithValue("@CastkaCizi", CastkaCizi)
                cm.Parameters.AddWithValue("@Kurz", Hlavicka.Kurz)
                cm.ExecuteNonQuery()
            End Using
        Next
    End Sub
End Class
End Namespace
