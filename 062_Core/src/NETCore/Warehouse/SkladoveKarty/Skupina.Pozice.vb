' Manages links of groups to warehouse positions in SKLAD_Karty_Skupiny_Pozice and each group's
' simplified location text per warehouse in SKLAD_Karty_Skupiny_PoziceZ. Links are not removed but
' marked Deleted=1, and both the count and the joined name list skip marked rows.
' ZakladniPoziceDoZjednodusenePozice builds a text from live links, and UmisteniZjednodusene reads
' or replaces the stored text. Each member opens its own connection in a Using block.
Namespace NETCore.Warehouse.SkladoveKarty
''' <summary>
''' Pozice skupin ve skladech (SKLAD_Karty_Skupiny_Pozice, zrusena vazba ma Deleted 1) a zjednodusene
''' umisteni skupiny ve skladu (SKLAD_Karty_Skupiny_PoziceZ).
''' </summary>
Partial Public Class Skupina

    ''' <summary>Pocet platnych vazeb skupin na pozici IDPozice.</summary>
    Public Shared Function GetPocetKaretPridelenyKPozici(ByVal IDPozice As Integer) As Integer
        Using cn As SqlConnection = Database.Connection
            ' Rows with NULL Deleted count as live.
            Dim cm As New SqlCommand("SELECT COUNT(*) FROM SKLAD_Karty_Skupiny_Pozice WHERE ID_Pozice=@ID AND isnull(Deleted,0)=0", cn)
            cm.Parameters.AddWithValue("@ID", IDPozice)
            Return CInt(cm.ExecuteScalar)
        End Using
    End Function

    ''' <summary>Zrusi vazbu skupiny na pozici ID (SKLAD_Karty_Skupiny_Pozice.ID).</summary>
    Public Shared Sub DeletePozice(ByVal ID As Integer)
        Using cn As SqlConnection = Database.Connection
            ' The row stays in the table; after this, Skupina.AddPozice finds no live link for
            ' that position and inserts a new row.
            Dim cm As New SqlCommand("UPDATE SKLAD_Karty_Skupiny_Pozice SET Deleted=1 WHERE ID=@ID", cn)
            cm.Parameters.AddWithValue("@ID", ID)
            cm.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>Zjednodusene umisteni skupiny IDSkupina ve skladu IDSklad (text).</summary>
    Public Shared Property UmisteniZjednodusene(ByVal IDSkupina As Integer, ByVal IDSklad As Integer) As String
        Get
            Using cn As SqlConnection = Database.Connection
                ' A group and warehouse without a row give an empty string.
                Dim cm As New SqlCommand("SELECT Pozice FROM SKLAD_Karty_Skupiny_PoziceZ WHERE ID_Skupina=@Skupina AND ID_Sklad=@Sklad", cn)
                cm.Parameters.AddWithValue("@Skupina", IDSkupina)
                cm.Parameters.AddWithValue("@Sklad", IDSklad)
                Return Trim(cm.ExecuteScalar & "")
            End Using
        End Get
        Set(ByVal value As String)
            Using cn As SqlConnection = Database.Connection
                ' DELETE then INSERT in one batch replaces the text, keeping at most one row per
                ' group and warehouse.
                Dim cm As New SqlCommand("DELETE FROM SKLAD_Karty_Skupiny_PoziceZ WHERE ID_Skupina=@Skupina AND ID_Sklad=@Sklad; " &
                                         "INSERT INTO SKLAD_Karty_Skupiny_PoziceZ (ID_Sklad, ID_Skupina, Pozice) VALUES (@Sklad, @Skupina, @Pozice)", cn)
                cm.Parameters.AddWithValue("@Skupina", IDSkupina)
                cm.Parameters.AddWithValue("@Sklad", IDSklad)
                cm.Parameters.AddWithValue("@Pozice", value)
                cm.ExecuteNonQuery()
            End Using
        End Set
    End Property

    ''' <summary>Nazvy pozic skupiny IDSkupina ve skladu IDSklad, oddelene carkou (zjednodusene umisteni).</summary>
    Public Shared Function ZakladniPoziceDoZjednodusenePozice(ByVal IDSkupina As Integer, ByVal IDSklad As Integer) As String
        Using cn As SqlConnection = Database.Connection
            ' Joins live links to the position table built by TablePositionsWithPattern; positions
            ' A1 and B2 give "A1,B2", no links give NULL and so an empty string, and without
            ' WITHIN GROUP the order of names is not fixed.
            Dim cm As New SqlCommand("SELECT string_agg(P.Position, ',') FROM SKLAD_Karty_Skupiny_Pozice V JOIN (" & Locations.Location.TablePositionsWithPattern & ") P ON P.ID=V.ID_Pozice " &
                                     "WHERE V.ID_Skupina=@Skupina AND V.ID_Sklad=@Sklad AND isnull(V.Deleted,0)=0", cn)
            cm.Parameters.AddWithValue("@Skupina", IDSkupina)
            cm.Parameters.AddWithValue("@Sklad", IDSklad)
            Return Trim(cm.ExecuteScalar & "")
        End Using
    End Function

End Class
End Namespace
