' Lists documents whose ID_TypDokladu is 6 in a two-level grid: a parent row per contact with
' summed invoiced, paid and remaining amounts plus a document count, and under it the single
' documents of that contact. Nacist runs the one-time form setup on its first call and then always
' delegates to Nacist_, which fills two tables from SQL, links them by ID_Kontakt and binds the
' grid. The grid's InitializeLayout and InitializeRow handlers then set captions, formats, footer
' sums, status text and colours. The Edit and Delete buttons are enabled only while a row is
' selected, and they, double-click and the find bar all act through BalikPohledavek or by
' reloading.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Ixleza.Controls
Imports Core.NETCore.UserInterface
Imports Core.NETCore.PohledavkyBaliky
Imports Core.NETCore.Users

Public Class Synaptic_Neplatici_Seznam
    ''' <summary>
    ''' Set True after the first Nacist call, so the load routine runs only once from Nacist; the
    ''' same routine is also wired to the form's Load event and can run from there independently of
    ''' this flag.
    ''' </summary>
    Public Loaded As Boolean = False
    Public iIDKontakt As Integer = -1
    ''' <summary>
    ''' Entry point for every reload. It is called by the find bar's Find event and after a
    ''' successful delete. On the first call it runs the load routine first, so the find-bar dates
    ''' and toolbar state are set before any data is queried.
    ''' </summary>
    Sub Nacist()
        If Not Loaded Then
            Call Doklady_Vydane_Seznam_Load(New Object, New System.EventArgs)
            Loaded = True
        End If
        Nacist_()
    End Sub
    ''' <summary>
    ''' Shows progress, loads both result sets into one DataSet and rebinds the grid. Any exception
    ''' goes to the shared error handler. The progress call after the Try still runs, so the
    ''' indicator is cleared on failure too.
    ''' </summary>
    Sub Nacist_()
        MainForm.GetNew.RaiseProgress(2, 1, "Načítání...")
        Try

            Dim SQL_Main As String
            Dim SQL_Main_Top As String
            ' Per-contact query built around the same per-document query as SQL_Main and grouped
            ' by ID_Kontakt and Nazev_Firmy. Nazev_Firmy comes from the joined contact row, so
            ' grouping by it still gives one row per ID_Kontakt. Example: a contact with documents
            ' of 1000 invoiced and 400 paid, and 500 invoiced and 0 paid, yields
            ' Castka_Fakturovano 1500, Castka_Uhrazena 400, Zbyva_Uhradit 1100 and PocetBaliku 2.
            SQL_Main_Top = "SELECT ID_Kontakt,Nazev_Firmy, SUM(Castka_Fakturovano) as Castka_Fakturovano ,SUM(Castka_Uhrazena) as Castka_Uhrazena, SUM(Zbyva_Uhradit) as Zbyva_Uhradit , Count(ID) as PocetBaliku from (" &
            "SELECT * from (SELECT        dbo.DOKLADY.ID,            dbo.DOKLADY.ID_Kontakt,             dbo.DOKLADY.ID_Sklad,             dbo.DOKLADY.ID_Stredisko,             dbo.DOKLADY.ID_TypDokladu,            dbo.DOKLADY.ID_DruhDokladu,             " &
            "dbo.DOKLADY.Je_Uhrazeno ,            dbo.DOKLADY.Je_Storno,             dbo.DOKLADY_Pohledavky_CIS_Reseni.Barva ,            dbo.DOKLADY.Podepsano,             '' as zamek ,             " &
            "dbo.DOKLADY.Cislo_Dokladu,             dbo.std_Kontakty.Nazev_Firmy,             dbo.DOKLADY.Datum,             dbo.DOKLADY.Datum_Splatnost,             ISNULL(dbo.DOKLADY.Castka_Cizi,0) AS Castka_Fakturovano,             " &
            "SUM(ISNULL(dbo.DOKLADY_Uhrady.Castka, 0)) AS Castka_Uhrazena,             ISNULL(dbo.DOKLADY.Castka_Cizi,0) - SUM(ISNULL(dbo.DOKLADY_Uhrady.Castka, 0)) as Zbyva_Uhradit,            a_Ciselnik.Val_2 as Mena ,            " &
            "'---' as Uhrazeno,             dbo.DOKLADY_Pohledavky_CIS_Reseni.Nazev as PosledniAkce ,            dbo.DOKLADY.Poznamka FROM       dbo.DOKLADY LEFT OUTER JOIN            dbo.DOKLADY_CIS_Druhy ON dbo.DOKLADY.ID_DruhDokladu = " &
            "dbo.DOKLADY_CIS_Druhy.ID LEFT OUTER JOIN            dbo.DOKLADY_CIS_Typy ON dbo.DOKLADY.ID_TypDokladu = dbo.DOKLADY_CIS_Typy.ID LEFT OUTER JOIN            dbo.DOKLADY_Uhrady " &
            "ON dbo.DOKLADY.ID = dbo.DOKLADY_Uhrady.ID_Doklad LEFT OUTER JOIN            dbo.std_Kontakty ON dbo.DOKLADY.ID_Kontakt = dbo.std_Kontakty.ID LEFT OUTER JOIN dbo.a_Ciselnik            " &
            "ON dbo.DOKLADY.ID_Mena = dbo.a_Ciselnik.ID LEFT OUTER JOIN dbo.DOKLADY_Pohledavky_CIS_Reseni             ON dbo.DOKLADY.ID_Pohledavka_PoslAkce = DOKLADY_Pohledavky_CIS_Reseni.ID GROUP BY   " &
            "dbo.DOKLADY.ID,dbo.DOKLADY_Pohledavky_CIS_Reseni.Barva,dbo.DOKLADY_Pohledavky_CIS_Reseni.Nazev, dbo.DOKLADY.Je_Storno, dbo.DOKLADY.Podepsano,dbo.DOKLADY.ID_Kontakt, dbo.DOKLADY.ID_Sklad, dbo.DOKLADY.ID_Stredisko, dbo.DOKLADY.Cislo_Dokladu,             " &
            "dbo.DOKLADY.Datum ,dbo.DOKLADY.Datum_Vytvoreni , dbo.DOKLADY.Datum_ZdanPlneni, dbo.DOKLADY.Datum_Splatnost, dbo.DOKLADY.Castka_Cizi, dbo.std_Kontakty.Nazev_Firmy,            " &
            "dbo.DOKLADY.ID_TypDokladu , dbo.DOKLADY.ID_DruhDokladu, dbo.DOKLADY_CIS_Typy.Nazev, dbo.DOKLADY_CIS_Druhy.Nazev,            dbo.DOKLADY_CIS_Druhy.Zkratka  ,a_Ciselnik.Val_2, dbo.DOKLADY.ID_FormaUhrady,dbo.DOKLADY.Je_Uhrazeno,dbo.DOKLADY.Poznamka HAVING     " &
            "dbo.DOKLADY.ID_TypDokladu=6 ) DTBL_ORDER ) DTBLTOP " &
            "GROUP BY   ID_Kontakt,Nazev_Firmy "
            ' Per-document query: the LEFT JOIN to DOKLADY_Uhrady yields one row per payment, and
            ' grouping by document ID folds them back into one row with the payment sum. ISNULL
            ' turns a document with no payments into 0 paid. The ID_TypDokladu=6 filter sits in
            ' HAVING, after grouping. The first ten selected columns must stay in this order
            ' because the layout hides child-band columns 0 to 9 by position. '' as zamek and
            ' '---' as Uhrazeno are placeholders filled per row in InitializeRow.
            SQL_Main = "SELECT * from (SELECT        dbo.DOKLADY.ID,            dbo.DOKLADY.ID_Kontakt,             dbo.DOKLADY.ID_Sklad,             dbo.DOKLADY.ID_Stredisko,             dbo.DOKLADY.ID_TypDokladu,            " &
            "dbo.DOKLADY.ID_DruhDokladu,             dbo.DOKLADY.Je_Uhrazeno ,            dbo.DOKLADY.Je_Storno,             dbo.DOKLADY_Pohledavky_CIS_Reseni.Barva ,            dbo.DOKLADY.Podepsano,             '' as zamek ,             " &
            "dbo.DOKLADY.Cislo_Dokladu,             dbo.DOKLADY.Datum,             dbo.DOKLADY.Datum_Splatnost,             ISNULL(dbo.DOKLADY.Castka_Cizi,0) AS Castka_Fakturovano,             SUM(ISNULL(dbo.DOKLADY_Uhrady.Castka, 0)) " &
            "AS Castka_Uhrazena,             ISNULL(dbo.DOKLADY.Castka_Cizi,0) - SUM(ISNULL(dbo.DOKLADY_Uhrady.Castka, 0)) as Zbyva_Uhradit,            a_Ciselnik.Val_2 as Mena ,            '---' as Uhrazeno,             " &
            "dbo.DOKLADY_Pohledavky_CIS_Reseni.Nazev as PosledniAkce ,            dbo.DOKLADY.Poznamka FROM       dbo.DOKLADY LEFT OUTER JOIN            dbo.DOKLADY_CIS_Druhy ON dbo.DOKLADY.ID_DruhDokladu = dbo.DOKLADY_CIS_Druhy.ID LEFT OUTER JOIN            " &
            "dbo.DOKLADY_CIS_Typy ON dbo.DOKLADY.ID_TypDokladu = dbo.DOKLADY_CIS_Typy.ID LEFT OUTER JOIN            dbo.DOKLADY_Uhrady ON dbo.DOKLADY.ID = dbo.DOKLADY_Uhrady.ID_Doklad LEFT OUTER JOIN            " &
            "dbo.std_Kontakty ON dbo.DOKLADY.ID_Kontakt = dbo.std_Kontakty.ID LEFT OUTER JOIN dbo.a_Ciselnik            ON dbo.DOKLADY.ID_Mena = dbo.a_Ciselnik.ID LEFT OUTER JOIN dbo.DOKLADY_Pohledavky_CIS_Reseni             " &
            "ON dbo.DOKLADY.ID_Pohledavka_PoslAkce = DOKLADY_Pohledavky_CIS_Reseni.ID GROUP BY   dbo.DOKLADY.ID,dbo.DOKLADY_Pohledavky_CIS_Reseni.Barva,dbo.DOKLADY_Pohledavky_CIS_Reseni.Nazev, dbo.DOKLADY.Je_Storno, " &
            "dbo.DOKLADY.Podepsano,dbo.DOKLADY.ID_Kontakt, dbo.DOKLADY.ID_Sklad, dbo.DOKLADY.ID_Stredisko, dbo.DOKLADY.Cislo_Dokladu,             dbo.DOKLADY.Datum ,dbo.DOKLADY.Datum_Vytvoreni , dbo.DOKLADY.Datum_ZdanPlneni, dbo.DOKLADY.Datum_Splatnost, " &
            "dbo.DOKLADY.Castka_Cizi, dbo.std_Kontakty.Nazev_Firmy,            dbo.DOKLADY.ID_TypDokladu , dbo.DOKLADY.ID_DruhDokladu, dbo.DOKLADY_CIS_Typy.Nazev, dbo.DOKLADY_CIS_Druhy.Nazev,            dbo.DOKLADY_CIS_Druhy.Zkratka  ,a_Ciselnik.Val_2, " &
            "dbo.DOKLADY.ID_FormaUhrady,dbo.DOKLADY.Je_Uhrazeno,dbo.DOKLADY.Poznamka HAVING     dbo.DOKLADY.ID_TypDokladu=6 ) DTBL_ORDER "

            Dim SDb2 As SqlClient.SqlDataAdapter
            Dim SDb As SqlClient.SqlDataAdapter

            ' Both adapters use the shared connection; a DataAdapter opens a closed connection for
            ' Fill and closes it again.
            SDb2 = New SqlClient.SqlDataAdapter(SQL_Main_Top, Core.NETCore.Database.Connection)
            SDb = New SqlClient.SqlDataAdapter(SQL_Main, Core.NETCore.Database.Connection)
            Dim DST As New DataSet
            ' Both tables must be filled before the relation below is added, since it needs
            ' columns from each.
            SDb2.Fill(DST, "TblTop")
            SDb.Fill(DST, "Tbl")
            ' Marks the two date columns read-only in the DataTable, so the grid cannot edit the
            ' child rows' dates.
            DST.Tables("Tbl").Columns("Datum").ReadOnly = True
            DST.Tables("Tbl").Columns("Datum_Splatnost").ReadOnly = True
            ' Relations.Add creates constraints by default, so ID_Kontakt must be unique in TblTop
            ' and every non-null child ID_Kontakt needs a parent row; both queries share the same
            ' filter, so the groups line up. "tbl" still finds the table named "Tbl" because
            ' DataSet table lookup ignores case when the name is unambiguous.
            DST.Relations.Add("Relace1", DST.Tables("TblTop").Columns("ID_Kontakt"), DST.Tables("tbl").Columns("ID_Kontakt"))
            ' Binding to the parent table through the relation gives the grid band 0 for TblTop
            ' and band 1 for Tbl, and it raises InitializeLayout, which relies on both bands
            ' existing.
            Grd.SetDataBinding(DST, "TblTop")
            Core.NETCore.Database.Close(SDb2)
            Core.NETCore.Database.Close(SDb)
            ' Recomputes the Edit/Delete state for the grid's selection after the new binding.
            Set_Tlacitka()
            ' Forces InitializeRow for every row so status texts, lock images and colours are
            ' applied to the freshly bound data.
            Grd.Rows.Refresh(RefreshRow.FireInitializeRow)
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
        MainForm.GetNew.RaiseProgress()
    End Sub
    ''' <summary>
    ''' Runs on each binding. It configures band 0 (contacts) and band 1 (documents) by column keys
    ''' that must match the SQL aliases. An unknown key throws, and the catch shows the message
    ''' while skipping every setting after the failing line.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try


            e.Layout.Override.CellClickAction = CellClickAction.RowSelect
            e.Layout.Override.ExpansionIndicator = Infragistics.Win.UltraWinGrid.ShowExpansionIndicator.Always
            e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            e.Layout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFixed
            e.Layout.Override.DefaultRowHeight = 4
            e.Layout.Grid.Height = 0
            e.Layout.Override.CellSpacing = 0
            e.Layout.Override.CellPadding = 0
            e.Layout.ViewStyleBand = ViewStyleBand.OutlookGroupBy 'nevim proc , ale vsechno zmizelo
            e.Layout.Bands(0).Override.CellAppearance.BorderColor = System.Drawing.Color.LightGray
            e.Layout.Bands(0).Override.RowAppearance.BorderColor = System.Drawing.Color.LightGray

            e.Layout.Bands(0).ColHeaderLines = 2

            ' Column 0 of band 0 is ID_Kontakt, the first column of the per-contact SELECT.
            Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
            Grd.DisplayLayout.Bands.Item(0).Columns("Nazev_Firmy").Header.Caption = Translator.LocalizedString(212)
            Grd.DisplayLayout.Bands.Item(0).Columns("Castka_Uhrazena").Header.Caption = Translator.LocalizedString(213)
            Grd.DisplayLayout.Bands.Item(0).Columns("Castka_Fakturovano").Header.Caption = Translator.LocalizedString(214)
            Grd.DisplayLayout.Bands.Item(0).Columns("Zbyva_Uhradit").Header.Caption = Translator.LocalizedString(215)
            Grd.DisplayLayout.Bands.Item(0).Columns("PocetBaliku").Header.Caption = Translator.LocalizedString(216)
            Grd.DisplayLayout.Bands.Item(0).Columns("Nazev_Firmy").Format = ""
            Grd.DisplayLayout.Bands.Item(0).Columns("Castka_Uhrazena").Format = "# ### ##0.00"
            Grd.DisplayLayout.Bands.Item(0).Columns("Castka_Fakturovano").Format = "# ### ##0.00"
            Grd.DisplayLayout.Bands.Item(0).Columns("Zbyva_Uhradit").Format = "# ### ##0.00"
            Grd.DisplayLayout.Bands.Item(0).Columns("PocetBaliku").Format = "#0"
            Grd.DisplayLayout.Bands.Item(0).Columns("Nazev_Firmy").CellAppearance.TextHAlign = HAlign.Left
            Grd.DisplayLayout.Bands.Item(0).Columns("Castka_Uhrazena").CellAppearance.TextHAlign = HAlign.Right
            Grd.DisplayLayout.Bands.Item(0).Columns("Castka_Fakturovano").CellAppearance.TextHAlign = HAlign.Right
            Grd.DisplayLayout.Bands.Item(0).Columns("Zbyva_Uhradit").CellAppearance.TextHAlign = HAlign.Right
            Grd.DisplayLayout.Bands.Item(0).Columns("PocetBaliku").CellAppearance.TextHAlign = HAlign.Right

            ' The company column gets the grid width at layout time minus 250; for an 800-pixel
            ' grid that is 550. It is not recomputed when the grid is resized later.
            Grd.DisplayLayout.Bands.Item(0).Columns("Nazev_Firmy").Width = Grd.Width - 250
            Grd.DisplayLayout.Bands.Item(0).Columns("Castka_Uhrazena").Width = 55
            Grd.DisplayLayout.Bands.Item(0).Columns("Castka_Fakturovano").Width = 55
            Grd.DisplayLayout.Bands.Item(0).Columns("Zbyva_Uhradit").Width = 55
            Grd.DisplayLayout.Bands.Item(0).Columns("PocetBaliku").Width = 100
            ' Clearing first keeps the summaries at indexes 0 to 2, which the lines below address
            ' by position, and stops repeated layouts from adding duplicates.
            Grd.DisplayLayout.Bands.Item(0).Summaries.Clear()
            ' Sums over the parent rows give totals across all contacts in the band-0 footer.
            Grd.DisplayLayout.Bands.Item(0).Summaries.Add("Fakturovaná částka", SummaryType.Sum, Grd.DisplayLayout.Bands.Item(0).Columns("Castka_Fakturovano"), SummaryPosition.UseSummaryPositionColumn)
            Grd.DisplayLayout.Bands.Item(0).Summaries.Add("Uhrazená částka", SummaryType.Sum, Grd.DisplayLayout.Bands.Item(0).Columns("Castka_Uhrazena"), SummaryPosition.UseSummaryPositionColumn)
            Grd.DisplayLayout.Bands.Item(0).Summaries.Add("Zbývá uhradit", SummaryType.Sum, Grd.DisplayLayout.Bands.Item(0).Columns("Zbyva_Uhradit"), SummaryPosition.UseSummaryPositionColumn)
            Grd.DisplayLayout.Bands.Item(0).Summaries(0).Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands.Item(0).Summaries(1).Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands.Item(0).Summaries(2).Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands.Item(0).Summaries(0).DisplayFormat = "{0:# ### ##0.00}"
            Grd.DisplayLayout.Bands.Item(0).Summaries(1).DisplayFormat = "{0:# ### ##0.00}"
            Grd.DisplayLayout.Bands.Item(0).Summaries(2).DisplayFormat = "{0:# ### ##0.00}"
            Grd.DisplayLayout.Bands.Item(0).SummaryFooterCaption = ""
            Grd.DisplayLayout.Bands.Item(0).Override.BorderStyleSummaryFooter = Infragistics.Win.UIElementBorderStyle.Solid
            Grd.DisplayLayout.Bands.Item(0).Override.BorderStyleSummaryValue = Infragistics.Win.UIElementBorderStyle.Dotted
            Grd.DisplayLayout.Bands.Item(0).Override.BorderStyleSummaryFooterCaption = Infragistics.Win.UIElementBorderStyle.Solid


            ' Band 1 is the document band reached through Relace1.
            e.Layout.Bands(1).Override.CellAppearance.BorderColor = System.Drawing.Color.LightGray
            e.Layout.Bands(1).Override.RowAppearance.BorderColor = System.Drawing.Color.LightGray
            e.Layout.Bands(1).ColHeaderLines = 2

            ' These indexes follow the SELECT order of SQL_Main (ID, ID_Kontakt, ID_Sklad,
            ' ID_Stredisko, ID_TypDokladu, ID_DruhDokladu, Je_Uhrazeno, Je_Storno, Barva,
            ' Podepsano). They stay in the data because InitializeRow, Edit and Delete read them.
            Grd.DisplayLayout.Bands(1).Columns(0).Hidden = True 'id? doklad
            Grd.DisplayLayout.Bands(1).Columns(1).Hidden = True 'id? kontakt
            Grd.DisplayLayout.Bands(1).Columns(2).Hidden = True 'id_sklad
            Grd.DisplayLayout.Bands(1).Columns(3).Hidden = True 'id_stredisko
            Grd.DisplayLayout.Bands(1).Columns(4).Hidden = True 'id_typ dokl.
            Grd.DisplayLayout.Bands(1).Columns(5).Hidden = True 'id_druh dokl.
            Grd.DisplayLayout.Bands(1).Columns(6).Hidden = True 'ID_Je_Uhrazeno
            Grd.DisplayLayout.Bands(1).Columns(7).Hidden = True 'ID_Je_Storno
            Grd.DisplayLayout.Bands(1).Columns(8).Hidden = True 'Barvy
            Grd.DisplayLayout.Bands(1).Columns(9).Hidden = True 'Podepsano
            ' Poznamka stays hidden as a column but is shown as the row preview set further down.
            Grd.DisplayLayout.Bands(1).Columns("Poznamka").Hidden = True


            Grd.DisplayLayout.Bands.Item(1).Columns("Cislo_Dokladu").Header.Caption = "Var. symbol"
            Grd.DisplayLayout.Bands.Item(1).Columns("Datum").Header.Caption = "Datum - vystavení"
            Grd.DisplayLayout.Bands.Item(1).Columns("Datum_Splatnost").Header.Caption = "Datum" & vbNewLine & "splatnosti"
            Grd.DisplayLayout.Bands.Item(1).Columns("Castka_Uhrazena").Header.Caption = "Uhrazeno"
            Grd.DisplayLayout.Bands.Item(1).Columns("Castka_Fakturovano").Header.Caption = "K úhradě"
            Grd.DisplayLayout.Bands.Item(1).Columns("Zbyva_Uhradit").Header.Caption = "Zbývá"
            Grd.DisplayLayout.Bands.Item(1).Columns("Mena").Header.Caption = "Měna"
            Grd.DisplayLayout.Bands.Item(1).Columns("Uhrazeno").Header.Caption = "Uhrazeno"
            Grd.DisplayLayout.Bands.Item(1).Columns("PosledniAkce").Header.Caption = "Poslední" & vbNewLine & "akce"
            Grd.DisplayLayout.Bands.Item(1).Columns("Cislo_Dokladu").Format = ""
            Grd.DisplayLayout.Bands.Item(1).Columns("Datum").Format = "dd.MM.yyyy"
            Grd.DisplayLayout.Bands.Item(1).Columns("Datum_Splatnost").Format = "dd.MM.yyyy"
            Grd.DisplayLayout.Bands.Item(1).Columns("Castka_Uhrazena").Format = "# ### ##0.00"
            Grd.DisplayLayout.Bands.Item(1).Columns("Castka_Fakturovano").Format = "# ### ##0.00"
            Grd.DisplayLayout.Bands.Item(1).Columns("Zbyva_Uhradit").Format = "# ### ##0.00"
            Grd.DisplayLayout.Bands.Item(1).Columns("Uhrazeno").Format = ""
            Grd.DisplayLayout.Bands.Item(1).Columns("PosledniAkce").Format = ""
            Grd.DisplayLayout.Bands.Item(1).Columns("Mena").Format = ""
            Grd.DisplayLayout.Bands.Item(1).Columns("Cislo_Dokladu").CellAppearance.TextHAlign = HAlign.Left
            Grd.DisplayLayout.Bands.Item(1).Columns("Datum").CellAppearance.TextHAlign = HAlign.Center
            Grd.DisplayLayout.Bands.Item(1).Columns("Datum_Splatnost").CellAppearance.TextHAlign = HAlign.Center
            Grd.DisplayLayout.Bands.Item(1).Columns("Castka_Uhrazena").CellAppearance.TextHAlign = HAlign.Right
            Grd.DisplayLayout.Bands.Item(1).Columns("Castka_Fakturovano").CellAppearance.TextHAlign = HAlign.Right
            Grd.DisplayLayout.Bands.Item(1).Columns("Zbyva_Uhradit").CellAppearance.TextHAlign = HAlign.Right
            Grd.DisplayLayout.Bands.Item(1).Columns("Uhrazeno").CellAppearance.TextHAlign = HAlign.Center
            Grd.DisplayLayout.Bands.Item(1).Columns("PosledniAkce").CellAppearance.TextHAlign = HAlign.Left
            Grd.DisplayLayout.Bands.Item(1).Columns("Mena").CellAppearance.TextHAlign = HAlign.Left

            Grd.DisplayLayout.Bands.Item(1).Columns("Zamek").Width = 25
            Grd.DisplayLayout.Bands.Item(1).Columns("Cislo_Dokladu").Width = 60
            Grd.DisplayLayout.Bands.Item(1).Columns("Datum").Width = 65
            Grd.DisplayLayout.Bands.Item(1).Columns("Datum_Splatnost").Width = 65
            Grd.DisplayLayout.Bands.Item(1).Columns("Castka_Uhrazena").Width = 55
            Grd.DisplayLayout.Bands.Item(1).Columns("Castka_Fakturovano").Width = 55
            Grd.DisplayLayout.Bands.Item(1).Columns("Zbyva_Uhradit").Width = 55
            Grd.DisplayLayout.Bands.Item(1).Columns("Uhrazeno").Width = 40
            Grd.DisplayLayout.Bands.Item(1).Columns("PosledniAkce").Width = 100
            Grd.DisplayLayout.Bands.Item(1).Columns("Mena").Width = 30

            Grd.DisplayLayout.Bands.Item(1).Summaries.Clear()
            Grd.DisplayLayout.Bands.Item(1).Summaries.Add("Fakturovaná částka", SummaryType.Sum, Grd.DisplayLayout.Bands.Item(1).Columns("Castka_Fakturovano"), SummaryPosition.UseSummaryPositionColumn)
            Grd.DisplayLayout.Bands.Item(1).Summaries.Add("Uhrazená částka", SummaryType.Sum, Grd.DisplayLayout.Bands.Item(1).Columns("Castka_Uhrazena"), SummaryPosition.UseSummaryPositionColumn)
            Grd.DisplayLayout.Bands.Item(1).Summaries.Add("Zbývá uhradit", SummaryType.Sum, Grd.DisplayLayout.Bands.Item(1).Columns("Zbyva_Uhradit"), SummaryPosition.UseSummaryPositionColumn)
            ' Added as a Sum over Cislo_Dokladu and switched to Count below, so the footer shows
            ' how many documents the contact's band contains rather than a total.
            Grd.DisplayLayout.Bands.Item(1).Summaries.Add("Počet dokladů", SummaryType.Sum, Grd.DisplayLayout.Bands.Item(1).Columns("Cislo_Dokladu"), SummaryPosition.UseSummaryPositionColumn)

            Grd.DisplayLayout.Bands.Item(1).Summaries(0).Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands.Item(1).Summaries(1).Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands.Item(1).Summaries(2).Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands.Item(1).Summaries(3).Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands.Item(1).Summaries(3).SummaryType = SummaryType.Count
            Grd.DisplayLayout.Bands.Item(1).Summaries(0).DisplayFormat = "{0:# ### ##0.00}"
            Grd.DisplayLayout.Bands.Item(1).Summaries(1).DisplayFormat = "{0:# ### ##0.00}"
            Grd.DisplayLayout.Bands.Item(1).Summaries(2).DisplayFormat = "{0:# ### ##0.00}"
            ' The count format has no decimals, unlike the three amount summaries.
            Grd.DisplayLayout.Bands.Item(1).Summaries(3).DisplayFormat = "{0:######}"
            Grd.DisplayLayout.Bands.Item(1).SummaryFooterCaption = "Statistika dokladů : "
            Grd.DisplayLayout.Bands.Item(1).Override.BorderStyleSummaryFooter = Infragistics.Win.UIElementBorderStyle.Solid
            Grd.DisplayLayout.Bands.Item(1).Override.BorderStyleSummaryValue = Infragistics.Win.UIElementBorderStyle.Dotted
            Grd.DisplayLayout.Bands.Item(1).Override.BorderStyleSummaryFooterCaption = Infragistics.Win.UIElementBorderStyle.Solid

            ' Shows each document's Poznamka as a single crimson preview line under its row.
            e.Layout.Bands(1).AutoPreviewField = "Poznamka"
            e.Layout.Bands(1).AutoPreviewEnabled = True
            e.Layout.Bands(1).AutoPreviewMaxLines = 1
            e.Layout.Bands(1).Override.RowPreviewAppearance.ForeColor = Color.Crimson
            e.Layout.Bands(1).Override.RowPreviewAppearance.BackColor = Color.White
            ' Passes the configured grid to the find bar together with a fixed key string.
            Me.AxFindBar1.LoadVzhled(Grd, "ASDAJKSDJKS34654-s564794798aweruiwerasdf-sef-sdfwe-45gf-45-2-18")

        Catch
            ' Reports the failure through a translated message box using Err.Description.
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub
    ''' <summary>
    ''' Runs for every row after binding and on the forced refresh in Nacist_. It branches on the
    ''' band index: 0 for contact rows and 1 for document rows. Each check has its own Try, so a
    ''' missing column or unexpected value skips only that check.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try

            Select Case e.Row.Band.Index
                Case 0 'Top
                    Try
                        ' Appending "" turns DBNull into an empty string, which Val reads as 0, so
                        ' a null remainder counts as nothing due. Only a positive remainder, such
                        ' as 1100, is shown bold crimson; zero or negative stays plain.
                        If Val(e.Row.Cells("Zbyva_Uhradit").Value & "") > 0 Then
                            e.Row.Cells("Zbyva_Uhradit").Appearance.ForeColor = System.Drawing.Color.Crimson
                            e.Row.Cells("Zbyva_Uhradit").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                        End If
                    Catch ex As Exception
                    End Try
                Case 1 'Detail faktury

                    Try
                        ' When Je_Uhrazeno is 0, the status comes from the amounts. Invoiced 500
                        ' with 200 paid gives "Částečně", 500 paid gives "ANO", and 0 paid gives
                        ' "NE" with the remainder highlighted. A paid amount above the invoiced
                        ' one also differs, so it shows "Částečně". When Je_Uhrazeno is 1 the text
                        ' is "ANO" without looking at amounts. Any other value leaves the '---'
                        ' placeholder.
                        If Val(e.Row.Cells("Je_Uhrazeno").Value & "") = 0 Then
                            If Core.NETCore.Database.cSysnum(e.Row.Cells("Castka_Uhrazena").Value & "") > 0 Then 'castecne uhrazena
                                If Core.NETCore.Database.cSysnum(e.Row.Cells("Castka_Uhrazena").Value & "") <> Core.NETCore.Database.cSysnum(e.Row.Cells("Castka_Fakturovano").Value & "") Then
                                    e.Row.Cells("Uhrazeno").Value = "Částečně"
                                Else
                                    e.Row.Cells("Uhrazeno").Value = "ANO"
                                End If
                            Else
                                e.Row.Cells("Uhrazeno").Value = "NE" 'neuhrazena
                                e.Row.Cells("Zbyva_Uhradit").Appearance.ForeColor = System.Drawing.Color.Crimson
                                e.Row.Cells("Zbyva_Uhradit").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                            End If
                        ElseIf Val(e.Row.Cells("Je_Uhrazeno").Value & "") = 1 Then
                            e.Row.Cells("Uhrazeno").Value = "ANO" 'uhrazena
                        End If
                    Catch ex As Exception
                    End Try
                    Try
                        ' A document with Podepsano equal to 1 gets the lock image centred in the
                        ' Zamek cell and a peach row background.
                        If Val(e.Row.Cells("Podepsano").Value & "") = 1 Then
                            e.Row.Cells("Zamek").Appearance.Image = ImgZamek.Image
                            e.Row.Cells("Zamek").Appearance.ImageHAlign = HAlign.Center

                            e.Row.Appearance.BackColor = Color.PeachPuff
                        End If

                        ' The Zamek cell holds no text in either case; only the image set above
                        ' distinguishes signed rows.
                        e.Row.Cells("Zamek").Value = ""
                    Catch ex As Exception
                    End Try
                    Try
                        ' Barva holds a colour as an integer ARGB value; 0 or null means no
                        ' colour. As an example, -65536 passed to Color.FromArgb gives opaque red
                        ' (0xFFFF0000). This sets the background of the row's cells.
                        If Val(e.Row.Cells("Barva").Value & "") <> 0 Then
                            e.Row.CellAppearance.BackColor = Color.FromArgb(CInt(Val(e.Row.Cells("Barva").Value & "")))
                        End If

                    Catch ex As Exception
                    End Try
            End Select


        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Sets the find bar's date range to the server date as both start and end, then the initial
    ''' toolbar state. It runs from the form's Load event and once from the first Nacist call.
    ''' </summary>
    Private Sub Doklady_Vydane_Seznam_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AxFindBar1.FilterDateFrom = Core.DateTime.ServerDateTime.ServerDate
        AxFindBar1.FilterDateTo = Core.DateTime.ServerDateTime.ServerDate
        Set_Tlacitka()
    End Sub
    ''' <summary>
    ''' Edit and Delete both read Grd.Selected.Rows(0), so they are enabled only while at least one
    ''' row is selected.
    ''' </summary>
    Private Sub Set_Tlacitka()
        If Grd.Selected.Rows.Count > 0 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Keyboard navigation can change the selection, so the button state is recomputed.
    ''' </summary>
    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' A click can change the selection, so the button state is recomputed.
    ''' </summary>
    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub
    ''' <summary>
    ''' Dispatches on the tool key; any exception from an action is shown in a translated message
    ''' box.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Select Case e.Tool.Key
                Case "Add"
                    BalikPohledavek.GetInterface.Add()
                Case "Edit"
                    ' Opens the first selected row by its ID cell; multiple selection still acts
                    ' on one row only.
                    BalikPohledavek.GetInterface.Open(Grd.Selected.Rows(0).Cells("ID").Value)
                Case "Delete"
                    If Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(239), MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                        ' The list is reloaded only when the delete call reports success; on a
                        ' cancelled confirmation or a failed delete the grid keeps its current
                        ' rows.
                        If BalikPohledavek.Delete(Grd.Selected.Rows(0).Cells("ID").Value()) Then Nacist()
                    End If
                Case "Export"
                    ' Export is refused without permission 195; the exit happens before the grid
                    ' is exported.
                    If AccessRightManager.OveritOpravneni(195) = False Then Exit Sub
                    Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)
                Case "Gener"
                    Dim Frm As FrmGenerator
                    Frm = New FrmGenerator
                    ' Opens the generator form with this form passed as its owner to FormManager.
                    FormManager.Show(Frm, Me)
            End Select
        Catch
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the selected document on double-click, but only when the double-click landed on a row
    ''' or inside one. Clicks on headers or empty grid area exit early.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Dim oTmpGrid As Infragistics.Win.UltraWinGrid.UltraGrid
        Dim lastElement As Infragistics.Win.UIElement
        Dim RowElement As Infragistics.Win.UltraWinGrid.RowUIElement

        oTmpGrid = CType(sender, Infragistics.Win.UltraWinGrid.UltraGrid)
        'Instance UIElementu na nejvetsi element ktery obsahuje posledne aktivovany prvek
        lastElement = oTmpGrid.DisplayLayout.UIElement.LastElementEntered

        'Zkusime prevest nejaky element na Element radku, pokud se jedna o element ktery uzivatel zvolil, bude se jednat o nej
        If TypeOf lastElement Is Infragistics.Win.UltraWinGrid.RowUIElement Then
            RowElement = lastElement
        Else
            'Preverte jestli prvek na ktery provedl uzivatel klik neni uvnitr radku
            'Dotaz do gridu abychom nasli jeho vlastni element
            RowElement = lastElement.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement))
            'Pokud prvek ve kterem se uzivatel rozhodl provest akci neni uvnitr radku , pak neni co resit (kliknul do gridu do mista kde se nenachazi zadny radek
            If RowElement Is Nothing Then Exit Sub
        End If

        Try
            ' The row is taken from the selection rather than from RowElement. With
            ' CellClickAction set to RowSelect, the click has already selected that row. Failures
            ' here are ignored without a message.
            BalikPohledavek.GetInterface.Open(Grd.Selected.Rows(0).Cells("ID").Value)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Each search from the find bar reruns both queries and rebinds the grid.
    ''' </summary>
    Private Sub AxFindBar1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy) Handles AxFindBar1.Find
        Nacist()
    End Sub
    End Class
