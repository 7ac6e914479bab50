Namespace NETCore.Doklady.Ostatni
''' <summary>
''' Interni doklad: doklad (DOKLADY) typu 8 s druhem interniho dokladu ID_TypIntDokladu
''' (DOKLADY_CIS_InterniDoklady).
''' </summary>
Public Class InterniDoklad
    ''' <summary>
    ''' Zalozi interni doklad druhu IDTyp (-1 = bez druhu) s dnesnim datem, poznamkou, prihlasenym
    ''' uzivatelem, strediskem relace, cislem z rady internich dokladu, v hlavni mene; vraci jeho ID.
    ''' </summary>
    Public Shared Function Create(ByVal IDTyp As Integer, ByVal Poznamka As String) As Integer
        Return CInt(Val(Database.Scalar("INSERT INTO DOKLADY (ID_TypDokladu, ID_TypIntDokladu, Datum, Poznamka, ID_Uzivatel, ID_Stredisko, Cislo_Dokladu, ID_Mena, ID_Mena_Cizi, Kurz, Je_Zahranicni) VALUES (8, @IDTyp, @Datum, @Poznamka, @IDUzivatel, @IDStredisko, @Cislo, @IDMena, @IDMena, 1, 0); SELECT SCOPE_IDENTITY()", "@IDTyp", If(IDTyp > 0, CObj(IDTyp), DBNull.Value), "@Datum", Now.Date, "@Poznamka", Poznamka, "@IDUzivatel", CurrentConnection.mdCurrent.User.ID, "@IDStredisko", CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko, "@IDMena", Global.Core.NETCore.WorldRegions.Currency.Currency.ID, "@Cislo", DocumentSeries.Series.GetFinalSeries(CurrentConnection.mdCurrent.GetCurrentSessionInfo, DocumentSeries.Enums.DocumentType.InterniDoklad).Number) & ""))
    End Function

    Private Shared iInterface As IxlezaInterface_InterniDoklady = Nothing

    Public Shared Sub SetNew(ByVal Value As IxlezaInterface_InterniDoklady)
        iInterface = Value
    End Sub

    ''' <summary>Rozhrani, ktere predal MapClasses (pridani a otevreni dokladu).</summary>
    Public Shared ReadOnly Property GetNew As IxlezaInterface_InterniDoklady
        Get
            Return iInterface
        End Get
    End Property

    ''' <summary>
    ''' Odstrani interni doklad i s jeho zapisy v deniku; vraci True, byl-li doklad odstranen.
    ''' </summary>
    Public Shared Function Delete(ByVal ID As Integer) As Boolean
        Dim Cmd As New SqlCommand("DELETE FROM UCTO_Denik WHERE ID_Doklad=@ID", Database.Connection)
        Try
            Cmd.Parameters.AddWithValue("@ID", ID)
            Cmd.ExecuteNonQuery()
            Cmd.CommandText = "DELETE FROM DOKLADY WHERE ID=@ID AND ID_TypDokladu=8"
            Return Cmd.ExecuteNonQuery() > 0
        Finally
            Database.Close(Cmd)
        End Try
    End Function
End Class
End Namespace
