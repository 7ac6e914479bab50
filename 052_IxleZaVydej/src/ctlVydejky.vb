' Lists issue slips (document types 2 and 4 of DOKLADY_Prijemky) in a grid and runs actions on the
' selected rows. Nacist builds one SQL string with per-slip totals, then wraps it in outer SELECTs
' in this order: role filter, optional partner filter, owner filter, the caption's text and date
' search, and a final descending sort by ID; the string then goes to the grid's asynchronous
' loader. While the grid loads, the caption and toolbar are disabled; when loading ends,
' Set_Tlacitka recomputes which commands are enabled from the number of selected rows. Toolbar
' clicks are dispatched by tool key, and most actions call Nacist again when they finish. A
' DeliveryNote_Changed private event from another form also reloads the list, using the same
' iIDPartner and search state.
Imports Core
Imports Core.NETCore.UserInterface
Imports Core.NETCore.UI
Imports Core.NETCore
Imports Ixleza.Controls
Imports IxleZa.EDI.Export

''' <summary>
''' Control obsahující grid s výdejkami
''' </summary>
Public Class ctlVydejky
#Region "Form Events stuff"
    ''' <summary>
    ''' The Handles clause on eh_NewPrivateEvent wires this object's PrivateEventHandled event.
    ''' ThisDisposed detaches that handler and disposes the object, so the field and that cleanup
    ''' must stay paired.
    ''' </summary>
    Private WithEvents SystemEvents As New Core.NETCore.Events.FormPrivateEventsHandler(True)

    ''' <summary>
    ''' This is cleaning up private event subscription <br/>
    ''' Otherwise it would consume system resources and would expose a memory leak
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ThisDisposed(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Disposed
        ' The handler is detached before Dispose so that no private event reaches this control
        ' while it is being torn down.
        RemoveHandler SystemEvents.PrivateEventHandled, AddressOf eh_NewPrivateEvent
        'clean up
        SystemEvents.Dispose()
    End Sub

    ''' <summary>
    ''' Form level event wrapper <br/>
    ''' You may implement here the same event that occured in another form <br/>
    ''' In order to keep the control updated
    ''' </summary>
    ''' <param name="IDEvent">ID of the event</param>
    ''' <param name="EventText">Details eg. ID that was updated, and other informations which would be ordinary used with an event.</param>
    ''' <remarks>Event raised by other forms on the same thread.</remarks>
    Private Sub eh_NewPrivateEvent(ByVal IDEvent As Core.NETCore.Events.Enums.EventsPrivate, ByVal EventText As String) Handles SystemEvents.PrivateEventHandled
        'might be Disposed
        If Me.IsDisposed Then Exit Sub

        ' Only DeliveryNote_Changed is acted on; any other event ID falls through the Select Case
        ' and does nothing.
        Select Case IDEvent
            Case Core.NETCore.Events.Enums.EventsPrivate.DeliveryNote_Changed
                ' The reload keeps the current iIDPartner and the caption's search values, so the
                ' user's filter stays in place.
                Nacist()
        End Select
    End Sub

#End Region

    ''' <summary>
    ''' -1 means no partner filter: Nacist adds the ID_Dodavatel condition only when this differs
    ''' from -1. The Add action also passes this value to the credit-block check.
    ''' </summary>
    Private iIDPartner As Integer = -1

    Public Property IDPartner() As Integer
        Get
            ' Reading the property returns the same backing field that Nacist(IDPartner) writes.
            Return iIDPartner
        End Get
        Set(ByVal Value As Integer)
            ' Setting the property does not reload the grid; the caller must call Nacist
            ' afterwards, unlike Nacist(IDPartner), which stores the value and loads in one step.
            iIDPartner = Value
        End Set
    End Property

    Public Sub Nacist(ByVal IDPartner As Integer)
        ' Example: Nacist(15) stores 15, so the parameterless Nacist wraps the query with WHERE
        ' ID_Dodavatel=15.
        iIDPartner = IDPartner
        'Nacist s parametrem
        Nacist()
    End Sub

    ''' <summary>
    ''' The constructor registers the caption's search fields. Each second argument is the name of a
    ''' column in the result of Nacist's query, not a table column.
    ''' </summary>
    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        IxlezaCaption1.AddSearchColumn("Číslo výdejky", "Cislo", True)
        ' The label "Odběratel" maps to the column Dodavatel, because the query aliases the
        ' customer name from v_KONTAKTY_Nazev as Dodavatel.
        IxlezaCaption1.AddSearchColumn("Odběratel", "Dodavatel", True)
        ' Prijemce is the recipient address that the query builds as street plus ", " plus city,
        ' so searching it matches that combined text.
        IxlezaCaption1.AddSearchColumn("Příjemce", "Prijemce", False)
        IxlezaCaption1.AddSearchColumn("Doprava", "Doprava", False)
        IxlezaCaption1.AddSearchColumn("Vydal", "Uzivatel", False)
        ' Expedice is the computed dispatch text ('S něčím', 'Dnes' or a day.month.year string),
        ' so a search matches that text rather than a date value.
        IxlezaCaption1.AddSearchColumn("Expedice", "Expedice", False)
        ' Both date search fields use raw datetime columns of the query: Datum is the issue date
        ' and Datum_Expedice is the dispatch date.
        IxlezaCaption1.AddDateColumn("Datum výdeje", "Datum", True)
        IxlezaCaption1.AddDateColumn("Datum expedice", "Datum_Expedice", False)
        ' The listed columns stay in the query even though they are hidden. Grd_InitializeRow
        ' reads Je_Interni, Uzavreno, Je_Storno and StornoDocument; the filters read ID_Sklad and
        ' ID_Dodavatel; the actions read ID_Typ and ID_Dodavatel.
        IxlezaCaption1.GridLayout.HiddenColumns = "ID_Sklad,ID_Stredisko,ID_Dodavatel,ID_Typ,Je_Storno,Je_Interni,Uzavreno,StornoDocument,Expedovat_sNecim"

    End Sub

#Region "Nacist data"
    ''' <summary>
    ''' Nacita metodu s vyhledavacim SQL Dotazem a nasledne vypocita souctove hodnoty dokladu<br/>
    ''' Souctove hodnoty dokladu se nedaji ziskat primo v SQL Dotazu pomocí funkcí SUM() , protože SQL Dotaz obsahuje JOIN s tabulkou která generuje duplicitni dokumenty.
    ''' </summary>
    ''' <remarks>
    ''' 
    ''' </remarks>
    Public Sub Nacist()
        ' An exception anywhere while building the query or starting the load is passed to
        ' ErrorHandler.HandleErr and is not rethrown, so callers such as the toolbar handlers
        ' carry on.
        Try
            ' Nastav Dotaz
            Dim MyQry As String
            ' Totals come from subqueries that group DOKLADY_Polozky by ID_Prijemka before the
            ' join, so each slip yields one row whatever the other joins return. Uzavreno is 1
            ' when at least one item still has ID_Doklad = -1, i.e. is not invoiced. StavFakturace
            ' example: 5 items with 5 uninvoiced gives Nevyfakturováno, 5 with 2 gives Částečně, 5
            ' with 0 gives Vyfakturováno, and no items gives Prázdné. FakturaceProcenta example: 4
            ' items with 1 uninvoiced gives 100 - (100.0 * 1) / 4 = 75. DocGroup -1 is shown as
            ' empty. Expedice shows 'S něčím' when Expedovat_sNecim = 1, 'Dnes' when the dispatch
            ' date is today by the server clock, and otherwise day.month.year with no leading
            ' zeros. ObjednavkyExpedovat counts orders with Expedovat = 1 for the whole customer,
            ' not for this slip. The driver subquery takes Max(Rozvoz_IDRidic) per transport group
            ' so that each group joins only once.
            MyQry = "SELECT " & _
            "         DOKLADY_Prijemky.ID, " & _
            "         DOKLADY_Prijemky.ID_Sklad, " & _
            "         DOKLADY_Prijemky.ID_Stredisko, " & _
            "        DOKLADY_Prijemky.ID_Dodavatel, " & _
            "         DOKLADY_Prijemky.ID_Typ, " & _
            "         DOKLADY_Prijemky.Je_Storno, " & _
            "         DOKLADY_Prijemky.Je_Interni, " & _
            "         DOKLADY_Prijemky.ID_Dodavatel as ID_Odberatel, " & _
            "         DOKLADY_Prijemky.ID_Prijemce as ID_Prijemce, " & _
            "         CASE WHEN isnull(SOUCETNevyfakturovany.Pocet,0) > 0 THEN 1 ELSE 0 END as Uzavreno, " & _
            "        DOKLADY_Prijemky.StornoDocument, " & _
            "        DOKLADY_Prijemky.Expedovat_sNecim, " & _
            "         '' as StateIko, " & _
            "        DOKLADY_Prijemky.Cislo, " & _
            "        CASE WHEN DOKLADY_Prijemky.DocGroup = -1 THEN NULL ELSE DOKLADY_Prijemky.DocGroup END as DocGroup , " & _
            "        CASE WHEN ID_Typ=2 THEN CASE WHEN Je_Interni=1 THEN 'Interní výdejka' ELSE 'Výdejka' END WHEN ID_Typ=4 THEN 'Převod na sklad' ELSE '' END as Typ , " & _
            "        DOKLADY_Prijemky.Datum, " & _
            "         DOKLADY_Prijemky.Datum as Cas, " & _
            "         v_KONTAKTY_Nazev.Nazev AS Dodavatel, " & _
            "         DOPRAVA_CIS_SkupinyDoprav.NazevDopravy AS Doprava, " & _
            "         DOKLADY_Prijemky.Adresa_PRJ_Ulice + ', ' + DOKLADY_Prijemky.Adresa_PRJ_Mesto AS Prijemce, " & _
            "         Objednavky.cid as ObjednavkyExpedovat ,  " & _
            "         std_Uzivatele.Uzivatel, " & _
            "         CASE WHEN isnull(SOUCET.Pocet,0)>0 THEN CASE WHEN isnull(SOUCET.Pocet,0) = isnull(SOUCETNevyfakturovany.Pocet,0)  THEN  'Nevyfakturováno' WHEN  isnull(SOUCETNevyfakturovany.Pocet,0) > 0 AND isnull(SOUCETNevyfakturovany.Pocet,0) < isnull(SOUCET.Pocet,0)  THEN 'Částečně'  WHEN isnull(SOUCETNevyfakturovany.Pocet,0)=0 THEN 'Vyfakturováno' ELSE '?' END ELSE 'Prázdné' END as StavFakturace , " & _
            "        DOKLADY_CIS_Druh_Vydeje.Nazev AS DruhVydeje, " & _
            "         DOKLADY_CIS_FormyUhrady.FormaUhrady AS Uhrada, " & _
            "         SOUCET_Nakup.CastkaNakup , " & _
            "        isnull(SOUCET.Castka,0) - isnull(SOUCET_Nakup.CastkaNakup,0) as CastkaRozdil, " & _
            "         SOUCET.Castka , " & _
            "        SOUCET.CastkasDPH , " & _
            "        SOUCETNevyfakturovany.Castka as CastkaNefakturovana , " & _
            vbTab & vbTab & vbTab & vbTab & vbTab & "Meny1.Val_2 as Mena, " & _
            "        SOUCET_CIZI.Castka as CastkaCizi, " & _
            "        SOUCET_CIZI.CastkasDPH as CastkasDPHCizi, " & _
            vbTab & vbTab & vbTab & vbTab & vbTab & "Meny2.Val_2 as MenaCizi, " & _
            "        CASE WHEN isnull(SOUCET.Pocet,0) > 0 THEN 100 - (100.0 * isnull(SOUCETNevyfakturovany.Pocet,0)) / isnull(SOUCET.Pocet,0) ELSE 100 END as FakturaceProcenta  , " & _
            "        DOKLADY_Prijemky.Datum_Expedice  , " & _
            "         CASE WHEN Expedovat_sNecim=1 THEN 'S něčím' ELSE CASE WHEN Day(Datum_Expedice)=Day(GetDate()) AND Month(Datum_Expedice)=Month(GetDate()) AND Year(Datum_Expedice)=Year(GetDate()) THEN 'Dnes' ELSE (convert(nvarchar(2),day(Datum_Expedice)) + '.' + convert(nvarchar(2),month(Datum_Expedice)) + '.' + convert(nvarchar(4),year(Datum_Expedice))) END END AS Expedice, " & _
            "        CASE WHEN isnull(DOKLADY_Prijemky.Printed,0)=1 THEN 'ANO' ELSE 'NE' END as Tisknuto, " & _
            "        DOKLADY_Prijemky.Printed_Date as DatumTisku, " & _
            "        UzivatelTisknul.Uzivatel as Vytisknul, " & _
            "        isnull(SOUCET.Pocet,0) Polozky, " & _
            "        isnull(SOUCETNevyfakturovany.Pocet,0) PolozkyNevyfakturovane, " & _
            "        DOKLADY_Prijemky.Poznamka, " & _
            "        '(' + PROVOZOVNY_CIS_Strediska.Number + ') - '+ PROVOZOVNY_CIS_Strediska.Nazev AS Stredisko, " & _
            "                " & _
                        Core.Translator.TSQLPeriodInvoicingName("isnull(Odberatel.ID_TypFakturace_TypObdobi,0)", "KdyFakturovat", "0") & "," & _
            "                Odberatel.ID_TypFakturace," & _
            "                Odberatel.Fakturace_Den," & _
            "                (UZIVATELE.Jmeno + ' ' + UZIVATELE.Prijmeni) AS Ridic," & _
            "                CASE WHEN isnull(DOKLADY_Prijemky.Zapujcka,0) = 1 THEN 'ANO' ELSE 'NE' END as Zapujcka," & _
            "                DOKLADY_Prijemky.ZapujckaDatum, " & _
            "                (Vlastnik.Jmeno + ' ' + Vlastnik.Prijmeni) as Vlastnik_Karty," & _
            "                Doprava_klient.NazevDopravy AS Doprava_klient," & _
            "                Odberatel.ZaraditJako as Odberatel_zkratka, " & _
            vbTab & vbTab & vbTab & vbTab & _
                                Core.Translator.TSQLDeliveryNoteCustomerConfirmStates("DOKLADY_Prijemky.IDCustomerConfirmation", "StavPotvrzeni") & " " & _
            "FROM" & vbTab & _
            vbTab & "      DOKLADY_Prijemky with (nolock) " & _
            "                LEFT OUTER JOIN " & _
            "                v_KONTAKTY_Nazev  with (nolock) ON DOKLADY_Prijemky.ID_Dodavatel = v_KONTAKTY_Nazev.ID " & _
            "                LEFT OUTER JOIN " & _
            "                DOKLADY_CIS_Druh_Vydeje  with (nolock) ON DOKLADY_Prijemky.ID_DruhVydeje = DOKLADY_CIS_Druh_Vydeje.ID " & _
            vbTab & vbTab & vbTab & vbTab & vbTab & "LEFT OUTER JOIN " & _
            "                std_Uzivatele ON DOKLADY_Prijemky.ID_Uzivatel = std_Uzivatele.ID " & _
            "LEFT OUTER JOIN DOKLADY_CIS_FormyUhrady ON DOKLADY_CIS_FormyUhrady.ID = DOKLADY_Prijemky.ID_FormaUhrady " & _
            "LEFT OUTER JOIN " & _
            "                DOPRAVA_CIS_SkupinyDoprav ON DOKLADY_Prijemky.ID_Doprava = DOPRAVA_CIS_SkupinyDoprav.ID " & _
            "            LEFT OUTER JOIN (SELECT Max(Rozvoz_IDRidic) as Rozvoz_IDRidic, SkupinaID FROM DOPRAVA_CIS_SeznamDoprav GROUP BY SkupinaID) DOPRAVA_CIS_SeznamDoprav ON DOPRAVA_CIS_SkupinyDoprav.ID = DOPRAVA_CIS_SeznamDoprav.SkupinaID " & _
            "              LEFT OUTER JOIN UZIVATELE ON DOPRAVA_CIS_SeznamDoprav.Rozvoz_IDRidic = UZIVATELE.ID " & _
            "              LEFT OUTER JOIN " & _
            "           (SELECT count(ID) as Pocet, Sum(Cena_Celkem_PoSleve) as Castka ,Sum(Cena_Celkem_PoSleve) + Sum(Cena_Celkem_DPH) as CastkasDPH, ID_Prijemka FROM DOKLADY_Polozky  with (nolock) GROUP BY ID_Prijemka) SOUCET " & _
            "           ON DOKLADY_Prijemky.ID=SOUCET.ID_Prijemka " & _
            "           LEFT OUTER JOIN " & _
            "           (SELECT count(ID) as Pocet, Sum(Cena_Celkem_PoSleve) as Castka ,Sum(Cena_Celkem_PoSleve) + Sum(Cena_Celkem_DPH) as CastkasDPH, ID_Prijemka FROM DOKLADY_Polozky  with (nolock) WHERE ID_Doklad=-1 GROUP BY ID_Prijemka) SOUCETNevyfakturovany " & _
            "           ON DOKLADY_Prijemky.ID=SOUCETNevyfakturovany.ID_Prijemka " & _
            "           LEFT OUTER JOIN " & _
            "           (SELECT count(ID) as Pocet, Sum(Cena_Celkem_PoSleve_Cizi) as Castka ,Sum(Cena_Celkem_PoSleve_Cizi) + Sum(Cena_Celkem_DPH_Cizi) as CastkasDPH, ID_Prijemka FROM DOKLADY_Polozky  with (nolock) GROUP BY ID_Prijemka) SOUCET_CIZI " & _
            "           ON DOKLADY_Prijemky.ID=SOUCET_CIZI.ID_Prijemka " & _
            "           LEFT OUTER JOIN " & _
            "           (SELECT Sum(isnull(Cena_MJ_Nakupni,0) * isnull(Mnozstvi_Vydej,0)) as CastkaNakup , ID_Prijemka FROM DOKLADY_Polozky  with (nolock) GROUP BY ID_Prijemka) SOUCET_Nakup " & _
            "           ON DOKLADY_Prijemky.ID=SOUCET_Nakup.ID_Prijemka " & _
            "           LEFT JOIN " & _
            "           (SELECT Count(ID) as cid, ID_Kontakt FROM OBJEDNAVKY with (nolock) WHERE Expedovat=1 GROUP BY ID_Kontakt) Objednavky " & _
            "           ON DOKLADY_Prijemky.ID_Dodavatel = OBJEDNAVKY.ID_Kontakt " & _
            "           LEFT JOIN " & _
            "           v_UZIVATELE_Jmeno UzivatelTisknul with (nolock) ON DOKLADY_Prijemky.Printed_IDUzivatel=UzivatelTisknul.ID " & _
            "           LEFT JOIN " & _
            "           PROVOZOVNY_CIS_Strediska with (nolock) ON PROVOZOVNY_CIS_Strediska.ID = DOKLADY_Prijemky.ID_Stredisko " & _
            "           LEFT JOIN " & _
            "           a_Ciselnik Meny1 with (nolock) ON DOKLADY_Prijemky.ID_Mena = Meny1.ID " & _
            "           LEFT JOIN " & _
            "           a_Ciselnik Meny2 with (nolock) ON DOKLADY_Prijemky.ID_Mena_Cizi = Meny2.ID " & _
            "           LEFT JOIN " & _
            "           SYSTEM_Kontakty with (nolock) ON DOKLADY_Prijemky.ID_Prijemce =  SYSTEM_Kontakty.ID " & _
            "           LEFT JOIN " & _
            "           SYSTEM_Kontakty Odberatel with (nolock) ON DOKLADY_Prijemky.ID_Dodavatel =  Odberatel.ID " & _
            "           LEFT JOIN " & _
            "           DOPRAVA_CIS_SkupinyDoprav Doprava_klient ON System_Kontakty.Doprava_Ostatni_Val = Doprava_klient.ID " & _
            "           LEFT JOIN " & _
            "           UZIVATELE Vlastnik with (nolock) ON Vlastnik.ID = Odberatel.id_vlastnik " & _
            "WHERE      DOKLADY_Prijemky.ID_Typ in (" & 2 & "," & 4 & ") " & vbTab & vbTab


            'PRAVA------------------------------------------------------------------------------------------------------------------------------
            If NETCore.Users.User.IDRole(CurrentConnection.mdCurrent.User.ID) > 0 Then
                ' This branch runs only when the user has a role (IDRole > 0). The role's option
                ' for the SKL_Vydejky section picks the filter. Each case wraps the base query as
                ' the derived table DTBL, so its WHERE can use the base query's aliases such as
                ' ID_Sklad and ID_Prijemce. An option value that matches no case leaves the query
                ' unwrapped and unfiltered.
                Select Case NETCore.Users.User.RoleOption(CurrentConnection.mdCurrent.User.ID, NETCore.Users.User.RoleSectionFilter.SKL_Vydejky)
                    ' AllAll wraps the query without a condition, so every slip of type 2 or 4
                    ' remains.
                    Case NETCore.Users.User.RoleSectionOption.AllAll
                        'Správce
                        MyQry = "SELECT * FROM (" & MyQry & ") DTBL   "
                    ' Only slips of the session's warehouse remain. Example: with IDSklad 3, the
                    ' query ends with WHERE ID_Sklad=3.
                    Case NETCore.Users.User.RoleSectionOption.AllThisSklad
                        'Uzivatel ma opravneni zobrazovat jen veci ktere patrí k jeho skladu
                        MyQry = "SELECT * FROM (" & MyQry & ") DTBL  WHERE ID_Sklad=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad
                    ' Keeps slips whose recipient is a contact owned by the current user, or the
                    ' ID_Centraly of a branch contact (Je_Provozovna = 1) owned by that user.
                    ' Example: user 12 owns branch 40 with ID_Centraly 7 and also owns contact 55,
                    ' so slips with ID_Prijemce 7 or 55 pass.
                    Case NETCore.Users.User.RoleSectionOption.AllMyClients
                        MyQry = "SELECT * FROM (" & MyQry & ") DTBL  WHERE ID_Prijemce  IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty with (nolock) WHERE Je_Provozovna =1 AND ID_Vlastnik=" & CurrentConnection.mdCurrent.User.ID & " UNION SELECT ID FROM SYSTEM_Kontakty with (nolock) WHERE ID_Vlastnik=" & CurrentConnection.mdCurrent.User.ID & ") "
                    ' Applies the same ownership condition as AllMyClients, joined by AND to the
                    ' session-warehouse condition, so both must hold.
                    Case NETCore.Users.User.RoleSectionOption.AllMyClientsThisSklad
                        MyQry = "SELECT * FROM (" & MyQry & ") DTBL  WHERE ID_Prijemce  IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty with (nolock) WHERE Je_Provozovna =1 AND ID_Vlastnik=" & CurrentConnection.mdCurrent.User.ID & " UNION SELECT ID FROM SYSTEM_Kontakty with (nolock) WHERE ID_Vlastnik=" & CurrentConnection.mdCurrent.User.ID & ") AND" & vbTab &
                                "ID_Sklad=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad
                    Case NETCore.Users.User.RoleSectionOption.No
                        ' The option No applies the same warehouse-only condition as AllThisSklad.
                        MyQry = "SELECT * FROM (" & MyQry & ") DTBL  WHERE ID_Sklad=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad
                End Select
            Else
                'Zamestnanec nema prirazenou zadnou pravomoc v sekci "Firma" tak zjistime ID_Skl ktery ma a primu kontrolu na k nemu na zaklade vedlejsiho ID_Sklad
                MyQry = "SELECT * FROM (" & MyQry & ") DTBL  WHERE ID_Sklad=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad
            End If

            'IDPARTNER VSTUPNI PARAMETR FORMU
            Dim MyQryPartnerFilter As String = ""
            ' The partner filter is layered on top of the role filter as DTBL1. ID_Dodavatel holds
            ' the customer, which the query also exposes as ID_Odberatel.
            If Not IDPartner = -1 Then
                MyQryPartnerFilter = " WHERE ID_Dodavatel=" & IDPartner & " "
                MyQry = "select * from (" & MyQry & ") DTBL1 " & MyQryPartnerFilter
            End If

            ' When this user setting is on, an inner JOIN keeps only slips whose customer contact
            ' has ID_Vlastnik equal to the current user. Because it is an inner join, a slip whose
            ' ID_Dodavatel has no SYSTEM_Kontakty row drops out. This condition applies in
            ' addition to the role and partner filters.
            If NETCore.Users.User.ViewOwnPartnerInformations(CurrentConnection.mdCurrent.User.ID) Then
                MyQry = "select DTBL1.* from (" & MyQry & ") DTBL1 JOIN SYSTEM_Kontakty ON DTBL1.ID_Dodavatel=SYSTEM_Kontakty.ID WHERE SYSTEM_Kontakty.ID_Vlastnik=" & CurrentConnection.mdCurrent.User.ID
            End If

            ' The caption first applies its text search to the query string and then its date
            ' search. Each call takes the query built so far and returns a new one.
            MyQry = IxlezaCaption1.SQL_GetTextQry(MyQry)
            MyQry = IxlezaCaption1.SQL_GetDateQry(MyQry)
            ' The sort is the outermost wrapper because SQL Server does not allow ORDER BY inside
            ' a derived table without TOP. Rows come highest ID first.
            MyQry = "SELECT * FROM (" & MyQry & ") DTBLORDER Order by ID Desc "


            ' The grid raises OnAsyncLoadStart and OnAsyncLoadEnd around this load, and the
            ' handlers below respond to them. The Finally block runs as soon as this call returns.
            Grd.LoadDataAsync(MyQry, True, Me.ParentForm)

        Catch ex As Exception
            ' The current method's info goes to the error handler as context. Set_Tlacitka still
            ' runs in Finally.
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            ' Runs on both success and failure, so the toolbar always matches the current
            ' selection count after a reload attempt.
            Set_Tlacitka()
        End Try
    End Sub
    ''' <summary>
    ''' The search caption and the whole toolbar are disabled while the grid loads, so no new search
    ''' or command can start on rows that are about to be replaced.
    ''' </summary>
    Private Sub bgtest_AsyncOperationBegin() Handles Grd.OnAsyncLoadStart
        'Disable form
        IxlezaCaption1.Enabled = False
        UltraToolbarsManager1.Enabled = False
    End Sub

    ''' <summary>
    ''' Enabling the toolbar manager as a whole does not restore each tool's own enabled state, so
    ''' Set_Tlacitka runs again against the freshly loaded selection.
    ''' </summary>
    Private Sub bgtest_AsyncOperationEnd() Handles Grd.OnAsyncLoadEnd
        'Enable form 
        IxlezaCaption1.Enabled = True
        UltraToolbarsManager1.Enabled = True
        Set_Tlacitka()
    End Sub

#End Region
#Region "Grid Events"

    ''' <summary>
    ''' Sets up band 0 each time a layout is initialized. Extended row selection lets several slips
    ''' be selected, which the bulk actions (Delete, Realizace, Tisk_Hromadny, Predkontace,
    ''' ZmenitOdberatele) work on.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout

        e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended

        e.Layout.Bands(0).Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        e.Layout.Bands(0).ColHeadersVisible = True
        e.Layout.Bands(0).ColHeaderLines = 2
        'sloupce ktere nikdy nechceme zobrazovat
        Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
        Grd.DisplayLayout.Bands(0).Columns(1).Hidden = True
        Grd.DisplayLayout.Bands(0).Columns(2).Hidden = True
        Grd.DisplayLayout.Bands(0).Columns(3).Hidden = True
        Grd.DisplayLayout.Bands(0).Columns(4).Hidden = True
        Grd.DisplayLayout.Bands(0).Columns(5).Hidden = True
        Grd.DisplayLayout.Bands(0).Columns(6).Hidden = True
        Grd.DisplayLayout.Bands(0).Columns(7).Hidden = True
        Grd.DisplayLayout.Bands(0).Columns(8).Hidden = True
        Grd.DisplayLayout.Bands(0).Columns(9).Hidden = True
        Grd.DisplayLayout.Bands(0).Columns(10).Hidden = True
        Grd.DisplayLayout.Bands(0).Columns(11).Hidden = True
        ' The named hides below cover ID and detail columns that come after position 11. They
        ' remain part of the row data and the layout.
        Grd.DisplayLayout.Bands(0).Columns("ID_Odberatel").Hidden = True
        Grd.DisplayLayout.Bands(0).Columns("ID_Prijemce").Hidden = True
        Grd.DisplayLayout.Bands(0).Columns("CastkaNakup").Hidden = True
        Grd.DisplayLayout.Bands(0).Columns("CastkaRozdil").Hidden = True
        ' Poznamka is hidden as a column but still appears under each row, because it is set as
        ' the AutoPreviewField further down.
        Grd.DisplayLayout.Bands(0).Columns("Poznamka").Hidden = True
        ' Cas carries the same value as Datum; further down it gets its own caption and an
        ' HH:mm:ss format showing only the time part.
        Grd.DisplayLayout.Bands(0).Columns("Cas").Hidden = True
        Grd.DisplayLayout.Bands(0).Columns("CastkaNefakturovana").Hidden = True
        Grd.DisplayLayout.Bands(0).Columns("Ridic").Hidden = True
        Grd.DisplayLayout.Bands(0).Columns("Vlastnik_Karty").Hidden = True
        Grd.DisplayLayout.Bands(0).Columns("Doprava_klient").Hidden = True
        Grd.DisplayLayout.Bands(0).Columns("Odberatel_zkratka").Hidden = True

        ' Captions joined with Chr(13) & Chr(10) break into two lines, which ColHeaderLines = 2
        ' above has room for. Most captions are built from two translated strings.
        Grd.DisplayLayout.Bands(0).Columns("Cislo").Header.Caption = Translator.LocalizedString(721) & Chr(13) & Chr(10) & Translator.LocalizedString(722)
        Grd.DisplayLayout.Bands(0).Columns("DocGroup").Header.Caption = Translator.LocalizedString(1203)
        Grd.DisplayLayout.Bands(0).Columns("Datum").Header.Caption = Translator.LocalizedString(723) & Chr(13) & Chr(10) & Translator.LocalizedString(724)
        Grd.DisplayLayout.Bands(0).Columns("Cas").Header.Caption = "Čas" & Chr(13) & Chr(10) & "výdeje"
        Grd.DisplayLayout.Bands(0).Columns("Uzivatel").Header.Caption = Translator.LocalizedString(725)
        Grd.DisplayLayout.Bands(0).Columns("Dodavatel").Header.Caption = Translator.LocalizedString(726) & Chr(13) & Chr(10) & Translator.LocalizedString(727)
        Grd.DisplayLayout.Bands(0).Columns("Doprava").Header.Caption = Translator.LocalizedString(728) & Chr(13) & Chr(10) & Translator.LocalizedString(729)
        Grd.DisplayLayout.Bands(0).Columns("Prijemce").Header.Caption = Translator.LocalizedString(730) & Chr(13) & Chr(10) & Translator.LocalizedString(731)
        Grd.DisplayLayout.Bands(0).Columns("DruhVydeje").Header.Caption = Translator.LocalizedString(734) & Chr(13) & Chr(10) & Translator.LocalizedString(735)
        Grd.DisplayLayout.Bands(0).Columns("Expedice").Header.Caption = Translator.LocalizedString(736) & Chr(13) & Chr(10) & Translator.LocalizedString(737)
        Grd.DisplayLayout.Bands(0).Columns("Castka").Header.Caption = Translator.LocalizedString(741) & Chr(13) & Chr(10) & Translator.LocalizedString(742)
        Grd.DisplayLayout.Bands(0).Columns("CastkasDPH").Header.Caption = Translator.LocalizedString(743) & Chr(13) & Chr(10) & Translator.LocalizedString(744)
        ' Some captions are literal Czech text rather than translated strings.
        Grd.DisplayLayout.Bands(0).Columns("CastkaNefakturovana").Header.Caption = "Částka" & Chr(13) & Chr(10) & "(nevyfakturovaná)"
        Grd.DisplayLayout.Bands(0).Columns("Mena").Header.Caption = "Měna"
        Grd.DisplayLayout.Bands(0).Columns("CastkaCizi").Header.Caption = "Celkem" & Chr(13) & Chr(10) & "(cizí měna)"
        Grd.DisplayLayout.Bands(0).Columns("CastkasDPHCizi").Header.Caption = "Celkem s DPH" & Chr(13) & Chr(10) & "(cizí měna)"
        Grd.DisplayLayout.Bands(0).Columns("MenaCizi").Header.Caption = "Měna" & Chr(13) & Chr(10) & "cizí"
        Grd.DisplayLayout.Bands(0).Columns("CastkaNakup").Header.Caption = Translator.LocalizedString(745) & Chr(13) & Chr(10) & Translator.LocalizedString(746)
        Grd.DisplayLayout.Bands(0).Columns("CastkaRozdil").Header.Caption = Translator.LocalizedString(747) & Chr(13) & Chr(10) & Translator.LocalizedString(748)
        Grd.DisplayLayout.Bands(0).Columns("ObjednavkyExpedovat").Header.Caption = Translator.LocalizedString(749) & Chr(13) & Chr(10) & Translator.LocalizedString(750)
        Grd.DisplayLayout.Bands(0).Columns("Uhrada").Header.Caption = Translator.LocalizedString(751)
        Grd.DisplayLayout.Bands(0).Columns("DatumTisku").Header.Caption = Translator.LocalizedString(900)
        Grd.DisplayLayout.Bands(0).Columns("Vytisknul").Header.Caption = Translator.LocalizedString(901)
        Grd.DisplayLayout.Bands(0).Columns("Polozky").Header.Caption = "Položky" & Chr(13) & Chr(10) & "(celkem)"
        Grd.DisplayLayout.Bands(0).Columns("PolozkyNevyfakturovane").Header.Caption = "Položky" & Chr(13) & Chr(10) & "(nevyfakturované)"
        Grd.DisplayLayout.Bands(0).Columns("StavFakturace").Header.Caption = "Stav" & Chr(13) & Chr(10) & "fakturace"
        Grd.DisplayLayout.Bands(0).Columns("FakturaceProcenta").Header.Caption = "Vyfakturováno" & Chr(13) & Chr(10) & "(%)"
        Grd.DisplayLayout.Bands(0).Columns("Datum_Expedice").Header.Caption = "Datum" & Chr(13) & Chr(10) & "expedice"
        Grd.DisplayLayout.Bands(0).Columns("Stredisko").Header.Caption = "Středisko"
        Grd.DisplayLayout.Bands(0).Columns("KdyFakturovat").Header.Caption = "Kdy fakturovat"
        Grd.DisplayLayout.Bands(0).Columns("Ridic").Header.Caption = "Řidič"
        Grd.DisplayLayout.Bands(0).Columns("Zapujcka").Header.Caption = "Zápujčka"
        Grd.DisplayLayout.Bands(0).Columns("ZapujckaDatum").Header.Caption = "Datum" & Chr(13) & Chr(10) & "zápujčky"
        Grd.DisplayLayout.Bands(0).Columns("Vlastnik_Karty").Header.Caption = "Vlastník" & Chr(13) & Chr(10) & "karty"
        Grd.DisplayLayout.Bands(0).Columns("ID_Odberatel").Header.Caption = "ID Odberatele"
        Grd.DisplayLayout.Bands(0).Columns("ID_Prijemce").Header.Caption = "ID Prijemce"
        Grd.DisplayLayout.Bands(0).Columns("Doprava_klient").Header.Caption = "Doprava" & Chr(13) & Chr(10) & "(karta klienta)"
        Grd.DisplayLayout.Bands(0).Columns("StavPotvrzeni").Header.Caption = "Potvrzení" & Chr(13) & Chr(10) & "dodávky"
        Grd.DisplayLayout.Bands(0).Columns("Odberatel_zkratka").Header.Caption = "Odběratel" & Chr(13) & Chr(10) & "(zkratka)"
        Grd.DisplayLayout.Bands(0).Columns("ID_TypFakturace").Header.Caption = "ID typ" & Chr(13) & Chr(10) & "fakturace"

        ' The slip number is shown in bold Arial.
        e.Layout.Bands(0).Columns("Cislo").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Cislo").CellAppearance.FontData.Name = "Arial"

        'zarovnání čísel doprava
        Grd.DisplayLayout.Bands(0).Columns("Castka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        ' The money columns are right-aligned and formatted with two decimal places.
        Grd.DisplayLayout.Bands(0).Columns("Castka").Format = "# ### ##0.00"
        Grd.DisplayLayout.Bands(0).Columns("CastkasDPH").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Grd.DisplayLayout.Bands(0).Columns("CastkasDPH").Format = "# ### ##0.00"
        Grd.DisplayLayout.Bands(0).Columns("CastkaNakup").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Grd.DisplayLayout.Bands(0).Columns("CastkaNakup").Format = "# ### ##0.00"
        Grd.DisplayLayout.Bands(0).Columns("CastkaRozdil").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Grd.DisplayLayout.Bands(0).Columns("CastkaRozdil").Format = "# ### ##0.00"

        ' ObjednavkyExpedovat counts orders for the whole customer. It is null when the customer
        ' has no such orders, because it comes from a LEFT JOIN, so the cell stays empty.
        Grd.DisplayLayout.Bands(0).Columns("ObjednavkyExpedovat").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Grd.DisplayLayout.Bands(0).Columns("ObjednavkyExpedovat").Format = "#0"
        Grd.DisplayLayout.Bands(0).Columns("DatumTisku").Format = "dd.MM.yyyy HH:mm"
        ' Shown as a whole number. Example: 3 items with 2 uninvoiced gives 100 - 200/3 = 33.33,
        ' which is shown as 33.
        Grd.DisplayLayout.Bands(0).Columns("FakturaceProcenta").Format = "#0"
        Grd.DisplayLayout.Bands(0).Columns("FakturaceProcenta").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        Grd.DisplayLayout.Bands(0).Columns("Polozky").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Grd.DisplayLayout.Bands(0).Columns("PolozkyNevyfakturovane").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        ' Datum_Expedice and ZapujckaDatum show the date only; DatumTisku above also shows hours
        ' and minutes.
        Grd.DisplayLayout.Bands(0).Columns("Datum_Expedice").Format = "dd.MM.yyyy"
        Grd.DisplayLayout.Bands(0).Columns("CastkaNefakturovana").Format = "# ### ##0.00"
        Grd.DisplayLayout.Bands(0).Columns("ZapujckaDatum").Format = "dd.MM.yyyy"
        Grd.DisplayLayout.Bands(0).Columns("CastkaCizi").Format = "# ### ##0.00"
        Grd.DisplayLayout.Bands(0).Columns("CastkasDPHCizi").Format = "# ### ##0.00"
        Grd.DisplayLayout.Bands(0).Columns("CastkaCizi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Grd.DisplayLayout.Bands(0).Columns("CastkasDPHCizi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Grd.DisplayLayout.Bands(0).Columns("CastkaNefakturovana").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        Grd.DisplayLayout.Bands(0).Columns("Cas").Format = "HH:mm:ss"
        ' An empty format is set on these text columns.
        Grd.DisplayLayout.Bands(0).Columns("Ridic").Format = ""
        Grd.DisplayLayout.Bands(0).Columns("Vlastnik_Karty").Format = ""
        Grd.DisplayLayout.Bands(0).Columns("Doprava_klient").Format = ""
        Grd.DisplayLayout.Bands(0).Columns("ID_Odberatel").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Grd.DisplayLayout.Bands(0).Columns("ID_Prijemce").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Grd.DisplayLayout.Bands(0).Columns("Doprava_klient").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        Grd.DisplayLayout.Bands(0).Columns("Odberatel_zkratka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Grd.DisplayLayout.Bands(0).Columns("Odberatel_zkratka").Format = ""

        ' Shows Poznamka as a single preview line under each row, in steel blue on white.
        e.Layout.Bands(0).AutoPreviewField = "Poznamka"
        e.Layout.Bands(0).AutoPreviewEnabled = True
        e.Layout.Bands(0).AutoPreviewMaxLines = 1
        'Set the desired appearance for row previews
        e.Layout.Bands(0).Override.RowPreviewAppearance.ForeColor = System.Drawing.Color.SteelBlue
        e.Layout.Bands(0).Override.RowPreviewAppearance.BackColor = Color.White

        ' Footer sums are computed by the grid from the per-row totals the query already produced.
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Castka", Core.IxleZaGrid.SummaryField.SummaryFormat.dot2)
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "CastkaNakup", Core.IxleZaGrid.SummaryField.SummaryFormat.dot2)
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "CastkaRozdil", Core.IxleZaGrid.SummaryField.SummaryFormat.dot2)
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "CastkasDPH", Core.IxleZaGrid.SummaryField.SummaryFormat.dot2)
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "CastkaNefakturovana", Core.IxleZaGrid.SummaryField.SummaryFormat.dot2)

        ' Called after all the defaults above have been set, so whatever LoadVzhled applies comes
        ' on top of them. The StateIko settings below run after it.
        IxlezaCaption1.GridLayout.LoadVzhled(Grd, "SEZNAM_VYDEJEK_s56iwerasdf-sef-sdfwe-45gf-45-2-80")

        'Zobrazeni stavu bez nazvu pri sirce 1
        With e.Layout.Bands(0)
            ' StateIko is an empty string column in the query and only carries an image. Its
            ' header shows the lock icon instead of text. It sits at position 1 with a fixed width
            ' of 30, and row filtering is off because its cells have no values.
            .Columns("StateIko").Header.Caption = ""
            .Columns("StateIko").Header.Appearance.Image = My.Resources.lock_16
            .Columns("StateIko").Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
            .Columns("StateIko").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
            .Columns("StateIko").CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
            .Columns("StateIko").Header.VisiblePosition = 1
            .Columns("StateIko").Width = 30
            .Columns("StateIko").MinWidth = 30
            .Columns("StateIko").LockedWidth = True
        End With
    End Sub
    ''' <summary>
    ''' Runs for each row. The named appearances are created once in the layout's collection, then
    ''' assigned from the row's flags. An internal slip gets gray italic cells and no status icon.
    ''' Otherwise StateIko shows UzavrenaCell or NeuzavrenaCell. Storno flags then set the row
    ''' appearance.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            ' Each appearance is created only if the layout does not yet hold one under that key,
            ' so later rows reuse the same objects.
            If Not Grd.DisplayLayout.Appearances.Exists("InterniRow") Then
                Dim newAppearance As New Infragistics.Win.Appearance("InterniRow")
                newAppearance.ForeColor = Color.LightGray
                newAppearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.[True]
                Grd.DisplayLayout.Appearances.Add(newAppearance)
            End If
            If Not Grd.DisplayLayout.Appearances.Exists("UzavrenaCell") Then
                Dim newAppearance As New Infragistics.Win.Appearance("UzavrenaCell")
                newAppearance.Image = My.Resources.Document_Move_Up1
                Grd.DisplayLayout.Appearances.Add(newAppearance)
            End If
            If Not Grd.DisplayLayout.Appearances.Exists("NeuzavrenaCell") Then
                Dim newAppearance As New Infragistics.Win.Appearance("NeuzavrenaCell")
                newAppearance.Image = My.Resources.ok_blue_16_new3
                Grd.DisplayLayout.Appearances.Add(newAppearance)
            End If
            If Not Grd.DisplayLayout.Appearances.Exists("StornoRow") Then
                Dim newAppearance As New Infragistics.Win.Appearance("StornoRow")
                newAppearance.ForeColor = Color.Red
                newAppearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.[True]
                newAppearance.FontData.Strikeout = Infragistics.Win.DefaultableBoolean.[True]
                Grd.DisplayLayout.Appearances.Add(newAppearance)
            End If
            If Not Grd.DisplayLayout.Appearances.Exists("StornoDocumentCell") Then
                Dim newAppearance As New Infragistics.Win.Appearance("StornoDocumentCell")
                newAppearance.ForeColor = Color.Crimson
                Grd.DisplayLayout.Appearances.Add(newAppearance)
            End If
            If Not Grd.DisplayLayout.Appearances.Exists("StornoDocumentRow") Then
                Dim newAppearance As New Infragistics.Win.Appearance("StornoDocumentRow")
                newAppearance.ForeColor = Color.DarkGray
                Grd.DisplayLayout.Appearances.Add(newAppearance)
            End If

            ' FakturaceCell is added to the layout's appearances the same way as the others.
            If Not Grd.DisplayLayout.Appearances.Exists("FakturaceCell") Then
                Dim newAppearance As New Infragistics.Win.Appearance("FakturaceCell")
                newAppearance.ForeColor = Color.Crimson
                Grd.DisplayLayout.Appearances.Add(newAppearance)
            End If
            ' Concatenating the cell value with "" turns DBNull into an empty string, and Val
            ' returns 0 for it, so a missing flag counts as 0.
            If Val(e.Row.Cells("Je_Interni").Value & "") = 1 Then
                e.Row.CellAppearance = Grd.DisplayLayout.Appearances("InterniRow")
            ElseIf Val(e.Row.Cells("Uzavreno").Value & "") > 0 Then
                e.Row.Cells("StateIko").Appearance = Grd.DisplayLayout.Appearances("UzavrenaCell")
            Else
                e.Row.Cells("StateIko").Appearance = Grd.DisplayLayout.Appearances("NeuzavrenaCell")
            End If
            ' StornoRow sets the row appearance (red, italic, strikeout), which is separate from
            ' the cell appearance set for internal rows.
            If Val(e.Row.Cells("Je_Storno").Value & "") = 1 Then
                e.Row.Appearance = Grd.DisplayLayout.Appearances("StornoRow")
            End If

            ' This is checked after Je_Storno, so a row with both flags ends up with
            ' StornoDocumentRow's dark gray, and its Cislo cell is crimson.
            If Val(e.Row.Cells("StornoDocument").Value & "") = 1 Then
                e.Row.Appearance = Grd.DisplayLayout.Appearances("StornoDocumentRow")
                e.Row.Cells("Cislo").Appearance = Grd.DisplayLayout.Appearances("StornoDocumentCell")
            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub
#End Region
#Region "Spravovani Toolbaru"
    ''' <summary>
    ''' Enables tools from the number of selected rows. With exactly one row, all eight selection
    ''' tools are on. With several rows, ProcadXML and Storno are off. With none, all eight are off,
    ''' which keeps handlers that read Selected.Rows(0) from running with nothing selected. Add,
    ''' Export, Vratky, TiskPrehled, PrepocetCen, Predkontace, ZmenitOdberatele and HromadnyTisk are
    ''' not touched here.
    ''' </summary>
    Private Sub Set_Tlacitka()
        If Grd.Selected.Rows.Count = 1 Then
            UltraToolbarsManager1.Tools("IxlezaXML").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("ProcadXML").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Storno").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Tisk").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Realizace").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Tisk_Hromadny").SharedProps.Enabled = True
        ElseIf Grd.Selected.Rows.Count > 1 Then
            UltraToolbarsManager1.Tools("IxlezaXML").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("ProcadXML").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Storno").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Tisk").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Realizace").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Tisk_Hromadny").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools("IxlezaXML").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("ProcadXML").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Storno").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Tisk").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Realizace").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Tisk_Hromadny").SharedProps.Enabled = False
        End If
        ' Servis depends only on whether the current user is a supervisor, not on the selection.
        If CurrentConnection.mdCurrent.User.IsSupervisor Then
            UltraToolbarsManager1.Tools("Servis").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools("Servis").SharedProps.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' A public entry that reloads with the current partner and search state.
    ''' </summary>
    Public Sub iRefresh()
        Nacist()
    End Sub
    ''' <summary>
    ''' Sets the wait cursor on this control and on the main form, and pumps messages so it shows.
    ''' It then validates the first selected slip and opens the storno dialog for it, reloading only
    ''' if the dialog returns OK. The cursors are reset at the end.
    ''' </summary>
    Private Sub StornoSimple()
        Application.DoEvents()
        Cursor = Cursors.WaitCursor
        MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()

        ' Only Selected.Rows(0) is used, and the Storno tool is enabled only when exactly one row
        ' is selected.
        If Warehouse.Vydejka.StornoValidation(CInt(Grd.Selected.Rows(0).Cells("ID").Value)) Then
            Dim frmStorno As New Vydejka_Storno(CInt(Grd.Selected.Rows(0).Cells("ID").Value), True)
            If frmStorno.ShowDialog() = DialogResult.OK Then Nacist()
        End If

        Application.DoEvents()
        Cursor = Cursors.Default
        MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()

    End Sub
    ''' <summary>
    ''' Creates a storno document for the first selected slip from the current session info. A
    ''' returned ID above 0 means one was created and the list reloads. Zero or a negative value
    ''' leaves the grid unchanged. The cursor handling matches StornoSimple.
    ''' </summary>
    Private Sub Storno()
        Application.DoEvents()
        Cursor = Cursors.WaitCursor
        MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()
        'PREDELANO na stornodocument aby bylo vice typu storna

        Dim ID_StornoDoc As Integer = Warehouse.Vydejka.CreateStornoDocument(CurrentConnection.mdCurrent.GetCurrentSessionInfo(), CInt(Grd.Selected.Rows(0).Cells("ID").Value))

        If ID_StornoDoc > 0 Then
            Nacist()
        End If

        Application.DoEvents()
        Cursor = Cursors.Default
        MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' The event argument is ignored; this reloads with the current filters.
    ''' </summary>
    Private Sub AxFindBar1_Find(ByVal e As AXFindBar.FindEventRaiseBy)
        Nacist()
    End Sub
    ''' <summary>
    ''' Dispatches on the clicked tool's key across two Select Case blocks, and a key matches in at
    ''' most one of them. Handlers that read Selected.Rows(0) rely on Set_Tlacitka having disabled
    ''' their tool when nothing is selected.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Add"
                ' The credit-block check uses iIDPartner as currently set, which is -1 when no
                ' partner filter is active.
                If NETCore.Partneri.Partner.BlokovatObjednavkyClient(iIDPartner) Then
                    MsgboxTranslated("Zákazník má překročen kredit. Vytvoření objednávky je blokováno.", MsgBoxStyle.Information, Nothing, "")
                Else
                    Core.NETCore.Warehouse.Vydejka.GetNew.Add()
                End If
            Case "Edit"
                ' Opens only the first selected slip, even though Edit is also enabled when
                ' several rows are selected.
                Warehouse.Vydejka.GetNew.Open(CInt(Grd.Selected.Rows(0).Cells("ID").Value))
            Case "Delete"
                ' Asks for confirmation, then tries every selected slip. Transfer slips (ID_Typ 4)
                ' are skipped with a message showing their number. Example: three slips selected,
                ' one of them a transfer, and the other two deleted gives one message and a single
                ' reload.
                If MsgboxTranslated(Translator.LocalizedString(864), MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub
                Dim reload As Boolean = False

                For i As Integer = 0 To Grd.Selected.Rows.Count - 1
                    ' The cell value is an Object, so this comparison with 4 is evaluated through
                    ' late binding.
                    If Grd.Selected.Rows(i).Cells("ID_Typ").Value = 4 Then
                        MsgboxTranslated("Výdejku nelze smazat, protože je součástí převodu.", MsgBoxStyle.Information, Grd.Selected.Rows(i).Cells("Cislo").Value, "")
                    Else
                        If Warehouse.Vydejka.Delete(CInt(Grd.Selected.Rows(i).Cells("ID").Value)) Then reload = True
                    End If
                Next
                If reload Then Nacist()
            Case "Storno" 'Storno = akce zneplatnuji cely doklad.
                StornoSimple()
            Case "Export"
                ' Nothing is exported unless the access-right check for 179 returns True.
                If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(179) Then Exit Sub
                Exporting.DataExporter.ExportGrid(Grd)
            Case "Realizace"
                ' Every selected slip must have the same customer name as the first, otherwise a
                ' message is shown and nothing happens.
                If (TestJedenZakaznik() = False) Then
                    MsgboxTranslated(Translator.LocalizedString(865), MsgBoxStyle.Information, Nothing, "")
                    Exit Sub
                End If

                ' Only the first selected slip is checked for being internal. Val(... & "") turns
                ' a null ID into 0 before CInt.
                If Warehouse.Vydejka.InterniVydejka(CInt(Val(Grd.Selected.Rows(0).Cells("ID").Value & ""))) Then
                    MsgboxTranslated(Translator.LocalizedString(866), MsgBoxStyle.Information, Nothing, "")
                    Exit Sub
                End If

                Dim vydejkyproFakturaci As New Collection

                Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
                For Each row In Grd.Selected.Rows
                    ' The collection stores each slip ID as its value, keyed by the same ID as
                    ' text.
                    vydejkyproFakturaci.Add(CInt(row.Cells("ID").Value), CStr(CInt(row.Cells("ID").Value)))
                Next row

                ' The invoicing form gets the first row's customer ID and all selected slip IDs.
                ' It is shown modeless with this control as owner, and no reload follows here.
                Dim ff As New FrmFakturace(CInt(Grd.Selected.Rows(0).Cells("ID_Dodavatel").Value), vydejkyproFakturaci)
                ff.Show(Me)

            Case "Vratky"
                Core.NETCore.Warehouse.Vydejka.GetNew.UI_ShowCreditNoteWizard()

            Case "mn_Refresh"
                Nacist()
            Case "IxlezaXML"
                ExportIxlezaXML()
            Case "ProcadXML"
                ExportProcadXML()
            Case "Tisk"
                Dim int_Result As Integer
                Dim Frm As Form

                ' If the first selected slip is already printed, the user must confirm reprinting.
                ' Answering No cancels; otherwise a modal print form opens for that slip.
                If Warehouse.Vydejka.Tisknuto(CInt(Grd.Selected.Rows(0).Cells("ID").Value)) Then
                    int_Result = MsgboxTranslated(Translator.LocalizedString(867), MsgBoxStyle.YesNo, Nothing, "")
                    If int_Result = MsgBoxResult.No Then Exit Sub
                End If

                Frm = New Tisk_Vydejka(CInt(Grd.Selected.Rows(0).Cells("ID").Value))
                Frm.ShowDialog()
            Case "TiskPrehled"
                ' Opens a print dialog for the current session's IDStredisko, passed as a string,
                ' with -1 as the last argument.
                Core.Printing.UI.PrintDialog(10552, CStr(CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko), "Tisk přehledu", ParentForm, -1)
            Case "Tisk_Hromadny"
                ' Bulk printing needs a single customer. If any selected slip was already printed,
                ' the user must confirm. All selected slips then get one new document group and
                ' are marked printed before the print dialog opens for that group.
                If Not TestJedenZakaznik() Then
                    MsgboxTranslated(Translator.LocalizedString(868), MsgBoxStyle.Information, Nothing, "")
                    Exit Sub
                End If
                If Not TestTisteneVydejky() Then
                    If MsgboxTranslated(Translator.LocalizedString(869), MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.No Then
                        Exit Sub
                    End If
                End If
                Dim source As Integer
                ' The group ID is fetched once, so every selected slip gets the same value. That
                ' value then appears in the DocGroup column after a reload.
                Dim NewDocumentGroupID As Integer = Warehouse.Vydejka.GetNewDocumentGroupID
                For source = 0 To Grd.Selected.Rows.Count - 1
                    Warehouse.Vydejka.DocumentGroup(CInt(Grd.Selected.Rows(source).Cells("ID").Value)) = NewDocumentGroupID
                    Warehouse.Vydejka.Tisknuto(CInt(Grd.Selected.Rows(source).Cells("ID").Value)) = True
                Next
                ' The customer ID passed to the dialog is taken from the first selected row; the
                ' one-customer check above makes all rows share that customer name.
                Core.Printing.UI.PrintDialog(700, CStr(NewDocumentGroupID), Translator.LocalizedString(1165), ParentForm, CInt(Grd.Selected.Rows(0).Cells("ID_Dodavatel").Value))

            Case "PrepocetCen"

                ' Collects the IDs of all selected slips for the price recalculation form; the
                ' grid reloads only when that form returns OK.
                Dim IDVydejka As New List(Of Integer)
                Dim i As Integer = 0

                For i = 0 To Grd.Selected.Rows.Count - 1
                    IDVydejka.Add(CInt(Grd.Selected.Rows(i).Cells("ID").Value))
                Next

                Dim frmPrepocet As New FrmPrepocetCenVydejka(IDVydejka)
                If frmPrepocet.ShowDialog = DialogResult.OK Then
                    Nacist()
                End If
                IDVydejka = Nothing
                i = 0

        End Select

        Select Case e.Tool.Key
            Case "Predkontace"
                ' Reposting is for supervisors only and asks for confirmation. Each selected slip
                ' is reposted in turn while the main form shows progress. Example: for 3 rows the
                ' progress calls are (3,0), (3,1), (3,2), and the final call without arguments
                ' ends the progress display.
                If Not CurrentConnection.mdCurrent.User.IsSupervisor Then
                    MsgboxTranslated(Translator.LocalizedString(870), MsgBoxStyle.OkOnly, Nothing, "")
                    Exit Sub
                End If
                If MsgboxTranslated(Translator.LocalizedString(871), MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub
                Dim int_Source As Integer
                For int_Source = 0 To Grd.Selected.Rows.Count - 1
                    MainForm.GetNew.RaiseProgress(Grd.Selected.Rows.Count, int_Source, Translator.LocalizedString(1166))
                    Accounting.Uctovani.PreuctovatPrijemku(CInt(Grd.Selected.Rows(int_Source).Cells("ID").Value))
                Next
                MainForm.GetNew.RaiseProgress()

            Case "ZmenitOdberatele"
                ' Requires the access right checked with 563. The dialog supplies the new
                ' customer, recipient and transport. The customer ID is written as both
                ' IDOdberatel and IDObjednatel for every selected slip.
                If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(563) Then Exit Sub
                Dim ID As Integer = -1
                Dim IDPrijemce As Integer = -1
                Dim IDDoprava As Integer = -1
                Dim source As Integer
                Dim ChangeDialog As New frmZmenaOdberatele

                If ChangeDialog.ShowDialog = DialogResult.OK Then
                    ID = ChangeDialog.AX_Zakaznik1.IDKontakt
                    IDPrijemce = ChangeDialog.AX_Zakaznik1.IDPrijemce
                    IDDoprava = ChangeDialog.AX_Zakaznik1.IDDoprava

                    ' The block check runs after the dialog but before any slip is changed, so a
                    ' blocked customer leaves every slip untouched.
                    If NETCore.Partneri.Partner.BlokovatDodaciListy(ChangeDialog.AX_Zakaznik1.IDKontakt) Then
                        MsgboxTranslated("Zákazník má blokován výdej na dodací list nebo převodním příkazem protože má překročen kredit. Zákazníkovi je možné vystavit pouze doklad za hotové (paragon, faktura za hotové).", MsgBoxStyle.Information, Nothing, "")
                        Exit Sub
                    End If

                    Application.DoEvents()
                    Cursor = Cursors.WaitCursor
                    MainForm.GetNew.SetCursor(Cursors.WaitCursor)
                    Application.DoEvents()

                    ' For each slip the IDs are set first, and then the customer and recipient
                    ' details are imported from those contacts. Prices and transport are updated
                    ' only when their check boxes are ticked.
                    For source = 0 To Grd.Selected.Rows.Count - 1
                        Core.NETCore.Warehouse.Vydejka.IDOdberatel(CInt(Grd.Selected.Rows(source).Cells("ID").Value)) = ID
                        Core.NETCore.Warehouse.Vydejka.IDObjednatel(CInt(Grd.Selected.Rows(source).Cells("ID").Value)) = ID
                        Core.NETCore.Warehouse.Vydejka.IDPrijemce(CInt(Grd.Selected.Rows(source).Cells("ID").Value)) = IDPrijemce
                        Core.NETCore.Warehouse.Vydejka.ImportInfoOdberatel(CInt(Grd.Selected.Rows(source).Cells("ID").Value), CInt(ID))
                        Core.NETCore.Warehouse.Vydejka.ImportInfoPrijemce(CInt(Grd.Selected.Rows(source).Cells("ID").Value), CInt(IDPrijemce))
                        If ChangeDialog.chkUpdatePrices.Checked Then
                            NETCore.Warehouse.Vydejka.UpdateItemsPrice(CInt(Grd.Selected.Rows(source).Cells("ID").Value))
                        End If
                        If ChangeDialog.chkUpdateTransport.Checked Then
                            Core.NETCore.Warehouse.Vydejka.IDDoprava(CInt(Grd.Selected.Rows(source).Cells("ID").Value)) = IDDoprava
                        End If

                    Next
                    ' The grid reloads once, after all selected slips have been changed.
                    Nacist()

                End If

            Case "HromadnyTisk"
                HromadnyTisk()
        End Select
    End Sub


#End Region

#Region "Import/Export"

    ''' <summary>
    ''' Collects the IDs of all selected slips and asks for a target file. The export runs only if
    ''' the save dialog returns OK.
    ''' </summary>
    Private Sub ExportIxlezaXML()
        Dim lstInvoiceID As New List(Of Integer)
        Dim index As Integer = 0
        For index = 0 To Grd.Selected.Rows.Count - 1
            lstInvoiceID.Add(CInt(Grd.Selected.Rows(index).Cells("ID").Value))
        Next

        Dim sfd As New System.Windows.Forms.SaveFileDialog()
        sfd.Filter = "XML files (*.XML)|*.xml"

        If sfd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            EDI.Export.IxlezaNET.DodaciListy.ExportToIxlezaXML(lstInvoiceID, sfd.FileName)
        End If
    End Sub


    ''' <summary>
    ''' Same flow as ExportIxlezaXML with the ProCAD exporter, although the ProcadXML tool is
    ''' enabled only when exactly one row is selected.
    ''' </summary>
    Private Sub ExportProcadXML()
        Dim lstInvoiceID As New List(Of Integer)
        Dim index As Integer = 0
        For index = 0 To Grd.Selected.Rows.Count - 1
            lstInvoiceID.Add(CInt(Grd.Selected.Rows(index).Cells("ID").Value))
        Next

        Dim sfd As New System.Windows.Forms.SaveFileDialog()
        sfd.Filter = "XML files (*.XML)|*.xml"

        If sfd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            EDI.Export.ProCAD.DodaciListy.ExportToProcadXML(lstInvoiceID, sfd.FileName)
        End If
    End Sub
#End Region
#Region "Testovani a Validace"
    ''' <summary>
    ''' Returns True when every selected row's Dodavatel text equals the first row's. Null counts as
    ''' empty and the comparison is case-sensitive. It reads Selected.Rows(0), so at least one row
    ''' must be selected; its callers' tools are disabled when nothing is selected.
    ''' </summary>
    Private Function TestJedenZakaznik() As Boolean
        Dim source As Integer
        Dim Dodavatel As String = Grd.Selected.Rows(0).Cells("Dodavatel").Value & ""
        Dim Prijemce As String = Grd.Selected.Rows(0).Cells("Prijemce").Value & ""

        For source = 0 To Grd.Selected.Rows.Count - 1
            If Not Dodavatel.Equals(Grd.Selected.Rows(source).Cells("Dodavatel").Value & "") Then Return False

        Next
        Return True
    End Function
    ''' <summary>
    ''' Queries each selected slip in turn and returns False at the first one already printed. It
    ''' returns True only when none of them has been printed.
    ''' </summary>
    Private Function TestTisteneVydejky() As Boolean
        Dim source As Integer = 0
        For source = 0 To Grd.Selected.Rows.Count - 1
            If Warehouse.Vydejka.Tisknuto(CInt(Grd.Selected.Rows(source).Cells("ID").Value)) Then
                Return False
            End If
        Next
        Return True
    End Function
#End Region

    ''' <summary>
    ''' Opens the slip given by Grd.SelectedID when at least one row is selected.
    ''' </summary>
    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        If Grd.Selected.Rows.Count > 0 Then
            Warehouse.Vydejka.GetNew.Open(Grd.SelectedID)
        End If
    End Sub

    ''' <summary>
    ''' Keeps the toolbar's enabled states in step with the number of selected rows.
    ''' </summary>
    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Je-li stisknuto tlačítko "Zobrazit" tak načte informace
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub IxlezaCaption1_OnSearch() Handles IxlezaCaption1.OnSearch
        ' Nacist reads the caption's search values through SQL_GetTextQry and SQL_GetDateQry, and
        ' keeps iIDPartner as it is.
        Nacist()
    End Sub

#Region "Hromadny tisk"

    ''' <summary>
    ''' Passes all selected IDs to the bulk print form, shown through FormManager with this control
    ''' as owner. Unlike Tisk_Hromadny, nothing here assigns a document group or marks slips as
    ''' printed.
    ''' </summary>
    Private Sub HromadnyTisk()
        Dim Frm As New Tisk_Hromadny_Vydejky(Grd.SelectedIDs)
        FormManager.Show(Frm, Me)
    End Sub

#End Region

End Class
