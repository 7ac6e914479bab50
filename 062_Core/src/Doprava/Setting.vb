Namespace Doprava
''' <summary>
''' Nastaveni tisku doprav (DOPRAVA_CIS_SeznamDoprav), ktere ctou tisky vydejek a faktur.
''' </summary>
Public Class Setting

    ''' <summary>U dopravy IDDoprava se nakladovy list netiskne (NeprovadetTiskNL = 1).</summary>
    Public Shared Function NeprovadetTiskNL(ByVal IDDoprava As Integer) As Boolean
        Dim cm As New SqlCommand("SELECT NeprovadetTiskNL FROM DOPRAVA_CIS_SeznamDoprav WHERE ID=@ID", NETCore.Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", IDDoprava)
            Return Val(cm.ExecuteScalar & "") = 1
        Finally
            NETCore.Database.Close(cm)
        End Try
    End Function

    Private Shared Function Sloupec(ByVal Nazev As String, ByVal IDDoprava As Integer) As Object
        Dim cm As New SqlCommand("SELECT " & Nazev & " FROM DOPRAVA_CIS_SeznamDoprav WHERE ID=@ID", NETCore.Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", IDDoprava)
            Return cm.ExecuteScalar
        Finally
            NETCore.Database.Close(cm)
        End Try
    End Function

    Private Shared Function Tiskopis(ByVal Nazev As String, ByVal IDDoprava As Integer) As Integer
        Dim v As Object = Sloupec(Nazev, IDDoprava)
        Return If(v Is Nothing OrElse IsDBNull(v), -1, CInt(v))
    End Function

    ''' <summary>Tiskopis nakladoveho listu dopravy (Tiskopis_ID); -1 zadny.</summary>
    Public Shared Function IDTiskopis(ByVal IDDoprava As Integer) As Integer
        Return Tiskopis("Tiskopis_ID", IDDoprava)
    End Function

    ''' <summary>Tiskopis slozenky dopravy (Tiskopis_ID_Slozenka); -1 zadny.</summary>
    Public Shared Function IDTiskopisSlozenka(ByVal IDDoprava As Integer) As Integer
        Return Tiskopis("Tiskopis_ID_Slozenka", IDDoprava)
    End Function

    ''' <summary>U dopravy se tiskne slozenka (Tisknout_Slozenku = 1).</summary>
    Public Shared Function TisknoutSlozenku(ByVal IDDoprava As Integer) As Boolean
        Return Val(Sloupec("Tisknout_Slozenku", IDDoprava) & "") = 1
    End Function

    ''' <summary>Tiskopis stitku zasilky dopravy (Tiskopis_ID_Stitek); -1 zadny.</summary>
    Public Shared Function IDTiskopisStitek(ByVal IDDoprava As Integer) As Integer
        Return Tiskopis("Tiskopis_ID_Stitek", IDDoprava)
    End Function

    ''' <summary>U dopravy se tiskne stitek zasilky (Tisknout_Stitek = 1).</summary>
    Public Shared Function TisknoutStitek(ByVal IDDoprava As Integer) As Boolean
        Return Val(Sloupec("Tisknout_Stitek", IDDoprava) & "") = 1
    End Function
End Class
End Namespace
