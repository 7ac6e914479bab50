Namespace NETCore.Produkty
''' <summary>
''' Nazvy urovni struktury skladu: skupiny a podskupiny drzi Core.Shared.NETCore.Produkty.Struktura
''' (038); sortiment je radek SKLAD_CIS_ProduktoveSkupiny jako ony.
''' </summary>
Public Class Struktura
    Inherits Core.[Shared].NETCore.Produkty.Struktura

    ''' <summary>Nazev sortimentu (SKLAD_CIS_ProduktoveSkupiny.Nazev); "" kdyz neni.</summary>
    Public Shared ReadOnly Property NazevSortimentu(ByVal IDSortiment As Integer) As String
        Get
            Dim cm As New SqlCommand("SELECT Nazev FROM SKLAD_CIS_ProduktoveSkupiny WHERE ID=@ID", Database.Connection)
            Try
                cm.Parameters.AddWithValue("@ID", IDSortiment)
                Return Trim(cm.ExecuteScalar & "")
            Finally
                Database.Close(cm)
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Zaradi nazev do struktury skladu: skupinu (uroven 1), jeji podskupinu (uroven 2,
    ''' SKLAD_CIS_ProduktoveSkupiny), sortiment podskupiny (SKLAD_CIS_Sortimenty) a nazev
    ''' (SKLAD_CIS_Nazvy) najde podle textu, chybejici prida. IDNazev nad 0 zaradi tento nazev
    ''' misto hledani podle textu. Vraci ID posledni zadane urovne, 0 kdyz neni zadana skupina.
    ''' </summary>
    Public Shared Function Add(ByVal Skupina As String, ByVal Podskupina As String, ByVal Sortiment As String, ByVal Nazev As String, ByVal IDNazev As Integer) As Integer
        If Trim(Skupina & "") = "" Then Return 0
        Dim ID As Integer = Najit("SELECT ID FROM SKLAD_CIS_ProduktoveSkupiny WHERE ID_Level=1 AND Nazev=@Nazev", "INSERT INTO SKLAD_CIS_ProduktoveSkupiny (ID_Level, Nazev) VALUES (1, @Nazev)", Skupina, 0)
        If Trim(Podskupina & "") = "" Then Return ID
        ID = Najit("SELECT ID FROM SKLAD_CIS_ProduktoveSkupiny WHERE ID_Level=2 AND ID_Parent=@ID AND Nazev=@Nazev", "INSERT INTO SKLAD_CIS_ProduktoveSkupiny (ID_Level, ID_Parent, Nazev) VALUES (2, @ID, @Nazev)", Podskupina, ID)
        If Trim(Sortiment & "") = "" Then Return ID
        ID = Najit("SELECT ID FROM SKLAD_CIS_Sortimenty WHERE ID_Skupina=@ID AND Nazev=@Nazev", "INSERT INTO SKLAD_CIS_Sortimenty (ID_Skupina, Nazev) VALUES (@ID, @Nazev)", Sortiment, ID)
        If IDNazev < 1 Then
            If Trim(Nazev & "") = "" Then Return ID
            IDNazev = Najit("SELECT ID FROM SKLAD_CIS_Nazvy WHERE Nazev=@Nazev", "INSERT INTO SKLAD_CIS_Nazvy (Nazev) VALUES (@Nazev)", Nazev, ID)
        End If
        Dim cm As New SqlCommand("UPDATE SKLAD_CIS_Nazvy SET ID_Sortiment=@ID WHERE ID=@IDNazev", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", ID)
            cm.Parameters.AddWithValue("@IDNazev", IDNazev)
            cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
        Return IDNazev
    End Function

    ''' <summary>ID radku, ktery vrati Hledat; kdyz zadny neni, prida ho Pridat.</summary>
    Private Shared Function Najit(ByVal Hledat As String, ByVal Pridat As String, ByVal Nazev As String, ByVal ID As Integer) As Integer
        Dim cm As New SqlCommand(Hledat, Database.Connection)
        Try
            cm.Parameters.AddWithValue("@Nazev", Trim(Nazev))
            cm.Parameters.AddWithValue("@ID", ID)
            Dim o As Object = cm.ExecuteScalar
            If o Is Nothing OrElse IsDBNull(o) Then
                cm.CommandText = Pridat & "; SELECT SCOPE_IDENTITY()"
                o = cm.ExecuteScalar
            End If
            Return CInt(o)
        Finally
            Database.Close(cm)
        End Try
    End Function
End Class
End Namespace
