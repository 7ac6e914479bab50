Imports System.Data.SqlClient

Namespace Doprava
''' <summary>
''' Nastaveni tisku dopravy (DOPRAVA_CIS_SeznamDoprav): adresni stitek a jeho tiskopis, postovni
''' poukazka (slozenka) a jeji tiskopis, a zda se netiskne nakladovy list.
''' </summary>
Public Class Setting

    Private Shared Function Cislo(ByVal Sloupec As String, ByVal IDDoprava As Integer) As Integer
        Dim cm As New SqlCommand("SELECT " & Sloupec & " FROM DOPRAVA_CIS_SeznamDoprav WHERE ID=@ID", NETCore.Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", IDDoprava)
            Return CInt(Val(cm.ExecuteScalar & ""))
        Finally
            NETCore.Database.Close(cm)
        End Try
    End Function

    Public Shared Function TisknoutStitek(ByVal IDDoprava As Integer) As Boolean
        Return Cislo("Tisknout_Stitek", IDDoprava) = 1
    End Function

    Public Shared Function IDTiskopisStitek(ByVal IDDoprava As Integer) As Integer
        Return Cislo("Tiskopis_ID_Stitek", IDDoprava)
    End Function

    Public Shared Function TisknoutSlozenku(ByVal IDDoprava As Integer) As Boolean
        Return Cislo("Tisknout_Slozenku", IDDoprava) = 1
    End Function

    Public Shared Function IDTiskopisSlozenka(ByVal IDDoprava As Integer) As Integer
        Return Cislo("Tiskopis_ID_Slozenka", IDDoprava)
    End Function

    Public Shared Function NeprovadetTiskNL(ByVal IDDoprava As Integer) As Boolean
        Return Cislo("NeprovadetTiskNL", IDDoprava) = 1
    End Function
End Class
End Namespace
