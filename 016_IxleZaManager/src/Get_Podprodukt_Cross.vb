' Shows a modal picker in which the user chooses sub-products of one or more product groups for a
' customer, and returns them with their prices. GetCrossItems stores the group IDs and the
' customer ID, then calls Nacist, which runs two SQL queries and binds them to a two-band grid:
' groups are the parent rows and their sub-products are the child rows, linked on ID. Then it
' shows the form. While the grid binds, Grd_InitializeRow fills each child row's price, discount
' and promotion cells from customer pricing calls, until the Loaded flag is set. Enter,
' double-click or the basket button copies child rows into LstItems, each tagged with a
' ManagerItem, and on OK those tags are returned as a Collection.
Imports System.ComponentModel
Imports Ixleza.Controls.Dialogy
Imports Ixleza.Controls.UI
Imports InterfaceDefinition
Imports Ixleza.Controls
Imports Core
Imports Core.NETCore.Database

Public Class Get_Podprodukt_Cross

    ''' <summary>
    ''' Snapshot of one chosen sub-product, carried in a ListViewItem's Tag and returned by
    ''' GetCrossItems. Stock quantity and VAT rate are stored here, but only the two IDs, the price
    ''' and JevAkci are exposed as properties.
    ''' </summary>
    Public Class ManagerItem

        Private iIDPodprodukt As Integer = -1
        Private iIDSkladKarta As Integer = -1
        Private iMJSkladem As Double = 0
        Private iDPHSazba As Double = 0
        ''' <summary>
        ''' Price object built from the grid cells at the moment the item is added; nothing in this
        ''' form recalculates it later.
        ''' </summary>
        Private iCena As RALMETEC.CatalogItemPrice
        ''' <summary>
        ''' Set by the add code after construction: True when the stored price came from an active
        ''' promotion rather than the regular customer price.
        ''' </summary>
        Private iJevAkci As Boolean = False

        ''' <summary>
        ''' Receives the values as read from the grid row when the item is added; JevAkci is not a
        ''' parameter and has to be assigned separately.
        ''' </summary>
        Public Sub New(ByVal IDPodprodukt As Integer, ByVal IDSkladKarta As Integer, ByVal MJSkladem As Double, ByVal DPHSazba As Double, ByVal Cena As RALMETEC.CatalogItemPrice)
            iIDPodprodukt = IDPodprodukt
            iIDSkladKarta = IDSkladKarta
            iMJSkladem = MJSkladem
            iDPHSazba = DPHSazba
            iCena = Cena
        End Sub

        Public ReadOnly Property IDPodprodukt() As Integer
            Get
                Return iIDPodprodukt
            End Get
        End Property
        Public ReadOnly Property IDSkladKarta() As Integer
            Get
                Return iIDSkladKarta
            End Get
        End Property

        Public ReadOnly Property Cena() As RALMETEC.CatalogItemPrice
            Get
                Return iCena
            End Get
        End Property
        Public Property JevAkci() As Boolean
            Get
                Return iJevAkci
            End Get
            Set(value As Boolean)
                iJevAkci = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Errors raised during designer setup go to the shared error handler instead of propagating to
    ''' the code that creates the form.
    ''' </summary>
    Public Sub New()

        Try
            InitializeComponent()
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub

    Public Event event_DoubleClick()
    ''' <summary>
    ''' Raised for every character typed in the grid, after Enter has already been handled locally
    ''' by adding the selected rows.
    ''' </summary>
    Public Event event_KeyPress(ByVal KeyID As Integer)

    ''' <summary>
    ''' Enter (character code 13) first adds all selected sub-product rows. The character code is
    ''' then re-raised to listeners, and any exception thrown by their handlers is swallowed here.
    ''' </summary>
    Private Sub Grd_Produkty_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles Grd.KeyPress

        If Asc(e.KeyChar) = 13 Then
            AddItem()
        End If

        Try
            RaiseEvent event_KeyPress(Asc(e.KeyChar))
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Builds and runs the two queries for the groups in iIDs, relates the results and binds the
    ''' grid. iIDs and iIDZakaznik must be set first, which GetCrossItems does. The wait cursor is
    ''' set on this form and on the main form, with DoEvents around each change so it repaints
    ''' before the blocking queries. It is reset after the Try whether or not loading failed.
    ''' </summary>
    Private Sub Nacist()

        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()

        Try

            Dim sSQL As String = ""
            Dim sSQL_2 As String = ""
            Dim SQL_Pridelit As String = ""

            ' Turns the group IDs into an OR chain; for example, [5, 7] gives "ID=5  OR ID=7 ".
            ' With an empty list the condition stays empty and nothing follows WHERE, so the query
            ' throws into the catch below.
            For Each iID As Integer In iIDs

                If SQL_Pridelit.Length = 0 Then
                    SQL_Pridelit = "ID=" & iID & " "
                Else
                    SQL_Pridelit &= " OR ID=" & iID & " "
                End If

            Next

            sSQL_2 = SQL_Pridelit

            ' Parent rows: code and name of each requested group, sorted by name. Its ID column is
            ' the parent key of Relace_1 and is hidden in the layout.
            sSQL = "SELECT   " & _
                    "   std_Produkty.ID,  " & _
                    "          std_Produkty.Kod_Zbozi  , " & _
                    "           std_Produkty.Nazev_Polozky   " & _
                    "FROM      " & _
                    " std_Produkty  with (nolock) " & _
                    "WHERE     " & _
                    " " & sSQL_2 & " " & _
                    "ORDER BY   std_Produkty.Nazev_Polozky "

            ' In the child query, available quantity is FIFO stock in the session's warehouse
            ' minus three reservation sums. These are open order-line remainders for the session's
            ' IDStredisko (directly or through PROVOZOVNY_PripojeneStrediska), basket reservations
            ' whose date has not passed, and outstanding basket requests. For example, stock 10
            ' with 3, 2 and 1 reserved gives MJ_Dispozice 4; a missing sum counts as 0.
            Dim sSQL_Veta As String = ""

            ' Child rows: one per sub-product of each requested group, ordered by Priorita
            ' descending, so the grid lists them in that order under each parent. Columns selected
            ' as 0.0 or '' are placeholders that Grd_InitializeRow fills on the client.
            ' Replace(sSQL_2, "ID", "IDProdukt") rewrites the filter for the priority view, so
            ' "ID=5 OR ID=7" becomes "IDProdukt=5 OR IDProdukt=7".
            sSQL_Veta = "SELECT   " & _
                    "   Skupiny.ID as ID ,  " & _
                    "          Produkty.ID as IDPodprodukt , " & _
                    "           -1 as IDRidici , " & _
                    "          v_PRODUKTY_Priorita.Priorita , " & _
                    "          SKLAD_Karty.ID as IDSkladKarta, " & _
                    "          0 as Ceny_JeRidici , " & _
                    "          0 as Ceny_Individualni , " & _
                    "          Dodavatele.JeDodavatel_Zkratka as Dodavatel_Zkratka, " & _
                    "           '' as Dodavatel_ZkratkaRidici ,  " & _
                    "                                       " & _
                    "            '' as Poradi , " & _
                    "                                         " & _
                    "            SPPD.Kod_Zbozi as Kod_Zbozi , " & _
                    "          isnull(Skupiny.Kod_Zbozi,'?') + ' ' + isnull(Dodavatele.JeDodavatel_Zkratka,'?') as Kod_Skupiny , " & _
                    "           isnull(SKLAD_Karty.MJ_FIFO,0.0) as Skladem, " & _
                    "          isnull(Rezervace2.Mnozstvi,0) + isnull(Rezervace.Mnozstvi,0) + isnull(Rezervace3.Mnozstvi,0) as MJ_Rezervace , " & _
                    "          (isnull(SKLAD_Karty.MJ_FIFO,0) - (isnull(Rezervace2.Mnozstvi,0) + isnull(Rezervace.Mnozstvi,0) + isnull(Rezervace3.Mnozstvi,0))) as MJ_Dispozice, " & _
                    "                                           '' " & _
                    " as  Akce , " & _
                    "                    0.0 as  Akce_Cena , " & _
                    "                    0.0 as  Akce_Cena_sDPH , " & _
                    "                                      " & _
                    "  convert(nvarchar(20), isnull(SPPD.Cena_Nakupni,'0.0')) as CenaPrumer ," & _
                    "          '' as CenaMarze, " & _
                    "          '' as CenaMarzeProcenta ,   " & _
                    "          0.0 as Sleva1 ,                       " & _
                    "          0.0 as Sleva2 ,                       " & _
                    "          0.0 as Sleva3 ,                       " & _
                    "          0.0 as Sleva4 ,                       " & _
                    "          0.0 as Sleva,                         " & _
                    "          0.0 as CenaPult,                      " & _
                    "         0.0 as CenaZakaznik,                       " & _
                    "                                        " & _
                    "          DPH.Hodnota as DPHSazba,                " & _
                    "          0.0 as CenaPult_sDPH,                 " & _
                    "          0.0 as CenaZakaznik_sDPH,                 " & _
                    "            0.0 as CenaPriplatekBezDPH , " & _
                    "                                         " & _
                    "            '' as BasketButton " & _
                    "FROM        " & _
                    "(SELECT * FROM SKLAD_Produkty with (nolock) WHERE " & Replace(sSQL_2, "ID", "ID") & " AND ID_Level=1) Skupiny " & _
                    "           LEFT JOIN " & _
                    "            " & _
                    "           (SELECT * from SKLAD_Produkty with (nolock)  WHERE ID_Level=2 ) Produkty " & _
                    "           ON Skupiny.ID=Produkty.ID_Parent " & _
                    "           LEFT JOIN " & _
                    "            " & _
                    "           (SELECT * from SYSTEM_Kontakty with (nolock)) Dodavatele " & _
                    "           ON Produkty.ID_Dodavatel=Dodavatele.ID  " & _
                    "            LEFT JOIN " & _
                    "            " & _
                    "            (SELECT * from v_PRODUKTY_Priorita with (nolock) WHERE " & Replace(sSQL_2, "ID", "IDProdukt") & ") v_PRODUKTY_Priorita " & _
                    "           ON Produkty.ID = v_Produkty_Priorita.IDPodprodukt " & _
                    "           LEFT JOIN " & _
                    "                         " & _
                    "            (SELECT       " & _
                    "            SUM(isnull(Mnozstvi,0)) - SUM(isnull(Mnozstvi_Dodano,0)) - SUM(isnull(Mnozstvi_Zruseno,0)) as Mnozstvi , " & _
                    "           ID_Produkt  " & _
                    "           FROM     " & _
                    "(SELECT       Mnozstvi,   " & _
                    "            Mnozstvi_Dodano,   " & _
                    "            Mnozstvi_Zruseno , " & _
                    "            ID_Produkt     " & _
                    "                FROM         OBJEDNAVKY_Polozky with(nolock) " & _
                    "                JOIN " & _
                    "                OBJEDNAVKY with (nolock) " & _
                    "                ON OBJEDNAVKY_Polozky.ID_Objednavka=OBJEDNAVKY.ID " & _
                    "                LEFT JOIN PROVOZOVNY_PripojeneStrediska with (nolock) " & _
                    "                ON OBJEDNAVKY.ID_Stredisko=PROVOZOVNY_PripojeneStrediska.ID_Stredisko_Pripojene " & _
                    "                WHERE    (isnull(Mnozstvi,0) - isnull(Mnozstvi_Dodano,0) - isnull(Mnozstvi_Zruseno,0)) > 0 AND  " & _
                    "                OBJEDNAVKY.ID_Typ=" & 1 & " AND  " & _
                    "               (OBJEDNAVKY.ID_Stredisko=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & " OR PROVOZOVNY_PripojeneStrediska.ID_Stredisko=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & ")    " & _
                    "            )DTBL group by ID_Produkt)  " & _
                    "           Rezervace2 " & _
                    "           ON Produkty.ID = Rezervace2.ID_Produkt " & _
                    "           LEFT JOIN " & _
                    "                         " & _
                    "            (SELECT ID_Produkt,sum(Mnozstvi_Rezervace) as Mnozstvi from (SELECT * from SKLAD_Kosik with (nolock) where Datum_Rezervace>=GetDate() AND isnull(IS_Deleted,0)=0 ) DTXL  group by ID_Produkt  ) Rezervace  " & _
                    "            ON Produkty.ID=Rezervace.ID_Produkt " & _
                    "           LEFT JOIN " & _
                    "                         " & _
                    "            (SELECT ID_Produkt,sum(Mnozstvi_Pozadavek) as Mnozstvi from (SELECT * from SKLAD_Kosik with (nolock) WHERE isnull(ID_Stav,0)<>2 AND isnull(Mnozstvi_Pozadavek,0)>0 AND isnull(IS_Deleted,0)=0 ) DTXL  group by ID_Produkt  ) Rezervace3 " & _
                    "            ON Produkty.ID=Rezervace3.ID_Produkt " & _
                    "           LEFT JOIN " & _
                    "                         " & _
                    "            GLOBAL_DPH_Sazby DPH  with (nolock) " & _
                    "            ON Skupiny.ID_SazbaDPH=DPH.ID " & _
                    "           LEFT JOIN " & _
                    "           SKLAD_Produkty SPPD with (nolock) ON v_PRODUKTY_Priorita.IDPodprodukt=SPPD.ID " & _
                    "            LEFT JOIN " & _
                    "                         " & _
                    "            (SELECT SKLAD_Produkty_Akce_Polozky.ID_Typ, SKLAD_Produkty_Akce_Polozky.Cena,SKLAD_Produkty_Akce_Polozky.Sleva, SKLAD_Produkty_Akce.Potvrdit_Dodavatele , SKLAD_Produkty_Akce.Potvrdit_Odberatele, SKLAD_Produkty_Akce_Polozky.ID_Produkt , SKLAD_Produkty_Akce.ID ,SKLAD_Produkty_Akce.Nazev " & _
                    "           FROM (SELECT * FROM SKLAD_Produkty_Akce with (nolock) WHERE  SKLAD_Produkty_Akce.Datum_Od<='" & Format(Now, "dd.MM.yyyy") & " 00:00:00' AND SKLAD_Produkty_Akce.Datum_Do>='" & Format(Now, "dd.MM.yyyy") & " 00:00:00') SKLAD_Produkty_Akce INNER JOIN SKLAD_Produkty_Akce_Polozky ON SKLAD_Produkty_Akce.ID=SKLAD_Produkty_Akce_Polozky.ID_Akce) Akce " & _
                    "             ON Skupiny.ID=Akce.ID_Produkt  " & _
                    "            LEFT JOIN " & _
                    "            (SELECT ID,ID_Kontakt,ID_Akce, isnull(ID,0) as DodavatelPovolen FROM SKLAD_Produkty_Akce_Dodavatele with (nolock) ) AkceDodavatel " & _
                    "            ON Akce.ID=AkceDodavatel.ID_Akce AND AkceDodavatel.ID_Kontakt=SPPD.ID_Dodavatel  " & _
                    "            LEFT JOIN " & _
                    "            (SELECT ID,ID_Kontakt,ID_Akce, isnull(ID,0) as OdberatelPovolen FROM SKLAD_Produkty_Akce_Odberatele with (nolock) ) AkceOdberatel " & _
                    "            ON Akce.ID=AkceOdberatel.ID_Akce AND AkceOdberatel.ID_Kontakt=" & iIDZakaznik & "  " & _
                    "            LEFT JOIN " & _
                    "            (SELECT ID, ID_Produkt, MJ_FIFO FROM Sklad_Karty WHERE ID_Sklad=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad & ") SKLAD_Karty " & _
                    "            ON SPPD.ID = SKLAD_Karty.ID_Produkt  " & _
                    "            LEFT JOIN " & _
                    "            (SELECT sum(isnull(SKLAD_Produkty_Ceny.Cena_Prodejni,0.0)) as Cena , SKLAD_Produkty_VazaneProdukty.ID_Produkt FROM (SELECT * FROM SKLAD_Produkty_Ceny with (nolock) WHERE ID_Hladina=" & NETCore.Partneri.Partner.CenovaHladina(iIDZakaznik) & " and isnull(ID_Area,-1)=" & NETCore.Partneri.Partner.CenovaOblast(iIDZakaznik) & ") SKLAD_Produkty_Ceny JOIN (SELECT * FROM SKLAD_Produkty with (nolock) where ID_Typ=" & 2 & ") SKLAD_Produkty ON SKLAD_Produkty_Ceny.ID_Produkt=SKLAD_Produkty.ID JOIN SKLAD_Produkty_VazaneProdukty with (nolock) ON SKLAD_Produkty.ID=SKLAD_Produkty_VazaneProdukty.ID_Produkt_Vazany GROUP BY SKLAD_Produkty_VazaneProdukty.ID_Produkt) Priplatky " & _
                    "            ON Produkty.ID = Priplatky.ID_Produkt ORDER BY   v_PRODUKTY_Priorita.Priorita Desc "

            ' Tbl is filled first, so Tables(0) is the group table and Tables(1) the sub-product
            ' table; the relation and the grid band indexes below rely on that order.
            Dim dsCross As New DataSet
            Dim CrossCenaDodavatel As New SqlClient.SqlDataAdapter(sSQL, NETCore.Database.Connection)
            Dim CrossCenaOdberatel As New SqlClient.SqlDataAdapter(sSQL_Veta, NETCore.Database.Connection)

            CrossCenaDodavatel.Fill(dsCross, "Tbl")
            CrossCenaOdberatel.Fill(dsCross, "Tbl_2")
            ' Relace_1 links each group row to the sub-product rows whose Skupiny.ID matches,
            ' which makes the grid show two bands: Bands(0) for groups and Bands(1) for
            ' sub-products. Added this way, the relation also creates a constraint requiring every
            ' child ID to exist in Tbl.
            dsCross.Relations.Add("Relace_1", dsCross.Tables(0).Columns("ID"), dsCross.Tables(1).Columns("ID"))

            ' Binding to the parent table raises InitializeLayout, and child rows get
            ' InitializeRow as they are created while Loaded is still False.
            Grd.SetDataBinding(dsCross, "Tbl")

            Call NETCore.Database.Close(CrossCenaDodavatel)
            Call NETCore.Database.Close(CrossCenaOdberatel)

            Grd.DisplayLayout.Override.ExpansionIndicator = Infragistics.Win.UltraWinGrid.ShowExpansionIndicator.CheckOnExpand

            ' Expanding every row creates all child rows up front, so each one is priced and
            ' styled before the user sees it.
            Grd.Rows.ExpandAll(True)

            ' The basket button column exists only in band 1, where it comes from the child query
            ' as an empty string. Each sub-product row therefore gets its own add button, handled
            ' by Grd_ClickCellButton.
            Grd.DisplayLayout.Bands(1).Columns("BasketButton").Width = 30
            Grd.DisplayLayout.Bands(1).Columns("BasketButton").LockedWidth = True
            Grd.DisplayLayout.Bands(1).Columns("BasketButton").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
            Grd.DisplayLayout.Bands(1).Columns("BasketButton").ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnMouseEnter
            Grd.DisplayLayout.Bands(1).Columns("BasketButton").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Grd.DisplayLayout.Bands(1).Columns("BasketButton").CellAppearance.Cursor = Cursors.Hand
            Grd.DisplayLayout.Bands(1).Columns("BasketButton").CellButtonAppearance.Image = My.Resources.Resources.ToBasket
            Grd.DisplayLayout.Bands(1).Columns("BasketButton").CellButtonAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
            Grd.DisplayLayout.Bands(1).Columns("BasketButton").CellButtonAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle

            ' Selects the first parent row so keyboard navigation starts at the top, then syncs
            ' the Delete tool with the current list selection.
            If Grd.Rows.Count > 0 Then Grd.Rows.Item(0).Selected = True
            Call Set_Tlacitka()

            ' Fires InitializeRow again for every row, descendants included, so pricing and
            ' highlighting reach all rows. This must run before Loaded is set, because
            ' Grd_InitializeRow returns early for child rows once Loaded is True.
            Grd.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.FireInitializeRow, True)

            ' From here on, later InitializeRow events on child rows return early, so the per-row
            ' pricing calls run only during loading.
            Loaded = True

        Catch ex As Exception

            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)

        End Try

        Application.DoEvents()
        Me.Cursor = Cursors.Default
        NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()

    End Sub
    ''' <summary>
    ''' Fixed column setup for both bands: horizontal band layout, whole-row selection, localized
    ''' two-line headers, widths and number formats. Columns are looked up by the aliases the two
    ''' queries produce, so renaming an alias in either query needs the same change here. Any
    ''' failure is shown to the user in a message box rather than sent to the error handler.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try

            e.Layout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.Horizontal
            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            ' Extended selection lets several sub-product rows be selected at once, so AddItem can
            ' add them in one step.
            e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
            e.Layout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False

            e.Layout.Bands(0).ColHeadersVisible = True
            e.Layout.Bands(1).ColHeadersVisible = True
            e.Layout.Bands(0).ColHeaderLines = 2
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

            ' Band 0 column 0 is the group ID, which serves only as the relation key.
            e.Layout.Bands(0).Columns(0).Hidden = True
            e.Layout.Bands(0).Columns("Kod_Zbozi").Header.Caption = Translator.LocalizedString(100) 'Kod zboží
            e.Layout.Bands(0).Columns("Kod_Zbozi").CellAppearance.FontData.Name = "Tahoma"
            e.Layout.Bands(0).Columns("Kod_Zbozi").CellAppearance.FontData.SizeInPoints = 10
            e.Layout.Bands(0).Columns("Kod_Zbozi").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            e.Layout.Bands(0).Columns("Kod_Zbozi").Width = 100

            ' These nine columns are hidden by position, so they depend on the column order of the
            ' child query's select list. Inserting a column before Dodavatel_ZkratkaRidici would
            ' hide a different column.
            e.Layout.Bands(1).Columns(0).Hidden = True ' "ID"
            e.Layout.Bands(1).Columns(1).Hidden = True ' "IDPodprodukt"
            e.Layout.Bands(1).Columns(2).Hidden = True ' "IDRidici"
            e.Layout.Bands(1).Columns(3).Hidden = True ' "Priorita"
            e.Layout.Bands(1).Columns(4).Hidden = True ' "IDSkladKarta"
            e.Layout.Bands(1).Columns(5).Hidden = True ' "Ceny_JeRidici"
            e.Layout.Bands(1).Columns(6).Hidden = True ' "Ceny_Individualni"
            e.Layout.Bands(1).Columns(7).Hidden = True ' "Dodavatel_Zkratka"
            e.Layout.Bands(1).Columns(8).Hidden = True ' "Dodavatel_ZkratkaRidici"
            e.Layout.Bands(1).Columns("Sleva1").Hidden = True
            e.Layout.Bands(1).Columns("Sleva2").Hidden = True
            e.Layout.Bands(1).Columns("Sleva3").Hidden = True
            e.Layout.Bands(1).Columns("Sleva4").Hidden = True
            e.Layout.Bands(1).Columns("DPHSazba").Hidden = True
            e.Layout.Bands(1).Columns("Skladem").Hidden = True
            e.Layout.Bands(1).Columns("MJ_Rezervace").Hidden = True
            e.Layout.Bands(1).Columns("CenaZakaznik_sDPH").Hidden = True
            e.Layout.Bands(1).Columns("CenaPriplatekBezDPH").Hidden = True

            e.Layout.Bands(1).Columns("CenaPrumer").Hidden = True
            e.Layout.Bands(1).Columns("CenaMarze").Hidden = True
            e.Layout.Bands(1).Columns("CenaMarzeProcenta").Hidden = True

            e.Layout.Bands(1).Columns("Poradi").Format = ""
            e.Layout.Bands(1).Columns("CenaPult").Format = "# ### ##0.00"
            e.Layout.Bands(1).Columns("CenaZakaznik").Format = "# ### ##0.00"
            e.Layout.Bands(1).Columns("CenaPult_sDPH").Format = "# ### ##0.00"
            e.Layout.Bands(1).Columns("Sleva").Format = "#0.0"
            e.Layout.Bands(1).Columns("Skladem").Format = "#0"
            e.Layout.Bands(1).Columns("MJ_Rezervace").Format = "#0"
            e.Layout.Bands(1).Columns("MJ_Dispozice").Format = "#0"

            e.Layout.Bands(1).Columns("Akce").Format = "# ### ##0.00"
            e.Layout.Bands(1).Columns("Akce_Cena").Format = "# ### ##0.00"

            e.Layout.Bands(1).Columns("Poradi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(1).Columns("CenaPult").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(1).Columns("CenaZakaznik").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(1).Columns("CenaPult_sDPH").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(1).Columns("Sleva").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(1).Columns("Skladem").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(1).Columns("MJ_Dispozice").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            e.Layout.Bands(1).Columns("Akce").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(1).Columns("Akce_Cena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right


            e.Layout.Bands(1).Columns("Poradi").Width = 20
            e.Layout.Bands(1).Columns("Kod_Zbozi").Width = 50
            e.Layout.Bands(1).Columns("Dodavatel_Zkratka").Width = 40
            e.Layout.Bands(1).Columns("CenaPult").Width = 60
            e.Layout.Bands(1).Columns("CenaPult_sDPH").Width = 60
            e.Layout.Bands(1).Columns("Sleva").Width = 40
            e.Layout.Bands(1).Columns("CenaZakaznik").Width = 60
            e.Layout.Bands(1).Columns("Skladem").Width = 40
            e.Layout.Bands(1).Columns("MJ_Rezervace").Width = 40
            e.Layout.Bands(1).Columns("MJ_Dispozice").Width = 40
            e.Layout.Bands(1).Columns("DPHSazba").Width = 40

            e.Layout.Bands(1).Columns("Poradi").Header.Caption = Translator.LocalizedString(101) 'Poradí
            e.Layout.Bands(1).Columns("Kod_Zbozi").Header.Caption = Translator.LocalizedString(102) 'Kod zboží
            e.Layout.Bands(1).Columns("Dodavatel_Zkratka").Header.Caption = Translator.LocalizedString(103) 'Dodavatel
            ' Two-part captions join two localized strings with vbCrLf, so the header shows on two
            ' lines.
            e.Layout.Bands(1).Columns("CenaPult").Header.Caption = Translator.LocalizedString(104) & vbCrLf & Translator.LocalizedString(105) 'Ceníková bez DPH
            e.Layout.Bands(1).Columns("CenaPult_sDPH").Header.Caption = Translator.LocalizedString(106) & vbCrLf & Translator.LocalizedString(107) 'Ceníková s DPH
            e.Layout.Bands(1).Columns("Sleva").Header.Caption = Translator.LocalizedString(108) & vbCrLf & "(%)" 'Sleva
            e.Layout.Bands(1).Columns("CenaZakaznik").Header.Caption = Translator.LocalizedString(109) & vbCrLf & Translator.LocalizedString(110) 'Cena pro zákazníka
            e.Layout.Bands(1).Columns("Skladem").Header.Caption = Translator.LocalizedString(111) & vbCrLf & Translator.LocalizedString(112) 'Skladem
            e.Layout.Bands(1).Columns("MJ_Rezervace").Header.Caption = Translator.LocalizedString(113) & vbCrLf & Translator.LocalizedString(114) 'Rezervace
            e.Layout.Bands(1).Columns("MJ_Dispozice").Header.Caption = Translator.LocalizedString(115) & vbCrLf & Translator.LocalizedString(116) 'Dispozice
            e.Layout.Bands(1).Columns("Akce").Header.Caption = Translator.LocalizedString(117) 'Název akce
            e.Layout.Bands(1).Columns("Akce_Cena").Header.Caption = Translator.LocalizedString(118) 'Cena v akci


            ' Available quantity is shown in bold green. Promotion name and price are always
            ' crimson, and Grd_InitializeRow adds more styling on rows that have a promotion.
            e.Layout.Bands(1).Columns("MJ_Dispozice").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            e.Layout.Bands(1).Columns("MJ_Dispozice").CellAppearance.ForeColor = Color.Green
            e.Layout.Bands(1).Columns("Akce").CellAppearance.ForeColor = Color.Crimson
            e.Layout.Bands(1).Columns("Akce_Cena").CellAppearance.ForeColor = Color.Crimson


        Catch ex As Exception

            MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")

        End Try

    End Sub
    ''' <summary>
    ''' Computes prices for one sub-product row on the client from its IDPodprodukt and the customer
    ''' iIDZakaznik; group rows are left untouched. A null ID becomes 0 through Val(value &amp; "").
    ''' Each child row makes three separate calls into the shared pricing code.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow

        Try

            If e.Row.Band.Index = 1 Then

                If Loaded Then Exit Sub

                ' The surcharge is also kept in the hidden CenaPriplatekBezDPH cell, and it is
                ' added only to the promotion price. For example, a promotion price of 150 with a
                ' surcharge of 10 shows Akce_Cena 160.
                Dim Pripl As Double = Core.Shared.NETCore.Ceny.Prodejni.Zakaznika.Priplatky(Val(e.Row.Cells("IDPodprodukt").Value & ""))
                e.Row.Cells("CenaPriplatekBezDPH").Value = Pripl

                Dim AkcniCena As Core.Shared.NETCore.Ceny.Prodejni.Zakaznika.AkceNaProdukt = Core.Shared.NETCore.Ceny.Prodejni.Zakaznika.AkcniCena(Val(e.Row.Cells("IDPodprodukt").Value & ""), iIDZakaznik)

                ' Without an active promotion, Akce and Akce_Cena keep the '' and 0.0 from the
                ' query. The styling check below and both add paths test exactly that empty name.
                If AkcniCena.JevAkci Then
                    e.Row.Cells("Akce").Value = AkcniCena.NazevAkce
                    e.Row.Cells("Akce_Cena").Value = AkcniCena.AkcniCena + Pripl
                End If
                Dim CenaS As RALMETEC.CatalogItemPrice
                ' Regular customer price with its four discount parts and total. The parts go into
                ' the hidden Sleva1 to Sleva4 cells, so the add code can rebuild a
                ' CatalogItemPrice from the row without calling the pricing code again.
                CenaS = Core.Shared.NETCore.Ceny.Prodejni.Zakaznika.Cena(iIDZakaznik, -1, Val(e.Row.Cells("IDPodprodukt").Value & ""), False)
                e.Row.Cells("Sleva1").Value = CenaS.RabatZakladni  'sleva
                e.Row.Cells("Sleva2").Value = CenaS.RabatDodatecny  'sleva
                e.Row.Cells("Sleva3").Value = CenaS.RabatMnozstevni  'sleva
                e.Row.Cells("Sleva4").Value = CenaS.RabatSpecialni  'sleva

                e.Row.Cells("Sleva").Value = CenaS.RabatCelkem 'sleva
                e.Row.Cells("CenaPult").Value = CenaS.CenaPultova 'Cena bez DPH
                e.Row.Cells("CenaZakaznik").Value = CenaS.CenaProdejni 'cena zakaznika

                ' Gross counter price, computed from the net counter price and the row's VAT rate
                ' taken from GLOBAL_DPH_Sazby, using the Celkem part of the result.
                e.Row.Cells("CenaPult_sDPH").Value = CoreOld.NUMERIC_DPH_Vypocet(cSysnum(e.Row.Cells("CenaPult").Value), cSysnum(e.Row.Cells("DPHSazba").Value)).Celkem

                ' Numbers rows within their parent by position, which follows the
                ' Priorita-descending order of the child query; for example, the third sub-product
                ' under a group shows "3.".
                e.Row.Cells("Poradi").Value = (e.Row.Index + 1) & "." 'Poradi
                e.Row.Cells("Poradi").Appearance.ForeColor = Color.Gray

                ' A non-empty promotion name greys out and italicises the regular price cells and
                ' highlights the promotion cells. This shows the user which price will be stored
                ' when the row is added.
                If Trim(e.Row.Cells("Akce").Value & "") <> "" Then
                    e.Row.Cells("CenaPult").Appearance.ForeColor = Color.LightGray
                    e.Row.Cells("CenaZakaznik").Appearance.ForeColor = Color.LightGray
                    e.Row.Cells("CenaPult_sDPH").Appearance.ForeColor = Color.LightGray
                    e.Row.Cells("Sleva").Appearance.ForeColor = Color.LightGray

                    e.Row.Cells("CenaPult").Appearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.True
                    e.Row.Cells("CenaZakaznik").Appearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.True
                    e.Row.Cells("CenaPult_sDPH").Appearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.True
                    e.Row.Cells("Sleva").Appearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.True
                    e.Row.Cells("Akce_Cena").Appearance.ForeColor = Color.Crimson
                    e.Row.Cells("Akce_Cena").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                    e.Row.Cells("Akce").Appearance.Image = ImgAkce.Image
                    e.Row.Cells("Akce").Appearance.BackColor = Color.White
                    e.Row.Cells("Akce").Appearance.BackColor2 = Color.PeachPuff
                    e.Row.Cells("Akce").Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
                    e.Row.Cells("Akce_Cena").Appearance.BackColor = Color.PeachPuff
                    e.Row.Cells("Akce_Cena").Appearance.BackColor2 = Color.White
                    e.Row.Cells("Akce_Cena").Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal

                End If

            End If

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub

    ''' <summary>
    ''' Enables the Delete tool only while at least one list item is selected. It is called from
    ''' most grid and list events to keep that state current, and any error inside it is ignored.
    ''' </summary>
    Private Sub Set_Tlacitka()

        Try

            If LstItems.SelectedItems.Count > 0 Then
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
            Else
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Grd.KeyDown
        Set_Tlacitka()
    End Sub

    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Adds items only when the double-click landed on a grid row or inside one; clicks on headers
    ''' or empty space reach the early exit. The row found is used only for that test. AddItem works
    ''' from the current selection, which the click has already set through RowSelect.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles Grd.DoubleClick

        Dim Grid As Infragistics.Win.UltraWinGrid.UltraGrid = sender
        Dim uiElement As Infragistics.Win.UIElement = Grid.DisplayLayout.UIElement.LastElementEntered
        Dim Radka As Infragistics.Win.UltraWinGrid.RowUIElement

        If TypeOf uiElement Is Infragistics.Win.UltraWinGrid.RowUIElement Then
            Radka = uiElement
        Else
            Radka = uiElement.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement))
            If Radka Is Nothing Then Exit Sub
        End If

        AddItem()

    End Sub
    ''' <summary>
    ''' Adds the single sub-product whose basket button was clicked, regardless of the grid
    ''' selection, using the same conversion as AddItem. A row with a null IDPodprodukt (a group
    ''' whose LEFT JOIN found no sub-product) is ignored, and a sub-product already in the list is
    ''' not added twice.
    ''' </summary>
    Private Sub Grd_ClickCellButton(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grd.ClickCellButton

        If IsDBNull(e.Cell.Row.Cells("IDPodprodukt").Value) Then Exit Sub

        If TestItemExist(Val(e.Cell.Row.Cells("IDPodprodukt").Value)) = False Then

            'Podprodukt
            Dim Itm As New ListViewItem
            ' The list text joins the group code and the sub-product code, for example "G100 A12".
            ' The second column gets the group's name, replacing the "1" placeholder just added.
            Itm = LstItems.Items.Add(e.Cell.Row.ParentRow.Cells("Kod_Zbozi").Value & " " & e.Cell.Row.Cells("Kod_Zbozi").Value)
            Itm.SubItems.Add("1")
            Itm.SubItems(1).Text = e.Cell.Row.ParentRow.Cells("Nazev_Polozky").Value

            'Cena

            Dim cCena As New RALMETEC.CatalogItemPrice(Val(e.Cell.Row.Cells("IDPodprodukt").Value))

            Dim AkcniCena As Boolean = False

            ' A promotion row is stored with the promotion price as the selling price and the
            ' whole difference as the special discount. The other discounts are zeroed so the
            ' parts still describe that one price.
            If Trim(e.Cell.Row.Cells("Akce").Value & "") <> "" Then

                cCena.CenaPultova = cSysnum(e.Cell.Row.Cells("CenaPult").Value & "")
                cCena.CenaProdejni = cSysnum(e.Cell.Row.Cells("Akce_Cena").Value & "")
                cCena.RabatZakladni = 0
                cCena.RabatDodatecny = 0
                cCena.RabatMnozstevni = 0
                ' Percentage off the counter price, guarded against division by zero. For example,
                ' a counter price of 200 and a promotion price of 150 give 100 / 200 * 50 = 25.
                cCena.RabatSpecialni = If(cCena.CenaPultova = 0, 0, 100 / cCena.CenaPultova * (cCena.CenaPultova - cCena.CenaProdejni))
                AkcniCena = True

            Else

                ' Regular rows copy the prices and the four discount parts that Grd_InitializeRow
                ' stored in the hidden cells.
                cCena.CenaPultova = cSysnum(e.Cell.Row.Cells("CenaPult").Value & "")
                cCena.CenaProdejni = cSysnum(e.Cell.Row.Cells("CenaZakaznik").Value & "")
                cCena.RabatZakladni = cSysnum(e.Cell.Row.Cells("Sleva1").Value & "")
                cCena.RabatDodatecny = cSysnum(e.Cell.Row.Cells("Sleva2").Value & "")
                cCena.RabatMnozstevni = cSysnum(e.Cell.Row.Cells("Sleva3").Value & "")
                cCena.RabatSpecialni = cSysnum(e.Cell.Row.Cells("Sleva4").Value & "")

                AkcniCena = False

            End If

            ' Null cells are appended to "" before conversion, so DBNull never reaches Val or
            ' cSysnum directly.
            Dim Itm_tag As New ManagerItem(e.Cell.Row.Cells("IDPodprodukt").Value, _
                                            Val(e.Cell.Row.Cells("IDSkladKarta").Value & ""), _
                                        cSysnum(e.Cell.Row.Cells("Skladem").Value & ""), _
                                        cSysnum(e.Cell.Row.Cells("DPHSazba").Value & ""), _
                                        cCena)

            Itm_tag.JevAkci = AkcniCena

            ' This tag is what GetCrossItems returns and what TestItemExist checks for duplicates.
            Itm.Tag = Itm_tag

        End If

    End Sub

    ''' <summary>
    ''' Puts focus on the grid each time the form is activated, so Enter and the arrow keys act on
    ''' it immediately; failures are ignored.
    ''' </summary>
    Private Sub Get_Podkarta_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Activated

        Try
            Grd.Focus()
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Runs during ShowDialog, after Nacist has already filled the grid. The two list columns split
    ''' the list width minus 20 pixels 30/70; for example, a width of 420 gives 120 and 280.
    ''' </summary>
    Private Sub Get_Podkarta_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load

        Try

            Grd.Focus()

            LstItems.Columns.Add("Kód zboží", CInt((LstItems.Width - 20) / 100 * 30), HorizontalAlignment.Left)
            LstItems.Columns.Add("Název", CInt((LstItems.Width - 20) / 100 * 70), HorizontalAlignment.Left)

            Call Set_Tlacitka()

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub

    ''' <summary>
    ''' Adds every selected sub-product row to the chosen list, skipping selected group rows and
    ''' sub-products already listed, so pressing Enter twice adds nothing new. If one row throws,
    ''' the loop stops and the error goes to the handler; rows added before it stay in the list.
    ''' </summary>
    Private Sub AddItem()

        Try

            For a As Integer = 0 To Grd.Selected.Rows.Count - 1

                ' Band index 1 is the sub-product band. Its ParentRow supplies the group code and
                ' name used for the list text.
                If Grd.Selected.Rows(a).Band.Index = 1 AndAlso TestItemExist(Val(Grd.Selected.Rows(a).Cells("IDPodprodukt").Value)) = False Then

                    'Podprodukt
                    Dim Itm As New ListViewItem
                    Itm = LstItems.Items.Add(Grd.Selected.Rows(a).ParentRow.Cells("Kod_Zbozi").Value & " " & Grd.Selected.Rows(a).Cells("Kod_Zbozi").Value)
                    Itm.SubItems.Add("1")
                    Itm.SubItems(1).Text = Grd.Selected.Rows(a).ParentRow.Cells("Nazev_Polozky").Value


                    'Cena

                    Dim Cena As New RALMETEC.CatalogItemPrice(Grd.Selected.Rows(a).Cells("IDPodprodukt").Value)

                    Dim AkcniCena As Boolean = False

                    ' Same promotion-or-regular split as in Grd_ClickCellButton; the two paths
                    ' must stay identical for an item to get the same price however it is added.
                    If Trim(Grd.Selected.Rows(a).Cells("Akce").Value & "") <> "" Then

                        Cena.CenaPultova = cSysnum(Grd.Selected.Rows(a).Cells("CenaPult").Value & "")
                        Cena.CenaProdejni = cSysnum(Grd.Selected.Rows(a).Cells("Akce_Cena").Value & "")
                        Cena.RabatZakladni = 0
                        Cena.RabatDodatecny = 0
                        Cena.RabatMnozstevni = 0
                        Cena.RabatSpecialni = If(Cena.CenaPultova = 0, 0, 100 / Cena.CenaPultova * (Cena.CenaPultova - Cena.CenaProdejni))
                        AkcniCena = True

                    Else

                        Cena.CenaPultova = cSysnum(Grd.Selected.Rows(a).Cells("CenaPult").Value & "")
                        Cena.CenaProdejni = cSysnum(Grd.Selected.Rows(a).Cells("CenaZakaznik").Value & "")
                        Cena.RabatZakladni = cSysnum(Grd.Selected.Rows(a).Cells("Sleva1").Value & "")
                        Cena.RabatDodatecny = cSysnum(Grd.Selected.Rows(a).Cells("Sleva2").Value & "")
                        Cena.RabatMnozstevni = cSysnum(Grd.Selected.Rows(a).Cells("Sleva3").Value & "")
                        Cena.RabatSpecialni = cSysnum(Grd.Selected.Rows(a).Cells("Sleva4").Value & "")

                        AkcniCena = False

                    End If

                    Dim Itm_tag As New ManagerItem(Grd.Selected.Rows(a).Cells("IDPodprodukt").Value, _
                                                    Val(Grd.Selected.Rows(a).Cells("IDSkladKarta").Value & ""), _
                                                    cSysnum(Grd.Selected.Rows(a).Cells("Skladem").Value & ""), _
                                                    cSysnum(Grd.Selected.Rows(a).Cells("DPHSazba").Value & ""), _
                                                    Cena)

                    Itm_tag.JevAkci = AkcniCena

                    Itm.Tag = Itm_tag

                End If

            Next

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub

    ''' <summary>
    ''' Linear scan of the list comparing each tag's IDPodprodukt with ID. Every item this form adds
    ''' carries a ManagerItem tag, which the DirectCast depends on. If the scan throws, the error is
    ''' reported and the function ends returning the default False.
    ''' </summary>
    Private Function TestItemExist(ByVal ID As Integer) As Boolean

        Try

            For xa As Integer = 0 To LstItems.Items.Count - 1

                If DirectCast(LstItems.Items(xa).Tag, ManagerItem).IDPodprodukt = ID Then
                    Return True
                End If

            Next

            Return False

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Function

    Private Sub Recount()

        For xa As Integer = 0 To Grd.Rows.Count - 1
            Try

                If Grd.Rows(xa).Band.Index = 0 Then
                    Grd.Rows(xa).Cells("Dispozice").Value = 0
                End If

            Catch ex As Exception

            End Try

        Next

        For xa As Integer = 0 To Grd.Rows.Count - 1
            Try
                For xk As Integer = 0 To Grd.Rows(xa).ChildBands(0).Rows.Count - 1
                    Grd.Rows(xa).Cells("Dispozice").Value = Val(Grd.Rows(xa).Cells("Dispozice").Value & "") + Val(Grd.Rows(xa).ChildBands(0).Rows(xk).Cells("Dispozice").Value & "")
                Next
            Catch ex As Exception

            End Try

        Next

    End Sub

    ''' <summary>
    ''' Selection changes and clicks in the list re-check whether Delete may be enabled.
    ''' </summary>
    Private Sub LstItems_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles LstItems.SelectedIndexChanged
        Set_Tlacitka()
    End Sub

    Private Sub LstItems_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LstItems.Click
        Set_Tlacitka()
    End Sub

    Private Sub Grd_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Grd.KeyUp
        Set_Tlacitka()
    End Sub

    Private Sub Grd_LocationChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Grd.LocationChanged
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Closes with DialogResult.OK, the only result for which GetCrossItems returns the list
    ''' contents.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Gate for Grd_InitializeRow: False while Nacist binds and refreshes the grid, True
    ''' afterwards.
    ''' </summary>
    Private Loaded As Boolean = False
    ''' <summary>
    ''' Customer used for the price level, area, promotion and price lookups; it is -1 until
    ''' GetCrossItems sets it.
    ''' </summary>
    Private iIDZakaznik As Integer = -1
    ''' <summary>
    ''' Group IDs that filter both queries; GetCrossItems replaces this with a reference to the
    ''' caller's list.
    ''' </summary>
    Private iIDs As New List(Of Integer)

    ''' <summary>
    ''' Loads the grid for the given groups and customer, shows the form modally and, if OK was
    ''' pressed, returns the ManagerItem tags in list order. Cancel, closing the window or an
    ''' exception returns Nothing, while OK with an empty list returns an empty Collection. The two
    ''' fields must be set before Nacist, because the queries and the row pricing both read them.
    ''' </summary>
    Public Function GetCrossItems(IDSkupin As List(Of Integer), IDZakaznik As Integer) As Collection

        Try
            iIDs = IDSkupin
            iIDZakaznik = IDZakaznik

            Nacist()

            Dim C As New Collection

            If (Me.ShowDialog() = Windows.Forms.DialogResult.OK) Then

                'Ukládání do kolekce
                For a As Integer = 0 To LstItems.Items.Count - 1

                    C.Add(LstItems.Items(a).Tag)

                Next

                Return C

            Else

                Return Nothing

            End If

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Delete removes only the first selected list item. The tool is enabled only while
    ''' Set_Tlacitka found a selection, and its state is re-checked right after the removal.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        Select Case e.Tool.Key

            Case "Delete"

                LstItems.SelectedItems(0).Remove()
                Set_Tlacitka()

        End Select

    End Sub

End Class
