Imports System.Data.SqlClient
Namespace NETCore.Doklady.Vydane
''' <summary>
''' Vydane doklady: udaje, ktere cte hromadne storno (052 Doklad_Storno_Hromadne).
''' </summary>
Partial Public Class Doklad

    Private Shared Function Udaj(ByVal SQL As String, ByVal ID As Integer) As Object
        Return Database.Scalar(SQL, "@ID", ID)
    End Function

    ''' <summary>Proverenii (uroven schvaleni) dokladu (DOKLADY.ID_Provereni); bez ni 0.</summary>
    Public Shared Function IDApproving(ByVal ID As Integer) As Integer
        Return CInt(Val(Udaj("SELECT isnull(ID_Provereni,0) FROM DOKLADY WHERE ID=@ID", ID) & ""))
    End Function

    ''' <summary>K dokladu je vystaven stornovaci doklad (doklad s ID_OriginDocument = ID a StornoDoklad = 1).</summary>
    Public Shared Function HasStorno(ByVal ID As Integer) As Boolean
        Return Val(Udaj("SELECT count(*) FROM DOKLADY WHERE ID_OriginDocument=@ID AND isnull(StornoDoklad,0)=1", ID) & "") > 0
    End Function

    ''' <summary>K dokladu je vystaven dobropis (doklad druhu 8 s ID_OriginDocument = ID).</summary>
    Public Shared Function HasDobropis(ByVal ID As Integer) As Boolean
        Return Val(Udaj("SELECT count(*) FROM DOKLADY WHERE ID_OriginDocument=@ID AND ID_DruhDokladu=@Druh", ID, CInt(Enums.Druhy.DobropisFA)) & "") > 0
    End Function

    Private Shared Function Udaj(ByVal SQL As String, ByVal ID As Integer, ByVal Druh As Integer) As Object
        Return Database.Scalar(SQL, "@ID", ID, "@Druh", Druh)
    End Function

    ''' <summary>Datum storna dokladu (DOKLADY.Je_Storno_Datum); dokud neni stornovan, dnesni datum.</summary>
    Public Shared Function DatumStorno(ByVal ID As Integer) As Date
        Dim v As Object = Udaj("SELECT Je_Storno_Datum FROM DOKLADY WHERE ID=@ID", ID)
        If v Is Nothing OrElse IsDBNull(v) Then Return Today
        Return CDate(v)
    End Function

    Partial Public Class CreateOptions
        ''' <summary>Dopravni sluzba a jeji poddoprava dokladu (DOKLADY.ID_Doprava, ID_Doprava_Poddoprava).</summary>
        Public IDDoprava As Integer = -1
        Public IDDopravaPoddoprava As Integer = -1
    End Class

    ''' <summary>
    ''' Udaje odberatele IDKontakt do dokladu ID v mene vydejky IDVydejka a z vydejky jeji dopravu a formu
    ''' uhrady.
    ''' </summary>
    Public Shared Sub ImportInfoOdberatel_zVydejky(ByVal ID As Integer, ByVal IDKontakt As Integer, ByVal IDVydejka As Integer)
        ImportInfoOdberatel(ID, IDKontakt, Warehouse.Vydejka.IDMenaCizi(IDVydejka))
        Dim cm As New SqlCommand("UPDATE DOKLADY SET ID_Doprava=(SELECT ID_Doprava FROM DOKLADY_Prijemky WHERE ID=@V), " &
                                 "ID_FormaUhrady=isnull((SELECT ID_FormaUhrady FROM DOKLADY_Prijemky WHERE ID=@V), ID_FormaUhrady) WHERE ID=@ID", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@V", IDVydejka)
            cm.Parameters.AddWithValue("@ID", ID)
            cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
    End Sub

    ''' <summary>Udaje prijemce vydejky IDVydejka do dokladu ID.</summary>
    Public Shared Sub ImportInfoPrijemce_zVydejky(ByVal ID As Integer, ByVal IDVydejka As Integer)
        Dim IDPrijemce As Integer = Warehouse.Vydejka.IDPrijemce(IDVydejka)
        If IDPrijemce > 0 Then ImportInfoPrijemce(ID, IDPrijemce, Warehouse.Vydejka.IDMenaCizi(IDVydejka))
    End Sub

    ''' <summary>ID vydaneho dokladu s cislem Cislo (DOKLADY.Cislo_Dokladu); -1 zadny.</summary>
    Public Shared Function IDDokladu(ByVal Cislo As Object) As Integer
        Return Database.ScalarID("SELECT TOP 1 ID FROM DOKLADY WHERE Cislo_Dokladu=@Cislo AND ID_TypDokladu=@Typ ORDER BY ID DESC", "@Cislo", Cislo & "", "@Typ", CInt(Enums.Typy.Vydane))
    End Function
End Class
End Namespace
