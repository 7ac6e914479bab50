Namespace NETCore.Strediska
''' <summary>
''' Strediska (PROVOZOVNY_CIS_Strediska): Core.Shared.Strediska.Stredisko (038) a nazev strediska.
''' </summary>
Public Class Stredisko
    Inherits Core.[Shared].Strediska.Stredisko

    ''' <summary>
    ''' Nazev strediska; s SCislem pred nim jeho cislo (Number). Neexistujici stredisko da "".
    ''' </summary>
    Public Shared ReadOnly Property Nazev(ByVal ID As Integer, ByVal SCislem As Boolean) As String
        Get
            Return NazevZaznamu("SELECT Number, Nazev FROM PROVOZOVNY_CIS_Strediska WHERE ID=@ID", "Nazev", ID, SCislem)
        End Get
    End Property

    ''' <summary>Spolecne cteni nazvu a cisla strediska ci skladu.</summary>
    Friend Shared Function NazevZaznamu(ByVal SQL As String, ByVal Sloupec As String, ByVal ID As Integer, ByVal SCislem As Boolean) As String
        Dim cm As New SqlCommand(SQL, Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            cm.Parameters.AddWithValue("@ID", ID)
            rd = cm.ExecuteReader
            If Not rd.Read Then Return ""
            Dim Cislo As String = Trim(rd("Number") & "")
            Dim Text As String = Trim(rd(Sloupec) & "")
            If SCislem AndAlso Cislo.Length > 0 Then Return Cislo & " " & Text
            Return Text
        Finally
            Database.Close(rd, cm)
        End Try
    End Function

    ''' <summary>Sklad, na ktery stredisko prijima reklamovane zbozi (PROVOZOVNY_CIS_Strediska.ID_SkladReklamace); -1 zadny.</summary>
    Public Shared Function IDSkladReklamace(ByVal IDStredisko As Integer) As Integer
        Return Database.ScalarID("SELECT isnull(ID_SkladReklamace,-1) FROM PROVOZOVNY_CIS_Strediska WHERE ID=@ID", "@ID", IDStredisko)
    End Function

    ''' <summary>Sklad vraceneho zbozi strediska (ID_SkladVraceneZbozi); -1 zadny.</summary>
    Public Shared Function IDSkladVraceneZbozi(ByVal IDStredisko As Integer) As Integer
        Return SkladStrediska("ID_SkladVraceneZbozi", IDStredisko)
    End Function

    ''' <summary>Sklad odkupu strediska (ID_SkladOdkup); -1 zadny.</summary>
    Public Shared Function IDSkladOdkup(ByVal IDStredisko As Integer) As Integer
        Return SkladStrediska("ID_SkladOdkup", IDStredisko)
    End Function

    Private Shared Function SkladStrediska(ByVal Sloupec As String, ByVal IDStredisko As Integer) As Integer
        Return Database.ScalarID("SELECT isnull(" & Sloupec & ",-1) FROM PROVOZOVNY_CIS_Strediska WHERE ID=@ID", "@ID", IDStredisko)
    End Function

    ''' <summary>Nazev strediska (bez cisla).</summary>
    Public Shared ReadOnly Property Nazev(ByVal ID As Integer) As String
        Get
            Return Nazev(ID, False)
        End Get
    End Property

    ''' <summary>Cislo strediska (PROVOZOVNY_CIS_Strediska.Number); "" kdyz stredisko neni.</summary>
    Public Shared ReadOnly Property CisloStrediska(ByVal ID As Integer) As String
        Get
            Return Trim(Database.Scalar("SELECT Number FROM PROVOZOVNY_CIS_Strediska WHERE ID=@ID", "@ID", ID) & "")
        End Get
    End Property
End Class
End Namespace
