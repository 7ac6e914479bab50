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
            Dim ID As Integer = CInt(cm.ExecuteScalar)
            ' Adresy odberatele a prijemce z jejich karet, jak je karta nabidky (ctlOdberatel,
            ' ctlPrijemce) cte a uklada.
            Dim Odb = Partneri.Partner.PartnerInfo(IDOdberatel, -1), Prj = Partneri.Partner.PartnerInfo(IDPrijemce, -1)
            Dim cu As New SqlCommand("UPDATE NABIDKY SET Adresa_ODB_Nazev=@ON, Adresa_ODB_Ulice=@OU, Adresa_ODB_Mesto=@OM, Adresa_ODB_PSC=@OP, Adresa_ODB_Stat=@OS, Adresa_ODB_ICO=@OI, Adresa_ODB_DIC=@OD, ODB_Telefon=@OT, " &
                                     "Adresa_PRJ_Nazev=@PN, Adresa_PRJ_Ulice=@PU, Adresa_PRJ_Mesto=@PM, Adresa_PRJ_PSC=@PP, Adresa_PRJ_Stat=@PS, PRJ_Telefon=@PT WHERE ID=@ID", cn)
            For Each v In New Dictionary(Of String, String) From {{"@ON", Odb.NazevFirmy}, {"@OU", Odb.Adresa_Ulice}, {"@OM", Odb.Adresa_Mesto}, {"@OP", Odb.Adesa_PSC}, {"@OS", Odb.Adresa_Stat}, {"@OI", Odb.nums_ICO}, {"@OD", Odb.nums_DIC}, {"@OT", Odb.kontakt_Telefon},
                            {"@PN", Prj.NazevFirmy}, {"@PU", Prj.Adresa_Ulice}, {"@PM", Prj.Adresa_Mesto}, {"@PP", Prj.Adesa_PSC}, {"@PS", Prj.Adresa_Stat}, {"@PT", Prj.kontakt_Telefon}}
                cu.Parameters.AddWithValue(v.Key, If(v.Value, ""))
            Next
            cu.Parameters.AddWithValue("@ID", ID)
            cu.ExecuteNonQuery()
            Return ID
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
