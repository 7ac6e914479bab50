Namespace NETCore.Warehouse
''' <summary>
''' Seznamy skladu (PROVOZOVNY_CIS_Sklady) a druhu prijmu a vydeje (DOKLADY_CIS_Druh_Prijmu,
''' DOKLADY_CIS_Druh_Vydeje) pro formulare.
''' </summary>
Partial Public Class UI

    ''' <summary>Volby seznamu skladu: vybrany sklad a omezeni na stredisko (-1 vsechna).</summary>
    Public Class WarehouseListOptions
        Public Property SelectID As Integer = -1
        Public Property IDStredisko As Integer = -1
        ''' <summary>S NullValue je na zacatku polozka -1 s textem NullText.</summary>
        Public Property NullValue As Boolean = False
        Public Property NullText As String = ""
        ''' <summary>Jen hlavni sklady (bez nadrazeneho skladu).</summary>
        Public Property JenHlavni As Boolean = False
        Public Property Checked As Boolean = False
    End Class

    ''' <summary>
    ''' Naplni seznam nearchivovanymi sklady ("cislo - nazev"), s IDStredisko jen sklady strediska,
    ''' a vybere SelectID (jinak prvni).
    ''' </summary>
    Public Shared Sub SeznamSkladu(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, Optional ByVal Options As WarehouseListOptions = Nothing)
        If Options Is Nothing Then Options = New WarehouseListOptions
        Dim cm As New SqlCommand("SELECT ID, isnull(Number,'') + ' - ' + isnull(Name,'') as Nazev FROM PROVOZOVNY_CIS_Sklady WHERE isnull(Archivace,0)=0 AND (@Stredisko<1 OR ID_Stredisko=@Stredisko) ORDER BY Number, ID", Database.Connection)
        Dim Polozky As New List(Of KeyValuePair(Of Integer, String))
        If Options.NullValue Then Polozky.Add(New KeyValuePair(Of Integer, String)(-1, Options.NullText))
        If Options.JenHlavni Then cm.CommandText = cm.CommandText.Replace("WHERE isnull(Archivace,0)=0", "WHERE isnull(Archivace,0)=0 AND isnull(ID_Parent,-1)<1")
        Try
            cm.Parameters.AddWithValue("@Stredisko", Options.IDStredisko)
            Using rd As SqlDataReader = cm.ExecuteReader
                While rd.Read
                    Polozky.Add(New KeyValuePair(Of Integer, String)(CInt(rd("ID")), Trim(rd("Nazev") & "")))
                End While
            End Using
        Finally
            Database.Close(cm)
        End Try
        Ciselniky.UI.FillCombo(Cbo, Polozky, Options.SelectID)
    End Sub

    ''' <summary>Naplni seznam druhy vydeje a vybere Selected.</summary>
    Public Shared Sub FillListOfDruhVydeje(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Selected As Integer, ByVal AddEmpty As Boolean)
        Ciselniky.UI.FillTable("DOKLADY_CIS_Druh_Vydeje", Cbo, Selected, AddEmpty)
    End Sub

    ''' <summary>Naplni seznam druhy prijmu a vybere Selected.</summary>
    Public Shared Sub FillListOfDruhPrijmu(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Selected As Integer, ByVal AddEmpty As Boolean)
        Ciselniky.UI.FillTable("DOKLADY_CIS_Druh_Prijmu", Cbo, Selected, AddEmpty)
    End Sub

    ''' <summary>Druh pohybu skladoveho dokladu (DOKLADY_Prijemky.ID_Typ): prijem, vydej nebo prevod.</summary>
    Public Shared Function StcokDocumentType(ByVal ID As Integer) As Enums.DruhPohybu
        Return CType(CInt(Val(Database.Scalar("SELECT ID_Typ FROM DOKLADY_Prijemky WHERE ID=@ID", "@ID", ID) & "")), Enums.DruhPohybu)
    End Function

    ''' <summary>
    ''' Porovnatelny klic pozice: osm casti pozice (sektor, patro, ulice, rada, regal, police,
    ''' oddil, police oddilu), kazda zleva doplnena nulami na 6 znaku (delsi jen poslednich 6).
    ''' Bez pozice (ID &lt; 1) da prazdny retezec.
    ''' </summary>
    Public Shared Function ComparableDynamicPosition(ByVal IDPozice As Integer) As String
        If IDPozice < 1 Then Return ""
        Dim cm As New SqlCommand("SELECT Sektor, Patro, Ulice, Rada, Regal, Police, Oddil, OddilPolice FROM SKLAD_CIS_Pozice WHERE ID=@ID", Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            cm.Parameters.AddWithValue("@ID", IDPozice)
            rd = cm.ExecuteReader
            If Not rd.Read Then Return ""
            Dim Klic As String = ""
            For i As Integer = 0 To 7
                Dim Cast As String = "000000" & rd(i) & ""
                Klic &= Cast.Substring(Cast.Length - 6)
            Next
            Return Klic
        Finally
            Database.Close(rd, cm)
        End Try
    End Function


    ''' <summary>ID nearchivovanych skladu podle cisla; s JenHlavni jen hlavni sklady (bez ID_Parent).</summary>
    Public Shared Function ListOfWarehouse(Optional ByVal JenHlavni As Boolean = False) As List(Of Integer)
        Dim Result As New List(Of Integer)
        Dim cm As New SqlCommand("SELECT ID FROM PROVOZOVNY_CIS_Sklady WHERE isnull(Archivace,0)=0 AND (@Jen=0 OR isnull(ID_Parent,-1)<1) ORDER BY Number, ID", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@Jen", If(JenHlavni, 1, 0))
            Using rd As SqlDataReader = cm.ExecuteReader
                While rd.Read
                    Result.Add(CInt(rd("ID")))
                End While
            End Using
        Finally
            Database.Close(cm)
        End Try
        Return Result
    End Function

    ''' <summary>ID prevodu (DOKLADY_Prevody), jehoz prijemkou je doklad IDPrijemka; -1 bez prevodu.</summary>
    Public Shared Function IDPrevoduKPrijemce(ByVal IDPrijemka As Integer) As Integer
        Return IDPrevoduKDokladu("ID_Prijemka", IDPrijemka)
    End Function

    ''' <summary>ID prevodu (DOKLADY_Prevody), jehoz vydejkou je doklad IDVydejka; -1 bez prevodu.</summary>
    Public Shared Function IDPrevoduKVydejce(ByVal IDVydejka As Integer) As Integer
        Return IDPrevoduKDokladu("ID_Vydejka", IDVydejka)
    End Function

    Private Shared Function IDPrevoduKDokladu(ByVal Sloupec As String, ByVal IDDoklad As Integer) As Integer
        Dim cm As New SqlCommand("SELECT TOP 1 ID FROM DOKLADY_Prevody WHERE " & Sloupec & "=@ID ORDER BY ID", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", IDDoklad)
            Dim o As Object = cm.ExecuteScalar
            Return If(o Is Nothing OrElse IsDBNull(o), -1, CInt(o))
        Finally
            Database.Close(cm)
        End Try
    End Function
End Class
End Namespace
