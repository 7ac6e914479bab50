' Loads a grid of documents whose ID_Typ is 2 into a user control, and reloads it when the
' database changes. Nacist builds one large SELECT and then wraps it in outer queries, one layer
' at a time. The layers apply the role or station filter, the caption's date and text filters, the
' optional contact filter and the own-partner filter, and finally the ordering. The finished query
' goes to Grd.LoadDataAsync. The two LoadForm overloads and the DatabaseChanged private event are
' the entry points into Nacist. The grid's async start and end events lock the caption and toolbar
' and then unlock them.
Imports Core
Imports Core.NETCore.Users
Imports Core.NETCore.UI
Imports Helper = Core.NETCore.Helper
Imports Core.Shared.Strings.String.XMLFunction
Imports Core.NETCore.WaitWindow
Imports Core.NETCore.Events
Imports Core.NETCore.Events.Enums
Imports Core.NETCore.Enums
Imports Ixleza.Controls
Imports Core.NETCore.UserInterface
Imports Core.NETCore
Imports Core.Ciselniky
Imports System.Data.SqlClient

Partial Public Class ctlDoklady
    Inherits System.Windows.Forms.UserControl
    Implements IListFormWithControlPanel

#Region "Events"

    ''' <summary>
    ''' Unhooks the private event handler and disposes SystemEvents when the control is disposed, so
    ''' a later DatabaseChanged event no longer reaches this instance.
    ''' </summary>
    Private Sub ThisDisposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed

        RemoveHandler SystemEvents.PrivateEventHandled, AddressOf eh_NewPrivateEvent
        SystemEvents.Dispose()

    End Sub

    ''' <summary>
    ''' Runs for every private system event, but only DatabaseChanged causes a reload; all other
    ''' event IDs are ignored.
    ''' </summary>
    Private Sub eh_NewPrivateEvent(ByVal IDEvent As EventsPrivate, ByVal EventText As String) Handles SystemEvents.PrivateEventHandled

        ' An event can still arrive after disposal, and Nacist would then touch disposed controls,
        ' so the handler returns early.
        If Me.IsDisposed Then
            Exit Sub
        End If

        Select Case IDEvent
            Case EventsPrivate.DatabaseChanged
                Nacist()
        End Select
    End Sub

#End Region


#Region "Properties"

    ''' <summary>
    ''' Contact filter used by Nacist: a value above zero limits the rows to documents whose
    ''' ID_Kontakt equals it, and zero or a negative value shows all contacts.
    ''' </summary>
    Public Property IDKontakt() As Integer
        Get
            Return iIDKontakt
        End Get
        Set(ByVal value As Integer)
            iIDKontakt = value
        End Set
    End Property

#End Region



    ''' <summary>
    ''' Interface entry point. It sets the caption's visibility and form buttons before loading, so
    ''' the caption filters Nacist reads are in place when the query is built.
    ''' </summary>
    Public Sub LoadForm(ByVal ViewControlPanel As Boolean, ByVal ViewControlPanelFormButtons As Boolean) Implements IListFormWithControlPanel.LoadForm
        IxlezaCaption1.Visible = ViewControlPanel
        IxlezaCaption1.ViewFormControlButtons = ViewControlPanelFormButtons
        Nacist()
    End Sub

    ''' <summary>
    ''' Stores the partner ID in the contact filter before the shared overload runs, so the very
    ''' first query is already restricted to that contact.
    ''' </summary>
    Public Sub LoadForm(ByVal IDPartner As Integer, ByVal ViewControlPanel As Boolean, ByVal ViewControlPanelFormButtons As Boolean)
        Me.iIDKontakt = IDPartner
        LoadForm(ViewControlPanel, ViewControlPanelFormButtons)
    End Sub

    ''' <summary>
    ''' While the grid loads asynchronously, the caption and toolbar are disabled so filters or
    ''' actions cannot change during the load.
    ''' </summary>
    Private Sub bgtest_AsyncOperationBegin() Handles Grd.OnAsyncLoadStart
        IxlezaCaption1.Enabled = False
        UltraToolbarsManager1.Enabled = False
    End Sub

    ''' <summary>
    ''' Re-enables the controls after the async load finishes and then calls SetButtonLayout, which
    ''' runs only once the new rows are present.
    ''' </summary>
    Private Sub bgtest_AsyncOperationEnd() Handles Grd.OnAsyncLoadEnd
        IxlezaCaption1.Enabled = True
        UltraToolbarsManager1.Enabled = True
        SetButtonLayout()
    End Sub


#Region "Nacteni Dat"

    ''' <summary>
    ''' Builds the query text, then passes it to the grid; nothing is loaded synchronously here, and
    ''' any failure goes to ErrorHandler instead of the caller.
    ''' </summary>
    Private Sub Nacist()

        Try

            ' sSQL is rebuilt repeatedly: each filter wraps the previous text as a derived table
            ' (DTBL, DTBLCASTKA, DTBL1, DTBLORDER), so outer WHERE clauses can refer to the inner
            ' column aliases.
            Dim sSQL As String


            ' Computed columns: RowIndicatorID is 1 when ID_DruhDokladu is 8, regardless of storno
            ' flags; otherwise it is 2 when Je_Storno or StornoDoklad is 1, else 0. Zbyva_Uhradit
            ' is Castka minus the summed payments, with nulls treated as 0; for example, 1000
            ' minus 400 gives 600. Uhrazeno compares foreign-currency amounts with a tolerance of
            ' 0.009. MarzeProcenta is 100 when the base and the margin differ by less than 0.1;
            ' otherwise it is Zaklad*100/(Zaklad-Marze)-100, so a base of 1000 with a margin of
            ' 200 gives 25. The margin excludes items with ID_Typ 999, but NC sums every item.
            sSQL = "
SELECT      DOKLADY.ID, 
           DOKLADY.ID_Kontakt, 
 		  DOKLADY.ID_Prijemce, 
           DOKLADY.ID_Provereni, 
           DOKLADY.ID_Sklad, 
           DOKLADY.ID_Stredisko, 
           DOKLADY.ID_TypDokladu, 
           DOKLADY.ID_DruhDokladu, 
           DOKLADY.ID_FormaUhrady ,  
           DOKLADY.Je_Storno ,  
           DOKLADY.StornoDoklad ,  
           isnull(FILES.PocetPriloh,0) as PocetPriloh , 
           DOKLADY.Je_Uhrazeno, 
           DOKLADY.VariabilniSymbol as VarSym, 
           a_Ciselnik.Val_3 AS Format, 
           isnull(DOKLADY.Printed,0) as  JeZauctovano , 
           isnull(DOKLADY.Podpis_LEVEL7,0) as  JePodepsano, 
			  CASE WHEN DOKLADY.ID_DruhDokladu = 8 THEN 1 ELSE	 CASE WHEN isnull(Je_Storno,0) = 1 OR isnull(DOKLADY.StornoDoklad,0)=1 THEN 2 ELSE 0 END  END as RowIndicatorID, 
			  '' as RowIndicator , 
           '' as zauctovano , 
           '' as Prilohy, 
           DOKLADY.Cislo_Dokladu, 
           DOKLADY.UCT_Mesic, 
           DOKLADY.UCT_Rok, 
           day(DOKLADY.Datum) as Datum_Den, 
           month(DOKLADY.Datum) as Datum_Mesic , 
           DOKLADY.Adresa_ODB_Nazev as Nazev_Firmy , 
           Prijemce.NazevFirmy as NazevPrijemce, 
           DOKLADY.Datum, 
           right(replicate('0',2) + rtrim(convert(char(2), datepart(hour, DOKLADY.Datum))),2) + ':' + right(replicate('0',2) + rtrim(convert(char(2),datepart(minute,DOKLADY.Datum))),2) as Cas, 
          datepart(hour, DOKLADY.Datum) as CasHodina, 
          datepart(minute, DOKLADY.Datum) as CasMinuta, 
           DOKLADY.Castka_Zaklad as        Castka_Zaklad , 
           DOKLADY.Castka_DPH as           Castka_DPH , 
           DOKLADY.Castka_Celkem AS        Castka_Fakturovano, 
           DOKLADY.Castka_Zaloha AS        Castka_Zaloha, 
           DOKLADY.Castka          AS      Castka, 
           isnull(std_Uhrady.Castka,0) AS  Castka_Uhrazena, 
           isnull(DOKLADY.Castka, 0) - ISNULL(std_Uhrady.Castka,0) AS Zbyva_Uhradit, 
           
           DOKLADY.Castka_Zaklad_Cizi as        Castka_Zaklad_Cizi , 
           DOKLADY.Castka_Cizi     AS      Castka_Cizi, 
           isnull(std_Uhrady.Castka_Cizi,0) AS  Castka_Uhrazena_Cizi, 
           isnull(DOKLADY.Castka_Cizi, 0) - ISNULL(std_Uhrady.Castka_Cizi,0) AS Zbyva_Uhradit_Cizi, 
           
           
           DOKLADY.Datum_ZdanPlneni, 
           DOKLADY.Datum_Splatnost, 
           DOKLADY.Kurz2 as Kurz, 
           a_Ciselnik.Val_2 AS Mena, 
           MenaCizi.Val_2 AS Mena_Cizi, 
           " & Translator.TSQLOutDocName("DOKLADY.ID_DruhDokladu", "DruhDokladu") & " ,  
           " & Translator.TSQLOutDocNameShort("DOKLADY.ID_DruhDokladu", "DruhDokladu_Zkratka") & " ,  
           " & Translator.TSQLPaymentMethod("DOKLADY.ID_FormaUhrady", "FormaUhrady") & " ,  
           DOKLADY.Poznamka, 
           " & Translator.TSQLYesNo("CASE WHEN  abs(isnull(DOKLADY.Castka_Cizi, 0) - ISNULL(std_Uhrady.Castka_Cizi,0)) < 0.009 THEN 1 ELSE 0 END", "Uhrazeno") & " ,  
           a_Ciselnik_1.Val_1 AS Stat, 
           " & Translator.TSQLCountryGroup("a_Ciselnik_Staty_Skupiny.ID_Skupina", "Lokace") & " ,  
           
           " & Translator.TSQLYesNo("DOKLADY.Je_Storno", "Stornovano") & " ,  
           CASE WHEN isnull(DOKLADY.Je_Storno,0)=0 THEN null ELSE DOKLADY.Je_Storno_Datum END as StornovanoDatum, 
           
           DOKLADY.Je_Storno_Duvod,  
           CASE WHEN DOKLADY.ID_DruhDokladu=8 THEN case when DOKLADY.Datum_Prijeti is null  THEN 'NE' ELSE 'ANO' END ELSE '---' END as Potvrzeno, 
           isnull(DOKLADY.PrintedOnFiskal,0) as PrintedOnFiskal , 
           " & Translator.TSQLYesNo("DOKLADY.PrintedOnFiskal", "TisknutoPresFiskal") & " ,  
           " & Translator.TSQLYesNo("DOKLADY.Printed", "Tisknuto") & " ,  
           v_UZIVATELE_Jmeno.Uzivatel as Vystavil, 
				Vlastnik.Uzivatel as Vlastnik , 
             VlastniciPrijemce.Uzivatel as VlastnikPrijemce,  
           '(' + PROVOZOVNY_CIS_Strediska.Number + ') -' + PROVOZOVNY_CIS_Strediska.Nazev as Stredisko, 
           " & Translator.TSQLYesNo("DOKLADY.Rozvoz", "Rozvoz") & " ,  
           Ridici.Uzivatel as JmenoRidice, 
           DPH_Zakladni.Zaklad as Zakladni_Zaklad , 
           DPH_Zakladni.Dan as Zakladni_Dan , 
           DPH_Snizena.Zaklad as Snizena_Zaklad , 
           DPH_Snizena.Dan as Snizena_Dan , 
           DPH_Osvobozeno.Zaklad as Osvobozeno_Zaklad,  
           DPH_ZakladniNeplatna.Zaklad as Zakladni_Zaklad_Neplatna , 
           DPH_ZakladniNeplatna.Dan as Zakladni_Dan_Neplatna , 
           DPH_SnizenaNeplatna.Zaklad as Snizena_Zaklad_Neplatna , 
           DPH_SnizenaNeplatna.Dan as Snizena_Dan_Neplatna , 
           DOKLADY.Adresa_ODB_ICO, 
           DOKLADY.Adresa_ODB_DIC, 
			  MarzePolozek.Marze, 
         CASE WHEN abs(convert(decimal(18,2), DOKLADY.Castka_Zaklad) - convert(decimal(18,2), MarzePolozek.Marze)) < 0.1 THEN 100 ELSE DOKLADY.Castka_Zaklad * 100 / (DOKLADY.Castka_Zaklad - MarzePolozek.Marze) - 100 END AS MarzeProcenta, 
		    Odberatel.ZaraditJako, 
			UhradyDatum.DatumUhrady, 
         NC_Celkem.NC, 
         DOKLADY.Datum_Prijeti, 
         DOKLADY.Adresa_PRJ_Mesto,    
         DOKLADY.Adresa_ODB_Mesto,    
			DOPRAVA_CIS_SeznamDoprav.NazevDopravy as Doprava, 
			" & Translator.TSQLYesNo("CASE WHEN isnull(Intrastat.Pocet,0) > 0 THEN 1 ELSE 0 END", "IntrastatLock") & ", 
         " & Translator.TSQLYesNo("DOKLADY_CustomInfo.SentByEmail", "SentByEmail") & ", 
         " & Translator.TSQLYesNo("DOKLADY_CustomInfo.PrintedAsInvoice", "PrintedAsInvoice") & ", 
         " & Translator.TSQLYesNo("DOKLADY_CustomInfo.IsBonusInvoice", "IsBonusInvoice") & ", 
         ISNULL(Polozky_Body.BonusInvoice_Points, 0.00) AS BonusInvoice_Points, 
         PRINT_Report.Nazev as Nazev_reportu 
FROM       a_Ciselnik_CIS_SkupinyStatu RIGHT OUTER JOIN 
           a_Ciselnik_Staty_Skupiny ON a_Ciselnik_CIS_SkupinyStatu.ID = a_Ciselnik_Staty_Skupiny.ID_Skupina RIGHT OUTER JOIN 
           DOKLADY with (nolock) LEFT OUTER JOIN 
           std_Uhrady ON DOKLADY.ID = std_Uhrady.ID_Doklad LEFT OUTER JOIN 
           a_Ciselnik ON DOKLADY.ID_Mena = a_Ciselnik.ID LEFT OUTER JOIN 
           DOKLADY_CIS_Druhy ON DOKLADY.ID_DruhDokladu = DOKLADY_CIS_Druhy.ID LEFT OUTER JOIN 
           a_Ciselnik a_Ciselnik_1 RIGHT OUTER JOIN 
           std_Kontakty ON a_Ciselnik_1.ID = std_Kontakty.ID_Stat ON DOKLADY.ID_Kontakt = std_Kontakty.ID ON  
           a_Ciselnik_Staty_Skupiny.ID_Stat = std_Kontakty.ID_Stat 
           LEFT OUTER JOIN 
           DOKLADY_CIS_Obsah ON DOKLADY.ID_Obsah=DOKLADY_CIS_Obsah.ID 
           LEFT OUTER JOIN 
           a_Ciselnik MenaCizi ON DOKLADY.ID_Mena_Cizi=MenaCizi.ID 
           LEFT OUTER JOIN 
           DOKLADY_CIS_ObsahStav ON DOKLADY.ID_Obsah_Stav=DOKLADY_CIS_ObsahStav.ID 
           LEFT OUTER JOIN 
           DOKLADY_ObchodniPripady ON DOKLADY.ID_Pripad=DOKLADY_ObchodniPripady.ID 
           LEFT OUTER JOIN 
           DOKLADY_CIS_FormyUhrady ON DOKLADY.ID_FormaUhrady=DOKLADY_CIS_FormyUhrady.ID 
           LEFT JOIN 
           v_UZIVATELE_Jmeno ON v_UZIVATELE_Jmeno.ID=DOKLADY.ID_Uzivatel 
           LEFT OUTER JOIN 
           (SELECT Count(ID) as PocetPriloh, AttachDocID, AttachDocType FROM (SELECT * FROM FILES WHERE AttachDocType=1 and isnull(deleted,0)=0 ) FILES GROUP BY AttachDocID, AttachDocType ) FILES  ON DOKLADY.ID=FILES.AttachDocID 
            LEFT JOIN 
           PROVOZOVNY_CIS_Strediska ON PROVOZOVNY_CIS_Strediska.ID=DOKLADY.ID_Stredisko 
           LEFT JOIN 
           SYSTEM_Kontakty Prijemce with (nolock) ON DOKLADY.ID_Prijemce=Prijemce.ID 
               LEFT JOIN 
               v_UZIVATELE_Jmeno VlastniciPrijemce ON VlastniciPrijemce.ID=Prijemce.ID_Vlastnik 
           LEFT JOIN 
           SYSTEM_Kontakty Odberatel with (nolock) ON DOKLADY.ID_Kontakt=Odberatel.ID 
					LEFT JOIN 
					v_UZIVATELE_Jmeno Vlastnik ON Vlastnik.ID=Odberatel.ID_Vlastnik 
					LEFT JOIN 
					v_UZIVATELE_Jmeno Ridici ON Ridici.ID=DOKLADY.Rozvoz_IDRidic 
					LEFT JOIN   (SELECT ID_Doklad,sum(Zaklad) as Zaklad,sum(Dan) as Dan FROM DOKLADY_DPH with (nolock) WHERE Sazba in ( isnull((SELECT Hodnota FROM GLOBAL_DPH_Sazby WHERE IDKey =1),0.0), isnull((SELECT Hodnota FROM GLOBAL_DPH_Sazby WHERE IDKey =4),0.0)) GROUP BY ID_Doklad) DPH_Zakladni ON DPH_Zakladni.ID_Doklad=DOKLADY.ID 
					LEFT JOIN   (SELECT ID_Doklad,sum(Zaklad) as Zaklad,sum(Dan) as Dan FROM DOKLADY_DPH with (nolock) WHERE Sazba in ( isnull((SELECT Hodnota FROM GLOBAL_DPH_Sazby WHERE IDKey =2),0.0), isnull((SELECT Hodnota FROM GLOBAL_DPH_Sazby WHERE IDKey =5),0.0)) GROUP BY ID_Doklad) DPH_Snizena ON DPH_Snizena.ID_Doklad=DOKLADY.ID 
					LEFT JOIN   (SELECT ID_Doklad,sum(Zaklad) as Zaklad,sum(Dan) as Dan FROM DOKLADY_DPH with (nolock) WHERE Sazba=0 group by ID_Doklad) DPH_Osvobozeno ON DPH_Osvobozeno.ID_Doklad=DOKLADY.ID 
					
					LEFT JOIN   (SELECT ID_Doklad,sum(Zaklad) as Zaklad,sum(Dan) as Dan FROM DOKLADY_DPH with (nolock) WHERE Sazba in (isnull((SELECT Hodnota FROM GLOBAL_DPH_Sazby WHERE IDKey =4),0.0)) GROUP BY ID_Doklad) DPH_ZakladniNeplatna ON DPH_ZakladniNeplatna.ID_Doklad=DOKLADY.ID 
					LEFT JOIN   (SELECT ID_Doklad,sum(Zaklad) as Zaklad,sum(Dan) as Dan FROM DOKLADY_DPH with (nolock) WHERE Sazba in (isnull((SELECT Hodnota FROM GLOBAL_DPH_Sazby WHERE IDKey =5),0.0)) GROUP BY ID_Doklad) DPH_SnizenaNeplatna ON DPH_SnizenaNeplatna.ID_Doklad=DOKLADY.ID 
					
					LEFT JOIN 
					(SELECT  Sum(Cena_Celkem_PoSleve) - Sum(Cena_MJ_Nakupni * Mnozstvi_Vydej) as Marze, ID_Doklad FROM DOKLADY_Polozky with (Nolock) where ID_Typ <> 999 GROUP BY ID_Doklad) MarzePolozek	
					ON MarzePolozek.ID_Doklad=DOKLADY.ID 
					
                 LEFT JOIN   
                 (SELECT Sum(Cena_MJ_Nakupni * Mnozstvi_Vydej) as NC, ID_Doklad FROM DOKLADY_Polozky with (nolock) GROUP BY ID_Doklad) NC_Celkem 
                 ON NC_Celkem.ID_Doklad=DOKLADY.ID   
					LEFT JOIN 
					(SELECT  Max(Datum) as DatumUhrady, ID_Doklad FROM DOKLADY_Uhrady with (Nolock) GROUP BY ID_Doklad) UhradyDatum	
					ON UhradyDatum.ID_Doklad=DOKLADY.ID 
					
					LEFT JOIN 
					DOPRAVA_CIS_SeznamDoprav with (nolock)	
					ON DOPRAVA_CIS_SeznamDoprav.ID=DOKLADY.ID_Doprava 
					
					LEFT JOIN 
					(SELECT Count(ID) as Pocet, IDInvoice FROM INTRASTAT_Report_Items with (nolock) GROUP BY IDInvoice) Intrastat 
					ON Intrastat.IDInvoice=DOKLADY.ID 
					
					LEFT JOIN 
					DOKLADY_CustomInfo ON DOKLADY_CustomInfo.ID_Doklad=DOKLADY.ID 
					
                 LEFT JOIN 
                 (SELECT ID_Doklad, SUM(BonusInvoice_Points) as BonusInvoice_Points FROM (SELECT DOKLADY_Polozky.ID_Doklad, BonusInvoice_Points FROM DOKLADY_Polozky_CustomInfo with (nolock) 
                     RIGHT JOIN DOKLADY_Polozky with (nolock) ON DOKLADY_Polozky.ID=DOKLADY_Polozky_CustomInfo.ID_Polozka) tbl group by id_doklad) Polozky_Body  
                 ON Polozky_Body.ID_Doklad=DOKLADY.ID 
                 
                 LEFT JOIN 
                 DOKLADY_Settings with (nolock) 
                 ON DOKLADY.ID=DOKLADY_Settings.ID_Doklad 
                 LEFT JOIN 
                 PRINT_Report with (nolock) 
                 ON DOKLADY_Settings.ID_LastReport = PRINT_Report.ID 
WHERE			DOKLADY.ID_TypDokladu = 2 
					"

            ' A user with a role (IDRole above zero) is filtered by that role's option for the
            ' Dobropisy section; a user without a role falls to the ZobrazitVsechnaStrediska check
            ' below.
            If User.IDRole(CurrentConnection.mdCurrent.User.ID) > 0 Then
                Dim eOption As User.RoleSectionOption
                ' The option picks one of the branches below, and each branch wraps the base query
                ' as DTBL so the outer WHERE can use the aliased ID_Stredisko and ID_Prijemce
                ' columns.
                eOption = User.RoleOption(CurrentConnection.mdCurrent.User.ID, User.RoleSectionFilter.Dobropisy)
                ' No station restriction: the query is only wrapped, so later filters still find
                ' the DTBL layer they expect.
                If eOption = User.RoleSectionOption.VsechnaStrediska Then
                    sSQL = "SELECT * FROM (" & sSQL & ") DTBL   "
                ElseIf eOption = User.RoleSectionOption.VlastniPartneri Then
                    ' Keeps a row when its recipient is a contact owned by the current user, or is
                    ' the central contact (ID_Centraly) of a branch (Je_Provozovna = 1) that the
                    ' user owns; the UNION merges both ID sets.
                    sSQL = "SELECT * FROM (" & sSQL & ") DTBL  WHERE ID_Prijemce  IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty with (nolock) WHERE Je_Provozovna =1 AND ID_Vlastnik=" & CurrentConnection.mdCurrent.User.ID & " UNION SELECT ID FROM SYSTEM_Kontakty with (nolock) WHERE ID_Vlastnik=" & CurrentConnection.mdCurrent.User.ID & ") "
                ElseIf eOption = User.RoleSectionOption.AktualniStredisko Then
                    ' Restricts the rows to the station of the current session rather than the
                    ' user's own station.
                    sSQL = "SELECT * FROM (" & sSQL & ") DTBL  WHERE ID_Stredisko =  " & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & "  "
                ElseIf eOption = User.RoleSectionOption.AktualniStrediskoSPripojenymi Then
                    ' Session station plus its joined stations: the SELECT of the literal ID is
                    ' combined by UNION with PROVOZOVNY_PripojeneStrediska, so the session station
                    ' is included even when it has no joined stations.
                    sSQL = "SELECT * FROM (" & sSQL & ") DTBL  WHERE ID_Stredisko IN (SELECT " & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & " UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska with (nolock) WHERE ID_Stredisko=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & ") "
                ElseIf eOption = User.RoleSectionOption.StrediskoUzivatele Then
                    ' Restricts the rows to the station assigned to the user, which may differ
                    ' from the session station.
                    sSQL = "SELECT * FROM (" & sSQL & ") DTBL  WHERE ID_Stredisko = " & User.IDStredisko(CurrentConnection.mdCurrent.User.ID) & "  "
                ElseIf eOption = User.RoleSectionOption.StrediskoUzivateleSPripojenymi Then
                    ' Same UNION pattern as for the session station, but built from the user's own
                    ' station and its joined stations.
                    sSQL = "SELECT * FROM (" & sSQL & ") DTBL  WHERE ID_Stredisko IN (SELECT " & User.IDStredisko(CurrentConnection.mdCurrent.User.ID) & " UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska with (nolock) WHERE ID_Stredisko=" & User.IDStredisko(CurrentConnection.mdCurrent.User.ID) & ")  "
                ElseIf User.ZobrazitVsechnaStrediska Then
                    sSQL = "SELECT * FROM (" & sSQL & ") DTBL   "
                Else
                    sSQL = "SELECT * FROM (" & sSQL & ") DTBL  WHERE ID_Stredisko =  " & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & "  "
                End If
            ElseIf User.ZobrazitVsechnaStrediska Then
                sSQL = "SELECT * FROM (" & sSQL & ") DTBL   "
            Else
                sSQL = "SELECT * FROM (" & sSQL & ") DTBL  WHERE ID_Stredisko =  " & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & "  "
            End If

            ' The caption's date and text filter builders receive the already wrapped query and
            ' return new query text, so they see the station-filtered columns.
            sSQL = IxlezaCaption1.SQL_GetDateQry(sSQL)
            sSQL = IxlezaCaption1.SQL_GetTextQry(sSQL)
            ' The contact filter is added only for a positive IDKontakt, so a control opened
            ' through the parameterless LoadForm lists every contact's documents.
            If iIDKontakt > 0 Then
                sSQL = "SELECT * from (" & sSQL & ") DTBLCASTKA WHERE ID_Kontakt=" & iIDKontakt
            End If

            ' Inner join with SYSTEM_Kontakty keeps only documents whose customer contact is owned
            ' by the current user; rows whose ID_Kontakt has no matching contact are dropped as
            ' well.
            If User.ViewOwnPartnerInformations(CurrentConnection.mdCurrent.User.ID) Then
                sSQL = "select DTBL1.* from (" & sSQL & ") DTBL1 JOIN SYSTEM_Kontakty ON DTBL1.ID_Kontakt=SYSTEM_Kontakty.ID WHERE SYSTEM_Kontakty.ID_Vlastnik=" & CurrentConnection.mdCurrent.User.ID
            End If

            ' The ordering is applied in the outermost layer, because SQL Server rejects ORDER BY
            ' inside a derived table without TOP; newest IDs come first.
            sSQL = "SELECT * from (" & sSQL & ") DTBLORDER ORDER BY ID Desc "

            ' Starts the async load with ID as the key column; the call returns at once, and
            ' OnAsyncLoadStart and OnAsyncLoadEnd bracket the actual fetch.
            Grd.LoadDataAsync(sSQL, True, Me.ParentForm, "ID", "ID")

        Catch ex As Exception
            ' Exceptions from building or starting the query, including those from the role
            ' lookups and Translator fragments, are reported here, and the grid keeps its previous
            ' contents.
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try


    End Sub
#End Region
End Class
