' A user control that lists customer order items in a grid, one row per item, and lets the user
' edit, delete, cancel, reassign, export and print them. Nacist builds one SQL query from the
' order tables and wraps it in filters: access rights, the optional customer and product filters,
' and the caption's search text and date range. It then hands the query to the grid's asynchronous
' loader. The grid's load start and end events lock and unlock the caption and toolbar while the
' load runs. InitializeLayout and InitializeRow then shape and colour the result, and Set_Tlacitka
' keeps the toolbar in step with the rows and selection. The customer, product and subproduct
' fields persist between reloads, so every later refresh reuses them.
Imports Core
Imports Core.NETCore
Imports Core.NETCore.Database
Imports Core.NETCore.Objednavky.Odberatele
Imports Core.NETCore.Users
Imports Core.Ciselniky
Imports Ixleza.Controls
Imports Ixleza.Controls.UI
Imports IxleZa.Vydej

''' <summary>
''' Each row the grid shows is one order item, not one order, so several rows can share an
''' ID_Objednavka. Actions that work on whole orders read that column, and item actions read ID.
''' </summary>
Public Class ctlObjednavky

    ''' <summary>
    ''' Subscribes to application-wide private events. The only one acted on is RefreshData, which
    ''' reloads the grid; the subscription is torn down in ThisDisposed.
    ''' </summary>
    Private WithEvents SystemEvents As New NETCore.Events.FormPrivateEventsHandler(True)
    ''' <summary>
    ''' Detaches the handler before disposing the event source, so a RefreshData event raised later
    ''' cannot call Nacist on a control that no longer exists.
    ''' </summary>
    Private Sub ThisDisposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        '--- remove the event handlers when not present
        RemoveHandler SystemEvents.PrivateEventHandled, AddressOf eh_NewPrivateEvent
        SystemEvents.Dispose()
    End Sub
    ''' <summary>
    ''' Runs when another part of the application raises a private event. This control reacts only
    ''' to RefreshData, by reloading with whatever customer and product filters are currently
    ''' stored.
    ''' </summary>
    Private Sub eh_NewPrivateEvent(ByVal IDEvent As NETCore.Events.Enums.EventsPrivate, ByVal EventText As String) Handles SystemEvents.PrivateEventHandled
        '--- if the class is not disposed yet and the form is closed 
        If Me.IsDisposed() Then Exit Sub
        ' Any other event ID falls through the Select and is ignored.
        Select Case IDEvent
            Case NETCore.Events.Enums.EventsPrivate.RefreshData
                Nacist()
        End Select
    End Sub

#Region "Properties"
    ''' <summary>
    ''' A value of 0 or below means no product filter; Nacist applies the filter only when the value
    ''' is greater than 0. Setting the property does not reload the grid, so Nacist must be called
    ''' afterwards.
    ''' </summary>
    Private iIDProdukt As Integer = -1
    Public Property IDProdukt() As Integer
        Get
            Return iIDProdukt
        End Get
        Set(ByVal Value As Integer)
            iIDProdukt = Value
        End Set
    End Property

    ''' <summary>
    ''' Same rule as IDProdukt: values of 0 or below are ignored. When both IDs are set, Nacist
    ''' applies both filters to the same ID_Produkt column, so a row must match both. For example,
    ''' IDProdukt 5 with IDPodprodukt 7 yields no rows.
    ''' </summary>
    Private iIDPodprodukt As Integer = -1
    Public Property IDPodprodukt() As Integer
        Get
            Return iIDPodprodukt
        End Get
        Set(ByVal Value As Integer)
            iIDPodprodukt = Value
        End Set
    End Property

    ''' <summary>
    ''' Customer filter, matched against ID_Kontakt (the ordering contact, not the recipient). It is
    ''' also set by Nacist(IDOdberatel), and it decides whether the partner print button and the Add
    ''' preselection apply.
    ''' </summary>
    Private iIDOdberatel As Integer = -1
    Public Property IDOdberatel() As Integer
        Get
            Return iIDOdberatel
        End Get
        Set(ByVal Value As Integer)
            iIDOdberatel = Value
        End Set
    End Property
#End Region

#Region "Asynchronous backgroung data loading"
    ''' <summary>
    ''' Raised by the grid when LoadDataAsync starts. The caption and toolbar are disabled so a
    ''' second search or toolbar action cannot start while rows are still arriving.
    ''' </summary>
    Private Sub bgtest_AsyncOperationBegin() Handles IxleZaGrid1.OnAsyncLoadStart
        IxlezaCaption1.Enabled = False
        UltraToolbarsManager1.Enabled = False
    End Sub

    ''' <summary>
    ''' Raised when the asynchronous load finishes. It re-enables the controls disabled at load
    ''' start, then refreshes the toolbar, because the row count has only now changed.
    ''' </summary>
    Private Sub bgtest_AsyncOperationEnd() Handles IxleZaGrid1.OnAsyncLoadEnd
        IxlezaCaption1.Enabled = True
        UltraToolbarsManager1.Enabled = True

        '--- auto size after load
        If IxlezaCaption1.GridLayout.IsDifferentView = False Then
            ' Column widths are auto-fitted only when IsDifferentView is False, so a layout the
            ' caption reports as a different view keeps its own widths.
            IxleZaGrid1.DisplayLayout.PerformAutoResizeColumns(False, Infragistics.Win.UltraWinGrid.PerformAutoSizeType.None, True)
        End If

        ' The Edit, Delete and print buttons depend on the new row count and selection, so they
        ' must be re-evaluated after every load.
        Set_Tlacitka()
    End Sub
#End Region


    ''' <summary>
    ''' Registers the caption's search and date columns and the grid defaults before any load. Every
    ''' column name used here must match an output column alias of the query built in Nacist.
    ''' </summary>
    Sub New()
        InitializeComponent()

        'Caption searching
        IxlezaCaption1.AddSearchColumn("Odběratel", "Odberatel")
        ' Each pair is a display label and the query column the caption searches in. Cislo is the
        ' alias given to OBJEDNAVKY.Cislo_Objednavky in Nacist.
        IxlezaCaption1.AddSearchColumn("Číslo objednávky", "Cislo")
        IxlezaCaption1.AddSearchColumn("Číslo skupiny/kat. číslo", "Kod_Skupiny")
        IxlezaCaption1.AddSearchColumn("Číslo produktu/sklad. číslo", "Kod_Produktu")
        IxlezaCaption1.AddSearchColumn("Název položky", "Nazev_Polozky", False)
        IxlezaCaption1.AddSearchColumn("Poznámka", "Poznamka", False)

        'Caption data
        IxlezaCaption1.AddDateColumn("Datum zavedení", "Datum")
        ' Datum and Termin are the order date and due date columns the caption's date range can be
        ' applied to.
        IxlezaCaption1.AddDateColumn("Termín vyřízení", "Termin", False)

        'grid layout
        IxlezaCaption1.GridLayout.HiddenColumns = "ID_Kontakt;ID_Sklad;ID_Produkt;ID_Skupina;ID_Stredisko;ID_TypDokladu;ID_DruhDokladu;" & _
                                                  "PocetPriloh;VariabilniSymbol;Format;JeZauctovano;JePodepsano"

        ' Makes Cislo (the order number) the column placed on the clipboard, and AutoClipboard
        ' enables the grid's automatic clipboard behaviour.
        IxleZaGrid1.DefaultClipboardColumn = "Cislo"
        IxleZaGrid1.AutoClipboard = True
    End Sub

    ''' <summary>
    ''' Stores the customer filter in the field before reloading, so later reloads (search, refresh
    ''' button, RefreshData event) keep filtering by that customer. Passing 0 or a negative value
    ''' clears the filter.
    ''' </summary>
    Public Sub Nacist(ByVal IDOdberatel As Integer)
        iIDOdberatel = IDOdberatel
        Nacist()
    End Sub

    ''' <summary>
    ''' Builds the query in layers: an inner SELECT with one row per order item, an access-rights
    ''' wrapper, then optional customer, caption, product and subproduct wrappers, and finally the
    ''' ordering. Each layer wraps the previous text as SELECT * FROM (...) with a derived-table
    ''' alias. This lets the later WHERE clauses use computed aliases such as ID_Prijemce and
    ''' Odberatel. The aggregate joins are all grouped per item, partner or contact, so each adds at
    ''' most one row and does not multiply the item rows. The nolock hints read without shared
    ''' locks, so uncommitted rows can appear.
    ''' </summary>
    Public Sub Nacist()
        Try
            ' Mnozstvi_Zbyva is quantity minus delivered minus cancelled, with NULLs counted as 0.
            ' Stav is Complete when this is 0, PartlyReleased when it is positive and something
            ' was delivered, and Waiting otherwise. For example: 10/0/0 gives 10 and Waiting;
            ' 10/4/0 gives 6 and PartlyReleased; 10/4/6 gives 0 and Complete; 10/12/0 gives -2,
            ' and so Waiting. Expedice is Expedice when Mnozstvi_Expedovat is above 0, Ceka when
            ' items remain with nothing to dispatch, and BezZbozi otherwise.
            Dim qry As String = "" & vbNewLine & _
                "SELECT		" & _
                "		OBJEDNAVKY_Polozky.ID , " & _
                " " & _
                "              OBJEDNAVKY_Polozky.ID as ID_Polozka, " & _
                "              OBJEDNAVKY_Polozky.ID_Objednavka, " & _
                "              OBJEDNAVKY.DistributedOrderID , " & _
                "              OBJEDNAVKY_Polozky.ID_Objednavka_Dodavatele, " & _
                "              OBJEDNAVKY_Polozky.ID_Produkt as    ID_Produkt, " & _
                " " & _
                "                   Skupiny.ID as                  ID_Skupina   ," & _
                "                   Produkty.ID_Dodavatel as      ID_Dodavatel ," & _
                " " & _
                "                   CASE WHEN isnull(OBJEDNAVKY_Polozky.Mnozstvi,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Dodano,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Zruseno,0)=0 THEN 0 WHEN isnull(OBJEDNAVKY_Polozky.Mnozstvi,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Dodano,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Zruseno,0) > 0 AND isnull(OBJEDNAVKY_Polozky.Mnozstvi_Dodano,0)>0 THEN 1 ELSE 1  END as IDStav, " & vbNewLine & _
                "				OBJEDNAVKY.Meziskladova ," & _
                " " & _
                "                   CASE WHEN isnull(ObjDod.cid,0)=0 THEN 0 ELSE 1 END as ObjDodav , " & _
                " " & _
                "                   OBJEDNAVKY_Polozky.ID_MJednotka,  " & _
                "                   OBJEDNAVKY.ID_Typ,  " & _
                "                   OBJEDNAVKY.ID_Stredisko,  " & _
                "                   OBJEDNAVKY.ID_Kontakt,  " & _
                "                   CASE WHEN isnull(OBJEDNAVKY.ID_Prijemce,-1) = -2 THEN OBJEDNAVKY.ID_Kontakt ELSE OBJEDNAVKY.ID_Prijemce END as ID_Prijemce, " & _
                "                   OBJEDNAVKY_Polozky.ID_SkladKarta ,  " & _
                "                   OBJEDNAVKY_Polozky.Uzavreno,  " & _
                "                   OBJEDNAVKY.Cislo_Objednavky as Cislo ,  " & _
                "                   OBJEDNAVKY.Datum,  " & _
                "                   OBJEDNAVKY.Termin,  " & _
                "				    CASE WHEN isnull(OBJEDNAVKY.Meziskladova,0)=0 THEN OBJEDNAVKY.Adresa_ODB_Nazev ELSE StrediskoZdroj.Number + '-' + StrediskoZdroj.Nazev  + ' (' + SkladZdroj.Name + ')'   END as Odberatel, " & _
                "				    CASE WHEN isnull(OBJEDNAVKY.Meziskladova,0)=0 THEN OBJEDNAVKY.Adresa_ODB_Ulice ELSE '' END as OdberatelUlice, " & _
                "				    CASE WHEN isnull(OBJEDNAVKY.Meziskladova,0)=0 THEN OBJEDNAVKY.Adresa_ODB_Mesto ELSE '' END as OdberatelMesto, " & _
                "				    CASE WHEN isnull(OBJEDNAVKY.Meziskladova,0)=0 THEN OBJEDNAVKY.Adresa_ODB_PSC ELSE '' END as OdberatelPSC, " & _
                "				    CASE WHEN isnull(OBJEDNAVKY.Meziskladova,0)=0 THEN OBJEDNAVKY.Adresa_ODB_Stat ELSE '' END as OdberatelStat, " & _
                "				    CASE WHEN isnull(OBJEDNAVKY.Meziskladova,0)=0 THEN OBJEDNAVKY.Adresa_ODB_ICO ELSE '' END as OdberatelICO, " & _
                "				    CASE WHEN isnull(OBJEDNAVKY.Meziskladova,0)=0 THEN OBJEDNAVKY.Adresa_ODB_DIC ELSE '' END as OdberatelDIC, " & _
                "				    CASE WHEN isnull(OBJEDNAVKY.Meziskladova,0)=0 THEN OBJEDNAVKY.Adresa_ODB_ICDPH ELSE '' END as OdberatelICDPH, " & _
                "				    CASE WHEN isnull(OBJEDNAVKY.Meziskladova,0)=0 THEN OdberateleTelefon.Telefon ELSE '' END as OdberatelTelefon, " & _
                "				    CASE WHEN isnull(OBJEDNAVKY.Meziskladova,0)=0 THEN OdberateleEmail.Email ELSE '' END as OdberatelEmail, " & _
                "				    CASE WHEN isnull(OBJEDNAVKY.Meziskladova,0)=0 THEN OBJEDNAVKY.Adresa_PRJ_Nazev ELSE '' END as Prijemce, " & _
                "				    CASE WHEN isnull(OBJEDNAVKY.Meziskladova,0)=0 THEN OBJEDNAVKY.Adresa_PRJ_Ulice ELSE '' END as PrijemceUlice, " & _
                "				    CASE WHEN isnull(OBJEDNAVKY.Meziskladova,0)=0 THEN OBJEDNAVKY.Adresa_PRJ_Mesto ELSE '' END as PrijemceMesto, " & _
                "				    CASE WHEN isnull(OBJEDNAVKY.Meziskladova,0)=0 THEN OBJEDNAVKY.Adresa_PRJ_PSC ELSE '' END as PrijemcePSC, " & _
                "				    DOPRAVA_CIS_SkupinyDoprav.NazevDopravy , " & _
                "				    CASE WHEN DOPRAVA_CIS_Zasilkovna_Branches.ID IS NULL THEN '' ELSE '(' + ISNULL(DOPRAVA_CIS_Zasilkovna_Branches.Country, '') + ') ' + ISNULL(DOPRAVA_CIS_Zasilkovna_Branches.Name, '') END as Poddoprava , " & _
                "				    CASE WHEN DOPRAVA_CIS_Zasilkovna_Branches.ID IS NULL THEN '' ELSE Convert(NVARCHAR(20), DOPRAVA_CIS_Zasilkovna_Branches.ID) END as ID_Poddoprava , " & _
                " " & _
                "                   Skupiny.Kod_Zbozi   as    Kod_Skupiny ,  " & _
                "                   Produkty.Kod_Zbozi   as    Kod_Produktu ,  " & _
                "                   Dodavatele.JeDodavatel_Zkratka as Zkratka , " & _
                "                   CASE WHEN Isnull(OBJEDNAVKY_Polozky.ID_TypPolozky,1) in (0,1) THEN SKLAD_CIS_Nazvy.Nazev  ELSE Produkty.Nazev_2 END as Nazev_Polozky,  " & _
                "                   Skupiny.TecDoc_BrandName as                  Znacka   ," & _
                "                   isnull(OBJEDNAVKY_Polozky.Mnozstvi,0)           as Mnozstvi, " & _
                "                   isnull(OBJEDNAVKY_Polozky.Mnozstvi_Dodano,0)    as Mnozstvi_Dodano," & _
                "                   isnull(OBJEDNAVKY_Polozky.Mnozstvi_Zruseno,0)   as Mnozstvi_Zruseno, " & _
                "                   isnull(OBJEDNAVKY_Polozky.Mnozstvi_Expedovat,0) as Mnozstvi_Expedovat ," & _
                "                   isnull(OBJEDNAVKY_Polozky.Mnozstvi,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Dodano,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Zruseno,0)     as Mnozstvi_Zbyva, " & _
                "                   ''  as MJ ," & _
                "					" & Core.Translator.TSQLOrderMode("ID_OdeslaniZpusob", "DruhObjednavky") & " ,  " & _
                "                   OBJEDNAVKY_Polozky.Cena_Celkem_PoSleve as Castka ," & _
                "					Meny.Val_2 as Mena ," & _
                "                   OBJEDNAVKY_Polozky.Cena_Celkem_PoSleve_Cizi as CastkaCizi ," & _
                "					MenyCizi.Val_2 as MenaCizi ," & _
                "                   CASE WHEN OBJEDNAVKY.ID_Kontakt<>OBJEDNAVKY.ID_Prijemce AND OBJEDNAVKY.ID_Prijemce>0 THEN Prijemci.Objednavky_Skupina ELSE Odberatele.Objednavky_Skupina END as Objednavky_Skupina, " & vbNewLine & _
                "                   OBJEDNAVKY_Polozky.Poznamka, " & vbNewLine & _
                "                   OBJEDNAVKY.Poznamka as Poznamka_Objednavka, " & vbNewLine & _
                "                   " & Core.Translator.TSQLOrderState("CASE WHEN isnull(OBJEDNAVKY_Polozky.Mnozstvi,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Dodano,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Zruseno,0)=0 THEN " & DocItemState.Complete & " WHEN isnull(OBJEDNAVKY_Polozky.Mnozstvi,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Dodano,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Zruseno,0) > 0 AND isnull(OBJEDNAVKY_Polozky.Mnozstvi_Dodano,0)>0 THEN " & DocItemState.PartlyReleased & " ELSE " & DocItemState.Waiting & " END ", "Stav") & " , " & vbNewLine & _
                "					" & Core.Translator.TSQLYesNo("CASE WHEN isnull(ObjDod.cid,0)=0 THEN 0 ELSE 1 END", "ObjDodavText") & " ,  " & vbNewLine & _
                "                   " & Core.Translator.TSQLOrderExpType("CASE WHEN isnull(OBJEDNAVKY_Polozky.Mnozstvi_Expedovat,0)>0 THEN  " & DocItemExpType.Expedice & " WHEN isnull(OBJEDNAVKY_Polozky.Mnozstvi,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Dodano,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Zruseno,0)>0 AND isnull(OBJEDNAVKY_Polozky.Mnozstvi_Expedovat,0)=0 THEN " & DocItemExpType.Ceka & " ELSE " & DocItemExpType.BezZbozi & " END ", "Expedice") & " , " & vbNewLine & _
                "                   v_UZIVATELE_Jmeno.Uzivatel, " & vbNewLine & _
                "					" & Core.Translator.TSQLYesNo("OBJEDNAVKY.Printed", "Tisknuto") & " ,  " & vbNewLine & _
                "                   SkladKarty.MinMJ , " & vbNewLine & _
                "                   SkladKarty.MaxMJ, " & vbNewLine & _
                "                   SkladKarty.DispMJ , " & vbNewLine & _
                "                   ISNULL(DodavateleStavSkladu.MJ_Skladem, 0) + SkladKarty.DispMJ AS SklademPlusDodavatel, " & vbNewLine & _
                "					PROVOZOVNY_CIS_Strediska.Nazev AS Stredisko,  " & vbNewLine & _
                "                   OBJEDNAVKY.DistributedPartnerInfo,  " & vbNewLine & _
                "                   " & Core.Translator.TSQLYesNo("OBJEDNAVKY.WaitForNextOrder", "WaitForNextOrder") & " ,  " & vbNewLine & _
                "                   " & Core.Translator.TSQLYesNo("OBJEDNAVKY.LockRelease", "PozastavitExpedici") & " ,  " & vbNewLine & _
                "					 SHOP_EnhancedInfo_SPZ.SPZ as SPZ, " & vbNewLine & _
                "					 ISNULL(Prepared.Mnozstvi, 0.0) as ReleasePreparedAmount, " & vbNewLine & _
                "					 ISNULL(Uvolnovani.Mnozstvi, 0.0) as ReleaseAmount, " & vbNewLine & _
                "					 ISNULL(UvolnovaniCommited.Mnozstvi, 0.0) as ReleaseCommitedAmount " & vbNewLine & _
                "FROM               OBJEDNAVKY with (nolock) " & vbNewLine & _
                "                   INNER JOIN " & vbNewLine & _
                "                   OBJEDNAVKY_Polozky with (nolock) " & vbNewLine & _
                "                   ON OBJEDNAVKY.ID = OBJEDNAVKY_Polozky.ID_Objednavka " & vbNewLine & _
                "                   LEFT JOIN " & vbNewLine & _
                "                   (SELECT * FROM SKLAD_Produkty with (nolock)) Produkty " & vbNewLine & _
                "                   ON OBJEDNAVKY_Polozky.ID_Produkt = Produkty.ID " & vbNewLine & _
                "                   LEFT JOIN " & vbNewLine & _
                "                   (SELECT * FROM SKLAD_Produkty with (nolock) WHERE ID_Level=1) Skupiny " & vbNewLine & _
                "                   ON Skupiny.ID = Produkty.ID_Parent " & vbNewLine & _
                "                   LEFT JOIN " & vbNewLine & _
                "                   SKLAD_CIS_Nazvy with (nolock)  " & vbNewLine & _
                "                   ON Skupiny.ID_Nazev = SKLAD_CIS_Nazvy.ID " & vbNewLine & _
                "                   LEFT JOIN " & vbNewLine & _
                "                   SYSTEM_Kontakty Dodavatele with (nolock) " & vbNewLine & _
                "                   ON Produkty.ID_Dodavatel = Dodavatele.ID " & vbNewLine & _
                "                   LEFT JOIN " & vbNewLine & _
                "                   (SELECT ID_Partner, sum(MJ_Skladem) MJ_Skladem, ID_Produkt FROM SYSTEM_Kontakty_Dodavatele_StavSkladu with (nolock) GROUP BY ID_Partner, ID_Produkt) DodavateleStavSkladu " & vbNewLine & _
                "                   ON Produkty.ID_Dodavatel = DodavateleStavSkladu.ID_Partner AND OBJEDNAVKY_Polozky.ID_Produkt = DodavateleStavSkladu.ID_Produkt " & vbNewLine & _
                "                   LEFT JOIN " & vbNewLine & _
                "                   (SELECT Count(ID) as cid,ID_PolozkaOdberatele FROM OBJEDNAVKY_Polozky_Vazby with (nolock) GROUP BY ID_PolozkaOdberatele) ObjDod " & vbNewLine & _
                "                   ON ObjDod.ID_PolozkaOdberatele = OBJEDNAVKY_Polozky.ID " & vbNewLine & _
                "                   LEFT JOIN " & vbNewLine & _
                "                   v_UZIVATELE_Jmeno with (nolock) ON v_UZIVATELE_Jmeno.ID=OBJEDNAVKY.ID_Uzivatel " & vbNewLine & _
                "                   LEFT JOIN " & vbNewLine & _
                "                   SYSTEM_Kontakty Odberatele with (nolock) ON OBJEDNAVKY.ID_Kontakt=Odberatele.ID " & vbNewLine & _
                "                   LEFT JOIN " & vbNewLine & _
                "                   (   SELECT DTBL.ID, DTBL.KontaktID, SYSTEM_Kontakty_SeznamKontaktu.ObsahKontaktu Telefon " & vbNewLine & _
                "                       FROM (SELECT MIN(ID) ID, KontaktID FROM SYSTEM_Kontakty_SeznamKontaktu with (nolock) where TypKontaktuID = 421 GROUP BY KontaktID) DTBL " & vbNewLine & _
                "                       LEFT JOIN SYSTEM_Kontakty_SeznamKontaktu with (nolock) on SYSTEM_Kontakty_SeznamKontaktu.ID = DTBL.ID) OdberateleTelefon ON OBJEDNAVKY.ID_Kontakt=OdberateleTelefon.KontaktID " & vbNewLine & _
                "                   LEFT JOIN " & vbNewLine & _
                "                   (   SELECT DTBL.ID, DTBL.KontaktID, SYSTEM_Kontakty_SeznamKontaktu.ObsahKontaktu Email " & vbNewLine & _
                "                       FROM (SELECT MIN(ID) ID, KontaktID FROM SYSTEM_Kontakty_SeznamKontaktu with (nolock) where TypKontaktuID = 424 GROUP BY KontaktID) DTBL " & vbNewLine & _
                "                       LEFT JOIN SYSTEM_Kontakty_SeznamKontaktu with (nolock) on SYSTEM_Kontakty_SeznamKontaktu.ID = DTBL.ID) OdberateleEmail ON OBJEDNAVKY.ID_Kontakt=OdberateleEmail.KontaktID " & vbNewLine & _
                "                   LEFT JOIN " & vbNewLine & _
                "                   SYSTEM_Kontakty Prijemci with (nolock) ON OBJEDNAVKY.ID_Prijemce=Prijemci.ID " & vbNewLine & _
                "                   LEFT JOIN " & vbNewLine & _
                "                   (SELECT ID as IDSkladKarta, Minimum_MJ as MinMJ, Maximum_MJ as MaxMJ, MJ_FIFO as DispMJ, ID_Produkt " & _
                "                 FROM SKLAD_Karty with (nolock)  " & _
                "                 WHERE ID_Sklad= " & _
                CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad & " )  SkladKarty " & vbNewLine & _
                "                   ON SkladKarty.ID_Produkt = Produkty.ID " & vbNewLine & _
                "                   LEFT JOIN " & vbNewLine & _
                "                   PROVOZOVNY_CIS_Strediska ON OBJEDNAVKY.ID_Stredisko = PROVOZOVNY_CIS_Strediska.ID " & vbNewLine & _
                "				    LEFT JOIN " & vbNewLine & _
                "				    PROVOZOVNY_CIS_Strediska StrediskoZdroj ON StrediskoZdroj.ID= OBJEDNAVKY.ID_StrediskoZdroj " & vbNewLine & _
                "				    LEFT JOIN " & vbNewLine & _
                "				    PROVOZOVNY_CIS_Sklady SkladZdroj ON SkladZdroj.ID= OBJEDNAVKY.ID_SkladZdroj " & vbNewLine & _
                "				    LEFT JOIN " & vbNewLine & _
                "				    DOPRAVA_CIS_SkupinyDoprav ON DOPRAVA_CIS_SkupinyDoprav.ID=OBJEDNAVKY.ID_Doprava " & vbNewLine & _
                "				    LEFT JOIN " & vbNewLine & _
                "				    DOPRAVA_CIS_Zasilkovna_Branches ON DOPRAVA_CIS_Zasilkovna_Branches.ID=OBJEDNAVKY.ID_Doprava_Poddoprava " & vbNewLine & _
                "				    LEFT JOIN " & vbNewLine & _
                "				    a_Ciselnik Meny with (nolock) ON Meny.ID=OBJEDNAVKY.ID_Mena " & vbNewLine & _
                "				    LEFT JOIN " & vbNewLine & _
                "				    a_Ciselnik MenyCizi with (nolock) ON MenyCizi.ID=OBJEDNAVKY.ID_MenaCizi " & vbNewLine & _
                "				    LEFT JOIN " & vbNewLine & _
                "				    SHOP_EnhancedInfo_SPZ with (nolock) ON OBJEDNAVKY_Polozky.ID_Vozidlo = SHOP_EnhancedInfo_SPZ.ID " & vbNewLine & _
                "				    LEFT JOIN " & vbNewLine & _
                "				    (SELECT Sum(Mnozstvi) as Mnozstvi, IDPolozka  FROM OBJEDNAVKY_Polozky_Release with (nolock)  GROUP BY IDPolozka) Uvolnovani ON Uvolnovani.IDPolozka = OBJEDNAVKY_Polozky.ID " & vbNewLine & _
                "				    LEFT JOIN " & vbNewLine & _
                "				    (SELECT Sum(Mnozstvi) as Mnozstvi, IDPolozka  FROM OBJEDNAVKY_Polozky_Release with (nolock) WHERE DateCommited IS NOT NULL GROUP BY IDPolozka) UvolnovaniCommited ON UvolnovaniCommited.IDPolozka = OBJEDNAVKY_Polozky.ID " & vbNewLine & _
                "				    LEFT JOIN " & vbNewLine & _
                "				    (SELECT Sum(Mnozstvi) as Mnozstvi, IDPolozkaObjednavky FROM OBJEDNAVKY_Polozky_TransportPrepare with (nolock) GROUP BY IDPolozkaObjednavky) Prepared ON Prepared.IDPolozkaObjednavky = OBJEDNAVKY_Polozky.ID " & vbNewLine & _
                " WHERE			OBJEDNAVKY.ID_Typ=" & DocType.OBJEDNAVKA_ODB & "  " & vbNewLine & _
                "					"

            '--- to check access rights for document department and partner department
            If NETCore.Users.User.IDRole(CurrentConnection.mdCurrent.User.ID) > 0 Then
                ' The role option read for this user selects how far the list is narrowed. The
                ' code comments on each Case name the scope. Every branch wraps the query, so the
                ' layers that follow always see a derived table named DTBL.
                Select Case NETCore.Users.User.RoleOption(CurrentConnection.mdCurrent.User.ID, 54)
                    ' No extra condition; the wrapper only exists to keep the query shape the same
                    ' for every branch.
                    Case 15
                        '--- Everything
                        qry = "SELECT * FROM (" & qry & ") DTBL   "
                    ' ID_Prijemce here is the computed column. A stored value of -2 is replaced by
                    ' ID_Kontakt, so such orders are matched on their customer. A NULL recipient
                    ' becomes -1 inside isnull, which is not -2, so the stored NULL is returned
                    ' and such rows fail the IN test.
                    Case 50
                        '--- SELSECTED DEPARTMENT
                        qry = "SELECT * FROM (" & qry & ") DTBL  WHERE ID_Prijemce  IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty with (nolock) WHERE Je_Provozovna =1 AND ID_Vlastnik=" & CurrentConnection.mdCurrent.User.ID & " UNION SELECT ID FROM SYSTEM_Kontakty with (nolock) WHERE ID_Vlastnik=" & CurrentConnection.mdCurrent.User.ID & ") "
                    ' Uses the center from the current session. Cases 10 and 11 use the center
                    ' assigned to the user instead, so the two pairs differ only in where the
                    ' center comes from.
                    Case 0
                        '--- OWN
                        qry = "SELECT * FROM (" & qry & ") DTBL  WHERE ID_Stredisko =  " & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & "  "
                    ' The session's own center is combined by UNION with every center listed as
                    ' connected to it in PROVOZOVNY_PripojeneStrediska, and rows from any of them
                    ' pass.
                    Case 1
                        '--- SUBORDINATED
                        qry = "SELECT * FROM (" & qry & ") DTBL  WHERE ID_Stredisko IN (SELECT " & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & " UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska with (nolock) WHERE ID_Stredisko=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & ") "
                    ' Center assigned to the user account, looked up through
                    ' NETCore.Users.User.IDStredisko rather than the session.
                    Case 10
                        '--- OWN
                        qry = "SELECT * FROM (" & qry & ") DTBL  WHERE ID_Stredisko = " & NETCore.Users.User.IDStredisko(CurrentConnection.mdCurrent.User.ID) & "  "
                    ' Like case 1, but it starts from the user's assigned center; the lookup is
                    ' made twice, once for the center itself and once for its connected centers.
                    Case 11
                        '--- SUBORDINATED
                        qry = "SELECT * FROM (" & qry & ") DTBL  WHERE ID_Stredisko IN (SELECT " & NETCore.Users.User.IDStredisko(CurrentConnection.mdCurrent.User.ID) & " UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska with (nolock) WHERE ID_Stredisko=" & NETCore.Users.User.IDStredisko(CurrentConnection.mdCurrent.User.ID) & ")  "
                    ' Any role option value not listed above falls back to the user-level
                    ' ZobrazitVsechnaStrediska setting, the same rule used when the user has no
                    ' role.
                    Case Else
                        '--- to check settings in table Users if the right section is not set
                        If NETCore.Users.User.ZobrazitVsechnaStrediska = True Then
                            qry = "SELECT * FROM (" & qry & ") DTBL   "
                        Else
                            qry = "SELECT * FROM (" & qry & ") DTBL  WHERE ID_Stredisko =  " & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & "  "
                        End If
                End Select
            Else
                '--- to check settings in table Users if USER rights are not defined
                If NETCore.Users.User.ZobrazitVsechnaStrediska = True Then
                    ' A user without a role (IDRole of 0 or less) either sees all centers or only
                    ' the session's center, depending on ZobrazitVsechnaStrediska.
                    qry = "SELECT * FROM (" & qry & ") DTBL   "
                Else
                    qry = "SELECT * FROM (" & qry & ") DTBL  WHERE ID_Stredisko =  " & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & "  "
                End If
            End If

            ' Filters on the ordering contact, not on the computed recipient, so orders placed by
            ' this customer for another recipient are still listed.
            If iIDOdberatel > 0 Then
                qry = "SELECT * FROM (" & qry & ") DTBL WHERE ID_Kontakt=" & iIDOdberatel
            End If

            ' Both caption calls take and return the full query text, so they run on top of the
            ' access and customer wrappers. The columns they reference are the ones registered in
            ' New.
            qry = IxlezaCaption1.SQL_GetTextQry(qry)
            qry = IxlezaCaption1.SQL_GetDateQry(qry)

            '--- produkt
            Dim qryProduct As String
            ' qryProduct is reused by the subproduct block below, and each block adds its own
            ' wrapper, so the two filters combine with AND.
            If iIDProdukt > 0 Then
                qryProduct = " WHERE ID_Produkt =" & iIDProdukt & " "
                qry = "SELECT * from (" & qry & ") DTBLTEXT " & qryProduct
            End If

            ' Applied after the product filter on the same ID_Produkt column. With both set, only
            ' rows whose product equals both IDs remain.
            If iIDPodprodukt > 0 Then
                qryProduct = " WHERE ID_Produkt =" & iIDPodprodukt & " "
                qry = "SELECT * from (" & qry & ") DTBLTEXT " & qryProduct
            End If

            ' The ordering sits on the outermost query because SQL Server does not allow ORDER BY
            ' inside a derived table without TOP. Rows come out with the highest item ID first.
            qry = "SELECT * from (" & qry & ") DTBLORDER ORDER BY ID Desc "
            ' The grid loads on a background path and raises OnAsyncLoadStart and OnAsyncLoadEnd
            ' around it. Nacist returns before the rows arrive, so code after a call to Nacist
            ' cannot rely on the new rows.
            IxleZaGrid1.LoadDataAsync(qry, True, Me.ParentForm)

        Catch ex As Exception
            ' Errors while building the query are reported through the common handler and
            ' swallowed, so the grid keeps its previous rows.
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the grid builds its layout for the loaded data. It sets which columns are hidden,
    ''' the captions, formats, alignment, order, widths and summaries, then applies the saved
    ''' layout.
    ''' </summary>
    Private Sub IxleZaGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout
        Try
            e.Layout.Bands(0).ColHeadersVisible = True
            e.Layout.Bands(0).ColHeaderLines = 2

            ' Hiding by index depends on the SELECT order in Nacist. Indexes 0 to 17 are ID
            ' through Uzavreno, and the SELECT * wrappers keep that order. Inserting or reordering
            ' a column among the first eighteen would hide a different column.
            IxleZaGrid1.DisplayLayout.Bands(0).Columns(0).Hidden = True
            IxleZaGrid1.DisplayLayout.Bands(0).Columns(1).Hidden = True
            IxleZaGrid1.DisplayLayout.Bands(0).Columns(2).Hidden = True
            IxleZaGrid1.DisplayLayout.Bands(0).Columns(3).Hidden = True
            IxleZaGrid1.DisplayLayout.Bands(0).Columns(4).Hidden = True
            IxleZaGrid1.DisplayLayout.Bands(0).Columns(5).Hidden = True
            IxleZaGrid1.DisplayLayout.Bands(0).Columns(6).Hidden = True
            IxleZaGrid1.DisplayLayout.Bands(0).Columns(7).Hidden = True
            IxleZaGrid1.DisplayLayout.Bands(0).Columns(8).Hidden = True
            IxleZaGrid1.DisplayLayout.Bands(0).Columns(9).Hidden = True
            IxleZaGrid1.DisplayLayout.Bands(0).Columns(10).Hidden = True
            IxleZaGrid1.DisplayLayout.Bands(0).Columns(11).Hidden = True
            IxleZaGrid1.DisplayLayout.Bands(0).Columns(12).Hidden = True
            IxleZaGrid1.DisplayLayout.Bands(0).Columns(13).Hidden = True
            IxleZaGrid1.DisplayLayout.Bands(0).Columns(14).Hidden = True
            IxleZaGrid1.DisplayLayout.Bands(0).Columns(15).Hidden = True
            IxleZaGrid1.DisplayLayout.Bands(0).Columns(16).Hidden = True
            IxleZaGrid1.DisplayLayout.Bands(0).Columns(17).Hidden = True
            e.Layout.Bands(0).Columns(12).Hidden = True

            ' The item note stays hidden as a column but is still shown as the one-line row
            ' preview set further down. The order note is reached only through the column chooser
            ' or a saved layout.
            e.Layout.Bands(0).Columns("Poznamka").Hidden = True
            e.Layout.Bands(0).Columns("Poznamka_Objednavka").Hidden = True

            With e.Layout.Bands(0)
                .Columns("SPZ").Hidden = True

                .Columns("OdberatelUlice").Hidden = True
                .Columns("OdberatelMesto").Hidden = True
                .Columns("OdberatelPSC").Hidden = True
                .Columns("OdberatelStat").Hidden = True
                .Columns("OdberatelICO").Hidden = True
                .Columns("OdberatelDIC").Hidden = True
                .Columns("OdberatelICDPH").Hidden = True
                ' Telephone and email come from derived tables that take, per contact, the list
                ' entry with the lowest ID of one fixed contact type, so a contact with several
                ' entries still yields one value. Inter-warehouse orders get empty strings here.
                .Columns("OdberatelTelefon").Hidden = True
                .Columns("OdberatelEmail").Hidden = True

                .Columns("Prijemce").Hidden = True
                .Columns("PrijemceUlice").Hidden = True
                .Columns("PrijemceMesto").Hidden = True
                .Columns("PrijemcePSC").Hidden = True

                ' Hidden by default. The value is the supplier's summed stock for this product (0
                ' when the supplier has none) plus DispMJ from the stock card of the session's
                ' warehouse. When no stock card exists, the sum is NULL.
                .Columns("SklademPlusDodavatel").Hidden = True

                .Columns("ReleasePreparedAmount").Hidden = True
                .Columns("ReleaseAmount").Hidden = True
                .Columns("ReleaseCommitedAmount").Hidden = True

                ' Hlavičky sloupců
                .Columns("Cislo").Header.Caption = Translator.LocalizedString(250) & vbNewLine & _
                                                   Translator.LocalizedString(251)
                ' Most captions join two localized strings with a line break, to fill the two
                ' header lines set by ColHeaderLines above.
                .Columns("Datum").Header.Caption = Translator.LocalizedString(252) & vbNewLine & _
                                                   Translator.LocalizedString(253)
                .Columns("Termin").Header.Caption = Translator.LocalizedString(254) & vbNewLine & _
                                                    Translator.LocalizedString(255)

                .Columns("Odberatel").Header.Caption = Translator.LocalizedString(256) & vbNewLine & _
                                                       Translator.LocalizedString(257)
                .Columns("Kod_Skupiny").Header.Caption = Translator.LocalizedString(258) & vbNewLine & _
                                                         Translator.LocalizedString(259)
                .Columns("Kod_Produktu").Header.Caption = Translator.LocalizedString(260) & vbNewLine & _
                                                          Translator.LocalizedString(261)
                .Columns("Zkratka").Header.Caption = Translator.LocalizedString(262)
                .Columns("Znacka").Header.Caption = Translator.LocalizedString(263)
                .Columns("Nazev_Polozky").Header.Caption = Translator.LocalizedString(264) & vbNewLine & _
                                                           Translator.LocalizedString(265)
                .Columns("Mnozstvi").Header.Caption = Translator.LocalizedString(266) & vbNewLine & _
                                                           Translator.LocalizedString(267)
                .Columns("Mnozstvi_Dodano").Header.Caption = Translator.LocalizedString(268) & vbNewLine & _
                                                           Translator.LocalizedString(269)
                .Columns("Mnozstvi_Zruseno").Header.Caption = Translator.LocalizedString(270) & vbNewLine & _
                                                           Translator.LocalizedString(271)
                .Columns("Mnozstvi_Zbyva").Header.Caption = Translator.LocalizedString(272) & vbNewLine & _
                                                           Translator.LocalizedString(273)
                .Columns("Mnozstvi_Expedovat").Header.Caption = Translator.LocalizedString(274) & vbNewLine & _
                                                           Translator.LocalizedString(275)
                .Columns("MJ").Header.Caption = Translator.LocalizedString(276)
                ' These captions are literal text rather than localized strings, so they stay the
                ' same in every language.
                .Columns("Poznamka").Header.Caption = "Poznámka" & vbNewLine & "k položce"
                .Columns("Poznamka_Objednavka").Header.Caption = "Poznámka" & vbNewLine & "k objednávce"
                .Columns("Stav").Header.Caption = Translator.LocalizedString(278) & vbNewLine & _
                                                  Translator.LocalizedString(279)
                .Columns("ObjDodavText").Header.Caption = Translator.LocalizedString(280) & vbNewLine & _
                                                          Translator.LocalizedString(281)
                .Columns("Castka").Header.Caption = "Částka" & vbNewLine
                .Columns("Mena").Header.Caption = "Měna"
                .Columns("CastkaCizi").Header.Caption = "Částka" & vbNewLine & "(cizí měna)"
                .Columns("MenaCizi").Header.Caption = "Měna cizí"
                .Columns("Uzivatel").Header.Caption = Translator.LocalizedString(284)
                .Columns("DistributedPartnerInfo").Header.Caption = Translator.LocalizedString(500)
                ' Objednavky_Skupina comes from the recipient when the recipient differs from the
                ' customer and has a positive ID, and from the customer otherwise.
                .Columns("Objednavky_Skupina").Header.Caption = Translator.LocalizedString(517)

                .Columns("MinMJ").Header.Caption = "Minimum" & vbNewLine & "MJ"
                .Columns("MaxMJ").Header.Caption = "Maximum" & vbNewLine & "MJ"
                .Columns("DispMJ").Header.Caption = "Skladem" & vbNewLine & "MJ"

                .Columns("Stredisko").Header.Caption = "Středisko"
                .Columns("NazevDopravy").Header.Caption = "Doprava/trasa"
                .Columns("Poddoprava").Header.Caption = "Poddoprava"
                .Columns("ID_Poddoprava").Header.Caption = "IDPoddoprava"
                .Columns("DruhObjednavky").Header.Caption = "Druh" & vbNewLine & "objednávky"

                .Columns("SPZ").Header.Caption = "SPZ"

                .Columns("OdberatelUlice").Header.Caption = "Ulice" & vbNewLine & "odběratele"
                .Columns("OdberatelMesto").Header.Caption = "Město" & vbNewLine & "odběratele"
                .Columns("OdberatelPSC").Header.Caption = "PSČ" & vbNewLine & "odběratele"
                .Columns("OdberatelStat").Header.Caption = "Stát" & vbNewLine & "odběratele"
                .Columns("OdberatelICO").Header.Caption = "IČO" & vbNewLine & "odběratele"
                .Columns("OdberatelDIC").Header.Caption = "DIČ" & vbNewLine & "odběratele"
                .Columns("OdberatelICDPH").Header.Caption = "IČ DPH" & vbNewLine & "odběratele"
                .Columns("OdberatelTelefon").Header.Caption = "Telefon" & vbNewLine & "odběratele"
                .Columns("OdberatelEmail").Header.Caption = "Email" & vbNewLine & "odběratele"

                .Columns("Prijemce").Header.Caption = "Příjemce"
                .Columns("PrijemceUlice").Header.Caption = "Ulice" & vbNewLine & "příjemce"
                .Columns("PrijemceMesto").Header.Caption = "Město" & vbNewLine & "příjemce"
                .Columns("PrijemcePSC").Header.Caption = "PSČ" & vbNewLine & "příjemce"

                ' Captions for the address, stock and dispatch columns are set even while hidden,
                ' so they read correctly if the user shows them later.
                .Columns("SklademPlusDodavatel").Header.Caption = "Skladem MJ +" & vbNewLine & "u dodavatele"
                .Columns("WaitForNextOrder").Header.Caption = "Počkat na další" & vbNewLine & "objednávku"
                .Columns("PozastavitExpedici").Header.Caption = "Pozastavit" & vbNewLine & "expedici"

                .Columns("ReleasePreparedAmount").Header.Caption = "Expedice" & vbNewLine & "Množství připraveno"
                .Columns("ReleaseAmount").Header.Caption = "Expedice" & vbNewLine & "Množství uvolněno"
                .Columns("ReleaseCommitedAmount").Header.Caption = "Expedice" & vbNewLine & "Množství potvrzeno"

                ' An empty Format leaves the value as loaded. Datum shows both date and time,
                ' while Termin shows the date only.
                .Columns("Cislo").Format = ""
                .Columns("Datum").Format = "dd.MM.yyyy HH:mm"
                .Columns("Termin").Format = "dd.MM.yyyy"
                .Columns("Odberatel").Format = ""
                .Columns("Kod_Skupiny").Format = ""
                .Columns("Zkratka").Format = ""
                .Columns("Nazev_Polozky").Format = ""
                ' Quantities show at least one integer digit and exactly two decimals; for
                ' example, 3.5 displays as 3.50.
                .Columns("Mnozstvi").Format = "#0.00"
                .Columns("Mnozstvi_Dodano").Format = "#0.00"
                .Columns("Mnozstvi_Zruseno").Format = "#0.00"
                .Columns("Mnozstvi_Zbyva").Format = "#0.00"
                .Columns("Mnozstvi_Expedovat").Format = "#0.00"
                .Columns("MJ").Format = ""
                .Columns("Poznamka").Format = ""
                .Columns("Stav").Format = ""
                .Columns("ObjDodavText").Format = ""
                ' Amounts use space-grouped thousands with two decimals, so 1234567.5 displays as
                ' 1 234 567.50.
                .Columns("Castka").Format = "# ### ##0.00"
                .Columns("Mena").Format = ""
                .Columns("CastkaCizi").Format = "# ### ##0.00"
                .Columns("MenaCizi").Format = ""
                .Columns("Uzivatel").Format = ""

                .Columns("MinMJ").Format = "#0.00"
                .Columns("MaxMJ").Format = "#0.00"
                .Columns("DispMJ").Format = "#0.00"

                .Columns("SklademPlusDodavatel").Format = "#0.00"

                .Columns("ReleasePreparedAmount").Format = "#0.00"
                .Columns("ReleaseAmount").Format = "#0.00"
                .Columns("ReleaseCommitedAmount").Format = "#0.00"

                ' Text columns are left-aligned, dates and status flags centered, and numbers
                ' right-aligned so digits line up.
                .Columns("Cislo").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                .Columns("Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                .Columns("Termin").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                .Columns("Odberatel").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                .Columns("Kod_Skupiny").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                .Columns("Zkratka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                .Columns("Nazev_Polozky").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                .Columns("Mnozstvi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("Mnozstvi_Dodano").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("Mnozstvi_Zruseno").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("Mnozstvi_Zbyva").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("Mnozstvi_Expedovat").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("MJ").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                .Columns("Poznamka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                .Columns("Stav").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                .Columns("ObjDodavText").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                .Columns("Castka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("Mena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                .Columns("CastkaCizi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("MenaCizi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                .Columns("Uzivatel").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

                .Columns("MinMJ").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("MaxMJ").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("DispMJ").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

                .Columns("SPZ").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

                .Columns("SklademPlusDodavatel").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("WaitForNextOrder").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                .Columns("ID_Poddoprava").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

                .Columns("ReleasePreparedAmount").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("ReleaseAmount").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("ReleaseCommitedAmount").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

                '4. Poradi sloupcu
                .Columns("Cislo").Header.VisiblePosition = 1
                ' Positions not assigned here keep the grid's own order after these columns.
                ' Castka is assigned twice, and the later assignment is the one that stays in
                ' effect.
                .Columns("Datum").Header.VisiblePosition = 2
                .Columns("Odberatel").Header.VisiblePosition = 3
                .Columns("Kod_Skupiny").Header.VisiblePosition = 4
                .Columns("Zkratka").Header.VisiblePosition = 5
                .Columns("Kod_Produktu").Header.VisiblePosition = 6
                .Columns("Znacka").Header.VisiblePosition = 7
                .Columns("Nazev_Polozky").Header.VisiblePosition = 8
                .Columns("Mnozstvi").Header.VisiblePosition = 9
                .Columns("Mnozstvi_Dodano").Header.VisiblePosition = 10
                .Columns("Mnozstvi_Zruseno").Header.VisiblePosition = 11
                .Columns("Mnozstvi_Zbyva").Header.VisiblePosition = 12
                .Columns("Mnozstvi_Expedovat").Header.VisiblePosition = 13
                .Columns("MJ").Header.VisiblePosition = 14
                .Columns("Castka").Header.VisiblePosition = 15
                .Columns("Termin").Header.VisiblePosition = 16
                .Columns("Stav").Header.VisiblePosition = 17
                .Columns("Castka").Header.VisiblePosition = 18
                .Columns("Mena").Header.VisiblePosition = 19
                .Columns("CastkaCizi").Header.VisiblePosition = 20
                .Columns("MenaCizi").Header.VisiblePosition = 21
                .Columns("Objednavky_Skupina").Header.VisiblePosition = 22
                .Columns("Poznamka").Header.VisiblePosition = 23
                .Columns("ObjDodavText").Header.VisiblePosition = 24
                .Columns("Uzivatel").Header.VisiblePosition = 25
                .Columns("DistributedPartnerInfo").Header.VisiblePosition = 26

                '5. Uprava sirky sloupcu
                .Columns("MJ").Width = 35
                ' Only these four columns get fixed widths here; the others take the widths set by
                ' the auto-resize after loading.
                .Columns("Zkratka").Width = 45
                .Columns("Odberatel").Width = 200
                .Columns("ObjDodavText").Width = 70


                '6. Bold
                .Columns("Cislo").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                ' The order number, the two codes and the remaining and to-dispatch quantities are
                ' set in bold.
                .Columns("Kod_Skupiny").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .Columns("Kod_Produktu").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .Columns("Mnozstvi_Zbyva").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .Columns("Mnozstvi_Expedovat").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

                ' The item note is shown as a one-line preview under each row in steel blue on
                ' white, even though its column is hidden.
                e.Layout.Bands(0).AutoPreviewField = "Poznamka"
                e.Layout.Bands(0).AutoPreviewEnabled = True
                e.Layout.Bands(0).AutoPreviewMaxLines = 1

                e.Layout.Bands(0).Override.RowPreviewAppearance.ForeColor = Color.SteelBlue
                e.Layout.Bands(0).Override.RowPreviewAppearance.BackColor = Color.White
            End With

            With IxleZaGrid1
                ' Adds grid footer sums for both amount columns. They add every row as loaded,
                ' whatever currency each row carries in Mena or MenaCizi.
                .SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Castka", Core.IxleZaGrid.SummaryField.SummaryFormat.Currency)
                .SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "CastkaCizi", Core.IxleZaGrid.SummaryField.SummaryFormat.Currency)
            End With

            ' Runs after every default above, so whatever saved layout it applies to the grid
            ' lands on top of these settings.
            IxlezaCaption1.GridLayout.LoadVzhled(IxleZaGrid1, "OBJEDENAVKY_ODBERATELU_POLOZKOVE-SDGFD-SDFGS_V2")

            '--- the grid is ready for View
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Runs for each row as it is created or refreshed. It marks inter-warehouse orders across the
    ''' whole row and distributed orders on the customer cell only.
    ''' </summary>
    Private Sub IxleZaGrid1_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles IxleZaGrid1.InitializeRow
        Try
            '-- DistributedOrder
            If IxleZaGrid1.DisplayLayout.Appearances.Exists("DistributedOrder") = False Then
                Dim AppearanceDistributedOrder As New Infragistics.Win.Appearance("DistributedOrder")
                AppearanceDistributedOrder.Image = My.Resources.Business_Partners_Blue_Female_Blue_Male
                AppearanceDistributedOrder.ForeColor = Color.DimGray
                IxleZaGrid1.DisplayLayout.Appearances.Add(AppearanceDistributedOrder)
            End If

            '-- InterOrder
            If IxleZaGrid1.DisplayLayout.Appearances.Exists("InterOrder") = False Then
                Dim Appearanceb As New Infragistics.Win.Appearance("InterOrder")
                Appearanceb.BackColor = Color.PeachPuff
                Appearanceb.BackColor2 = Color.Orange
                Appearanceb.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
                Appearanceb.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                IxleZaGrid1.DisplayLayout.Appearances.Add(Appearanceb)
            End If

            ' Appending an empty string turns DBNull or Nothing into "", and Val of "" is 0, so
            ' rows without a value count as not inter-warehouse. For these rows the query also
            ' fills Odberatel with the source center's number and name plus the source warehouse
            ' name.
            If Val(e.Row.Cells("Meziskladova").Value & "") = 1 Then
                e.Row.Appearance = IxleZaGrid1.DisplayLayout.Appearances("InterOrder")
            End If

            ' A positive DistributedOrderID restyles only the Odberatel cell. An inter-warehouse
            ' row can carry both the row and the cell appearance.
            If Val(e.Row.Cells("DistributedOrderID").Value & "") > 0 Then
                e.Row.Cells("Odberatel").Appearance = IxleZaGrid1.DisplayLayout.Appearances("DistributedOrder")
            End If
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Called after each load and on every selection change, so the buttons always match the
    ''' current rows and selection.
    ''' </summary>
    Private Sub Set_Tlacitka()
        '--- checks grid data and set toolbar buttons
        If IxleZaGrid1.Selected.Rows.Count > 0 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
        End If

        ' The print buttons need at least one loaded row. The partner list also needs a customer
        ' filter, because it is opened for IDOdberatel.
        If IxleZaGrid1.Rows.Count > 0 Then
            UltraToolbarsManager1.Tools("PrintList").SharedProps.Enabled = True
            If IDOdberatel > 0 Then
                UltraToolbarsManager1.Tools("PrintListPartner").SharedProps.Enabled = True
            Else
                UltraToolbarsManager1.Tools("PrintListPartner").SharedProps.Enabled = False
            End If
        Else
            UltraToolbarsManager1.Tools("PrintList").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("PrintListPartner").SharedProps.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Deletes either the whole orders or only the items behind the selected rows, after an access
    ''' check and two confirmations. Only the selected rows are refreshed afterwards, not the whole
    ''' grid.
    ''' </summary>
    Public Sub Delete()
        ' Stops silently when the access check for this action fails.
        If AccessRightManager.OveritOpravneni(390) = False Then Exit Sub

        If MsgboxTranslated("Opravdu odstranit?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
            Dim DeleteFullOrder As Boolean = False
            ' Yes chooses whole orders, No chooses only the selected items, and Cancel aborts even
            ' though the first question was answered Yes.
            Select Case MsgboxTranslated("Pokud si přejete si odstranit celou objednávku, stitkněte ANO. Pokud si přejete odstranit pouze vybrané položky, stiskněte NE. Pokud si přeje odstranění zrušit stiskněte STORNO.", MsgBoxStyle.YesNoCancel, Nothing, "")
                Case MsgBoxResult.Yes
                    DeleteFullOrder = True
                Case MsgBoxResult.No
                    DeleteFullOrder = False
                Case MsgBoxResult.Cancel
                    Exit Sub
            End Select

            Dim i As Integer
            ' For whole orders, the order ID of each selected row is passed, so two selected items
            ' of one order pass the same order ID twice. For items, the item ID is passed.
            For i = 0 To IxleZaGrid1.Selected.Rows.Count - 1
                If DeleteFullOrder Then
                    Objednavka.Delete(IxleZaGrid1.Selected.Rows(i).Cells.Item("ID_Objednavka").Value, False)
                Else
                    Polozka.Delete(IxleZaGrid1.Selected.Rows(i).Cells.Item("ID").Value, False, False)
                End If
            Next i
            ' Only the selected rows are refreshed from the database, which is lighter than
            ' calling Nacist for the whole list.
            IxleZaGrid1.RefreshRowsSelected(Core.IxlezaGridAsyncUpdater.RowRefreshMode.Refresh)
        End If
    End Sub

    ''' <summary>
    ''' Adds MJ to the delivered quantity of one item directly in the database and does not reload
    ''' the grid. Mnozstvi_Zbyva and Stav change only after the next Nacist. For example, delivered
    ''' 4 plus MJ 2 gives 6.
    ''' </summary>
    Public Sub AddMnozstviDodano(ByVal IDPolozka As Integer, ByVal MJ As Double)
        ' The number goes through cSQLnum before it is placed in the statement text, and it runs
        ' on the shared Connection.
        Dim Command As New SqlClient.SqlCommand("UPDATE OBJEDNAVKY_Polozky SET Mnozstvi_Dodano=Mnozstvi_Dodano + " & cSQLnum(MJ) & " where ID=" & IDPolozka, Connection)
        Try
            Command.ExecuteNonQuery()
        Finally
            ' Finally releases the command even when ExecuteNonQuery throws; the exception still
            ' reaches the caller.
            Close(Command)
        End Try
    End Sub

    ''' <summary>
    ''' Same as AddMnozstviDodano, but for the cancelled quantity. Raising the cancelled quantity
    ''' lowers the remaining quantity computed in Nacist by the same amount.
    ''' </summary>
    Public Sub AddMnozstviZruseno(ByVal IDPolozka As Integer, ByVal MJ As Double)
        Dim Command As New SqlClient.SqlCommand("UPDATE OBJEDNAVKY_Polozky " & _
                                                " SET Mnozstvi_Zruseno=Mnozstvi_Zruseno +" & cSQLnum(MJ) & _
                                                " where ID=" & IDPolozka, Connection)
        Try
            Command.ExecuteNonQuery()
        Finally
            Close(Command)
        End Try
    End Sub

    ''' <summary>
    ''' Dispatches every toolbar button by its tool key. Unknown keys do nothing, and any exception
    ''' is passed to the common handler rather than out of the event.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Dim Cinnost As String = e.Tool.Key
            Select Case Cinnost
                Case "Add"
                    ' With a customer filter set, a new order starts with that customer
                    ' preselected.
                    If iIDOdberatel > 0 Then
                        Objednavka.GetInterface.Add(iIDOdberatel)
                    Else
                        Objednavka.GetInterface.Add()
                    End If
                Case "ZmenaOdberatele"
                    ' The partner change requires an access right. Picking no partner (an ID of 0
                    ' or less) leaves all orders untouched.
                    If AccessRightManager.OveritOpravneni(105) = False Then Exit Sub
                    Dim IDPartner As Integer = NETCore.Partneri.Partner.GetNew.List()
                    If IDPartner > 0 Then
                        Dim IDObjednavka As Integer
                        ' Customer and recipient are both set to the chosen partner before the
                        ' address data is re-imported. Each import reads the order's current
                        ' foreign currency ID, so the new partner's data is imported in that
                        ' currency.
                        For Each IDObjednavka In IxleZaGrid1.SelectedIDs("ID_Objednavka")
                            Objednavka.IDKontakt(IDObjednavka) = IDPartner
                            Objednavka.IDPrijemce(IDObjednavka) = IDPartner
                            Objednavka.ImportInfoOdberatel(IDObjednavka, IDPartner, Objednavka.IDMenaCizi(IDObjednavka))
                            Objednavka.ImportInfoPrijemce(IDObjednavka, IDPartner, Objednavka.IDMenaCizi(IDObjednavka))
                        Next
                        IxleZaGrid1.RefreshRowsSelected()
                    End If

                Case "Edit"
                    ' Only the order of the first selected row is opened. Set_Tlacitka enables
                    ' this button only while a selection exists.
                    Objednavka.GetInterface.Open(IxleZaGrid1.Selected.Rows(0).Cells("ID_Objednavka").Value)
                Case "Delete"
                    Delete()
                Case "Export"
                    ' Export needs its own access right, and the grid is exported through the
                    ' shared exporter.
                    If NETCore.Users.AccessRightManager.OveritOpravneni(478) = False Then Exit Sub
                    NETCore.Exporting.DataExporter.ExportGrid(IxleZaGrid1)
                Case "Realizace"
                    ' Opens the order dispatch form, loads it first, and hosts it in the main
                    ' application window instead of showing it as a dialog.
                    If AccessRightManager.OveritOpravneni(391) = False Then Exit Sub
                    Dim frm As New FrmVydejObjednavek
                    frm.Nacist()
                    NETCore.UserInterface.MainForm.GetNew.AddForm(frm)
                Case "mn_Refresh"
                    Nacist()
                Case "PrintList"
                    Dim frm As New Tisk_Objednavka_Seznam
                    ' The print list receives the caption's date range, so it covers the same
                    ' period as the grid.
                    frm.DatumOd = IxlezaCaption1.DateFrom
                    frm.DatumDo = IxlezaCaption1.DateTo
                    frm.ShowDialog()
                    If frm IsNot Nothing Then
                        frm.Dispose()
                        frm = Nothing
                    End If
                Case "PrintListPartner"
                    ' The partner variant is built for the customer in IDOdberatel. Set_Tlacitka
                    ' enables it only when that value is greater than 0.
                    Dim frm As New Tisk_Objednavka_Seznam(IDOdberatel)
                    frm.DatumOd = IxlezaCaption1.DateFrom
                    frm.DatumDo = IxlezaCaption1.DateTo
                    frm.ShowDialog()
                    If frm IsNot Nothing Then
                        frm.Dispose()
                        frm = Nothing
                    End If
                Case "SetCanceled"
                    ' For each selected ID, the cancelled quantity is set to requested minus
                    ' delivered, but never below 0. For example, 10 requested and 4 delivered set
                    ' cancelled to 6, which makes the remaining quantity 0 and Stav Complete. With
                    ' 12 delivered the result is 0.
                    Dim MJ As Double = 0
                    For Each IDPolozka In IxleZaGrid1.SelectedIDs
                        MJ = Polozka.MJPozadavek(IDPolozka) - Polozka.MJDodano(IDPolozka)
                        Polozka.MJZruseno(IDPolozka) = IIf(MJ > 0, MJ, 0)
                    Next
                    ' A full reload is used here, unlike Delete, because the remaining quantity
                    ' and state columns are computed in the query.
                    Nacist()
            End Select
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' A new search in the caption rebuilds the whole query, so the caption's text and date filters
    ''' take effect.
    ''' </summary>
    Private Sub IxlezaCaption1_OnSearch() Handles IxlezaCaption1.OnSearch
        Nacist()
    End Sub

    ''' <summary>
    ''' Despite its name, this handler runs on selection change and only re-evaluates the toolbar
    ''' buttons.
    ''' </summary>
    Private Sub IxleZaGrid1_OnEdit() Handles IxleZaGrid1.OnSelectionChange
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Opens the order of the first selected row when the grid raises its edit event. It does
    ''' nothing when no row is selected.
    ''' </summary>
    Private Sub IxleZaGrid1_OnEdit1() Handles IxleZaGrid1.OnEdit
        If IxleZaGrid1.Selected.Rows.Count > 0 Then
            Objednavka.GetInterface.Open(IxleZaGrid1.Selected.Rows(0).Cells("ID_Objednavka").Value)
        End If
    End Sub
End Class
