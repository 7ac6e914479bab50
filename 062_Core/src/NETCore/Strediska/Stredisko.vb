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
End Class
End Namespace
