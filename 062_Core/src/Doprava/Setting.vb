Namespace Doprava
''' <summary>
''' Nastaveni tisku doprav (DOPRAVA_CIS_SeznamDoprav), ktere ctou tisky vydejek a faktur; sloupce dopravy
''' cte NETCore.Dopravy.Doprava.
''' </summary>
Public Class Setting

    ''' <summary>U dopravy IDDoprava se nakladovy list netiskne (NeprovadetTiskNL = 1).</summary>
    Public Shared Function NeprovadetTiskNL(ByVal IDDoprava As Integer) As Boolean
        Return NETCore.Dopravy.Doprava.Cislo("NeprovadetTiskNL", IDDoprava, 0) = 1
    End Function

    ''' <summary>Tiskopis nakladoveho listu dopravy (Tiskopis_ID); -1 zadny.</summary>
    Public Shared Function IDTiskopis(ByVal IDDoprava As Integer) As Integer
        Return NETCore.Dopravy.Doprava.Cislo("Tiskopis_ID", IDDoprava, -1)
    End Function

    ''' <summary>Tiskopis slozenky dopravy (Tiskopis_ID_Slozenka); -1 zadny.</summary>
    Public Shared Function IDTiskopisSlozenka(ByVal IDDoprava As Integer) As Integer
        Return NETCore.Dopravy.Doprava.Cislo("Tiskopis_ID_Slozenka", IDDoprava, -1)
    End Function

    ''' <summary>U dopravy se tiskne slozenka (Tisknout_Slozenku = 1).</summary>
    Public Shared Function TisknoutSlozenku(ByVal IDDoprava As Integer) As Boolean
        Return NETCore.Dopravy.Doprava.PrintPostalOrder(IDDoprava)
    End Function

    ''' <summary>Tiskopis stitku zasilky dopravy (Tiskopis_ID_Stitek); -1 zadny.</summary>
    Public Shared Function IDTiskopisStitek(ByVal IDDoprava As Integer) As Integer
        Return NETCore.Dopravy.Doprava.Cislo("Tiskopis_ID_Stitek", IDDoprava, -1)
    End Function

    ''' <summary>U dopravy se tiskne stitek zasilky (Tisknout_Stitek = 1).</summary>
    Public Shared Function TisknoutStitek(ByVal IDDoprava As Integer) As Boolean
        Return NETCore.Dopravy.Doprava.Cislo("Tisknout_Stitek", IDDoprava, 0) = 1
    End Function

    ''' <summary>Slozka, do ktere export zasilek (044 FrmExport) navrhuje soubor (Z_SYSTEM_GLOBAL_SETTING 300044001).</summary>
    Public Shared Function DefaultExportFolder() As String
        Dim cm As New SqlCommand("SELECT SET_VALUE FROM Z_SYSTEM_GLOBAL_SETTING WITH (NOLOCK) WHERE SET_ID=300044001", NETCore.Database.Connection)
        Try
            Return Trim(cm.ExecuteScalar & "")
        Finally
            NETCore.Database.Close(cm)
        End Try
    End Function
End Class
End Namespace
