Namespace NETCore.Doklady.Prijate
''' <summary>Prijate doklady, jak je vola import dokladu od dodavatelu (023).</summary>
Partial Public Class Doklad

    ''' <summary>Ma dodavatel IDKontakt uz prijaty doklad druhu Druh s cislem Cislo?</summary>
    Public Shared Function Exist(ByVal Druh As Vydane.Enums.Druhy, ByVal IDKontakt As Integer, ByVal Cislo As String) As Boolean
        Dim cm As New SqlCommand("SELECT COUNT(*) FROM DOKLADY WHERE ID_TypDokladu=@Typ AND ID_DruhDokladu=@Druh AND ID_Kontakt=@Kontakt AND Cislo_Dokladu=@Cislo", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@Typ", CInt(Vydane.Enums.Typy.Prijate))
            cm.Parameters.AddWithValue("@Druh", CInt(Druh))
            cm.Parameters.AddWithValue("@Kontakt", IDKontakt)
            cm.Parameters.AddWithValue("@Cislo", Cislo & "")
            Return CInt(cm.ExecuteScalar) > 0
        Finally
            Database.Close(cm)
        End Try
    End Function

    ''' <summary>Variabilni symbol dokladu (DOKLADY.VariabilniSymbol).</summary>
    Public Shared WriteOnly Property VariableSymbol(ByVal ID As Integer) As String
        Set(ByVal Value As String)
            Dim cm As New SqlCommand("UPDATE DOKLADY SET VariabilniSymbol=@VS WHERE ID=@ID", Database.Connection)
            Try
                cm.Parameters.AddWithValue("@VS", Value & "")
                cm.Parameters.AddWithValue("@ID", ID)
                cm.ExecuteNonQuery()
            Finally
                Database.Close(cm)
            End Try
        End Set
    End Property

    ''' <summary>Poznamka dokladu (DOKLADY.Poznamka).</summary>
    Public Shared WriteOnly Property Poznamka(ByVal ID As Integer) As String
        Set(ByVal Value As String)
            Dim cm As New SqlCommand("UPDATE DOKLADY SET Poznamka=@Poznamka WHERE ID=@ID", Database.Connection)
            Try
                cm.Parameters.AddWithValue("@Poznamka", Value & "")
                cm.Parameters.AddWithValue("@ID", ID)
                cm.ExecuteNonQuery()
            Finally
                Database.Close(cm)
            End Try
        End Set
    End Property

End Class
End Namespace
