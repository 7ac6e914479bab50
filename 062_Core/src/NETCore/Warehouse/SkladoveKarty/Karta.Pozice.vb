Namespace NETCore.Warehouse.SkladoveKarty
''' <summary>
''' Pozice skladove karty (SKLAD_Karty_Pozice: vazby karet na pozice SKLAD_CIS_Pozice, zrusena vazba
''' ma Deleted 1) a jeji zjednodusene umisteni (SKLAD_Karty.Pozice_Zjednodusena).
''' </summary>
Partial Public Class Karta

    ''' <summary>Pocet platnych vazeb karet na pozici IDPozice.</summary>
    Public Shared Function GetPocetKaretPridelenyKPozici(ByVal IDPozice As Integer) As Integer
        Return CInt(Hodnota("SELECT COUNT(*) FROM SKLAD_Karty_Pozice WHERE ID_Pozice=@ID AND isnull(Deleted,0)=0", IDPozice))
    End Function

    ''' <summary>Priradi karte IDSkladKarta pozici IDPozice.</summary>
    Public Shared Sub AddPozice(ByVal IDPozice As Integer, ByVal IDSkladKarta As Integer)
        Using cn As SqlConnection = Database.Connection
            Dim cm As New SqlCommand("INSERT INTO SKLAD_Karty_Pozice (ID_SkladKarta, ID_Pozice, Deleted) VALUES (@Karta, @Pozice, 0)", cn)
            cm.Parameters.AddWithValue("@Karta", IDSkladKarta)
            cm.Parameters.AddWithValue("@Pozice", IDPozice)
            cm.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>Zrusi vazbu karty na pozici ID (SKLAD_Karty_Pozice.ID).</summary>
    Public Shared Sub DeletePozice(ByVal ID As Integer)
        Using cn As SqlConnection = Database.Connection
            Dim cm As New SqlCommand("UPDATE SKLAD_Karty_Pozice SET Deleted=1 WHERE ID=@ID", cn)
            cm.Parameters.AddWithValue("@ID", ID)
            cm.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>Zjednodusene umisteni karty IDKarta (text).</summary>
    Public Shared Property UmisteniZjednodusene(ByVal IDKarta As Integer) As String
        Get
            Return Trim(Hodnota("SELECT Pozice_Zjednodusena FROM SKLAD_Karty WHERE ID=@ID", IDKarta) & "")
        End Get
        Set(ByVal value As String)
            Using cn As SqlConnection = Database.Connection
                Dim cm As New SqlCommand("UPDATE SKLAD_Karty SET Pozice_Zjednodusena=@Pozice WHERE ID=@ID", cn)
                cm.Parameters.AddWithValue("@Pozice", value)
                cm.Parameters.AddWithValue("@ID", IDKarta)
                cm.ExecuteNonQuery()
            End Using
        End Set
    End Property

    ''' <summary>Nazvy pozic, na ktere je karta IDKarta prirazena, oddelene carkou (zjednodusene umisteni).</summary>
    Public Shared Function ZakladniPoziceDoZjednodusenePozice(ByVal IDKarta As Integer) As String
        Return Trim(Hodnota("SELECT string_agg(P.Position, ',') FROM SKLAD_Karty_Pozice V JOIN (" & Locations.Location.TablePositionsWithPattern & ") P ON P.ID=V.ID_Pozice " &
                            "WHERE V.ID_SkladKarta=@ID AND isnull(V.Deleted,0)=0", IDKarta) & "")
    End Function

End Class
End Namespace
