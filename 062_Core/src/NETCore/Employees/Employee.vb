Namespace NETCore.Employees
''' <summary>
''' Karta zamestnance (UZIVATELE s Je_Zamestnanec = 1): jeji stav (aktivni nebo archivovana) a
''' aktivni pracovni pomer (UZIVATELE.PracovniPomer_ID).
''' </summary>
Public Class Employee

    Public Enum StavyKartyUzivatele
        Archivovan = 0
        Aktivni = 1
    End Enum

    ''' <summary>Stav karty; u archivovane kdo a kdy ji archivoval.</summary>
    Public Structure StavKartyZamestnance
        Public Stav As StavyKartyUzivatele
        Public IDArchivoval As Integer
        Public DatumArchivace As String
    End Structure

    ''' <summary>True, kdyz osoba ID ma kartu zamestnance.</summary>
    Public Shared Function JeZamestnanec(ByVal ID As Integer) As Boolean
        Return CInt(Hodnota("SELECT isnull(Je_Zamestnanec,0) FROM UZIVATELE WHERE ID=@ID", ID, 0)) = 1
    End Function

    ''' <summary>True, kdyz karta zamestnance ID neni archivovana.</summary>
    Public Shared Function JeAktivni(ByVal ID As Integer) As Boolean
        Return StavKarty(ID).Stav = StavyKartyUzivatele.Aktivni
    End Function

    Public Shared Function StavKarty(ByVal ID As Integer) As StavKartyZamestnance
        Dim Result As New StavKartyZamestnance With {.Stav = StavyKartyUzivatele.Archivovan, .IDArchivoval = -1, .DatumArchivace = ""}
        Dim cm As New SqlCommand("SELECT Je_Zamestnanec_Aktivni, Zam_ArchivovalID, Zam_DatumArchivace FROM UZIVATELE WHERE ID=@ID", Database.Connection)
        cm.Parameters.AddWithValue("@ID", ID)
        Dim dr As SqlDataReader = cm.ExecuteReader
        Try
            If dr.Read Then
                If Val(dr("Je_Zamestnanec_Aktivni") & "") = 1 Then Result.Stav = StavyKartyUzivatele.Aktivni
                Result.IDArchivoval = CInt(Val(dr("Zam_ArchivovalID") & ""))
                Result.DatumArchivace = dr("Zam_DatumArchivace") & ""
            End If
        Finally
            Database.Close(dr, cm)
        End Try
        Return Result
    End Function

    ''' <summary>Archivuje kartu zamestnance: zapise, kdo, kdy a proc.</summary>
    Public Shared Sub Archivovat(ByVal ID As Integer, ByVal Duvod As String)
        Database.Execute("UPDATE UZIVATELE SET Je_Zamestnanec_Aktivni=0, Zam_ArchivovalID=@Kdo, Zam_DatumArchivace=getdate(), Zam_DuvodArchivace=@Duvod WHERE ID=@ID", "@Kdo", CurrentConnection.mdCurrent.User.ID, "@Duvod", Duvod & "", "@ID", ID)
    End Sub

    ''' <summary>Vrati archivovanou kartu zamestnance mezi aktivni.</summary>
    Public Shared Sub Aktivovat(ByVal ID As Integer)
        Database.Execute("UPDATE UZIVATELE SET Je_Zamestnanec_Aktivni=1, Zam_ArchivovalID=NULL, Zam_DatumArchivace=NULL, Zam_DuvodArchivace=NULL WHERE ID=@ID", "@ID", ID)
    End Sub

    ''' <summary>Aktivni pracovni pomer zamestnance (UZIVATELE.PracovniPomer_ID); -1, kdyz zadny neni.</summary>
    Public Shared Function IDAktivniPracovniPomer(ByVal ID As Integer) As Integer
        Return CInt(Hodnota("SELECT isnull(PracovniPomer_ID,-1) FROM UZIVATELE WHERE ID=@ID", ID, -1))
    End Function

    Private Shared Function Hodnota(ByVal Sql As String, ByVal ID As Integer, ByVal Nenalezeno As Integer) As Object
        Dim v As Object = Database.Scalar(Sql, "@ID", ID)
        If v Is Nothing OrElse IsDBNull(v) Then Return Nenalezeno
        Return v
    End Function

End Class
End Namespace
