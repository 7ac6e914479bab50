Imports System.Data.SqlClient
Imports Core.NETCore.Produkty.Enums

Namespace NETCore.Ceny.Prodejni
''' <summary>Generatory a hromadne zmeny prodejnich cen po urovnich struktury skladu (cast Ceny, 043).</summary>
Partial Public Class Produktove

    ''' <summary>
    ''' Produkty (SKLAD_Produkty p, jejich skupina zbozi s) v rozsahu: dodavatel (-1 vsichni), uroven
    ''' struktury a jeji ID (-1 vse); bez Prepsat jen ty, jejichz skupina nema zamek cen (ZamekMOC).
    ''' </summary>
    Private Shared Function ProduktyRozsahu(ByVal IDDodavatel As Integer, ByVal Level As UrovenSkladu, ByVal IDSkupina As Integer, ByVal Prepsat As Boolean) As List(Of Integer)
        Dim Podminka As String
        Select Case Level
            Case UrovenSkladu.Skupina : Podminka = "s.ID_Skupina=@G"
            Case UrovenSkladu.Podskupina : Podminka = "s.ID_Podskupina=@G"
            Case UrovenSkladu.Sortiment : Podminka = "s.ID_Sortiment=@G"
            Case UrovenSkladu.Produkt : Podminka = "s.ID=@G"
            Case Else : Podminka = "1=1"
        End Select
        Dim cm As New SqlCommand("SELECT p.ID FROM SKLAD_Produkty p JOIN SKLAD_Produkty s ON s.ID=p.ID_Parent WHERE p.ID_Level=2 AND " & Podminka &
                                 " AND (@D<=0 OR p.ID_Dodavatel=@D) AND (@Z=1 OR isnull(s.ZamekMOC,0)=0) ORDER BY p.ID", Database.Connection)
        Dim l As New List(Of Integer)
        Dim rd As SqlDataReader = Nothing
        Try
            cm.Parameters.AddWithValue("@G", IDSkupina)
            cm.Parameters.AddWithValue("@D", IDDodavatel)
            cm.Parameters.AddWithValue("@Z", If(Prepsat, 1, 0))
            rd = cm.ExecuteReader
            While rd.Read
                l.Add(CInt(rd(0)))
            End While
        Finally
            Database.Close(rd, cm)
        End Try
        Return l
    End Function

    ''' <summary>
    ''' Smaze ceny cenovych hladin (mimo pultovou, hladina 0) produktu v rozsahu v cenove oblasti IDArea;
    ''' zamcene skupiny jen s PrepsatZamcene.
    ''' </summary>
    Public Shared Sub ClearLevelPrices(ByVal IDDodavatel As Integer, ByVal Level As UrovenSkladu, ByVal IDSkupina As Integer, ByVal IDArea As Integer, ByVal PrepsatZamcene As Boolean)
        For Each IDProdukt In ProduktyRozsahu(IDDodavatel, Level, IDSkupina, PrepsatZamcene)
            Database.Execute("DELETE SKLAD_Produkty_Ceny WHERE ID_Produkt=@P AND ID_Hladina<>0 AND isnull(ID_Area,-1)=@A", "@P", IDProdukt, "@A", IDArea)
        Next
    End Sub

    Private Shared Function MaPultovouCenu(ByVal IDProdukt As Integer, ByVal IDArea As Integer) As Boolean
        Return CInt(Database.Scalar("SELECT count(*) FROM SKLAD_Produkty_Ceny WHERE ID_Produkt=@P AND ID_Hladina=0 AND isnull(ID_Area,-1)=@A AND Cena_Prodejni>0", "@P", IDProdukt, "@A", IDArea)) > 0
    End Function

    ''' <summary>
    ''' Navrhne pultove ceny (NavrhnoutPultovouCenuProduktu, na 2 mista) produktu urovne Level a jeji
    ''' skupiny IDSkupina v oblasti IDArea; JenBezCeny jen produktum, ktere pultovou cenu nemaji.
    ''' </summary>
    Public Shared Sub NavrhnoutPultoveCenySkupin(ByVal Level As UrovenSkladu, ByVal IDSkupina As Integer, ByVal IDArea As Integer, ByVal IDDodavatel As Integer,
                                                 ByVal PrepsatZamcene As Boolean, ByVal Vsechny As Boolean, ByVal JenBezCeny As Boolean, ByVal IDMena As Integer)
        For Each IDProdukt In ProduktyRozsahu(IDDodavatel, Level, IDSkupina, PrepsatZamcene)
            If JenBezCeny AndAlso MaPultovouCenu(IDProdukt, IDArea) Then Continue For
            NavrhnoutPultovouCenuProduktu(IDProdukt, 2, IDArea)
        Next
    End Sub

    ''' <summary>Navrhne pultove ceny produktu, ktere nalezl import IDSession (IMPORT_DiffDatabase), v oblasti IDArea.</summary>
    Public Shared Sub NavrhnoutPultoveCenySkupin(ByVal IDArea As Integer, ByVal IDSession As Integer, ByVal PrepsatZamcene As Boolean, ByVal Vsechny As Boolean, ByVal JenBezCeny As Boolean)
        Dim Skupiny As New List(Of Integer)
        Dim cm As New SqlCommand("SELECT DISTINCT IDProdukt FROM IMPORT_DiffDatabase WHERE IDSession=@S AND IDProdukt>0", Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            cm.Parameters.AddWithValue("@S", IDSession)
            rd = cm.ExecuteReader
            While rd.Read
                Skupiny.Add(CInt(rd(0)))
            End While
        Finally
            Database.Close(rd, cm)
        End Try
        For Each ID In Skupiny
            NavrhnoutPultoveCenySkupin(UrovenSkladu.Nazev, ID, IDArea, -1, PrepsatZamcene, Vsechny, JenBezCeny, -1)
        Next
    End Sub

    ''' <summary>Navrhne pultove ceny produktu dodavatele na urovni Level a jeji skupine IDSkupina v oblasti IDArea.</summary>
    Public Shared Sub NavrhnoutPultoveCenyProduktu(ByVal IDDodavatel As Integer, ByVal Level As UrovenSkladu, ByVal IDSkupina As Integer, ByVal IDArea As Integer,
                                                   ByVal IDMena As Integer, ByVal PrepsatZamcene As Boolean, ByVal JenBezCeny As Boolean)
        NavrhnoutPultoveCenySkupin(Level, IDSkupina, IDArea, IDDodavatel, PrepsatZamcene, False, JenBezCeny, IDMena)
    End Sub

    ''' <summary>
    ''' Navrhne pultove ceny produktu dodavatele v oblasti IDArea: vsech (IDSession -1, generator 043),
    ''' nebo jen karet z relace importu IDSession (import skupin 022).
    ''' </summary>
    Public Shared Sub NavrhnoutPultoveCenyProduktu(ByVal IDDodavatel As Integer, ByVal IDArea As Integer, ByVal IDSession As Integer, ByVal PrepsatZamcene As Boolean, ByVal JenBezCeny As Boolean)
        If IDSession > 0 Then
            NavrhnoutPultoveCenyImportu(IDDodavatel, IDArea, IDSession, PrepsatZamcene, False)
        Else
            NavrhnoutPultoveCenySkupin(UrovenSkladu.Vse, -1, IDArea, IDDodavatel, PrepsatZamcene, False, JenBezCeny, -1)
        End If
    End Sub

    ''' <summary>Je mena IDMena cizi (ne hlavni obchodni mena a ne -1)?</summary>
    Private Shared Function CiziMena(ByVal IDMena As Integer) As Boolean
        Return IDMena > 0 AndAlso IDMena <> Core.Setting.SettingForMenaKurz.HlavniObchodniMena
    End Function

    Private Shared Sub NastavitCizi(ByVal IDProdukt As Integer, ByVal IDHladina As Integer, ByVal IDArea As Integer, ByVal IDMena As Integer, ByVal Sloupec As String, ByVal Hodnota As Double)
        Dim cm As New SqlCommand("UPDATE SKLAD_Produkty_Ceny_Cizi SET " & Sloupec & "=@C WHERE ID_Produkt=@P AND ID_Hladina=@H AND isnull(ID_Area,-1)=@A AND ID_Mena=@M; " &
                                 "IF @@ROWCOUNT=0 INSERT INTO SKLAD_Produkty_Ceny_Cizi (ID_Produkt, ID_Hladina, ID_Area, ID_Mena, " & Sloupec & ") VALUES (@P, @H, @A, @M, @C)", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@P", IDProdukt)
            cm.Parameters.AddWithValue("@H", IDHladina)
            cm.Parameters.AddWithValue("@A", IDArea)
            cm.Parameters.AddWithValue("@M", IDMena)
            cm.Parameters.AddWithValue("@C", Hodnota)
            cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
    End Sub

    ''' <summary>Prodejni cena produktu v hladine a oblasti v mene IDMena (cizi mena do SKLAD_Produkty_Ceny_Cizi).</summary>
    Public Shared Property ProdejniCena(ByVal IDProdukt As Integer, ByVal IDHladina As Integer, ByVal IDArea As Integer, ByVal IDMena As Integer) As Double
        Get
            Return HodnotaMena(IDProdukt, IDHladina, IDArea, IDMena, "Cena_Prodejni")
        End Get
        Set(value As Double)
            If CiziMena(IDMena) Then
                NastavitCizi(IDProdukt, IDHladina, IDArea, IDMena, "Cena_Prodejni", value)
            Else
                Nastavit(IDProdukt, IDHladina, IDArea, value)
            End If
        End Set
    End Property

    ''' <summary>Rabat v procentech produktu v hladine a oblasti v mene IDMena.</summary>
    Public Shared Property ProdejniCena_RabatProcenta(ByVal IDProdukt As Integer, ByVal IDHladina As Integer, ByVal IDArea As Integer, ByVal IDMena As Integer) As Double
        Get
            Return HodnotaMena(IDProdukt, IDHladina, IDArea, IDMena, "Rabat_Procenta")
        End Get
        Set(value As Double)
            If CiziMena(IDMena) Then
                NastavitCizi(IDProdukt, IDHladina, IDArea, IDMena, "Rabat_Procenta", value)
                Return
            End If
            Dim cm As New SqlCommand("UPDATE SKLAD_Produkty_Ceny SET Rabat_Procenta=@C WHERE ID_Produkt=@P AND ID_Hladina=@H AND isnull(ID_Area,-1)=@A; " &
                                     "IF @@ROWCOUNT=0 INSERT INTO SKLAD_Produkty_Ceny (ID_Produkt, ID_Hladina, ID_Area, Rabat_Procenta) VALUES (@P, @H, @A, @C)", Database.Connection)
            Try
                cm.Parameters.AddWithValue("@P", IDProdukt)
                cm.Parameters.AddWithValue("@H", IDHladina)
                cm.Parameters.AddWithValue("@A", IDArea)
                cm.Parameters.AddWithValue("@C", value)
                cm.ExecuteNonQuery()
            Finally
                Database.Close(cm)
            End Try
        End Set
    End Property
End Class
End Namespace
