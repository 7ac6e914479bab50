' Keeps each whole-to-part link in CROSS_Rozklady unique by celek, its type, dil and its type.
Namespace NETCore.Prevodniky
''' <summary>
''' Rozklady celku na dily (CROSS_Rozklady).
''' </summary>
Public Class Rozklady

    ''' <summary>
    ''' Zapise dil k celku, pokud tam jeste neni, a vrati ID radku rozkladu.
    ''' </summary>
    Public Shared Function Create(ByVal IDCelek As Integer, ByVal TypCelek As Enums.TypKarty, ByVal IDDil As Integer, ByVal TypDil As Enums.TypKarty, ByVal Privlastek As String) As Integer
        Dim cm As New SqlCommand("SELECT ID FROM CROSS_Rozklady WHERE ID_Celek=@IDCelek AND ID_Typ_Celek=@TypCelek AND ID_Dil=@IDDil AND ID_Typ_Dil=@TypDil", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@IDCelek", IDCelek)
            cm.Parameters.AddWithValue("@TypCelek", CInt(TypCelek))
            cm.Parameters.AddWithValue("@IDDil", IDDil)
            cm.Parameters.AddWithValue("@TypDil", CInt(TypDil))
            ' An existing link returns its ID at once, and the given Privlastek is ignored.
            Dim o As Object = cm.ExecuteScalar
            If o IsNot Nothing AndAlso Not IsDBNull(o) Then Return CInt(o)
            ' The same command is reused, so the four key parameters already bound carry over and
            ' only @Privlastek is added; SCOPE_IDENTITY returns the new row's ID.
            cm.CommandText = "INSERT INTO CROSS_Rozklady (ID_Celek, ID_Typ_Celek, ID_Dil, ID_Typ_Dil, Privlastek) VALUES (@IDCelek, @TypCelek, @IDDil, @TypDil, @Privlastek) SELECT SCOPE_IDENTITY()"
            ' Nothing becomes empty text, and longer text is cut to its first 25 characters.
            cm.Parameters.AddWithValue("@Privlastek", Left(Privlastek & "", 25))
            Return CInt(cm.ExecuteScalar)
        Finally
            Database.Close(cm)
        End Try
    End Function

End Class
End Namespace
