' Exposes shared, per-ID accessors over SKLAD_Produkty rows for product groups, on top of the base
' Skupina. Most reads go through Hodnota, which selects one column or expression for the given ID,
' and most writes through the two Zapsat overloads, which update one column; Booleans are stored
' as 1/0 and getters compare with 1. Create inserts a card and, when a name is given, then calls
' ZaraditNazev to fill ID_Nazev and the three structure levels derived from it; Update reuses that
' step. A shared interface slot is set with SetNew and read with GetNew.
Namespace NETCore.Produkty
''' <summary>
''' Skupiny zbozi (SKLAD_Produkty): udaje drzi Core.Shared.NETCore.Produkty.Skupina (038).
''' </summary>
Public Class Skupina
    Inherits Core.[Shared].NETCore.Produkty.Skupina
    ''' <summary>
    ''' Shared by every caller; it is Nothing until SetNew stores a value, and GetNew returns
    ''' whatever was stored last.
    ''' </summary>
    Private Shared iInterface As IxlezaInterface_Skupina = Nothing

    Public Shared Sub SetNew(ByVal Value As IxlezaInterface_Skupina)
        iInterface = Value
    End Sub

    Public Shared ReadOnly Property GetNew As IxlezaInterface_Skupina
        Get
            Return iInterface
        End Get
    End Property

    ''' <summary>
    ''' Nazev skupiny (SKLAD_Produkty.ID_Nazev).
    ''' </summary>
    Public Shared Property IDNazev(ByVal IDSkupina As Integer) As Integer
        Get
            ' isnull turns a card without a name into -1 inside SQL, so callers test for values
            ' below 1.
            Return Database.ScalarID("SELECT isnull(ID_Nazev,-1) FROM SKLAD_Produkty WHERE ID=@ID", "@ID", IDSkupina)
        End Get
        Set(ByVal value As Integer)
            ' Writes only ID_Nazev; the sortiment, subgroup and group columns keep their old
            ' values, unlike ZaraditNazev.
            Database.Execute("UPDATE SKLAD_Produkty SET ID_Nazev=@Nazev WHERE ID=@ID", "@Nazev", value, "@ID", IDSkupina)
        End Set
    End Property

    ''' <summary>
    ''' Zmena nazvu skupiny (bez prepoctu cen): uzivatel vybere nazev ze seznamu nazvoslovi.
    ''' Vraci ID noveho nazvu, nebo -1, kdyz volbu zrusi.
    ''' </summary>
    Public Shared Function ZmenitNazevBezCen(ByVal IDSkupina As Integer) As Integer
        ' Only a positive result from the name list is saved, without recomputing structure
        ' columns; -1 or 0 leaves the card unchanged and is returned as is.
        Dim IDNovy As Integer = Global.Core.NETCore.Produkty.Nazev.GetList("")
        If IDNovy > 0 Then IDNazev(IDSkupina) = IDNovy
        Return IDNovy
    End Function

    ''' <summary>
    ''' Smaze skupinu (SKLAD_Produkty) a jeji spojeni s OE cisly; s Ask se nejdriv zepta.
    ''' </summary>
    Public Shared Sub Delete(ByVal IDSkupina As Integer, ByVal Ask As Boolean)
        ' When DeleteRecord returns False, the call ends before the OE links in CROSS_Connection
        ' are touched.
        If Not Database.DeleteRecord("SKLAD_Produkty", IDSkupina, Ask) Then Exit Sub
        Database.Execute("DELETE FROM CROSS_Connection WHERE ID_Produkt=@ID", "@ID", IDSkupina)
    End Sub

    ''' <summary>
    ''' ID skupiny podle kodu zbozi a znacky (TecDoc_BrandName), nebo -1.
    ''' </summary>
    Public Shared Function GetID(ByVal KodSkupiny As String, ByVal Znacka As String) As Integer
        ' Both inputs are trimmed and a NULL brand compares as an empty string, so an empty Znacka
        ' finds cards without a brand; among duplicates the lowest ID wins.
        Return Database.ScalarID("SELECT TOP 1 ID FROM SKLAD_Produkty WHERE Kod_Zbozi=@Kod AND isnull(TecDoc_BrandName,'')=@Znacka ORDER BY ID", "@Kod", Trim(KodSkupiny & ""), "@Znacka", Trim(Znacka & ""))
    End Function

    ''' <summary>Kod skupiny v katalogu TecDoc (SKLAD_Produkty.TecDoc_Kod_Pair).</summary>
    Public Shared ReadOnly Property KodSkupinyTecDoc(ByVal IDSkupina As Integer) As String
        Get
            Return Trim(Hodnota("TecDoc_Kod_Pair", IDSkupina) & "")
        End Get
    End Property

    ''' <summary>Znacka skupiny v katalogu TecDoc (SKLAD_Produkty.TecDoc_BrandID); bez znacky -1.</summary>
    Public Shared ReadOnly Property TecDocBrandID(ByVal IDSkupina As Integer) As Integer
        Get
            Dim V = Hodnota("TecDoc_BrandID", IDSkupina)
            ' Nothing or NULL gives -1; a stored number is converted with CInt.
            Return If(V Is Nothing OrElse IsDBNull(V), -1, CInt(V))
        End Get
    End Property

    ''' <summary>Sazba DPH skupiny pro partnera (partner bez vlastni sazby ma sazbu skupiny); zapis meni sazbu skupiny (SKLAD_Produkty.ID_SazbaDPH).</summary>
    Public Overloads Shared Property DPHSazba(ByVal IDSkupina As Integer, ByVal IDPartner As Integer) As Accounting.VAT.SazbaDPH
        Get
            ' Reads the group rate from the base class and copies IDSazba and Sazba into a new
            ' Accounting.VAT.SazbaDPH, so the caller gets this namespace's type.
            Dim S = Core.[Shared].NETCore.Produkty.Skupina.DPHSazba(IDSkupina)
            Return New Accounting.VAT.SazbaDPH With {.IDSazba = S.IDSazba, .Sazba = S.Sazba}
        End Get
        Set(ByVal value As Accounting.VAT.SazbaDPH)
            ' Only IDSazba is stored; the Sazba percentage in value is not written.
            Zapsat("ID_SazbaDPH", IDSkupina, value.IDSazba)
        End Set
    End Property

    ''' <summary>
    ''' Sloupec is placed into the SQL text, so callers can pass an expression such as
    ''' isnull(Archivace,0). WITH (NOLOCK) reads without waiting for locks held by other
    ''' transactions. The result can be Nothing or DBNull, which callers absorb by appending an
    ''' empty string or testing for it.
    ''' </summary>
    Private Shared Function Hodnota(ByVal Sloupec As String, ByVal IDSkupina As Integer) As Object
        Return NETCore.Database.Scalar("SELECT " & Sloupec & " FROM SKLAD_Produkty WITH (NOLOCK) WHERE ID=@ID", "@ID", IDSkupina)
    End Function

    ''' <summary>Skupina je archivovana (SKLAD_Produkty.Archivace = 1).</summary>
    Public Shared ReadOnly Property Archived(ByVal IDSkupina As Integer) As Boolean
        Get
            ' isnull maps NULL to 0, so only a stored 1 counts as archived.
            Return Val(Hodnota("isnull(Archivace,0)", IDSkupina) & "") = 1
        End Get
    End Property

    ''' <summary>Archivuje skupinu (SKLAD_Produkty.Archivace = 1).</summary>
    Public Shared Sub Archivovat(ByVal IDSkupina As Integer)
        NastavitArchivaci(IDSkupina, 1)
    End Sub

    ''' <summary>Vrati skupinu z archivu (SKLAD_Produkty.Archivace = 0).</summary>
    Public Shared Sub Aktivovat(ByVal IDSkupina As Integer)
        NastavitArchivaci(IDSkupina, 0)
    End Sub

    Private Shared Sub NastavitArchivaci(ByVal IDSkupina As Integer, ByVal Archivace As Integer)
        NETCore.Database.Execute("UPDATE SKLAD_Produkty SET Archivace=@Archivace WHERE ID=@ID", "@Archivace", Archivace, "@ID", IDSkupina)
    End Sub

    ''' <summary>ID skupiny s kodem a znackou mimo skupinu BezIDSkupiny; -1 kdyz neni.</summary>
    Public Shared Function GetID(ByVal KodSkupiny As String, ByVal Znacka As String, ByVal BezIDSkupiny As Integer) As Integer
        ' Same match as the two-argument GetID but skips BezIDSkupiny, so a card can find another
        ' card with its own code and brand; cards 12 and 30 with equal code and brand, excluding
        ' 12, give 30.
        Return Database.ScalarID("SELECT TOP 1 ID FROM SKLAD_Produkty WHERE Kod_Zbozi=@Kod AND isnull(TecDoc_BrandName,'')=@Znacka AND ID<>@ID ORDER BY ID", "@Kod", Trim(KodSkupiny & ""), "@Znacka", Trim(Znacka & ""), "@ID", BezIDSkupiny)
    End Function

    ''' <summary>Datum vzniku skupiny (SKLAD_Produkty.DatumVzniku).</summary>
    Public Shared Property DatumVzniku(ByVal IDSkupina As Integer) As Date
        Get
            Dim o As Object = Hodnota("DatumVzniku", IDSkupina)
            ' A NULL date comes back as Date.MinValue instead of reaching CDate.
            If o Is Nothing OrElse IsDBNull(o) Then Return Date.MinValue
            Return CDate(o)
        End Get
        Set(ByVal value As Date)
            Zapsat("DatumVzniku", IDSkupina, value)
        End Set
    End Property

    ''' <summary>Identifikatory skupiny A, B a C (SKLAD_Produkty.IdentA, IdentB, IdentC).</summary>
    Public Shared Property IdentA(ByVal IDSkupina As Integer) As String
        Get
            ' NULL comes back as an empty string, without trimming, unlike KodSkupinyTecDoc.
            Return Hodnota("IdentA", IDSkupina) & ""
        End Get
        Set(ByVal value As String)
            Zapsat("IdentA", IDSkupina, value)
        End Set
    End Property

    Public Shared Property IdentB(ByVal IDSkupina As Integer) As String
        Get
            Return Hodnota("IdentB", IDSkupina) & ""
        End Get
        Set(ByVal value As String)
            Zapsat("IdentB", IDSkupina, value)
        End Set
    End Property

    Public Shared Property IdentC(ByVal IDSkupina As Integer) As String
        Get
            Return Hodnota("IdentC", IDSkupina) & ""
        End Get
        Set(ByVal value As String)
            Zapsat("IdentC", IDSkupina, value)
        End Set
    End Property

    ''' <summary>
    ''' The value goes in as a parameter with its own type; only the column name is spliced into the
    ''' SQL.
    ''' </summary>
    Private Shared Sub Zapsat(ByVal Sloupec As String, ByVal IDSkupina As Integer, ByVal value As Object)
        NETCore.Database.Execute("UPDATE SKLAD_Produkty SET " & Sloupec & "=@Hodnota WHERE ID=@ID", "@Hodnota", value, "@ID", IDSkupina)
    End Sub

    ''' <summary>Priznak zapsany jako 1/0.</summary>
    Private Shared Sub Zapsat(ByVal Sloupec As String, ByVal IDSkupina As Integer, ByVal value As Boolean)
        ' VB picks this overload for Boolean arguments, so flags are stored as 1/0, matching
        ' getters that compare with 1.
        Zapsat(Sloupec, IDSkupina, If(value, 1, 0))
    End Sub

    ''' <summary>Bodova hodnota nakupu skupiny v bonusovem programu (SKLAD_Produkty.BonusovySystem_BodovaHodnotaNakup); bez ni 0.</summary>
    Public Shared Property BonusovySystem_BodovaHodnotaNakup(ByVal IDSkupina As Integer) As Double
        Get
            Return Database.cSysnum(Hodnota("BonusovySystem_BodovaHodnotaNakup", IDSkupina) & "")
        End Get
        Set(ByVal value As Double)
            Zapsat("BonusovySystem_BodovaHodnotaNakup", IDSkupina, value)
        End Set
    End Property

    ''' <summary>Skupina ma bodovou hodnotu nakupu.</summary>
    Public Shared ReadOnly Property HasBodovaHodnotaNakup(ByVal IDSkupina As Integer) As Boolean
        Get
            ' Only a value above 0 counts; 0 or a negative value reads as none.
            Return BonusovySystem_BodovaHodnotaNakup(IDSkupina) > 0
        End Get
    End Property

    ''' <summary>Zapise karte skupiny nazev IDNazev a jeho zarazeni ve strukture skladu (sortiment, podskupina, skupina).</summary>
    Private Shared Sub ZaraditNazev(ByVal IDSkupina As Integer, ByVal IDNazev As Integer)
        ' One UPDATE writes the name and three levels taken from the chain name, sortiment,
        ' product group, parent. Name 10 in sortiment 3, sortiment 3 under group 7, group 7 with
        ' parent 2 gives ID_Sortiment 3, ID_Podskupina 7, ID_Skupina 2. A name not found leaves
        ' the levels NULL.
        Dim cm As New SqlCommand("UPDATE SKLAD_Produkty SET ID_Nazev=@Nazev, ID_Sortiment=(SELECT ID_Sortiment FROM SKLAD_CIS_Nazvy WHERE ID=@Nazev), " &
                                 "ID_Podskupina=(SELECT S.ID_Skupina FROM SKLAD_CIS_Nazvy N JOIN SKLAD_CIS_Sortimenty S ON S.ID=N.ID_Sortiment WHERE N.ID=@Nazev), " &
                                 "ID_Skupina=(SELECT P.ID_Parent FROM SKLAD_CIS_Nazvy N JOIN SKLAD_CIS_Sortimenty S ON S.ID=N.ID_Sortiment JOIN SKLAD_CIS_ProduktoveSkupiny P ON P.ID=S.ID_Skupina WHERE N.ID=@Nazev) " &
                                 "WHERE ID=@ID", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@Nazev", IDNazev)
            cm.Parameters.AddWithValue("@ID", IDSkupina)
            cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
    End Sub

    ''' <summary>
    ''' Zalozi kartu skupiny s kodem a znackou, nazvem IDNazev (s jeho zarazenim ve strukture, pod 1
    ''' bez nazvu), dodatecnym nazvem, cislem a ID vyrobce TecDoc, carovym kodem a poznamkou; JakoNova
    ''' ji oznaci jako novinku. IDSession je relace importu, ktery ji zaklada. Vraci ID karty.
    ''' </summary>
    Public Shared Function Create(ByVal Kod As String, ByVal IDNazev As Integer, ByVal Nazev2 As String, ByVal CisloTecDoc As String, ByVal Znacka As String, ByVal IDVyrobce As Integer,
                                  ByVal CarovyKod As String, ByVal Poznamka As String, ByVal IDSession As Integer, ByVal JakoNova As Boolean) As Integer
        ' New cards are top level (ID_Level 1), not archived, dated now, and flagged new only with
        ' JakoNova. TecDoc_Kod_Pair stores the TecDoc number without spaces, slashes, dashes, dots
        ' and commas, so '0 986-4.52/06' becomes '098645206'. SCOPE_IDENTITY in the same batch
        ' returns the new row's ID.
        Dim cm As New SqlCommand("INSERT INTO SKLAD_Produkty (ID_Level, Kod_Zbozi, TecDoc_BrandName, Nazev_2, TecDoc_Kod, TecDoc_Kod_Pair, TecDoc_BrandID, CarovyKod, Popis, IsNew, DatumVzniku, Archivace) " &
                                 "VALUES (1, @Kod, @Znacka, @Nazev2, @TecDoc, replace(replace(replace(replace(replace(@TecDoc,' ',''),'/',''),'-',''),'.',''),',',''), @IDVyrobce, @EAN, @Popis, @Nova, getdate(), 0); SELECT SCOPE_IDENTITY()", Database.Connection)
        Dim ID As Integer
        Try
            cm.Parameters.AddWithValue("@Kod", Trim(Kod & ""))
            cm.Parameters.AddWithValue("@Znacka", Trim(Znacka & ""))
            cm.Parameters.AddWithValue("@Nazev2", Nazev2 & "")
            cm.Parameters.AddWithValue("@TecDoc", CisloTecDoc & "")
            cm.Parameters.AddWithValue("@IDVyrobce", IDVyrobce)
            cm.Parameters.AddWithValue("@EAN", CarovyKod & "")
            cm.Parameters.AddWithValue("@Popis", Poznamka & "")
            cm.Parameters.AddWithValue("@Nova", If(JakoNova, 1, 0))
            ID = CInt(cm.ExecuteScalar)
        Finally
            Database.Close(cm)
        End Try
        ' The name can be classified only once the row exists, so ZaraditNazev runs after the
        ' insert; an IDNazev of 0 or below leaves the name NULL.
        If IDNazev > 0 Then ZaraditNazev(ID, IDNazev)
        Return ID
    End Function

    ''' <summary>
    ''' Prepise udaje karty skupiny, u kterych je Update*: nazev (IDNazev se zarazenim; karte, ktera
    ''' uz nazev ma, jen s PrepsatSchvalene), dodatecny nazev (Sloucit ho pripoji k dosavadnimu, kdyz
    ''' v nem jeste neni), cislo TecDoc, carovy kod, poznamku a ID vyrobce.
    ''' </summary>
    Public Shared Sub Update(ByVal IDSkupina As Integer, ByVal IDNazev As Integer, ByVal UpdateNazev As Boolean, ByVal PrepsatSchvalene As Boolean, ByVal Nazev2 As String, ByVal UpdateNazev2 As Boolean,
                             ByVal Sloucit As Boolean, ByVal CisloTecDoc As String, ByVal UpdateCisloTecDoc As Boolean, ByVal CarovyKod As String, ByVal UpdateCarovyKod As Boolean,
                             ByVal Poznamka As String, ByVal UpdatePoznamka As Boolean, ByVal IDVyrobce As Integer, ByVal UpdateIDVyrobce As Boolean)
        ' The name changes only when asked, with a positive IDNazev, and with PrepsatSchvalene or
        ' no current name (getter gives -1); it runs as a separate statement before the other
        ' columns.
        If UpdateNazev AndAlso IDNazev > 0 AndAlso (PrepsatSchvalene OrElse Skupina.IDNazev(IDSkupina) < 1) Then ZaraditNazev(IDSkupina, IDNazev)
        ' Each column is kept unless its flag is 1. With Sloucit, a non-empty Nazev_2 not
        ' containing the new text gets it appended after a space, one already containing it is
        ' kept, and an empty one is replaced. 'Brzda' plus 'predni' gives 'Brzda predni'; plus
        ' 'Brz' stays 'Brzda'; an empty Nazev2 matches LIKE '%%' and keeps the old text.
        Dim cm As New SqlCommand("UPDATE SKLAD_Produkty SET " &
                                 "Nazev_2=CASE WHEN @U2=0 THEN Nazev_2 WHEN @Sloucit=1 AND isnull(Nazev_2,'')<>'' AND Nazev_2 NOT LIKE '%' + @Nazev2 + '%' THEN Nazev_2 + ' ' + @Nazev2 WHEN @Sloucit=1 AND isnull(Nazev_2,'')<>'' THEN Nazev_2 ELSE @Nazev2 END, " &
                                 "TecDoc_Kod=CASE WHEN @UT=1 THEN @TecDoc ELSE TecDoc_Kod END, " &
                                 "TecDoc_Kod_Pair=CASE WHEN @UT=1 THEN replace(replace(replace(replace(replace(@TecDoc,' ',''),'/',''),'-',''),'.',''),',','') ELSE TecDoc_Kod_Pair END, " &
                                 "CarovyKod=CASE WHEN @UE=1 THEN @EAN ELSE CarovyKod END, Popis=CASE WHEN @UP=1 THEN @Popis ELSE Popis END, " &
                                 "TecDoc_BrandID=CASE WHEN @UV=1 THEN @IDVyrobce ELSE TecDoc_BrandID END WHERE ID=@ID", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", IDSkupina)
            ' Flags go in as 1/0 to match the CASE tests.
            cm.Parameters.AddWithValue("@U2", If(UpdateNazev2, 1, 0))
            cm.Parameters.AddWithValue("@Sloucit", If(Sloucit, 1, 0))
            cm.Parameters.AddWithValue("@Nazev2", Nazev2 & "")
            cm.Parameters.AddWithValue("@UT", If(UpdateCisloTecDoc, 1, 0))
            cm.Parameters.AddWithValue("@TecDoc", CisloTecDoc & "")
            cm.Parameters.AddWithValue("@UE", If(UpdateCarovyKod, 1, 0))
            cm.Parameters.AddWithValue("@EAN", CarovyKod & "")
            cm.Parameters.AddWithValue("@UP", If(UpdatePoznamka, 1, 0))
            cm.Parameters.AddWithValue("@Popis", Poznamka & "")
            cm.Parameters.AddWithValue("@UV", If(UpdateIDVyrobce, 1, 0))
            cm.Parameters.AddWithValue("@IDVyrobce", IDVyrobce)
            cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
    End Sub
    ''' <summary>Zaradi vsechny karty skupin s nazvem do struktury skladu podle jejich nazvu.</summary>
    Public Shared Sub AktulizovatPrirazeniNazvu()
        ' Recomputes the three structure levels for every card that has a name and no parent,
        ' using the same chain as ZaraditNazev; ID_Nazev itself is untouched.
        Dim cm As New SqlCommand("UPDATE SKLAD_Produkty SET ID_Sortiment=(SELECT ID_Sortiment FROM SKLAD_CIS_Nazvy WHERE ID=SKLAD_Produkty.ID_Nazev), " &
                                 "ID_Podskupina=(SELECT S.ID_Skupina FROM SKLAD_CIS_Nazvy N JOIN SKLAD_CIS_Sortimenty S ON S.ID=N.ID_Sortiment WHERE N.ID=SKLAD_Produkty.ID_Nazev), " &
                                 "ID_Skupina=(SELECT P.ID_Parent FROM SKLAD_CIS_Nazvy N JOIN SKLAD_CIS_Sortimenty S ON S.ID=N.ID_Sortiment JOIN SKLAD_CIS_ProduktoveSkupiny P ON P.ID=S.ID_Skupina WHERE N.ID=SKLAD_Produkty.ID_Nazev) " &
                                 "WHERE isnull(ID_Nazev,0)>0 AND isnull(ID_Parent,0)<1", Database.Connection)
        Try
            cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
    End Sub

    ''' <summary>Doplni kartam skupin radku relace importu ID vyrobce TecDoc podle nazvu jejich znacky (TECDOC_Brands).</summary>
    Public Shared Sub AktualizovatTecDocID(ByVal IDSession As Integer)
        ' Sets TecDoc_BrandID to the lowest TecDoc_ID among brands with the card's brand name, for
        ' cards without a parent only. The card must also appear in the session's
        ' IMPORT_DiffDatabase rows with the same code and manufacturer, NULL matching empty. A
        ' NULL brand name never equals a brand, so such cards are skipped.
        Dim cm As New SqlCommand("UPDATE SKLAD_Produkty SET TecDoc_BrandID=(SELECT MIN(B.TecDoc_ID) FROM TECDOC_Brands B WHERE B.Name=SKLAD_Produkty.TecDoc_BrandName) " &
                                 "WHERE isnull(ID_Parent,0)<1 AND EXISTS (SELECT 1 FROM TECDOC_Brands B WHERE B.Name=SKLAD_Produkty.TecDoc_BrandName) " &
                                 "AND EXISTS (SELECT 1 FROM IMPORT_DiffDatabase I WHERE I.IDSession=@S AND I.Skupina=SKLAD_Produkty.Kod_Zbozi AND isnull(I.Vyrobce,'')=isnull(SKLAD_Produkty.TecDoc_BrandName,''))", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@S", IDSession)
            cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
    End Sub
End Class
End Namespace
