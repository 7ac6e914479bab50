' Maintains supplier stock rows keyed by the supplier's item code. CreateItem inserts them,
' DeleteItem and ClearItems remove them, and Priradit links each row to a product through the
' cross-reference table. The match on code is narrowed by brand and by prefix only when the
' supplier's settings ask for it. Linking only touches rows that already exist, so
' UpdateItems_ProduktIDs follows loading the rows.
Namespace NETCore.Partneri.Dodavatel
''' <summary>
''' Stavy skladu dodavatele (SYSTEM_Kontakty_Dodavatele_StavSkladu): polozky podle kodu dodavatele,
''' prirazene k produktum pres minicross (SYSTEM_Kontakty_Cross) podle kodu, pripadne znacky a
''' prefixu.
''' </summary>
Public Class StavySkladu

    Public Shared Sub CreateItem(ByVal IDDodavatel As Integer, ByVal Kod As String, ByVal Mnozstvi As Double, ByVal Znacka As String, ByVal Pobocka As String, ByVal Prefix As String, ByVal IDPobocka As Integer)
        ' DatumAktualizace takes the database server's time, not the client's.
        Database.Execute("INSERT INTO SYSTEM_Kontakty_Dodavatele_StavSkladu (ID_Partner, Kod_Zbozi, MJ_Skladem, Znacka, Pobocka, Prefix, IDPobocka, DatumAktualizace) VALUES (@ID, @Kod, @MJ, @Znacka, @Pobocka, @Prefix, @IDPobocka, GETDATE())", "@ID", IDDodavatel, "@Kod", Kod, "@MJ", Mnozstvi, "@Znacka", Znacka, "@Pobocka", Pobocka, "@Prefix", Prefix, "@IDPobocka", IDPobocka)
    End Sub

    ''' <summary>Odstrani polozku stavu skladu ID.</summary>
    Public Shared Sub DeleteItem(ByVal ID As Integer)
        Cenik.Provest("DELETE FROM SYSTEM_Kontakty_Dodavatele_StavSkladu WHERE ID=@ID", ID)
    End Sub

    Public Shared Sub ClearItems(ByVal IDDodavatel As Integer)
        ' Removes every stock row of the supplier, across all branches.
        Cenik.Provest("DELETE FROM SYSTEM_Kontakty_Dodavatele_StavSkladu WHERE ID_Partner=@ID", IDDodavatel)
    End Sub

    ''' <summary>Priradi polozkam dodavatele produkty podle minicrossu; False pri chybe.</summary>
    Public Shared Function UpdateItems_ProduktIDs(ByVal IDDodavatel As Integer) As Boolean
        Return Priradit(IDDodavatel, -1)
    End Function

    ''' <summary>Totez jen pro polozky, ktere minicross vede k produktu IDProdukt.</summary>
    Public Shared Function UpdateItems_ProduktID(ByVal IDDodavatel As Integer, ByVal IDProdukt As Integer) As Boolean
        Return Priradit(IDDodavatel, IDProdukt)
    End Function

    Private Shared Function Priradit(ByVal IDDodavatel As Integer, ByVal IDProdukt As Integer) As Boolean
        ' Correlated condition between the cross row C and the stock row S. With brand resolution
        ' on and prefix resolution off, it compares code and brand but ignores prefix.
        Dim shoda As String = "C.ID_Kontakt=S.ID_Partner AND C.Cizi_Kod=S.Kod_Zbozi" &
            If(Dodavatel.UseBrandResolution(IDDodavatel), " AND C.Znacka=S.Znacka", "") &
            If(Dodavatel.UsePrefixResolution(IDDodavatel), " AND C.Prefix=S.Prefix", "")
        ' TOP 1 has no ORDER BY, so it takes one matching cross row in no defined order. When none
        ' matches, the subquery yields NULL and the row's ID_Produkt is cleared. With IDProdukt 0
        ' or -1 the EXISTS filter is left out, so every row of the supplier is reassigned.
        Dim cm As New SqlCommand("UPDATE SYSTEM_Kontakty_Dodavatele_StavSkladu SET ID_Produkt=(SELECT TOP 1 C.ID_Produkt FROM SYSTEM_Kontakty_Cross C WHERE " & shoda & ") " &
                                 "FROM SYSTEM_Kontakty_Dodavatele_StavSkladu S WHERE S.ID_Partner=@ID" &
                                 If(IDProdukt > 0, " AND EXISTS (SELECT 1 FROM SYSTEM_Kontakty_Cross C WHERE " & shoda & " AND C.ID_Produkt=@Produkt)", ""), Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", IDDodavatel)
            cm.Parameters.AddWithValue("@Produkt", IDProdukt)
            cm.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            ' Errors are logged through the shared handler and reported as False instead of being
            ' thrown.
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            Return False
        Finally
            Database.Close(cm)
        End Try
    End Function

    ''' <summary>Nazev skladu (pobocky) dodavatele GALLENEX podle jeho cisla, jak ho uvadi stav skladu dodavatele; "" neni-li.</summary>
    Public Shared Function GetGALLENEXStrediskoNazev(ByVal IDPobocka As Integer) As String
        ' The query has no supplier filter, so it returns the first non-empty name stored under
        ' that branch number by any supplier, trimmed; & "" turns a missing result into "".
        Return Trim(Database.Scalar("SELECT TOP 1 Pobocka FROM SYSTEM_Kontakty_Dodavatele_StavSkladu WHERE IDPobocka=@ID AND isnull(Pobocka,'')<>''", "@ID", IDPobocka) & "")
    End Function

End Class
End Namespace
