''' <summary>
''' Shows the items of the document whose ID is in iIDVydejka (DOKLADY_Polozky rows with that
''' ID_Prijemka) in a two-band grid, and lets the user add, edit and delete them and write them to
''' stock. The public Nacist stores the document context in the private fields and calls the private
''' Nacist. That method queries the items, loads root items and their derived items into the two
''' bands, checks prices and margins with ValidateItems and sets the toolbar with Set_Tlacitka. Add,
''' Edit, Delete and ZapsatNaSklad first raise eAdd, eEdit or eZapsatNaSklad, and a host handler can
''' veto the action by setting Cancel. Add, edit, delete and the editor then reload through the
''' private Nacist and raise event_OnEdit. Until the public Nacist has run, queries and dialogs use
''' the defaults of -1 for the IDs and 1 for the rate.
''' </summary>
Public Class ctlPolozkyVydejky


#Region "Komponenty"

    Public Event event_DoubleClick()

    Public Event event_KeyPress(ByVal KeyID As Integer)

    ''' <summary>
    ''' Raised at the end of every Set_Tlacitka call with Grd.Rows.Count. That happens after each
    ''' load and after each selection change in the grid.
    ''' </summary>
    Public Event event_OnCountChange(ByVal Count As Integer)

    ''' <summary>
    ''' Raised after Add, Edit, Delete or the editor dialog has changed items and the grid has been
    ''' reloaded.
    ''' </summary>
    Public Event event_OnEdit()


#End Region

#Region "Promené"

    ''' <summary>
    ''' Document context, written only by the public Nacist; until then these defaults are used.
    ''' iIDVydejka filters every query here by ID_Prijemka, is written into new and stocked items
    ''' and goes to every item dialog. The contact, recipient, currency, rate and iInterni values
    ''' are forwarded to the item dialogs, and iIDKontakt also goes to the eAdd and eEdit events and
    ''' to the editor form.
    ''' </summary>
    Private iIDVydejka As Integer = -1
    Private iIDPripad As Integer = -1
    Private iIDKontakt As Integer = -1
    Private iIDPrijemce As Integer = -1
    Private iInterni As Boolean = False
    Private iIDMena As Integer = -1
    Private iIDMenaCizi As Integer = -1
    Private iKurz As Double = 1

#End Region

#Region "Dodatečné události"

    ''' <summary>
    ''' Raised by Add before any check. A handler that sets Cancel to True stops the add; IDKontakt
    ''' carries iIDKontakt.
    ''' </summary>
    Public Event eAdd(ByRef Cancel As Boolean, ByVal IDKontakt As Integer)

    ''' <summary>
    ''' Raised by both Edit and Delete, so a handler that sets Cancel vetoes editing and deleting
    ''' alike and cannot tell them apart from the arguments.
    ''' </summary>
    Public Event eEdit(ByRef Cancel As Boolean, ByVal IDKontakt As Integer)

    ''' <summary>
    ''' Raised by ZapsatNaSklad after the access-right check; setting Cancel makes it return False
    ''' without touching any item.
    ''' </summary>
    Public Event eZapsatNaSklad(ByRef Cancel As Boolean)

#End Region

#Region "Start aplikace  a počáteční nastavení"

    Public Sub New()
        MyBase.new()
        InitializeComponent()
        ' The second argument of each search column is a column alias from the select built in the
        ' private Nacist, so renaming GroupCode or Nazev_Polozky in that select means changing it
        ' here as well.
        IxlezaCaptionSublist1.AddSearchColumn("Číslo skupiny (Kat. číslo)", "GroupCode")
        IxlezaCaptionSublist1.AddSearchColumn("Název položky", "Nazev_Polozky")
        IxlezaCaptionSublist1.GridLayout.HiddenColumns = "MJednotka_Zkratka"
    End Sub

#End Region

#Region "Načítání dat"


    ''' <summary>
    ''' Stores the context of the document to show and then loads it. This is the only place the
    ''' private fields are set; every later reload (search, refresh, after add, edit or delete)
    ''' reuses the stored values.
    ''' </summary>
    Public Sub Nacist(ByVal IDVydejka As Integer, ByVal IDKontakt As Integer, ByVal IDPrijemce As Integer, ByVal IDPripad As Integer, ByVal Interni As Boolean, ByVal IDMena As Integer, ByVal IDMenaCizi As Integer, ByVal Kurz As Double)
        iIDPripad = IDPripad
        iIDVydejka = IDVydejka
        iIDKontakt = IDKontakt
        iIDPrijemce = IDPrijemce
        iIDMena = IDMena
        iIDMenaCizi = IDMenaCizi
        iKurz = Kurz
        iInterni = Interni

        Me.Nacist()
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from the database for iIDVydejka. It builds one select of all the
    ''' document's items, splits it into root rows and derived rows and loads both bands. It then
    ''' runs ValidateItems and Set_Tlacitka in that order, since both read the freshly loaded rows.
    ''' </summary>
    Private Sub Nacist()
        ' DoEvents before and after changing the cursor lets the wait cursor paint on this control
        ' and on the main form before the query blocks the UI thread. The same pair after the Try
        ' restores both.
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        Core.NETCore.UserInterface.MainForm.GetNew().SetCursor(Cursors.WaitCursor)
        Application.DoEvents()
        Try

            Dim Qry1 As String = ""
            Dim Qry2 As String = ""
            ' Obchodni_Marze_Procenta is the margin as a percentage of purchase cost: 100 /
            ' (Cena_MJ_Nakupni * Mnozstvi_Vydej) * (Cena_Celkem_PoSleve - that cost). For example,
            ' unit cost 80, quantity 2 and discounted total 200 give 100/160*40 = 25. A missing or
            ' zero unit cost gives 100, and a zero quantity gives NULL through NULLIF.
            ' RowIndicatorID is 1 for goods rows (ID_Typ Zbozi) below 5 %, where NULL counts as 0.
            ' It is 2 for goods rows at 5 % or more, and 0 for every other item type.
            Dim QrySource As String = "
 SELECT      DOKLADY_Polozky.ID, 
				DOKLADY_Polozky.ID_Prijemka,  
				DOKLADY_Polozky.ID_Produkt,  
				DOKLADY_Polozky.ID_SkladKarta, 
				DOKLADY_Polozky.ID_DodaciList ,  
				DOKLADY_Polozky.ID_Doklad, 
				DOKLADY_Polozky.ID_Typ, 
				isnull(isnull(ParentItem2.ID ,ParentItem.ID),-1) as ID_PolozkaZdroj ,  
             DOKLADY_Polozky.PrijmutoNaSklad, 
             OBJEDNAVKY.ID as ID_Objednavka , 
             DOKLADY_Polozky.Cena_MJ,  
             DOKLADY_Polozky.Cena_Celkem, 
             CASE WHEN isnull(Cena_MJ_Nakupni,0)=0 THEN 100 ELSE  100 / NULLIF(DOKLADY_Polozky.Cena_MJ_Nakupni * Mnozstvi_Vydej, 0) *  (Cena_Celkem_PoSleve - (DOKLADY_Polozky.Cena_MJ_Nakupni * Mnozstvi_Vydej)) END  as Obchodni_Marze_Procenta ,  
			    CASE WHEN isnull((CASE WHEN isnull(Cena_MJ_Nakupni,0)=0 THEN 100 ELSE  100 / NULLIF(DOKLADY_Polozky.Cena_MJ_Nakupni * Mnozstvi_Vydej, 0) *  (Cena_Celkem_PoSleve - (DOKLADY_Polozky.Cena_MJ_Nakupni * Mnozstvi_Vydej)) END),0) < 5.0 AND DOKLADY_Polozky.ID_Typ=" & CInt(Core.NETCore.Doklady.Vydane.Enums.TypPolozky.Zbozi) & " THEN 1 WHEN isnull((CASE WHEN isnull(Cena_MJ_Nakupni,0)=0 THEN 100 ELSE  100 / NULLIF(DOKLADY_Polozky.Cena_MJ_Nakupni * Mnozstvi_Vydej, 0) *  (Cena_Celkem_PoSleve - (DOKLADY_Polozky.Cena_MJ_Nakupni * Mnozstvi_Vydej)) END),0) >= 5.0 AND DOKLADY_Polozky.ID_Typ=" & CInt(Core.NETCore.Doklady.Vydane.Enums.TypPolozky.Zbozi) & " THEN 2 ELSE 0 END as RowIndicatorID, 
				v_DOKLADY_Polozky_Vydej.FullItemName as FullItem ,  
				v_DOKLADY_Polozky_Vydej.ItemState ,  
				v_DOKLADY_Polozky_Vydej.GroupCode,  
             v_DOKLADY_Polozky_Vydej.SupplierName  as Dodavatel, 
             v_DOKLADY_Polozky_Vydej.ProductCode AS Kod_Produktu,  
             v_DOKLADY_Polozky_Vydej.BrandName AS Znacka ,  
             v_DOKLADY_Polozky_Vydej.Name as Nazev_Polozky,  
             DOKLADY_Polozky.Mnozstvi_Vydej ,  
             v_DOKLADY_Polozky_Vydej.Units AS MJednotka_Zkratka,  
             DOKLADY_Polozky.Cena_MJ_Nakupni * Mnozstvi_Vydej as Cena_Nakupni, 
             DOKLADY_Polozky.Cena_MJ_Nakupni as Cena_Nakup_MJ, 
             DOKLADY_Polozky.Cena_MJ_PoSleve,  
             DOKLADY_Polozky.Cena_MJ_PoSleve + DOKLADY_Polozky.Cena_MJ_DPH AS Cena_MJ_SDPH,  
             DOKLADY_Polozky.Cena_Celkem_PoSleve,  
             DOKLADY_Polozky.Cena_Celkem_PoSleve + DOKLADY_Polozky.Cena_Celkem_DPH AS Cena_Celkem_SDPH,  
             ISNULL(SKLAD_Karty.MJ_FIFO, 0.00) AS AktualneSkladem, 
             isnull(OBJEDNAVKY.Cislo_Objednavky,'') as Objednavka , 
             isnull(DOKLADY_CIS_Druhy.Zkratka + ':' + DOKLADY.Cislo_Dokladu,'<nefakturováno>') as Cislo_Dokladu 
 FROM                DOKLADY_Polozky 
	LEFT JOIN           v_DOKLADY_Polozky_Vydej ON v_DOKLADY_Polozky_Vydej.ID=DOKLADY_Polozky.ID 
	LEFT JOIN           DOKLADY with (nolock) ON DOKLADY.ID=DOKLADY_Polozky.ID_Doklad 
	LEFT OUTER JOIN     DOKLADY_CIS_Druhy  with (nolock) ON DOKLADY_CIS_Druhy.ID = DOKLADY.ID_DruhDokladu   
	LEFT JOIN           OBJEDNAVKY ON OBJEDNAVKY.ID= DOKLADY_Polozky.ID_Objednavka 
	LEFT JOIN           (SELECT ID,ID_PolozkaZdroj FROM DOKLADY_Polozky with (nolock) WHERE ID_Prijemka=" & iIDVydejka & ") ParentItem	
					    ON ParentItem.ID = DOKLADY_Polozky.ID_PolozkaZdroj 
	LEFT JOIN           (SELECT ID FROM DOKLADY_Polozky with (nolock) WHERE ID_Prijemka=" & iIDVydejka & ") ParentItem2	
					    ON ParentItem2.ID = ParentItem.ID_PolozkaZdroj 
 LEFT JOIN           (SELECT ID, MJ_FIFO FROM SKLAD_Karty) SKLAD_Karty ON SKLAD_Karty.ID = DOKLADY_Polozky.ID_SkladKarta 
 WHERE       DOKLADY_Polozky.ID_Prijemka=" & iIDVydejka & "  
					 "

            ' QrySource is passed through IxlezaCaptionSublist1, whose OnSearch event also
            ' triggers this method. The text it returns is what both band queries below wrap.
            QrySource = IxlezaCaptionSublist1.SQL_GetTextQry(QrySource)

            ' ID_PolozkaZdroj in the select points to the topmost of up to two ancestors on the
            ' same document. Take A <- B <- C, where C is derived from B and B from A: A gets -1
            ' and becomes a root, while B and C both get A's ID, so two bands are enough. An item
            ' whose source lies on another document finds no ParentItem row and also shows as a
            ' root.
            Qry1 = "SELECT * FROM (" & QrySource & ") DTBL WHERE isnull(ID_PolozkaZdroj,-1) = -1 "
            Qry2 = "SELECT * FROM (" & QrySource & ") DTBL WHERE ID_PolozkaZdroj > 0 "

            ' Each filtered query is wrapped once more so both bands come sorted by ascending ID.
            Qry1 = "SELECT * from (" & Qry1 & ") DTBLORDER ORDER BY ID "
            Qry2 = "SELECT * from (" & Qry2 & ") DTBLORDER ORDER BY ID "

            ' Root rows and derived rows are loaded as two bands, related by ID in the first and
            ' ID_PolozkaZdroj in the second. Grd_InitializeLayout configures Bands(0) and Bands(1)
            ' to match.
            Grd.LoadData(Qry1, Qry2, "ID", "ID_PolozkaZdroj", True)

            ValidateItems()

            Me.Set_Tlacitka()


        Catch ex As Exception
            ' A failed load is reported, and execution falls through to the cursor reset below so
            ' the wait cursor is not left showing.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

        Application.DoEvents()
        Me.Cursor = Cursors.Default
        Core.NETCore.UserInterface.MainForm.GetNew().SetCursor(Cursors.Default)
        Application.DoEvents()


    End Sub

    ''' <summary>
    ''' Sets InfoLabel1 from two checks after each load. First, the document's items whose
    ''' Cena_Celkem_PoSleve is null or 0 are counted in the database; a non-zero count is shown as
    ''' an error with that number. Only when that leaves the label text empty are the loaded grid
    ''' rows scanned for low margins.
    ''' </summary>
    Private Sub ValidateItems()

        Dim Con As New SqlClient.SqlCommand
        Con.Connection = Core.NETCore.Database.Connection
        Dim Reader As SqlClient.SqlDataReader = Nothing
        Dim Cursor As Integer

        Try

            Con.CommandText = "SELECT Count(ID) as cid FROM DOKLADY_Polozky with (nolock) where isnull(Cena_Celkem_PoSleve,0)=0 and ID_Prijemka=" & iIDVydejka
            Reader = Con.ExecuteReader
            If Reader.Read Then
                ' The & "" idiom turns a DBNull value into an empty string, which Val reads as 0;
                ' the same idiom is used for most cell reads in this class.
                If Val(Reader("cid") & "") > 0 Then
                    Me.InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.Error
                    Me.InfoLabel1.SetInfoText("U některých položek (" & Val(Reader("cid") & "") & ")" & " není nastavena prodejní cena. ", Me.Height)
                    Me.InfoLabel1.Visible = True
                Else
                    Me.InfoLabel1.ResetInfoText()
                    Me.InfoLabel1.Visible = False
                End If

            Else
                Me.InfoLabel1.ResetInfoText()
                Me.InfoLabel1.Visible = False
            End If

            ' The reader is closed before the grid scan; the Close in Finally covers the paths
            ' where an exception skips this line.
            Reader.Close()

            ' Example with MarginVerifyPercent at 10: a row with margin 25 passes, and a row with
            ' margin 4 and Cena_MJ 50 is flagged. A row with margin 4 but Cena_MJ 0 is not
            ' flagged. A NULL margin reads as 0, so it is flagged whenever Cena_MJ is positive and
            ' the threshold is above 0. The loop does not stop at the first hit and rewrites the
            ' same text for each one.
            If Me.InfoLabel1.InfoText = "" Then
                For Cursor = 0 To Grd.Rows.Count - 1
                    If Grd.Rows(Cursor).IsDataRow Then
                        If Val(Grd.Rows(Cursor).Cells("Obchodni_Marze_Procenta").Value & "") < Core.Config.Global.Documents.Output.O.MarginVerifyPercent And Val(Grd.Rows(Cursor).Cells("Cena_MJ").Value & "") > 0 Then
                            Me.InfoLabel1.SetInfoText("U červeně označených položek  je marže menší než " & Core.Config.Global.Documents.Output.O.MarginVerifyPercent & "%. ", Me.Height)
                            Me.InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.Error
                            Me.InfoLabel1.Visible = True
                        End If
                    End If
                Next

            End If


        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(Reader, Con)
        End Try

    End Sub


    ''' <summary>
    ''' Cislo_Dokladu and Objednavka are shown as button cells. A click opens the linked document or
    ''' order using the same row's hidden ID_Doklad or ID_Objednavka, and does nothing when that ID
    ''' is not positive.
    ''' </summary>
    Private Sub Grd_ClickCellButton(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grd.ClickCellButton
        Try
            If e.Cell.Column.Key = "Cislo_Dokladu" Then
                If Val(e.Cell.Row.Cells("ID_Doklad").Value & "") > 0 Then
                    Core.NETCore.Doklady.Vydane.Doklad.GetNew.Open(CInt(e.Cell.Row.Cells("ID_Doklad").Value))
                End If
            End If

            If e.Cell.Column.Key = "Objednavka" Then
                If Val(e.Cell.Row.Cells("ID_Objednavka").Value & "") > 0 Then
                    Core.NETCore.Objednavky.Odberatele.Objednavka.GetInterface.Open(CInt(e.Cell.Row.Cells("ID_Objednavka").Value))
                End If
            End If


        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub


    ''' <summary>
    ''' Sets the default look of both bands. The two blocks are near copies, so a column change
    ''' usually has to be made in each. Columns are first hidden by position and some are then shown
    ''' again by name; the stored layout is applied last.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout

        With e.Layout
            .Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
            .AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
            .Override.ExpansionIndicator = Infragistics.Win.UltraWinGrid.ShowExpansionIndicator.CheckOnDisplay
            .RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Dotted
            .Override.CellAppearance.Cursor = Cursors.Default
            .InterBandSpacing = 2

            With .Bands(0)
                .ColHeaderLines = 2
                .ColHeadersVisible = True
                .Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.Synchronized
                ' Indexes 0 to 13 are the first fourteen columns of the select in Nacist, from ID
                ' to RowIndicatorID, so moving or inserting a column there shifts which columns
                ' these lines hide. The hidden cells still supply the values that ValidateItems,
                ' Grd_InitializeRow, Set_Tlacitka, Edit and the toolbar handlers read by name.
                .Columns(0).Hidden = True
                .Columns(1).Hidden = True
                .Columns(2).Hidden = True
                .Columns(3).Hidden = True
                .Columns(4).Hidden = True
                .Columns(5).Hidden = True
                .Columns(6).Hidden = True
                .Columns(7).Hidden = True
                .Columns(8).Hidden = True
                .Columns(9).Hidden = True
                .Columns(10).Hidden = True
                .Columns(11).Hidden = True
                .Columns(12).Hidden = True
                .Columns(13).Hidden = True
                .Columns("MJednotka_Zkratka").Hidden = False
                .Columns("GroupCode").Hidden = False
                .Columns("Kod_Produktu").Hidden = True
                .Columns("Znacka").Hidden = True
                .Columns("Nazev_Polozky").Hidden = False
                .Columns("FullItem").Hidden = True
                .Columns("Dodavatel").Hidden = True
                .Columns("Cena_Nakup_MJ").Hidden = True
                .Columns("AktualneSkladem").Hidden = True
                .Columns("Cena_MJ_SDPH").Hidden = True
                .Columns("Cena_Celkem_SDPH").Hidden = True

                .Columns("GroupCode").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                .Columns("Kod_Produktu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                .Columns("Znacka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                .Columns("Nazev_Polozky").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

                .Columns("Mnozstvi_Vydej").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("Cena_MJ_PoSleve").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("Cena_Celkem_PoSleve").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

                .Columns("ItemState").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

                .Columns("Cena_Nakupni").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("Cena_Nakup_MJ").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("Objednavka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left


                .Columns("AktualneSkladem").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("Cena_MJ_SDPH").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("Cena_Celkem_SDPH").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

                ' The button style, together with the OnMouseEnter display set below, makes these
                ' cells clickable for Grd_ClickCellButton. Grd_InitializeRow hides them on rows
                ' without a link.
                .Columns("Cislo_Dokladu").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
                .Columns("Objednavka").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button

                .Columns("Mnozstvi_Vydej").Format = "#0.00"
                .Columns("Cena_MJ_PoSleve").Format = "# ### ##0.00"
                .Columns("Cena_Celkem_PoSleve").Format = "# ### ##0.00"

                .Columns("Cena_Nakupni").Format = "# ### ##0.00"
                .Columns("Cena_Nakup_MJ").Format = "# ### ##0.00"
                .Columns("AktualneSkladem").Format = "#0.00"
                .Columns("Cena_MJ_SDPH").Format = "# ### ##0.00"
                .Columns("Cena_Celkem_SDPH").Format = "# ### ##0.00"

                .Columns("FullItem").Header.Caption = "Popis zboží"

                .Columns("GroupCode").Header.Caption = "Číslo skupiny" & ControlChars.NewLine & "(kat. číslo)"
                .Columns("Dodavatel").Header.Caption = "Dodavatel"
                .Columns("Kod_Produktu").Header.Caption = "Číslo produktu" & ControlChars.NewLine & "(skladové číslo)"
                .Columns("Znacka").Header.Caption = "Výrobce/značka"
                .Columns("AktualneSkladem").Header.Caption = "Aktuálně" & ControlChars.NewLine & "skladem"
                .Columns("Cena_MJ_SDPH").Header.Caption = "Cena za MJ" & ControlChars.NewLine & "s DPH"
                .Columns("Cena_Celkem_SDPH").Header.Caption = "Cena celkem" & ControlChars.NewLine & "s DPH"

                ' Some captions come from Translator by number, while the others are fixed Czech
                ' strings; both kinds are repeated for band 1.
                .Columns("Nazev_Polozky").Header.Caption = Translator.LocalizedString(665) & ControlChars.NewLine & Translator.LocalizedString(667)

                .Columns("Mnozstvi_Vydej").Header.Caption = Translator.LocalizedString(668)
                .Columns("Cena_MJ_PoSleve").Header.Caption = Translator.LocalizedString(669) & ControlChars.NewLine & Translator.LocalizedString(670)
                .Columns("Cena_Celkem_PoSleve").Header.Caption = Translator.LocalizedString(671) & ControlChars.NewLine & Translator.LocalizedString(672)
                .Columns("MJednotka_Zkratka").Header.Caption = Translator.LocalizedString(673)
                .Columns("ItemState").Header.Caption = Translator.LocalizedString(674)
                .Columns("Cena_Nakupni").Header.Caption = "Skladová" & ControlChars.NewLine & "cena"

                .Columns("Cena_Nakup_MJ").Header.Caption = "Skladová" & ControlChars.NewLine & "cena za MJ"
                .Columns("Cislo_Dokladu").Header.Caption = "Daň. doklad"
                .Columns("Objednavka").Header.Caption = "Objednávka"

                .Columns("Cislo_Dokladu").ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnMouseEnter
                .Columns("Objednavka").ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnMouseEnter


                .Columns("FullItem").Header.VisiblePosition = 1
                .Columns("GroupCode").Header.VisiblePosition = 2
                .Columns("Znacka").Header.VisiblePosition = 3
                .Columns("Kod_Produktu").Header.VisiblePosition = 4
                .Columns("Dodavatel").Header.VisiblePosition = 5
                .Columns("Nazev_Polozky").Header.VisiblePosition = 6
                .Columns("Mnozstvi_Vydej").Header.VisiblePosition = 7
                .Columns("MJednotka_Zkratka").Header.VisiblePosition = 8
                .Columns("Cena_Nakupni").Header.VisiblePosition = 9

                .Columns("Cena_Nakup_MJ").Header.VisiblePosition = 10
                .Columns("Cena_MJ_PoSleve").Header.VisiblePosition = 11
                .Columns("Cena_Celkem_PoSleve").Header.VisiblePosition = 12
                .Columns("ItemState").Header.VisiblePosition = 13


                .Columns("FullItem").Width = 250
                .Columns("MJednotka_Zkratka").Width = 25
                .Columns("Dodavatel").Width = 50
                .Columns("Nazev_Polozky").Width = 250
                .Columns("ItemState").Width = 80

                .Columns("GroupCode").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .Columns("Kod_Produktu").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

                ' Footer sums of the purchase cost and of the discounted total.
                Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Cena_Nakupni", Core.IxleZaGrid.SummaryField.SummaryFormat.Sum)
                Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Cena_Celkem_PoSleve", Core.IxleZaGrid.SummaryField.SummaryFormat.Sum)
            End With

            ' Band 1 holds the derived rows under their root. It shows no headers of its own, has
            ' zero indentation, and its column sizing is synchronized with band 0. Unlike band 0,
            ' it sets no hiding, alignment, format or caption for AktualneSkladem, Cena_MJ_SDPH
            ' and Cena_Celkem_SDPH.
            With .Bands(1)
                .ColHeaderLines = 2
                .Indentation = 0
                .ColHeadersVisible = False
                .Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.Synchronized
                .Columns(0).Hidden = True
                .Columns(1).Hidden = True
                .Columns(2).Hidden = True
                .Columns(3).Hidden = True
                .Columns(4).Hidden = True
                .Columns(5).Hidden = True
                .Columns(6).Hidden = True
                .Columns(7).Hidden = True
                .Columns(8).Hidden = True
                .Columns(9).Hidden = True
                .Columns(10).Hidden = True
                .Columns(11).Hidden = True
                .Columns(12).Hidden = True
                .Columns(13).Hidden = True
                .Columns("MJednotka_Zkratka").Hidden = False
                .Columns("GroupCode").Hidden = False
                .Columns("Kod_Produktu").Hidden = True
                .Columns("Znacka").Hidden = True
                .Columns("Nazev_Polozky").Hidden = False
                .Columns("FullItem").Hidden = True
                .Columns("Dodavatel").Hidden = True
                .Columns("Cena_Nakup_MJ").Hidden = True


                .Columns("GroupCode").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                .Columns("Kod_Produktu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                .Columns("Znacka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                .Columns("Nazev_Polozky").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

                .Columns("Mnozstvi_Vydej").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("Cena_MJ_PoSleve").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("Cena_Celkem_PoSleve").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("ItemState").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                .Columns("Cena_Nakupni").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("Cena_Nakup_MJ").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("Objednavka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

                .Columns("Cislo_Dokladu").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
                .Columns("Objednavka").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button

                .Columns("Mnozstvi_Vydej").Format = "#0.00"
                .Columns("Cena_MJ_PoSleve").Format = "# ### ##0.00"
                .Columns("Cena_Celkem_PoSleve").Format = "# ### ##0.00"
                .Columns("Cena_Nakupni").Format = "# ### ##0.00"
                .Columns("Cena_Nakup_MJ").Format = "# ### ##0.00"

                .Columns("FullItem").Header.Caption = "Popis zboží"

                .Columns("GroupCode").Header.Caption = "Číslo skupiny" & ControlChars.NewLine & "(kat. číslo)"
                .Columns("Dodavatel").Header.Caption = "Dodavatel"
                .Columns("Kod_Produktu").Header.Caption = "Číslo produktu" & ControlChars.NewLine & "(skladové číslo)"
                .Columns("Znacka").Header.Caption = "Výrobce/značka"

                .Columns("Nazev_Polozky").Header.Caption = Translator.LocalizedString(665) & ControlChars.NewLine & Translator.LocalizedString(667)

                .Columns("Mnozstvi_Vydej").Header.Caption = Translator.LocalizedString(668)
                .Columns("Cena_MJ_PoSleve").Header.Caption = Translator.LocalizedString(669) & ControlChars.NewLine & Translator.LocalizedString(670)
                .Columns("Cena_Celkem_PoSleve").Header.Caption = Translator.LocalizedString(671) & ControlChars.NewLine & Translator.LocalizedString(672)
                .Columns("MJednotka_Zkratka").Header.Caption = Translator.LocalizedString(673)
                .Columns("ItemState").Header.Caption = Translator.LocalizedString(674)
                .Columns("Cena_Nakupni").Header.Caption = "Skladová" & ControlChars.NewLine & "cena"

                .Columns("Cena_Nakup_MJ").Header.Caption = "Skladová" & ControlChars.NewLine & "cena za MJ"
                .Columns("Cislo_Dokladu").Header.Caption = "Daň. doklad"
                .Columns("Objednavka").Header.Caption = "Objednávka"

                .Columns("Cislo_Dokladu").ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnMouseEnter
                .Columns("Objednavka").ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnMouseEnter


                .Columns("FullItem").Header.VisiblePosition = 1
                .Columns("GroupCode").Header.VisiblePosition = 2
                .Columns("Znacka").Header.VisiblePosition = 3
                .Columns("Kod_Produktu").Header.VisiblePosition = 4
                .Columns("Dodavatel").Header.VisiblePosition = 5
                .Columns("Nazev_Polozky").Header.VisiblePosition = 6
                .Columns("Mnozstvi_Vydej").Header.VisiblePosition = 7
                .Columns("MJednotka_Zkratka").Header.VisiblePosition = 8
                .Columns("Cena_Nakupni").Header.VisiblePosition = 9

                .Columns("Cena_Nakup_MJ").Header.VisiblePosition = 10
                .Columns("Cena_MJ_PoSleve").Header.VisiblePosition = 11
                .Columns("Cena_Celkem_PoSleve").Header.VisiblePosition = 12
                .Columns("ItemState").Header.VisiblePosition = 13


                .Columns("FullItem").Width = 250
                .Columns("MJednotka_Zkratka").Width = 25
                .Columns("Dodavatel").Width = 50
                .Columns("Nazev_Polozky").Width = 250
                .Columns("ItemState").Width = 80

                .Columns("GroupCode").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .Columns("Kod_Produktu").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

                Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Cena_Nakupni", Core.IxleZaGrid.SummaryField.SummaryFormat.Sum)
                Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Cena_Celkem_PoSleve", Core.IxleZaGrid.SummaryField.SummaryFormat.Sum)
            End With

            ' Called last, so the layout stored under this fixed key is applied on top of every
            ' default set above.
            Me.IxlezaCaptionSublist1.GridLayout.LoadVzhled(Grd, "POLOZKY_VYddDEJKY_465_SFEEAS_5456456")
        End With


    End Sub

    ''' <summary>
    ''' Hides the button cell of a row that has no linked document (ID_Doklad below 1) or no linked
    ''' order (ID_Objednavka below 1); a null ID counts as 0. Exceptions are discarded, so grid
    ''' loading carries on with the next row.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            If Val(e.Row.Cells("ID_Doklad").Value & "") < 1 Then
                e.Row.Cells("Cislo_Dokladu").Hidden = True
            End If

            If Val(e.Row.Cells("ID_Objednavka").Value & "") < 1 Then
                e.Row.Cells("Objednavka").Hidden = True
            End If


        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Enables toolbar tools from the current selection. One selected data row enables Edit,
    ''' FullDelete, SkladKarta, ProduktKarta and ItemHistory. Several rows starting with a data row
    ''' enable only FullDelete. No selection, or a single non-data row, leaves only ItemHistory on,
    ''' and any other selection disables all five. This matches Edit and the card tools reading only
    ''' Selected.Rows(0).
    ''' </summary>
    Private Sub Set_Tlacitka()
        Try
            If Grd.Selected.Rows.Count = 1 Then
                If Grd.Selected.Rows(0).IsDataRow Then
                    Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
                    Me.UltraToolbarsManager1.Tools("FullDelete").SharedProps.Enabled = True
                    Me.UltraToolbarsManager1.Tools("SkladKarta").SharedProps.Enabled = True
                    Me.UltraToolbarsManager1.Tools("ProduktKarta").SharedProps.Enabled = True
                    Me.UltraToolbarsManager1.Tools("ItemHistory").SharedProps.Enabled = True
                Else
                    Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
                    Me.UltraToolbarsManager1.Tools("FullDelete").SharedProps.Enabled = False
                    Me.UltraToolbarsManager1.Tools("SkladKarta").SharedProps.Enabled = False
                    Me.UltraToolbarsManager1.Tools("ProduktKarta").SharedProps.Enabled = False
                    Me.UltraToolbarsManager1.Tools("ItemHistory").SharedProps.Enabled = True
                End If

            ElseIf Grd.Selected.Rows.Count > 1 Then
                ' Only the first selected row is tested here; Delete then works through every
                ' selected row.
                If Grd.Selected.Rows(0).IsDataRow Then
                    Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
                    Me.UltraToolbarsManager1.Tools("FullDelete").SharedProps.Enabled = True
                    Me.UltraToolbarsManager1.Tools("SkladKarta").SharedProps.Enabled = False
                    Me.UltraToolbarsManager1.Tools("ProduktKarta").SharedProps.Enabled = False
                    Me.UltraToolbarsManager1.Tools("ItemHistory").SharedProps.Enabled = False
                Else
                    Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
                    Me.UltraToolbarsManager1.Tools("FullDelete").SharedProps.Enabled = False
                    Me.UltraToolbarsManager1.Tools("SkladKarta").SharedProps.Enabled = False
                    Me.UltraToolbarsManager1.Tools("ProduktKarta").SharedProps.Enabled = False
                    Me.UltraToolbarsManager1.Tools("ItemHistory").SharedProps.Enabled = False
                End If

            Else
                Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("FullDelete").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("SkladKarta").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("ProduktKarta").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("ItemHistory").SharedProps.Enabled = True
            End If

            ' Zapsat is enabled when any row in Grd.Rows has PrijmutoNaSklad at 0 or null.
            ' ZapsatNaSklad also requires PrijmoutNaSklad = 1, so an enabled Zapsat can still
            ' write nothing.
            Me.UltraToolbarsManager1.Tools("Zapsat").SharedProps.Enabled = False
            Dim CursorR As Integer
            For CursorR = 0 To Grd.Rows.Count - 1
                If Val(Grd.Rows(CursorR).Cells("PrijmutoNaSklad").Value & "") = 0 Then
                    Me.UltraToolbarsManager1.Tools("Zapsat").SharedProps.Enabled = True
                    Exit For
                End If

            Next


        Catch ex As Exception
        End Try

        ' Raised after the Try, so the host gets the row count even when the toolbar update failed
        ' and its error was dropped.
        RaiseEvent event_OnCountChange(Grd.Rows.Count)

    End Sub

#End Region

#Region "Akce na tlačítka"
    'Přidání dalšího řádku
    Public Sub Add(ByVal Typ As Core.NETCore.Doklady.Vydane.Enums.TypPolozky)
        ' Adds one item of the given type. The order is: host veto through eAdd, then the edit
        ' right, then the accounting-period lock. Services then go to their own dialog. Goods and
        ' text items get a new DOKLADY_Polozky ID, are tied to this document by an UPDATE and are
        ' completed in a dialog.
        Try

            Dim Cancel As Boolean = False
            RaiseEvent eAdd(Cancel, iIDKontakt)

            If Cancel Then Exit Sub
            If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(Core.My.Enums.Opravneni.VYDEJKY_Upravit_Polozku) Then Exit Sub

            ' The lock is tested for the server's current date, not for the document's date.
            If Core.Periody.Overovani.Uzamceno(Core.DateTime.ServerDateTime.ServerDate) Then
                Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(886), MsgBoxStyle.OkOnly, Nothing, "")
                Exit Sub
            End If

            ' Services use AddServiceItemDialog instead of the ID-and-dialog path below. The grid
            ' is reloaded and event_OnEdit raised whatever that dialog returned.
            If Typ = Core.NETCore.Doklady.Vydane.Enums.TypPolozky.Sluzba Then
                Core.NETCore.Doklady.Vydane.Doklad.AddServiceItemDialog(iIDVydejka, Core.frmAddService.DocumentType.Issued_Document)
                Me.Nacist()
                RaiseEvent event_OnEdit()
                Exit Sub
            End If

            ' The UPDATE below can only change an existing row, so this relies on NewID having
            ' created row IDKarta. The UPDATE marks it as this document's item of the chosen type,
            ' with the enumeration-item movement type and Kurz 1.0. It also sets ID_Doklad to -1,
            ' which the grid treats as having no linked document.
            Dim IDKarta As Integer = Core.NETCore.Database.NewID("DOKLADY_Polozky")
            Dim Con As New System.Data.SqlClient.SqlCommand


            Try

                Con.CommandText = "UPDATE     DOKLADY_Polozky SET		" & _
                                    "ID_Typ=" & CInt(Typ) & ",            " & _
                                    "ID_Prijemka=" & iIDVydejka & ",            " & _
                                    "ID_Doklad=" & -1 & ",            " & _
                                    "ID_DruhPohybu=" & CInt(Core.NETCore.Doklady.Vydane.Enums.OrderItemMovementType.Enumeration_Item) & ",            " & _
                                    "Kurz= 1.0 WHERE      ID=" & IDKarta
                Con.Connection = Core.NETCore.Database.Connection

                Con.ExecuteNonQuery()
            Catch ex As Exception
                ' A failing UPDATE is reported, but execution continues into the dialog below with
                ' the same IDKarta.
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Finally
                Core.NETCore.Database.Close(Con)
            End Try
            'Karta na sklad
            Select Case Typ
                ' The dialog gets IDKarta with True, False and an empty reason in the places where
                ' Edit passes False, isLender and LockReason. On OK the item is chained and the
                ' grid reloaded. Retry does the same and then calls Add again for another item of
                ' the same type, each Retry nesting one call deeper. Any other result leaves the
                ' prepared row as it is, without a reload. A type other than Zbozi or Text opens
                ' no dialog after the UPDATE.
                Case Core.NETCore.Doklady.Vydane.Enums.TypPolozky.Zbozi
                    Dim VDR As New IxleZa.Vydej.Forms.Vydejky.Add_Polozka_Zbozi(IDKarta, iIDVydejka, iIDMena, iIDKontakt, iIDPrijemce, True, False, "", iInterni, iIDMenaCizi, iKurz)
                    Dim Dioag_Result As DialogResult = VDR.ShowDialog
                    If Dioag_Result = Windows.Forms.DialogResult.OK Then
                        Core.NETCore.Warehouse.Vydejka.AddChainedItem(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, iIDVydejka, IDKarta, False)
                        Me.Nacist()
                        RaiseEvent event_OnEdit()
                    End If
                    If Dioag_Result = Windows.Forms.DialogResult.Retry Then
                        Core.NETCore.Warehouse.Vydejka.AddChainedItem(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, iIDVydejka, IDKarta, False)
                        Me.Nacist()
                        RaiseEvent event_OnEdit()
                        Me.Add(Typ)
                    End If
                Case Core.NETCore.Doklady.Vydane.Enums.TypPolozky.Text
                    ' Text items pass False in the position where goods pass iInterni, and the
                    ' text dialog takes no recipient.
                    Dim VDR As New IxleZa.Vydej.Forms.Vydejky.Add_Polozka_text(IDKarta, iIDVydejka, iIDMena, iIDKontakt, True, False, "", False, iIDMenaCizi, iKurz)
                    Dim Dioag_Result As DialogResult = VDR.ShowDialog
                    If Dioag_Result = Windows.Forms.DialogResult.OK Then
                        Core.NETCore.Warehouse.Vydejka.AddChainedItem(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, iIDVydejka, IDKarta, False)
                        Me.Nacist()
                        RaiseEvent event_OnEdit()
                    End If
                    If Dioag_Result = Windows.Forms.DialogResult.Retry Then
                        Core.NETCore.Warehouse.Vydejka.AddChainedItem(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, iIDVydejka, IDKarta, False)
                        Me.Nacist()
                        RaiseEvent event_OnEdit()
                        Me.Add(Typ)
                    End If
            End Select

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally

        End Try


    End Sub
    'Editace aktuální karty
    Private Sub Edit()
        ' Opens the dialog for the first selected row, chosen by its ID_Typ. Edit does not refuse
        ' a locked item: it passes a lock flag and a reason to the dialog when the item already
        ' has a tax document or the user lacks the edit right. If both hold, the rights reason
        ' wins because it is set last. After OK the item is chained again, the grid is reloaded
        ' and event_OnEdit is raised.
        Try
            Dim Cancel As Boolean = False
            RaiseEvent eEdit(Cancel, iIDKontakt)

            If Cancel Then Exit Sub

            Dim isLender As Boolean = False
            Dim LockReason As String = ""

            ' With nothing selected, Rows(0) throws here and the handler below reports it.
            ' Grd_OnEdit calls Edit without the toolbar's selection checks.
            If Core.NETCore.Warehouse.Polozka.IDDoklad(CInt(Grd.Selected.Rows(0).Cells("ID").Value)) > 0 Then
                isLender = True
                LockReason = Translator.LocalizedString(887)
            End If

            ' Only this call passes False as a second argument; Add, Delete and ZapsatNaSklad pass
            ' one argument and stop when the check fails.
            If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(Core.My.Enums.Opravneni.VYDEJKY_Upravit_Polozku, False) Then
                isLender = True
                LockReason = Translator.LocalizedString(888)
            End If


            ' PolozkaObjednavky items reuse the goods dialog, and a type with no Case here opens
            ' nothing.
            Select Case CType(Val(Grd.Selected.Rows(0).Cells("ID_Typ").Value & ""), Core.NETCore.Doklady.Vydane.Enums.TypPolozky)
                Case Core.NETCore.Doklady.Vydane.Enums.TypPolozky.Zbozi
                    Dim VDR As New IxleZa.Vydej.Forms.Vydejky.Add_Polozka_Zbozi(Val(Grd.Selected.Rows(0).Cells("ID").Value), iIDVydejka, iIDMena, iIDKontakt, iIDPrijemce, False, isLender, LockReason, iInterni, iIDMenaCizi, iKurz)
                    If VDR.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Core.NETCore.Warehouse.Vydejka.AddChainedItem(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, iIDVydejka, CInt(Grd.Selected.Rows(0).Cells("ID").Value), False)
                        Me.Nacist()
                        RaiseEvent event_OnEdit()
                    End If
                Case Core.NETCore.Doklady.Vydane.Enums.TypPolozky.Sluzba
                    Dim VDR As New IxleZa.Vydej.Forms.Vydejky.Add_Polozka_Sluzba(CInt(Grd.Selected.Rows(0).Cells("ID").Value), iIDVydejka, iIDMena, iIDKontakt, False, isLender, LockReason, iInterni, iIDMenaCizi, iKurz)
                    If VDR.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Core.NETCore.Warehouse.Vydejka.AddChainedItem(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, iIDVydejka, CInt(Grd.Selected.Rows(0).Cells("ID").Value), False)
                        Me.Nacist()
                        RaiseEvent event_OnEdit()
                    End If
                Case Core.NETCore.Doklady.Vydane.Enums.TypPolozky.Text
                    Dim VDR As New IxleZa.Vydej.Forms.Vydejky.Add_Polozka_text(CInt(Grd.Selected.Rows(0).Cells("ID").Value), iIDVydejka, iIDMena, iIDKontakt, False, isLender, LockReason, iInterni, iIDMenaCizi, iKurz)
                    If VDR.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Core.NETCore.Warehouse.Vydejka.AddChainedItem(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, iIDVydejka, CInt(Grd.Selected.Rows(0).Cells("ID").Value), False)
                        Me.Nacist()
                        RaiseEvent event_OnEdit()
                    End If
                Case Core.NETCore.Doklady.Vydane.Enums.TypPolozky.PolozkaObjednavky
                    Dim VDR As New IxleZa.Vydej.Forms.Vydejky.Add_Polozka_Zbozi(Val(Grd.Selected.Rows(0).Cells("ID").Value), iIDVydejka, iIDMena, iIDKontakt, iIDPrijemce, False, isLender, LockReason, iInterni, iIDMenaCizi, iKurz)
                    If VDR.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Core.NETCore.Warehouse.Vydejka.AddChainedItem(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, iIDVydejka, CInt(Grd.Selected.Rows(0).Cells("ID").Value), False)
                        Me.Nacist()
                        RaiseEvent event_OnEdit()
                    End If
            End Select

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally

        End Try

    End Sub
    'Vymazaní aktualní karty
    Private Sub Delete()
        ' Deletes each selected row that has no tax document. It raises eEdit, checks the edit
        ' right, and stops at once if the first selected row is invoiced or the document's period
        ' is locked. It then asks the user through UIRenewOrderOnDeleteDialog which of the two
        ' delete modes to use. A result that is neither mode deletes nothing and does not reload.
        Try
            Dim Cancel As Boolean = False
            RaiseEvent eEdit(Cancel, iIDKontakt)

            If Cancel Then Exit Sub
            If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(Core.My.Enums.Opravneni.VYDEJKY_Upravit_Polozku) Then Exit Sub

            ' This test covers only the first selected row. The loops below repeat it for each row
            ' and skip invoiced rows with a message, so with a mixed selection the other rows are
            ' still deleted.
            If Core.NETCore.Warehouse.Polozka.IDDoklad(CInt(Grd.Selected.Rows(0).Cells("ID").Value)) > 0 Then
                Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(889), MsgBoxStyle.Information, Nothing, "")
                Exit Sub
            End If

            If Core.NETCore.Warehouse.Vydejka.IsPeriodLocked(iIDVydejka) Then
                Ixleza.Controls.UI.MsgboxTranslated("Položku výdejky nelze odstranit. Výdejka se nachází v uzamčené účetní periodě.", MsgBoxStyle.Information, Nothing, "")
                Exit Sub
            End If

            Select Case Core.NETCore.Warehouse.Vydejka.UIRenewOrderOnDeleteDialog
                ' DontRestore passes True and Restore passes False as the second DeleteItem
                ' argument; otherwise the two loops are the same.
                Case Core.NETCore.Warehouse.Vydejka.DeleteItemDialog.DontRestore
                    Dim Cursor As Integer
                    For Cursor = 0 To Grd.Selected.Rows.Count - 1
                        If Core.NETCore.Warehouse.Polozka.IDDoklad(CInt(Grd.Selected.Rows(Cursor).Cells("ID").Value)) > 0 Then
                            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(889), MsgBoxStyle.Information, Nothing, "")
                        Else
                            Core.NETCore.Warehouse.Vydejka.DeleteItem(Val(Grd.Selected.Rows(Cursor).Cells("ID").Value & ""), True)
                        End If
                    Next
                    ' Reloads once after the loop, including when some rows were skipped.
                    Me.Nacist()
                    RaiseEvent event_OnEdit()

                Case Core.NETCore.Warehouse.Vydejka.DeleteItemDialog.Restore
                    Dim Cursor As Integer
                    For Cursor = 0 To Grd.Selected.Rows.Count - 1
                        If Core.NETCore.Warehouse.Polozka.IDDoklad(CInt(Grd.Selected.Rows(Cursor).Cells("ID").Value)) > 0 Then

                            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(889), MsgBoxStyle.Information, Nothing, "")
                        Else
                            Core.NETCore.Warehouse.Vydejka.DeleteItem(Val(Grd.Selected.Rows(Cursor).Cells("ID").Value & ""), False)
                        End If
                    Next
                    Me.Nacist()
                    RaiseEvent event_OnEdit()

            End Select

        Catch ex As Exception
            ' Errors are shown in a message box with Err.Description instead of going through
            ' ErrorHandler, and no reload follows. Rows deleted before the error stay visible
            ' until the next load.
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(891) & Err.Description, MsgBoxStyle.Exclamation, Nothing, "")
        Finally

        End Try


    End Sub
    'Zapsání aktuálního seznamu na sklad
    Public Function ZapsatNaSklad() As Boolean
        ' Writes this document's pending items to stock and returns whether all of them succeeded.
        ' It returns False when the edit right is missing, because Exit Function leaves the
        ' default, and also on a host cancel through eZapsatNaSklad or an exception. Otherwise it
        ' returns True unless some ZapsatPolozku call returned False, and it is True when nothing
        ' is pending.
        Dim Con As New System.Data.SqlClient.SqlCommand
        Con.Connection = Core.NETCore.Database.Connection
        Dim Reader As SqlClient.SqlDataReader = Nothing

        Try
            If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(Core.My.Enums.Opravneni.VYDEJKY_Upravit_Polozku) Then Exit Function

            Dim Cancel As Boolean = False
            RaiseEvent eZapsatNaSklad(Cancel)
            If Cancel Then
                Return False
            End If

            ZapsatNaSklad = True
            ' Pending means PrijmoutNaSklad = 1 and PrijmutoNaSklad still 0, with nulls counting
            ' as 0. ZapsatPolozku sets PrijmutoNaSklad to 1, so a second run skips items already
            ' written.
            Con.CommandText = "SELECT		ID FROM			DOKLADY_Polozky WHERE		ID_Prijemka=" & iIDVydejka & " AND isnull(PrijmoutNaSklad,0)=1 AND isnull(PrijmutoNaSklad,0)=0 "
            Reader = Con.ExecuteReader
            ' A failed item does not stop the loop: later items are still written and only the
            ' overall result becomes False. The grid is not reloaded here, so its PrijmutoNaSklad
            ' values stay as loaded.
            While Reader.Read ' Zapsaní jednotlivých karet na sklad
                If ZapsatPolozku(Reader("ID")) Then
                Else
                    ZapsatNaSklad = False
                End If
            End While
            If ZapsatNaSklad Then
                ZapsatNaSklad = True
            Else
                ZapsatNaSklad = False
            End If

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Return False
        Finally
            Core.NETCore.Database.Close(Reader, Con)
        End Try

    End Function

    ''' <summary>
    ''' Writes one item to stock and returns False only on failure. Items without a product, or
    ''' whose row is not found, are skipped and count as success, with PrijmutoNaSklad left at 0.
    ''' For a product whose group tracks serial numbers, SerialNumbersGetOut for the item's quantity
    ''' decides the outcome. NotExistInDatabase fails, Saved writes the item, and NotSaved returns
    ''' True without writing.
    ''' </summary>
    Private Function ZapsatPolozku(ByVal ID As Integer) As Boolean
        Try
            Dim IDPolozka As Integer = -1
            Dim IDVydejka As Integer = -1
            Dim Con As System.Data.SqlClient.SqlCommand = New SqlClient.SqlCommand("SELECT		ID_Produkt, 					ID_Prijemka FROM			DOKLADY_Polozky WHERE      ID=" & ID, Core.NETCore.Database.Connection)
            Dim Reader As SqlClient.SqlDataReader
            Reader = Con.ExecuteReader
            If (Reader.Read = True) Then
                IDPolozka = Val(Reader("ID_Produkt") & "")
                IDVydejka = Val(Reader("ID_Prijemka") & "")
            End If
            Core.NETCore.Database.Close(Reader, Con)
            'Kontroly položky
            If IDPolozka > 0 And IDVydejka > 0 Then
                Dim IDPrij As Integer
                Dim IDSklad As Integer

                ' The warehouse comes from the document; when that is below 1 the session's
                ' warehouse is used. GetID then finds the product's stock card in that warehouse.
                IDSklad = Core.NETCore.Warehouse.Vydejka.IDSklad(iIDVydejka)
                If IDSklad < 1 Then
                    IDSklad = Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad
                End If

                IDPrij = Core.NETCore.Warehouse.SkladoveKarty.Karta.GetID(IDPolozka, IDSklad, True)

                If Core.NETCore.Produkty.Skupina.EvidovatSerioveCisla(Core.NETCore.Produkty.Produkt.IDSkupina(IDPolozka)) Then ' serivová čísla -------------------------------------------------------

                    Dim SerialControler As Core.NETCore.Warehouse.SerialNumbers.SerialNumbersControlerResult = Core.NETCore.Warehouse.SerialNumbers.SerialNumbersGetOut(ID, IDPrij, Core.NETCore.Doklady.Vydane.Polozka.Mnozstvi(ID))
                    Select Case SerialControler.OutResult
                        Case Core.NETCore.Warehouse.SerialNumbers.SerialNumbersOutResult.NotExistInDatabase
                            Return False
                        Case Core.NETCore.Warehouse.SerialNumbers.SerialNumbersOutResult.Saved
                            ' Writing stores the stock card on the item, sets PrijmutoNaSklad to 1
                            ' and sets ID_Prijemka to the field iIDVydejka rather than the
                            ' IDVydejka read above. CloseActionItems then runs for the product and
                            ' warehouse, and the branch for products without serial numbers below
                            ' does the same.
                            Con = New SqlClient.SqlCommand("UPDATE DOKLADY_Polozky SET		ID_SkladKarta=" & IDPrij & ", 				PrijmutoNaSklad=" & 1 & ", 				ID_Prijemka=" & iIDVydejka & " WHERE  ID=" & ID, Core.NETCore.Database.Connection)
                            Con.ExecuteNonQuery()
                            Core.NETCore.Database.Close(Con)
                            Core.NETCore.Marketing.CenoveAkce.CloseActionItems(IDPolozka, IDSklad)
                        Case Core.NETCore.Warehouse.SerialNumbers.SerialNumbersOutResult.NotSaved
                            Return True
                    End Select
                Else
                    Con = New SqlClient.SqlCommand("UPDATE DOKLADY_Polozky SET		ID_SkladKarta=" & IDPrij & ", 				PrijmutoNaSklad=" & 1 & ", 				ID_Prijemka=" & iIDVydejka & " WHERE  ID=" & ID, Core.NETCore.Database.Connection)
                    Con.ExecuteNonQuery()
                    Core.NETCore.Database.Close(Con)
                    Core.NETCore.Marketing.CenoveAkce.CloseActionItems(IDPolozka, IDSklad)
                End If ' Serivová čísla END -------------------------------------------------------

            End If
            Return True
        Catch ex As Exception
            ' SQL errors are shown as translated text, and other errors go through ErrorHandler.
            ' Both return False, so ZapsatNaSklad reports failure and moves on to its next item.
            If Core.NETCore.Database.isSQLErr(ex.ToString) Then
                Ixleza.Controls.UI.MsgboxTranslated(Core.NETCore.Database.SQLErrToText(ex.ToString), MsgBoxStyle.Exclamation, Nothing, "")
            Else
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            End If
            Return False

        End Try
    End Function

#End Region

#Region "Právě načtená položka"

    ''' <summary>
    ''' Dispatches toolbar keys: Add, Add_Nezbozi and Add_Text map to Add with Zbozi, Sluzba and
    ''' Text. SkladKarta and ProduktKarta read Selected.Rows(0), and Set_Tlacitka enables them only
    ''' for a single selected data row. ItemHistory stays enabled with no selection and checks the
    ''' count itself.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Add"
                Add(Core.NETCore.Doklady.Vydane.Enums.TypPolozky.Zbozi)

            Case "Add_Nezbozi"
                Add(Core.NETCore.Doklady.Vydane.Enums.TypPolozky.Sluzba)

            Case "Add_Text"
                Add(Core.NETCore.Doklady.Vydane.Enums.TypPolozky.Text)

            Case "AddUsingEditor"
                ' The editor's dialog result is not checked: the grid is reloaded and event_OnEdit
                ' raised every time it closes.
                Dim Editor As New frmVydejka_Editor(Me.iIDVydejka, Me.iIDKontakt, frmVydejka_Editor.TypZobrazeni.Vydejka)
                Editor.ShowDialog()
                Me.Nacist()
                RaiseEvent event_OnEdit()

            Case "Zapsat"
                ' The Boolean result is discarded and the grid is not reloaded after writing.
                Me.ZapsatNaSklad()

            Case "Edit"
                Me.Edit()

            Case "Export"
                Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)

            Case "Refresh"
                Me.Nacist()

            Case "FullDelete"
                Delete()
                Exit Sub

            Case "SkladKarta"
                ' An item without a stock card (ID below 1 or null) opens nothing; ProduktKarta
                ' below follows the same rule for ID_Produkt.
                If Val(Grd.Selected.Rows(0).Cells("ID_SkladKarta").Value & "") < 1 Then Exit Sub
                Core.NETCore.Warehouse.SkladoveKarty.Karta.GetNew.Open(CInt(Grd.Selected.Rows(0).Cells("ID_SkladKarta").Value))
                Exit Sub

            Case "ProduktKarta"
                If Val(Grd.Selected.Rows(0).Cells("ID_Produkt").Value & "") < 1 Then Exit Sub
                Core.NETCore.Produkty.Produkt.GetNew.Open(CInt(Grd.Selected.Rows(0).Cells("ID_Produkt").Value))
                Exit Sub

            Case "UpdateIDSK"
                ' UpdateIDSK points the selected item at its product's stock card in the session's
                ' warehouse, which can differ from the document's warehouse that ZapsatPolozku
                ' prefers. It is for supervisors only, needs exactly one row and is not followed
                ' by a reload.
                If Not Core.CurrentConnection.mdCurrent.User.IsSupervisor Then
                    Ixleza.Controls.UI.MsgboxTranslated("Potřebné oprávnění má pouze správce systému.", MsgBoxStyle.Information, Nothing, "")
                    Exit Sub
                End If

                If Grd.Selected.Rows.Count <> 1 Then
                    Ixleza.Controls.UI.MsgboxTranslated("Není označena jedna položka.", MsgBoxStyle.Information, Nothing, "")
                    Exit Sub
                End If

                Dim IDSK As Integer = Core.NETCore.Warehouse.SkladoveKarty.Karta.GetID(CInt(Grd.Selected.Rows(0).Cells("ID_Produkt").Value), Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, True)
                Core.NETCore.Warehouse.Polozka.IDSkladKarta(CInt(Grd.Selected.Rows(0).Cells("ID").Value)) = IDSK

            Case "ItemHistory"
                If Grd.Selected.Rows.Count < 1 Then Exit Sub
                Core.NETCore.Doklady.UniversalController.ShowItemHistoryInfo(CInt(Grd.Selected.Rows(0).Cells("ID").Value))
                Exit Sub


            Case "service_ZmenitDodavatele"
                ' service_ZmenitDodavatele replaces the product and stock card of one item with a
                ' product picked in List_Produkty. The list is given the current product's group
                ' and the session warehouse. The swap needs a quantity above 0, a product set on
                ' the item, and enough stock available on the new card.
                If Not Core.CurrentConnection.mdCurrent.User.IsSupervisor Then
                    Ixleza.Controls.UI.MsgboxTranslated("Potřebné oprávnění má pouze správce systému.", MsgBoxStyle.Information, Nothing, "")
                    Exit Sub
                End If

                If Grd.Selected.Rows.Count <> 1 Then
                    Ixleza.Controls.UI.MsgboxTranslated("Není označena jedna položka.", MsgBoxStyle.Information, Nothing, "")
                    Exit Sub
                End If


                If Core.NETCore.Doklady.Vydane.Polozka.Mnozstvi(Me.Grd.SelectedID) <= 0 Then
                    Ixleza.Controls.UI.MsgboxTranslated("Tuto akci nelze provádět u záporných položek.", MsgBoxStyle.Information, Nothing, "")
                    Exit Sub
                End If

                Dim IDpolozky As Integer = Me.Grd.SelectedID
                Dim _idProduktAktualni As Integer = Core.NETCore.Doklady.Vydane.Polozka.IDProdukt(Me.Grd.SelectedID)
                Dim _idSkladKartaolozky As Integer = Core.NETCore.Doklady.Vydane.Polozka.IDSkladKarta(Me.Grd.SelectedID)
                Dim IDProdukt As Integer
                Dim _idSkupinaProdukt As Integer

                If _idProduktAktualni < 1 Then
                    Ixleza.Controls.UI.MsgboxTranslated("Karta produktu u této položky není nastavena.", MsgBoxStyle.Information, Nothing, "")
                    Exit Sub
                End If

                _idSkupinaProdukt = Core.NETCore.Produkty.Produkt.IDSkupina(_idProduktAktualni)

                IDProdukt = Core.NETCore.Produkty.UI.List_Produkty(_idSkupinaProdukt, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, True, _idProduktAktualni, -1, True, False, True)

                Dim _idSkladKarta As Integer = Core.NETCore.Warehouse.SkladoveKarty.Karta.GetID(IDProdukt, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, True)

                ' Example: with item quantity 5, a chosen card with MJDispozice 3 stops here,
                ' while MJDispozice of 5 or more lets the swap go ahead.
                If Core.NETCore.Warehouse.SkladoveKarty.Karta.MJZustatek(_idSkladKarta).MJDispozice < Core.NETCore.Doklady.Vydane.Polozka.Mnozstvi(Me.Grd.SelectedID) Then
                    Ixleza.Controls.UI.MsgboxTranslated("Vybraná karta naní skladem v dostatečném množství.", MsgBoxStyle.Information, Nothing, "")
                    Exit Sub
                End If


                Try
                    ' The trigger exception for this item is added before the two assignments and
                    ' removed in Finally, so it does not outlive a failed assignment. The FIFO
                    ' consistency check then runs for both the new card and the old card.
                    Core.NETCore.ServiceTools.DBTriggerController.AddTriggerException(IDpolozky, Core.NETCore.ServiceTools.DBTriggerController.TriggerExceptions.CancellDeleVydejka)

                    Core.NETCore.Warehouse.Polozka.IDSkladKarta(CInt(Grd.Selected.Rows(0).Cells("ID").Value)) = _idSkladKarta
                    Core.NETCore.Warehouse.Polozka.IDProdukt(CInt(Grd.Selected.Rows(0).Cells("ID").Value)) = IDProdukt


                Catch ex As Exception
                    Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)

                Finally

                    Core.NETCore.ServiceTools.DBTriggerController.RemoveTriggerException(IDpolozky, Core.NETCore.ServiceTools.DBTriggerController.TriggerExceptions.CancellDeleVydejka)

                    Dim SkladKartylist As New List(Of Integer)

                    SkladKartylist.Add(_idSkladKarta)
                    SkladKartylist.Add(_idSkladKartaolozky)

                    Core.NETCore.ServiceTools.UIServiceTools.ShowFIFOConsistencyCheck(True, SkladKartylist)
                End Try

                ' Reloads even when the assignment failed; event_OnEdit is not raised for this
                ' action.
                Me.Nacist()


        End Select
    End Sub
#End Region

#Region "Prostý filtr"
    ''' <summary>
    ''' Reloads the grid from the database with the current search.
    ''' </summary>
    Private Sub AxFindBar1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy)
        Me.Nacist()
    End Sub
#End Region

#Region "UltraGridFuncions"

    ''' <summary>
    ''' Keeps the toolbar in step with the selection; Set_Tlacitka also raises event_OnCountChange.
    ''' </summary>
    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        Me.Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' The grid's edit request goes straight to Edit, whatever the toolbar's Edit state is.
    ''' </summary>
    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        Me.Edit()
    End Sub

    ''' <summary>
    ''' Reruns Nacist, whose query passes through IxlezaCaptionSublist1.SQL_GetTextQry again.
    ''' </summary>
    Private Sub IxlezaCaptionSublist1_OnSearch() Handles IxlezaCaptionSublist1.OnSearch
        Me.Nacist()
    End Sub

    Private Sub IxlezaCaptionSublist1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IxlezaCaptionSublist1.Load
    End Sub

#End Region
End Class
