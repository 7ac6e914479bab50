' Reads and writes a competitor's price rows in SYSTEM_Kontakty_Konkurence_Cenik, keyed by partner
' ID, item code and brand. Every statement is built by Prikaz and its command is closed in
' Finally. Create calls Exists to choose between update and insert. A Nothing brand is compared
' and stored as '', so rows holding NULL or '' match alike.
Namespace NETCore.Partneri.Konkurence
''' <summary>
''' Cenik konkurence (SYSTEM_Kontakty_Konkurence_Cenik): ceny polozek konkurenta podle jeho kodu
''' a znacky.
''' </summary>
Public Class Cenik

    Private Shared Function Prikaz(ByVal Sql As String, ByVal ParamArray Hodnoty() As Object) As SqlCommand
        Dim cm As New SqlCommand(Sql, Database.Connection)
        For i As Integer = 0 To Hodnoty.Length - 1
            cm.Parameters.AddWithValue("@P" & i, Hodnoty(i))
        Next
        Return cm
    End Function

    Public Shared Sub Clear(ByVal IDPartner As Integer)
        Dim cm = Prikaz("DELETE FROM SYSTEM_Kontakty_Konkurence_Cenik WHERE ID_Kontakt=@P0", IDPartner)
        Try
            cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
    End Sub

    ''' <summary>True, kdyz konkurent ma polozku s kodem a znackou (krome polozky KromeID).</summary>
    Public Shared Function Exists(ByVal IDPartner As Integer, ByVal Kod As String, ByVal Znacka As String, Optional ByVal KromeID As Integer = -1) As Boolean
        ' Pass an item's own ID as KromeID to leave that item out of the count.
        Dim cm = Prikaz("SELECT count(*) FROM SYSTEM_Kontakty_Konkurence_Cenik WHERE ID_Kontakt=@P0 AND Kod=@P1 AND isnull(Znacka,'')=@P2 AND ID<>@P3", IDPartner, Kod, If(Znacka, ""), KromeID)
        Try
            Return CInt(cm.ExecuteScalar) > 0
        Finally
            Database.Close(cm)
        End Try
    End Function

    ''' <summary>Zapise cenu polozky; s Prepsat zmeni cenu existujici polozky, jinak prida novou.</summary>
    Public Shared Sub Create(ByVal IDPartner As Integer, ByVal Kod As String, ByVal Znacka As String, ByVal Cena As Double, ByVal Prepsat As Boolean)
        Dim cm As SqlCommand
        ' Without Prepsat a new row is always inserted, so two calls for the same code and brand
        ' leave two rows.
        If Prepsat AndAlso Exists(IDPartner, Kod, Znacka) Then
            ' Changes every row matching code and brand and sets Datum to the server time.
            cm = Prikaz("UPDATE SYSTEM_Kontakty_Konkurence_Cenik SET Cena=@P3, Datum=GETDATE() WHERE ID_Kontakt=@P0 AND Kod=@P1 AND isnull(Znacka,'')=@P2", IDPartner, Kod, If(Znacka, ""), Cena)
        Else
            cm = Prikaz("INSERT INTO SYSTEM_Kontakty_Konkurence_Cenik (ID_Kontakt, Kod, Znacka, Cena, Datum) VALUES (@P0, @P1, @P2, @P3, GETDATE())", IDPartner, Kod, If(Znacka, ""), Cena)
        End If
        Try
            cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
    End Sub

End Class
End Namespace
