Namespace NETCore.Warehouse
''' <summary>
''' Seznamy skladu (PROVOZOVNY_CIS_Sklady) a druhu prijmu a vydeje (DOKLADY_CIS_Druh_Prijmu,
''' DOKLADY_CIS_Druh_Vydeje) pro formulare.
''' </summary>
Public Class UI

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

End Class
End Namespace
