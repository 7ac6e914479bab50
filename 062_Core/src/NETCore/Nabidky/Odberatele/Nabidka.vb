Imports System.Data.SqlClient

Namespace NETCore.Nabidky.Odberatele
''' <summary>
''' Nabidka odberateli (NABIDKY, ID_Typ 2) a jeji polozky (NABIDKY_Polozky): drzi rozhrani casti
''' Nabidky, ktere program pri startu preda.
''' </summary>
Public Class Nabidka

    Private Shared iInterface As IxlezaInterface_Nabidky = Nothing

    Public Shared Sub SetNew(ByVal Value As IxlezaInterface_Nabidky)
        iInterface = Value
    End Sub

    Public Shared ReadOnly Property GetNew As IxlezaInterface_Nabidky
        Get
            Return iInterface
        End Get
    End Property

    ''' <summary>
    ''' Zalozi koncept nabidky odberateli (bez cisla; to dostane pri prvnim ulozeni) s odberatelem,
    ''' prijemcem, zavadejicim a vyrizujicim uzivatelem, strediskem a datem; vrati jeho ID.
    ''' </summary>
    Public Shared Function Create(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal IDOdberatel As Integer, ByVal IDPrijemce As Integer, ByVal IDZavedl As Integer, ByVal IDVyrizuje As Integer, ByVal IDStredisko As Integer, ByVal Datum As Date) As Integer
        Using cn As SqlConnection = Database.Connection
            Dim cm As New SqlCommand("INSERT INTO NABIDKY (ID_Typ, ID_Odberatel, ID_Prijemce, ID_Zavedl, ID_Vyrizuje, ID_Stredisko, ID_Pripad, Datum, ID_Mena, ID_Mena_Cizi, Kurz) " &
                                     "VALUES (@Typ, @Odberatel, @Prijemce, @Zavedl, @Vyrizuje, @Stredisko, -1, @Datum, @Mena, @Mena, 1); SELECT SCOPE_IDENTITY()", cn)
            cm.Parameters.AddWithValue("@Typ", CInt(Enums.Typ.Odberatel))
            cm.Parameters.AddWithValue("@Odberatel", IDOdberatel)
            cm.Parameters.AddWithValue("@Prijemce", IDPrijemce)
            cm.Parameters.AddWithValue("@Zavedl", IDZavedl)
            cm.Parameters.AddWithValue("@Vyrizuje", IDVyrizuje)
            cm.Parameters.AddWithValue("@Stredisko", IDStredisko)
            cm.Parameters.AddWithValue("@Datum", Datum)
            cm.Parameters.AddWithValue("@Mena", Core.Setting.SettingForMenaKurz.HlavniObchodniMena)
            Return CInt(cm.ExecuteScalar)
        End Using
    End Function

    ''' <summary>Odstrani zahozeny koncept nabidky ID i s jeho polozkami.</summary>
    Public Shared Sub DeleteConcept(ByVal ID As Integer)
        Using cn As SqlConnection = Database.Connection
            Dim cm As New SqlCommand("DELETE FROM NABIDKY_Polozky WHERE ID_Nabidka=@ID; DELETE FROM NABIDKY WHERE ID=@ID", cn)
            cm.Parameters.AddWithValue("@ID", ID)
            cm.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>Odstrani polozku nabidky ID (zahozenou novou polozku, nebo polozku smazanou v seznamu).</summary>
    Public Shared Sub DeleteItemConcept(ByVal ID As Integer)
        Using cn As SqlConnection = Database.Connection
            Dim cm As New SqlCommand("DELETE FROM NABIDKY_Polozky WHERE ID=@ID", cn)
            cm.Parameters.AddWithValue("@ID", ID)
            cm.ExecuteNonQuery()
        End Using
    End Sub

End Class
End Namespace
