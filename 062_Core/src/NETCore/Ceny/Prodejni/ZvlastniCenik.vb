Namespace NETCore.Ceny.Prodejni
''' <summary>
''' Zvlastni (individualni) ceny zakaznika (SYSTEM_Kontakty_Indivceny).
''' </summary>
Public Class ZvlastniCenik

    ''' <summary>
    ''' Hlidani minimalni marze u individualni ceny ID: False ji vypina (VypnoutMinMarzi = 1),
    ''' bez nastaveni se hlida.
    ''' </summary>
    Public Shared Property CheckMinimumProfit(ByVal ID As Integer) As Boolean
        Get
            Return Val(Database.Scalar("SELECT isnull(VypnoutMinMarzi,0) FROM SYSTEM_Kontakty_Indivceny WHERE ID=@ID", "@ID", ID) & "") <> 1
        End Get
        Set(ByVal value As Boolean)
            Database.Execute("UPDATE SYSTEM_Kontakty_Indivceny SET VypnoutMinMarzi=@V WHERE ID=@ID", "@V", If(value, 0, 1), "@ID", ID)
        End Set
    End Property

    ''' <summary>
    ''' Zapise zakaznikovi IDKontakt zvlastni cenu Cena produktu IDProdukt (NaSkupinu: pro celou skupinu);
    ''' hlidani minimalni marze zustava zapnute. Vraci ID zaznamu.
    ''' </summary>
    Public Shared Function Save(ByVal IDProdukt As Integer, ByVal IDKontakt As Integer, ByVal Cena As Double, ByVal NaSkupinu As Boolean) As Integer
        Dim cm As New SqlCommand("INSERT INTO SYSTEM_Kontakty_Indivceny (ID_Kontakt, ID_Podprodukt, ID_Skupina, NaSkupinu, VypnoutMinMarzi, Cena, Sleva, ID_Typ, ID_Uzivatel, Datum) " &
                                 "VALUES (@Kontakt, @Produkt, @Skupina, @NaSkupinu, 0, @Cena, 0, 0, @Uzivatel, getdate()) SELECT SCOPE_IDENTITY()", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@Kontakt", IDKontakt)
            cm.Parameters.AddWithValue("@Produkt", IDProdukt)
            cm.Parameters.AddWithValue("@Skupina", Produkty.Produkt.IDSkupina(IDProdukt))
            cm.Parameters.AddWithValue("@NaSkupinu", If(NaSkupinu, 1, 0))
            cm.Parameters.AddWithValue("@Cena", Cena)
            cm.Parameters.AddWithValue("@Uzivatel", CurrentConnection.mdCurrent.User.ID)
            Return CInt(Val(cm.ExecuteScalar & ""))
        Finally
            Database.Close(cm)
        End Try
    End Function

End Class
End Namespace
