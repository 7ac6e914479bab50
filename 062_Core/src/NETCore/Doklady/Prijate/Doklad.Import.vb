Namespace NETCore.Doklady.Prijate
''' <summary>Prijate doklady, jak je vola import dokladu od dodavatelu (023).</summary>
Partial Public Class Doklad

    ''' <summary>Ma dodavatel IDKontakt uz prijaty doklad druhu Druh s cislem Cislo?</summary>
    Public Shared Function Exist(ByVal Druh As Vydane.Enums.Druhy, ByVal IDKontakt As Integer, ByVal Cislo As String) As Boolean
        Return CInt(Database.Scalar("SELECT COUNT(*) FROM DOKLADY WHERE ID_TypDokladu=@Typ AND ID_DruhDokladu=@Druh AND ID_Kontakt=@Kontakt AND Cislo_Dokladu=@Cislo", "@Typ", CInt(Vydane.Enums.Typy.Prijate), "@Druh", CInt(Druh), "@Kontakt", IDKontakt, "@Cislo", Cislo & "")) > 0
    End Function

    ''' <summary>Variabilni symbol dokladu (DOKLADY.VariabilniSymbol).</summary>
    Public Shared WriteOnly Property VariableSymbol(ByVal ID As Integer) As String
        Set(ByVal Value As String)
            Database.Execute("UPDATE DOKLADY SET VariabilniSymbol=@VS WHERE ID=@ID", "@VS", Value & "", "@ID", ID)
        End Set
    End Property

    ''' <summary>Poznamka dokladu (DOKLADY.Poznamka).</summary>
    Public Shared WriteOnly Property Poznamka(ByVal ID As Integer) As String
        Set(ByVal Value As String)
            Database.Execute("UPDATE DOKLADY SET Poznamka=@Poznamka WHERE ID=@ID", "@Poznamka", Value & "", "@ID", ID)
        End Set
    End Property

End Class
End Namespace
