' Shows a list of orders with ID_Typ=2 in the grid Grd. Nacist builds a nested SQL query, narrows
' it by the user's role option, by center, by the caption's search and date filters and by an
' optional contact, then starts an asynchronous load. While the load runs, the caption and toolbar
' are disabled; when it ends they are enabled again and Set_Tlacitka sets the row-dependent tools
' from the current selection. Grd_InitializeLayout shapes the columns, Grd_InitializeRow picks
' per-row images and colours from hidden flag columns, and toolbar actions that change orders call
' Nacist afterwards to refresh the list.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Core
Imports Ixleza.Controls
Imports Ixleza.Controls.UI
Imports Infragistics.Win.UltraWinGrid
Imports Core.NETCore
Public Class Synaptic_Objednavky_Vydane
    ''' <summary>
    ''' -1 means no contact filter; any other value adds a WHERE ID_Kontakt filter in Nacist. Once
    ''' Nacist(Integer) sets it, it stays for every later reload from search, refresh or toolbar
    ''' actions, because nothing resets it to -1.
    ''' </summary>
    Public iIDKontakt As Integer = -1

    ''' <summary>
    ''' Konstruktor
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        '<LS> (6036) - OBJEDNAVKY_03 - Seznam objednávek 
        InitializeComponent()

        ' The caption's date filter starts with the OneMonth range. The column names registered
        ' here and below must match output aliases of the query in Nacist: Odeslani_Datum is the
        ' alias of Datum_Odeslani, not a table column.
        IxlezaCaption1.StartDateRange = Core.IxlezaCaption.StartDateRanges.OneMonth
        IxlezaCaption1.AddDateColumn(Translator.LocalizedString(550), "Datum")
        IxlezaCaption1.AddDateColumn(Translator.LocalizedString(551), "Odeslani_Datum", False)
        IxlezaCaption1.AddDateColumn(Translator.LocalizedString(552), "Termin", False)

        ' Dodavatel is a computed CASE column, not a table field, so it can only be searched
        ' because the query is wrapped as a derived table before the caption's filters are added.
        IxlezaCaption1.AddSearchColumn(Translator.LocalizedString(548), "Dodavatel")
        IxlezaCaption1.AddSearchColumn(Translator.LocalizedString(549), "Cislo_Objednavky")
        '</LS>
    End Sub

    ''' <summary>
    ''' Stores the contact before reloading, so the filter also applies to every later Nacist call.
    ''' </summary>
    Public Sub Nacist(IDKontakt As Integer)
        iIDKontakt = IDKontakt

        Nacist()
    End Sub

    ''' <summary>
    ''' Runs when the grid's asynchronous load finishes. It re-enables the controls disabled in
    ''' Grd_OnAsyncLoadStart and recalculates tool states, since the reloaded rows may leave a
    ''' different selection.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadEnd() Handles Grd.OnAsyncLoadEnd
        IxlezaCaption1.Enabled = True
        UltraToolbarsManager1.Enabled = True
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Disables the caption and toolbar for the duration of the load, so no new search or action
    ''' can start until Grd_OnAsyncLoadEnd enables them again.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadStart() Handles Grd.OnAsyncLoadStart
        IxlezaCaption1.Enabled = False
        UltraToolbarsManager1.Enabled = False
    End Sub

    ''' <summary>
    ''' Načte data do seznamu
    ''' </summary>
    ''' <remarks></remarks>
    Sub Nacist()
        ' The query is built in layers, each wrapping the previous one as a derived table: the
        ' base query, the role or center filter (DTBL), the caption's text and date steps, the
        ' optional contact filter (DTBL3), and finally the sort (DTBL4). Wrapping lets each outer
        ' layer filter on aliases such as ID_Stredisko or Dodavatel. Any exception is passed to
        ' the error handler, and then the grid is not reloaded.
        Try
            '<LS> (6036) - OBJEDNAVKY_03 - Seznam objednávek 
            Dim sSQL As String

            ' Column order matters: Grd_InitializeLayout hides the first nine columns (ID through
            ' PocetPriloh) by index, so adding a column before PocetPriloh changes which ones are
            ' hidden. ImgStav and Prilohy are empty placeholders that only receive images.
            ' StavObjednavky takes the first CASE branch that matches, so an unsent order with
            ' Je_Vyrizeno=1 still reads Koncept. PocetPolozek example: 4 item rows with quantities
            ' 10+2-3 give 'Položky : 4 (9) '. PocetPriloh counts non-deleted FILES rows with
            ' AttachDocType=17 per order, and isnull turns orders without attachments into 0.
            sSQL = "SELECT     OBJEDNAVKY.ID," & _
                   "             OBJEDNAVKY.ID_Typ," & _
                   "             OBJEDNAVKY.ID_Kontakt," & _
                   "             OBJEDNAVKY.ID_Stredisko," & _
                   "             OBJEDNAVKY.Je_Odeslano," & _
                   "             OBJEDNAVKY.Je_Vyrizeno," & _
                   "             OBJEDNAVKY.Stav AS ID_Stav," & _
                   "            OBJEDNAVKY.Meziskladova ," & _
                   "            isnull(FILES.PocetPriloh,0) as PocetPriloh ," & _
                   "            '' as ImgStav," & _
                   "            '' as Prilohy," & _
                   "            CASE WHEN isnull(Je_Odeslano,0)=0 THEN 'Koncept' " & _
                   "WHEN isnull(Je_Odeslano,0)=1 AND isnull(Je_Vyrizeno,0)=0 THEN 'Odeslaná objednávka' " & _
                   "WHEN isnull(Je_Vyrizeno,0)=1 THEN 'Uzavřená objednávka' " & _
                   "END AS StavObjednavky," & _
                   "            PROVOZOVNY_CIS_Strediska.Nazev AS Stredisko," & _
                   "             CASE WHEN isnull(OBJEDNAVKY.Meziskladova,0)=0 THEN std_Kontakty.Nazev_Firmy " & _
                   "ELSE StrediskoZdroj.Number + '-' + StrediskoZdroj.Nazev  + ' (' + SkladZdroj.Name + ')' END as Dodavatel, " & _
                   "            std_Kontakty.JeDodavatel_Zkratka AS DodavatelZkratka, " & _
                   "            OBJEDNAVKY.Cislo_Objednavky, " & _
                   "            OBJEDNAVKY.Cislo_Objednavky_Odberatele ," & _
                   "            OBJEDNAVKY.Datum, " & _
                   "            OBJEDNAVKY.Termin, " & _
                   "            OBJEDNAVKY.Datum_Odeslani AS Odeslani_Datum, " & _
                   "            'Položky : ' + ltrim(rtrim(convert(nchar(10),Polozky.PocetPolozek))) + ' (' + ltrim(rtrim(convert(nchar(30),convert(int,Polozky.Mnozstvi)))) + ') ' as PocetPolozek ," & _
                   "            a_Ciselnik.Val_1 AS Odeslani_Zpusob," & _
                   "            std_Uzivatele.Uzivatel," & _
                   "            isnull(OBJEDNAVKY.Castka,0) as Castka , " & _
                   "            cMena.Val_2 as Mena, " & _
                   "            isnull(OBJEDNAVKY.Castka_Cizi,0) as Castka_Cizi, " & _
                   "            cMenaCizi.Val_2 as MenaCizi, " & _
                   "            OBJEDNAVKY.Poznamka, " & _
                   "            OBJEDNAVKY.Skupina_Objednavek," & _
                   "            CASE WHEN isnull(Je_Vyrizeno,0)=1 THEN 'Uzavřeno' ELSE 'Neuzavřeno' END as Uzavreno" & _
                   " FROM  OBJEDNAVKY " & _
                   "           LEFT JOIN " & _
                   "           a_Ciselnik ON a_Ciselnik.ID = OBJEDNAVKY.ID_OdeslaniZpusob " & _
                   "           LEFT JOIN " & _
                   "           std_Uzivatele ON OBJEDNAVKY.ID_Uzivatel = std_Uzivatele.ID " & _
                   "           LEFT JOIN " & _
                   "           OBJEDNAVKY_CIS_Stavy ON OBJEDNAVKY.Stav = OBJEDNAVKY_CIS_Stavy.ID " & _
                   "           LEFT JOIN " & _
                   "           std_Kontakty ON OBJEDNAVKY.ID_Kontakt = std_Kontakty.ID " & _
                   "           LEFT JOIN " & _
                   "           PROVOZOVNY_CIS_Strediska ON OBJEDNAVKY.ID_Stredisko = PROVOZOVNY_CIS_Strediska.ID " & _
                   "           LEFT JOIN " & _
                   "           (SELECT Count(ID) as PocetPriloh, AttachDocID, AttachDocType FROM (SELECT * FROM FILES WHERE AttachDocType=17 and isnull(deleted,0)=0 ) FILES GROUP BY AttachDocID, AttachDocType ) FILES " & _
                   "            ON OBJEDNAVKY.ID=FILES.AttachDocID " & _
                   "           LEFT JOIN " & _
                   "           (SELECT Count(ID) as PocetPolozek, (sum(isnull(Mnozstvi,0)) + sum(isnull(Mnozstvi_Zakaznici,0))) - sum(isnull(Mnozstvi_Odecet,0)) as Mnozstvi,  ID_Objednavka FROM OBJEDNAVKY_Polozky GROUP BY ID_Objednavka) Polozky " & _
                   "            ON OBJEDNAVKY.ID=Polozky.ID_Objednavka " & _
                   "           LEFT JOIN " & _
                   "           a_Ciselnik as cMena ON  OBJEDNAVKY.ID_Mena=cMena.ID " & _
                   "           LEFT JOIN " & _
                   "           a_Ciselnik as cMenaCizi ON  OBJEDNAVKY.ID_MenaCizi=cMenaCizi.ID " & _
                   "           LEFT JOIN " & _
                   "           PROVOZOVNY_CIS_Strediska StrediskoZdroj ON StrediskoZdroj.ID= OBJEDNAVKY.ID_StrediskoZdroj " & _
                   "           LEFT JOIN " & _
                   "           PROVOZOVNY_CIS_Sklady SkladZdroj ON SkladZdroj.ID= OBJEDNAVKY.ID_SkladZdroj" & _
                   " WHERE      OBJEDNAVKY.ID_Typ=2 "


            ' Only users with a role id above 0 go through the role options for the Objednavky
            ' section. Users without one fall to the ZobrazitVsechnaStrediska check below, which
            ' shows either all centers or only the session's center.
            If NETCore.Users.User.IDRole(CurrentConnection.mdCurrent.User.ID) > 0 Then
                Dim MaUziRole As Core.NETCore.Users.User.RoleSectionOption = NETCore.Users.User.RoleOption(CurrentConnection.mdCurrent.User.ID, NETCore.Users.User.RoleSectionFilter.Objednavky)

                ' All adds no condition. The wrap only keeps the same DTBL shape as the other
                ' branches. The MojiKontaktni_Partneri branch keeps orders whose contact is owned
                ' by the user, or is the ID_Centraly of a branch contact (Je_Provozovna=1) owned
                ' by the user.
                If MaUziRole = NETCore.Users.User.RoleSectionOption.All Then
                    sSQL = "SELECT * FROM (" & sSQL & ") DTBL   "
                ElseIf MaUziRole = NETCore.Users.User.RoleSectionOption.MojiKontaktni_Partneri Then
                    'Zobrazovat pouze Partnery, kteři mají vlastníka daného uživatele
                    sSQL = "SELECT * FROM (" & sSQL & ") DTBL  WHERE ID_Kontakt  IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty with (nolock) WHERE Je_Provozovna =1 AND ID_Vlastnik=" & CurrentConnection.mdCurrent.User.ID & " UNION SELECT ID FROM SYSTEM_Kontakty with (nolock) WHERE ID_Vlastnik=" & CurrentConnection.mdCurrent.User.ID & ") "
                ElseIf MaUziRole = NETCore.Users.User.RoleSectionOption.MojeStredisko Then
                    ' MojeStredisko filters on the session's current center. The
                    ' _IdentifikacniCisla variants below use the center stored for the user
                    ' (User.IDStredisko) instead, so the two can differ when the session runs
                    ' under another center.
                    sSQL = "SELECT * FROM (" & sSQL & ") DTBL  WHERE ID_Stredisko =  " & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & "  "
                ElseIf MaUziRole = NETCore.Users.User.RoleSectionOption.MojeStrediskoAPripojene Then
                    'Zsobrazovat Střediska a jejich připojené střediska
                    sSQL = "SELECT * FROM (" & sSQL & ") DTBL  WHERE ID_Stredisko IN (SELECT " & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & " UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska with (nolock) WHERE ID_Stredisko=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & ") "

                ElseIf MaUziRole = NETCore.Users.User.RoleSectionOption.MojeStredisko_IdentifikacniCisla Then
                    ' Same single-center filter as MojeStredisko, but the center comes from
                    ' User.IDStredisko rather than the session.
                    sSQL = "SELECT * FROM (" & sSQL & ") DTBL  WHERE ID_Stredisko = " & NETCore.Users.User.IDStredisko(CurrentConnection.mdCurrent.User.ID) & "  "
                ElseIf MaUziRole = NETCore.Users.User.RoleSectionOption.MojeStrediskoAPripojene_IdentifikacniCisla Then
                    'Zsobrazovat Střediska a jejich připojené střediska
                    sSQL = "SELECT * FROM (" & sSQL & ") DTBL  WHERE ID_Stredisko IN (SELECT " & NETCore.Users.User.IDStredisko(CurrentConnection.mdCurrent.User.ID) & " UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska with (nolock) WHERE ID_Stredisko=" & NETCore.Users.User.IDStredisko(CurrentConnection.mdCurrent.User.ID) & ") " & " "
                Else
                    ' Any role option not matched above gets the same rule as users without a
                    ' role.
                    If Core.NETCore.Users.User.ZobrazitVsechnaStrediska = True Then
                        sSQL = "SELECT * FROM (" & sSQL & ") DTBL   "
                    Else
                        sSQL = "SELECT * FROM (" & sSQL & ") DTBL  WHERE ID_Stredisko =  " & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & "  "
                    End If
                End If
            Else
                If Core.NETCore.Users.User.ZobrazitVsechnaStrediska = True Then
                    sSQL = "SELECT * FROM (" & sSQL & ") DTBL   "
                Else
                    sSQL = "SELECT * FROM (" & sSQL & ") DTBL  WHERE ID_Stredisko =  " & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & "  "

                End If
            End If


            ' Passes the query through the caption's text step and then its date step. These use
            ' the search and date columns registered in the constructor, so those names must stay
            ' present in the query's output.
            sSQL = IxlezaCaption1.SQL_GetTextQry(sSQL)
            sSQL = IxlezaCaption1.SQL_GetDateQry(sSQL)

            Dim strWhere As String
            ' The contact filter is added after the caption filters, so it narrows whatever the
            ' role, search and date filters already left.
            If iIDKontakt <> -1 Then
                strWhere = " WHERE ID_Kontakt=" & iIDKontakt & " "
                sSQL = "SELECT * from (" & sSQL & ") DTBL3 " & strWhere
            End If

            ' Sorting happens only in the outermost layer, with the highest ID first. SQL Server
            ' rejects ORDER BY inside a derived table without TOP, so the inner layers must stay
            ' unsorted.
            sSQL = "SELECT * from (" & sSQL & ") DTBL4 ORDER BY ID Desc "


            ' The load is asynchronous. Controls are locked and unlocked by the OnAsyncLoadStart
            ' and OnAsyncLoadEnd handlers, not here.
            Grd.LoadDataAsync(sSQL, True, Me.ParentForm)

            '</LS>
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)

        End Try
    End Sub

    ''' <summary>
    ''' Extended row selection lets Delete, SetAsFinished and SetAsSent act on several rows at once.
    ''' Columns 0–8 are hidden by position, not by name, but they stay in the data: InitializeRow
    ''' reads Meziskladova, PocetPriloh, Je_Odeslano and Je_Vyrizeno, and the toolbar reads ID and
    ''' ID_Kontakt.
    ''' </summary>
    Private Sub Grd_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        '<LS> (6036) - OBJEDNAVKY_03 - Seznam objednávek 
        e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Override.CellClickAction = UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
        e.Layout.Bands(0).ColHeadersVisible = True

        ' Two header lines are needed because many captions below join two localized strings with
        ' vbCrLf.
        e.Layout.Bands(0).ColHeaderLines = 2

        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns(1).Hidden = True
        e.Layout.Bands(0).Columns(2).Hidden = True
        e.Layout.Bands(0).Columns(3).Hidden = True
        e.Layout.Bands(0).Columns(4).Hidden = True
        e.Layout.Bands(0).Columns(5).Hidden = True
        e.Layout.Bands(0).Columns(6).Hidden = True
        e.Layout.Bands(0).Columns(7).Hidden = True
        e.Layout.Bands(0).Columns(8).Hidden = True


        e.Layout.Bands(0).Columns("Poznamka").Hidden = True

        ' These Prilohy settings are partly overwritten later in this handler: width 30 at the
        ' width list, then image attachment_16, width 30 and position 2 in the last block. Only
        ' AllowRowFiltering, SortIndicator and the cell image alignment set here are not set
        ' again.
        With e.Layout.Bands(0).Columns("Prilohy")
            .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
            .SortIndicator = UltraWinGrid.SortIndicator.None
            .Header.Caption = ""
            .Header.Appearance.Image = My.Resources.attachment_24
            .CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
            .CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
            .LockedWidth = True
            .Width = 40
            .AutoSizeMode = UltraWinGrid.ColumnAutoSizeMode.None
        End With


        e.Layout.Bands(0).Columns("Stredisko").Header.Caption = Translator.LocalizedString(93)
        e.Layout.Bands(0).Columns("DodavatelZkratka").Header.Caption = Translator.LocalizedString(94)
        e.Layout.Bands(0).Columns("Dodavatel").Header.Caption = Translator.LocalizedString(95)
        e.Layout.Bands(0).Columns("Cislo_Objednavky").Header.Caption = Translator.LocalizedString(96) & vbCrLf & Translator.LocalizedString(97)
        e.Layout.Bands(0).Columns("Datum").Header.Caption = Translator.LocalizedString(98) & vbCrLf & Translator.LocalizedString(99)
        e.Layout.Bands(0).Columns("Odeslani_Datum").Header.Caption = Translator.LocalizedString(100) & vbCrLf & Translator.LocalizedString(101)
        e.Layout.Bands(0).Columns("PocetPolozek").Header.Caption = Translator.LocalizedString(102) & vbCrLf & Translator.LocalizedString(103)
        e.Layout.Bands(0).Columns("Odeslani_Zpusob").Header.Caption = Translator.LocalizedString(104) & vbCrLf & Translator.LocalizedString(105)
        e.Layout.Bands(0).Columns("Termin").Header.Caption = Translator.LocalizedString(106) & vbCrLf & Translator.LocalizedString(107)
        e.Layout.Bands(0).Columns("Uzivatel").Header.Caption = Translator.LocalizedString(108)
        e.Layout.Bands(0).Columns("Uzavreno").Header.Caption = Translator.LocalizedString(109)
        e.Layout.Bands(0).Columns("StavObjednavky").Header.Caption = Translator.LocalizedString(110)
        e.Layout.Bands(0).Columns("Cislo_Objednavky_Odberatele").Header.Caption = "Objednávka dodavatele"
        e.Layout.Bands(0).Columns("Castka").Header.Caption = Translator.LocalizedString(111)
        e.Layout.Bands(0).Columns("Mena").Header.Caption = Translator.LocalizedString(112)
        e.Layout.Bands(0).Columns("Castka_Cizi").Header.Caption = Translator.LocalizedString(113) & vbCrLf & Translator.LocalizedString(114)
        e.Layout.Bands(0).Columns("MenaCizi").Header.Caption = Translator.LocalizedString(115) & vbCrLf & Translator.LocalizedString(116)
        e.Layout.Bands(0).Columns("Skupina_Objednavek").Header.Caption = Translator.LocalizedString(117) & vbCrLf & Translator.LocalizedString(118)


        ' Datum shows the time as well. Odeslani_Datum and Termin show only the date.
        e.Layout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy HH:mm"
        e.Layout.Bands(0).Columns("Odeslani_Datum").Format = "dd.MM.yyyy"
        e.Layout.Bands(0).Columns("Termin").Format = "dd.MM.yyyy"
        e.Layout.Bands(0).Columns("Castka").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Mena").Format = ""
        e.Layout.Bands(0).Columns("Castka_Cizi").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("MenaCizi").Format = ""

        ' ImgStav and Prilohy are placed again at positions 1 and 2 in the final block, so
        ' Prilohy's position 1 set here does not stay. Cislo_Objednavky_Odberatele, Uzavreno and
        ' Skupina_Objednavek get no position.
        e.Layout.Bands(0).Columns("Prilohy").Header.VisiblePosition = 1
        e.Layout.Bands(0).Columns("StavObjednavky").Header.VisiblePosition = 2
        e.Layout.Bands(0).Columns("Cislo_Objednavky").Header.VisiblePosition = 3
        e.Layout.Bands(0).Columns("Datum").Header.VisiblePosition = 4
        e.Layout.Bands(0).Columns("Odeslani_Datum").Header.VisiblePosition = 5
        e.Layout.Bands(0).Columns("Termin").Header.VisiblePosition = 6
        e.Layout.Bands(0).Columns("DodavatelZkratka").Header.VisiblePosition = 7
        e.Layout.Bands(0).Columns("Dodavatel").Header.VisiblePosition = 8
        e.Layout.Bands(0).Columns("PocetPolozek").Header.VisiblePosition = 9
        e.Layout.Bands(0).Columns("Odeslani_Zpusob").Header.VisiblePosition = 10
        e.Layout.Bands(0).Columns("Castka").Header.VisiblePosition = 12
        e.Layout.Bands(0).Columns("Mena").Header.VisiblePosition = 13
        e.Layout.Bands(0).Columns("Castka_Cizi").Header.VisiblePosition = 14
        e.Layout.Bands(0).Columns("MenaCizi").Header.VisiblePosition = 15
        e.Layout.Bands(0).Columns("Stredisko").Header.VisiblePosition = 16
        e.Layout.Bands(0).Columns("Uzivatel").Header.VisiblePosition = 17

        e.Layout.Bands(0).Columns("Prilohy").Width = 30
        e.Layout.Bands(0).Columns("Stredisko").Width = 80
        e.Layout.Bands(0).Columns("DodavatelZkratka").Width = 50
        e.Layout.Bands(0).Columns("Dodavatel").Width = 160
        e.Layout.Bands(0).Columns("Cislo_Objednavky").Width = 110
        e.Layout.Bands(0).Columns("Datum").Width = 80
        e.Layout.Bands(0).Columns("Odeslani_Datum").Width = 80
        e.Layout.Bands(0).Columns("PocetPolozek").Width = 100
        e.Layout.Bands(0).Columns("Odeslani_Zpusob").Width = 80
        e.Layout.Bands(0).Columns("Termin").Width = 80
        e.Layout.Bands(0).Columns("Uzivatel").Width = 90
        e.Layout.Bands(0).Columns("Uzavreno").Width = 50
        e.Layout.Bands(0).Columns("StavObjednavky").Width = 110
        e.Layout.Bands(0).Columns("Cislo_Objednavky_Odberatele").Width = 60
        e.Layout.Bands(0).Columns("Castka").Width = 80
        e.Layout.Bands(0).Columns("Mena").Width = 40
        e.Layout.Bands(0).Columns("Castka_Cizi").Width = 80
        e.Layout.Bands(0).Columns("MenaCizi").Width = 40
        e.Layout.Bands(0).Columns("Skupina_Objednavek").Width = 40


        e.Layout.Bands(0).Columns("Cislo_Objednavky").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Odeslani_Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Termin").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Dodavatel").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Odeslani_Zpusob").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Stredisko").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Uzivatel").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("DodavatelZkratka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Castka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Mena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Castka_Cizi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("MenaCizi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left


        e.Layout.Bands(0).Columns("Cislo_Objednavky").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Cislo_Objednavky").CellAppearance.FontData.Name = "Tahoma"

        ' Adds a summary row with the sum of Castka only; Castka_Cizi gets no sum.
        Grd.SummariesAdd(SummaryType.Sum, "Castka", IxleZaGrid.SummaryField.SummaryFormat.Format_ZM)

        ' Runs after all the column settings above and before the last block. The settings in the
        ' last block are therefore the final ones made in this handler for ImgStav and Prilohy.
        IxlezaCaption1.GridLayout.LoadVzhled(Grd, "OBJEDNAVKYUDODAVATELE-SDFSDF-6-65465456-DRT")

        ' ImgStav shows only the state icon chosen in Grd_InitializeRow. Its header shows the lock
        ' image, and its width is locked at 30.
        With e.Layout.Bands(0)
            .Columns("ImgStav").Header.Caption = ""
            .Columns("ImgStav").Header.Appearance.Image = My.Resources.lock_16
            .Columns("ImgStav").Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
            .Columns("ImgStav").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
            .Columns("ImgStav").CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
            .Columns("ImgStav").Header.VisiblePosition = 1
            .Columns("ImgStav").Width = 30
            .Columns("ImgStav").LockedWidth = True
            .Columns("ImgStav").MinWidth = 30

            .Columns("Prilohy").Header.Caption = ""
            .Columns("Prilohy").Header.Appearance.Image = My.Resources.attachment_16
            .Columns("Prilohy").Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
            .Columns("Prilohy").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
            .Columns("Prilohy").CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
            .Columns("Prilohy").Header.VisiblePosition = 2
            .Columns("Prilohy").Width = 30
            .Columns("Prilohy").LockedWidth = True
            .Columns("Prilohy").MinWidth = 30
        End With
        '</LS>
    End Sub
    ''' <summary>
    ''' Runs for each row. The named appearances are created in the layout's shared collection only
    ''' when missing, so the first row creates them and later rows reuse the same objects. Cell
    ''' values are converted with Val(value &amp; ""): a DBNull value becomes "" and Val("") is 0,
    ''' so a missing flag counts as 0.
    ''' </summary>
    Private Sub Grd_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try

            If Not Grd.DisplayLayout.Appearances.Exists("InterOrder") Then
                Dim appStav As New Infragistics.Win.Appearance("InterOrder")
                appStav.BackColor = Color.Gold
                appStav.BackColor2 = Color.Orange
                appStav.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
                appStav.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                Grd.DisplayLayout.Appearances.Add(appStav)
            End If

            If Not Grd.DisplayLayout.Appearances.Exists("HasAttachement") Then
                Dim appStav As New Infragistics.Win.Appearance("HasAttachement")
                appStav.Image = My.Resources.attachment_16
                appStav.ImageHAlign = Infragistics.Win.HAlign.Center
                Grd.DisplayLayout.Appearances.Add(appStav)
            End If

            ' Orders with Meziskladova=1 get the gold-to-orange gradient with bold text on the
            ' whole row. These are the same orders whose Dodavatel shows the source center and
            ' store.
            If Val(e.Row.Cells("Meziskladova").Value & "") = 1 Then
                e.Row.Appearance = Grd.DisplayLayout.Appearances("InterOrder")
            End If

            ' PocetPriloh is the attachment count from the query. Any count above 0, for example
            ' 3, puts the attachment image in the otherwise empty Prilohy cell.
            If Val(e.Row.Cells("PocetPriloh").Value & "") > 0 Then
                e.Row.Cells("Prilohy").Appearance = Grd.DisplayLayout.Appearances("HasAttachement")
            End If

            '<LS> (6036) - OBJEDNAVKY_03 - Seznam objednávek 
            ' Stav
            If Not Grd.DisplayLayout.Appearances.Exists("StateConcept") Then
                Dim appStav As New Infragistics.Win.Appearance("StateConcept")
                appStav.Image = My.Resources.Document
                appStav.ImageHAlign = Infragistics.Win.HAlign.Center
                Grd.DisplayLayout.Appearances.Add(appStav)
            End If
            If Not Grd.DisplayLayout.Appearances.Exists("StateSent") Then
                Dim appStav As New Infragistics.Win.Appearance("StateSent")
                appStav.Image = My.Resources.PlanUp_16
                appStav.ImageHAlign = Infragistics.Win.HAlign.Center
                Grd.DisplayLayout.Appearances.Add(appStav)
            End If
            If Not Grd.DisplayLayout.Appearances.Exists("StateFinished") Then
                Dim appStav As New Infragistics.Win.Appearance("StateFinished")
                appStav.Image = My.Resources.lock_16
                appStav.ImageHAlign = Infragistics.Win.HAlign.Center
                Grd.DisplayLayout.Appearances.Add(appStav)
            End If
            ' Ikona stavu
            If Val(e.Row.Cells("Je_Odeslano").Value & "") = 0 Then
                e.Row.Cells("ImgStav").Appearance = Grd.DisplayLayout.Appearances("StateConcept")
            ElseIf Val(e.Row.Cells("Je_Odeslano").Value & "") = 1 And Val(e.Row.Cells("Je_Vyrizeno").Value & "") = 0 Then
                e.Row.Cells("ImgStav").Appearance = Grd.DisplayLayout.Appearances("StateSent")
            ElseIf Val(e.Row.Cells("Je_Vyrizeno").Value & "") = 1 Then
                e.Row.Cells("ImgStav").Appearance = Grd.DisplayLayout.Appearances("StateFinished")
            End If

            '</LS>
        Catch ex As Exception
            ' An error in one row is passed to the handler and does not stop the other rows from
            ' being initialized.
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)

        End Try
    End Sub

    ''' <summary>
    ''' Enables Edit, Delete, CretePrijem and SetAsFinished only while at least one row is selected.
    ''' Other tools are left as they are. It is called after each load and on every selection
    ''' change.
    ''' </summary>
    Private Sub Set_Tlacitka()
        '<LS> (6036) - OBJEDNAVKY_03 - Seznam objednávek 
        ' Můžu editovat??? 
        If Grd.Selected.Rows.Count > 0 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("CretePrijem").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("SetAsFinished").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("CretePrijem").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("SetAsFinished").SharedProps.Enabled = False
        End If
        '</LS>
    End Sub

    ''' <summary>
    ''' Opens the order of the grid's selected ID. Unlike Add, no reload follows here.
    ''' </summary>
    Private Sub Edit()
        '<LS> (6036) - OBJEDNAVKY_03 - Seznam objednávek 
        NETCore.Objednavky.Dodavatele.Objednavka.GetInterface.Open(Me.ParentForm, Grd.SelectedID)
        '</LS>
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Dim Row As UltraWinGrid.UltraGridRow

        '<LS> (6036) - OBJEDNAVKY_03 - Seznam objednávek 
        Select Case e.Tool.Key
            Case "Edit" : Edit()
            Case "Export"
                ' Export checks access right 159 first and returns without exporting when the
                ' check is False.
                If NETCore.Users.AccessRightManager.OveritOpravneni(159) = False Then Exit Sub
                Exporting.DataExporter.ExportGrid(Grd)
            Case "Add"
                ' Add reloads the list only when it returns an id above 0; otherwise the list is
                ' left as it is.
                If NETCore.Objednavky.Dodavatele.Objednavka.GetInterface.Add > 0 Then Nacist()

            Case "Delete"

                ' Rows are deleted one by one after confirmation. The first False result exits the
                ' sub, so rows deleted before it stay deleted and the list is not reloaded.
                If MsgboxTranslated("Opravdu si přejete odstranit vybrané objednávky?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    For Each Row In Grd.Selected.Rows
                        If NETCore.Objednavky.Dodavatele.Objednavka.GetInterface.Delete(Row.Cells("ID").Value) = False Then Exit Sub
                    Next
                    Nacist()
                End If

            Case "Aktualizovat" : Nacist()
            Case "CretePrijem"

                ' Only the first selected row is used, even when more are selected. Orders with
                ' Meziskladova of 0 or null open frmUzavritObjednavky for that row's contact; the
                ' others get an information message instead.
                If Val(Grd.Selected.Rows(0).Cells("Meziskladova").Value & "") = 0 Then
                    Dim frm As New frmUzavritObjednavky(Grd.Selected.Rows(0).Cells("ID_Kontakt").Value)
                    If frm.ShowDialog() = DialogResult.OK Then Nacist()
                    ' ShowDialog does not dispose the form when it closes, so it is disposed here
                    ' explicitly after the result is read.
                    If Not frm Is Nothing Then frm.Dispose() : frm = Nothing
                Else
                    MsgboxTranslated("Nelze vytvořit dodací list k mezipobočkové/meziskladové objednávce", MsgBoxStyle.Information)
                End If

            Case "SetAsFinished"
                ' Sets the Uzavreno flag for each selected order, then reloads so the state text
                ' and icon show the change.
                For Each Row In Grd.Selected.Rows
                    NETCore.Objednavky.Dodavatele.Objednavka.Uzavreno(Row.Cells("ID").Value) = True
                Next
                Nacist()
            Case "SetAsSent"
                ' Same pattern for the Odeslano flag. SetAsSent is not among the tools that
                ' Set_Tlacitka enables or disables.
                For Each Row In Grd.Selected.Rows
                    NETCore.Objednavky.Dodavatele.Objednavka.Odeslano(Row.Cells("ID").Value) = True
                Next
                Nacist()
            Case "TiskSeznam"
                ' Builds DateTime expressions from the caption's range, padding month and day to
                ' two digits (3 becomes 03). The start is set to 00:00:00 and the end to 23:59:59,
                ' so the whole last day of the range is included.
                Dim DateFrom As String = ("DateTime (" & IxlezaCaption1.DateFrom.Year & ", " & IxlezaCaption1.DateFrom.Month.ToString().PadLeft(2, "0"c) & ", " & IxlezaCaption1.DateFrom.Day.ToString().PadLeft(2, "0"c) & ", 00, 00, 00)")
                Dim DateTo As String = ("DateTime (" & IxlezaCaption1.DateTo.Year & ", " & IxlezaCaption1.DateTo.Month.ToString().PadLeft(2, "0"c) & ", " & IxlezaCaption1.DateTo.Day.ToString().PadLeft(2, "0"c) & ", 23, 59, 59)")
                ' Opens print report 100072 for the session's center, with the date expressions
                ' built above as its range.
                Printing.UI.PrintDialogModal(100072, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko, "Přehled objednávek u dodavatele", Me.ParentForm, -1, DateFrom, DateTo, "", "")

        End Select
        '</LS>
    End Sub

    ''' <summary>
    ''' Each search from the caption reloads the list, keeping iIDKontakt as it is.
    ''' </summary>
    Private Sub IxlezaCaption1_OnSearch() Handles IxlezaCaption1.OnSearch
        Nacist()
    End Sub
    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        Edit()
    End Sub
    ''' <summary>
    ''' Keeps the row-dependent tools in step with the selection.
    ''' </summary>
    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        Set_Tlacitka()
    End Sub
End Class
