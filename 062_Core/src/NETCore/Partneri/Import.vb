Namespace NETCore.Partneri
''' <summary>
''' Zalozeni partnera z importu kontaktu (Import_Kontakty): karta sidla s adresou, ICO/DIC, platcem
''' DPH, poznamkou a prihlasenim do e-shopu, e-maily a telefony jako kontakty partnera.
''' </summary>
Public Class Import

    ''' <summary>Druh kontaktu (a_Ciselnik) podle kodu ve Val_2 ciselniku druhu kontaktu; -1, kdyz neni.</summary>
    Private Shared Function TypKontaktu(ByVal Kod As String) As Integer
        Return Database.ScalarID("SELECT TOP 1 ID FROM a_Ciselnik WHERE CiselnikID=@Ciselnik AND Val_2=@Kod", "@Ciselnik", CiselnikDruhuKontaktu, "@Kod", Kod)
    End Function

    ''' <summary>Ciselnik druhu kontaktu (telefon, e-mail ...).</summary>
    Public Const CiselnikDruhuKontaktu As Integer = 42

    ''' <summary>
    ''' Zalozi partnera s danym ID (z Database.NewID, nebo ze sloupce souboru: radek s timto ID se
    ''' zalozi, kdyz jeste neni); vraci jeho ID.
    ''' </summary>
    Public Shared Function CreatePartner(ByVal ID As Integer, ByVal NazevFirmy As String, ByVal Ulice As String, ByVal Mesto As String, ByVal PSC As String, ByVal IDStat As Integer, ByVal ICO As String, ByVal DIC As String, ByVal ICDPH As String, ByVal Email1 As String, ByVal Email2 As String, ByVal Telefon1 As String, ByVal Telefon2 As String, ByVal Poznamka As String, ByVal PlatceDPH As Boolean, ByVal EshopLogin As String, ByVal EshopHeslo As String) As Integer
        Dim cm As New SqlCommand("IF NOT EXISTS (SELECT ID FROM SYSTEM_Kontakty WHERE ID=@ID) BEGIN SET IDENTITY_INSERT SYSTEM_Kontakty ON; INSERT INTO SYSTEM_Kontakty (ID) VALUES (@ID); SET IDENTITY_INSERT SYSTEM_Kontakty OFF END", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", ID)
            cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
        cm = New SqlCommand("UPDATE SYSTEM_Kontakty SET NazevFirmy=@Nazev, Ulice=@Ulice, Mesto=@Mesto, PSC=@PSC, Stat=@Stat, ICO=@ICO, DIC=@DIC, ICDPH=@ICDPH, PlatceDPH=@Platce, Poznamka_1=@Poznamka, " &
                                 "Eshop_Login=@Login, Eshop_Heslo=@Heslo, ID_Zavedl=@Zavedl, Je_Provozovna=0, DatumZavedeni=GETDATE() WHERE ID=@ID", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@Nazev", NazevFirmy)
            cm.Parameters.AddWithValue("@Ulice", Ulice)
            cm.Parameters.AddWithValue("@Mesto", Mesto)
            cm.Parameters.AddWithValue("@PSC", PSC)
            cm.Parameters.AddWithValue("@Stat", IDStat)
            cm.Parameters.AddWithValue("@ICO", ICO)
            cm.Parameters.AddWithValue("@DIC", DIC)
            cm.Parameters.AddWithValue("@ICDPH", ICDPH)
            cm.Parameters.AddWithValue("@Platce", If(PlatceDPH, 1, 0))
            cm.Parameters.AddWithValue("@Poznamka", Poznamka)
            cm.Parameters.AddWithValue("@Login", EshopLogin)
            cm.Parameters.AddWithValue("@Heslo", EshopHeslo)
            cm.Parameters.AddWithValue("@Zavedl", CurrentConnection.mdCurrent.User.ID)
            cm.Parameters.AddWithValue("@ID", ID)
            cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
        For Each k In {Tuple.Create("EMAIL", Email1), Tuple.Create("EMAIL", Email2), Tuple.Create("TEL", Telefon1), Tuple.Create("TEL", Telefon2)}
            If Trim(k.Item2 & "").Length > 0 Then Partner.AddKontakt(ID, Trim(k.Item2), TypKontaktu(k.Item1))
        Next
        Return ID
    End Function

End Class
End Namespace
