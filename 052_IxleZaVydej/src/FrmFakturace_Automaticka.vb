' Lists warehouse issue notes still waiting to be invoiced, grouped by customer, recipient,
' carrier and payment type, and turns the selected groups into issued invoices. NacistVydejky
' fills a two-band grid whose group rows and note rows are linked by a text key built from those
' four IDs. Selection changes drive ValidateItems, which fills a warning list, and SetTlacitka,
' which enables actions. BtnStart_Click calls Fakturovat once per selected group row; it builds
' one invoice from all matching notes, completes and prints it, and writes each step to the log
' box and a shared progress window.
Imports Core
Imports Core.NETCore
Imports Core.EventArgs
Imports Core.IxleZaGrid
Imports Ixleza.Controls
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinListView
Imports Core.CurrentConnection
Imports Infragistics.Win.UltraWinExplorerBar


Public Class FrmFakturace_Automaticka
    Inherits IForm

    ''' <summary>
    ''' Five appearances used as status icons on grid cells and validation list items; their images
    ''' are attached in the constructor.
    ''' </summary>
    Dim APArrow As New Infragistics.Win.Appearance("ApArrow")
    Dim APWarning As New Infragistics.Win.Appearance("APWarning")
    Dim APError As New Infragistics.Win.Appearance("APError")
    Dim APInfo As New Infragistics.Win.Appearance("APInfo")
    Dim APOk As New Infragistics.Win.Appearance("APOk")

    ''' <summary>
    ''' Fills the invoice-kind combo, attaches the icon images and loads the printer list before the
    ''' grid is ever filled.
    ''' </summary>
    Sub New()

         
        ' Toto volání je vyžadováno Návrhářem.
        InitializeComponent()

        ' Přidejte všechny inicializace po volání InitializeComponent().
        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)
          
        CboDruhDokladu.Items.Add(Core.NETCore.Doklady.Vydane.Enums.Druhy.Klasicka, Translator.LocalizedString(916))
        CboDruhDokladu.Items.Add(Core.NETCore.Doklady.Vydane.Enums.Druhy.Zalohova, Translator.LocalizedString(917))
        ' Index 0 is the classic invoice, added first. Fakturovat and SetTlacitka read
        ' SelectedItem.DataValue, so the combo must not be left without a selection.
        CboDruhDokladu.SelectedIndex = 0
        Dim IDKlasickaFaktura As Integer
        IDKlasickaFaktura = Core.NETCore.Documents.Settings.Printing.IDBaseReport(Core.NETCore.Doklady.Vydane.Enums.VychoziTiskopisy.FakturaVydana)

        APArrow.Image = My.Resources.Arrow_Red_Down_16
        APWarning.Image = My.Resources.Warning_16
        APError.Image = My.Resources.Error_16
        APInfo.Image = My.Resources.Info_16
        APOk.Image = My.Resources.ok_blue_16_new


        ' cboTiskarna is used only while chkZvolitTiskarnu is checked: SetTlacitka enables it
        ' then, and Fakturovat lets its value replace the report's printer.
        Core.Printing.UI.GetList_Printers(cboTiskarna, "", Core.Enums.PrinterUseTCPServer.[Default])


    End Sub

    ''' <summary>
    ''' Reloads the grid. A grouped query (Tbl, one row per customer/recipient/carrier/payment key)
    ''' and a detail query (Tbl2, one row per note) run with the same filters, are linked by Klic
    ''' and bound to Grd. The wait cursor is set on this form and on the main window, with DoEvents
    ''' around it so both repaint before the blocking queries. Errors go to the shared handler, and
    ''' the cursors are restored afterwards either way.
    ''' </summary>
    Sub NacistVydejky()
        Application.DoEvents()
        Cursor = Cursors.WaitCursor
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()
        Try


            Dim Query As String
            Dim QUery2 As String
            Dim AdapTer1 As SqlDataAdapter
            Dim AdapTer2 As SqlDataAdapter
            Dim Dts As DataSet


            ' The innermost level takes issue notes of the current warehouse that match all of
            ' these: dated from @DatumOd, shipped up to @DatumDo, ID_Doklad null, 0 or -1, not
            ' cancelled, not internal, not flagged Expedovat_sNecim, and with at least one item
            ' whose ID_Doklad is -1. The middle level groups them per key, giving the note count
            ' (Pocet), the summed amount (Castka) and PocetDL, today's DOKLADY count for the same
            ' contact and recipient. The outer join adds PocetEP, the number of order item rows
            ' with quantity still to dispatch.
            Query = "SELECT				DTBL2.ID, 							DTBL2.Klic ,            							DTBL2.ID_Dodavatel, 							DTBL2.ID_Prijemce, 							DTBL2.ID_Doprava ,       " _
                & "							DTBL2.ID_FormaUhrady,        							'' as Ikona1 ,         							'' as Ikona2 ,        							DTBL2.Nazev,             " _
                & "							DTBL2.ADR_Prijemce,          							DTBL2.Doprava,             							DTBL2.FormaUhrady,           							DTBL2.Pocet, " _
                & "							OBJEDNAVKY.cid as PocetEP,    							DTBL2.PocetDL, 							DTBL2.Poznamka, 							DTBL2.Castka FROM (  " _
                & "SELECT      ID,            convert(nvarchar(10),isnull(ID_Dodavatel,-1)) + '_' + convert(nvarchar(10),isnull(ID_Prijemce,-1)) + '_' + convert(nvarchar(10),isnull(ID_Doprava,-1)) + '_' + convert(nvarchar(10),isnull(ID_FormaUhrady,-1)) as Klic ,            " _
                & "isnull(ID_Dodavatel,-1) as ID_Dodavatel,            isnull(ID_Prijemce,-1) as ID_Prijemce,            isnull(ID_Doprava,-1) as ID_Doprava ,            isnull(ID_FormaUhrady,-1) as ID_FormaUhrady,            " _
                & "Nazev,            ADR_Prijemce,            Doprava,            FormaUhrady,            Count(IDPrijemka) as Pocet,            Max(DOKLADY_Pocet.cid) as PocetDL ,            Poznamka,            sum(Castka) as Castka            " _
                & "FROM       (SELECT      SYSTEM_Kontakty.ID,                                    v_KONTAKTY_Nazev.Nazev,                                    DOPRAVA_CIS_SkupinyDoprav.NazevDopravy as Doprava,                        " _
                & "DOKLADY_Prijemky.ID as IDPrijemka,                        isnull(Prijemce.Ulice,'') + ', ' + isnull(Prijemce.PSC,'') + ', ' + isnull(Prijemce.Mesto,'') as ADR_Prijemce,                        " _
                & "DOKLADY_Prijemky.ID_Dodavatel ,                        DOKLADY_Prijemky.ID_Prijemce ,                        DOKLADY_Prijemky.ID_Doprava ,                        DOKLADY_Prijemky.ID_FormaUhrady ,                        " _
                & "CASE WHEN DOKLADY_Prijemky.ID_FormaUhrady=2 THEN 'Převodem' ELSE 'Hotově' END as FormaUhrady,                        SYSTEM_Kontakty.Poznamka_1 as Poznamka,                         " _
                & "DOKLADY_Prijemky.Castka FROM       SYSTEM_Kontakty            JOIN            (SELECT * FROM                    DOKLADY_Prijemky                    LEFT JOIN                    " _
                & "(SELECT Sum(Cena_Celkem_PoSleve) as Castka , ID_Prijemka FROM DOKLADY_Polozky  with (nolock) GROUP BY ID_Prijemka) SOUCET                    ON DOKLADY_Prijemky.ID=SOUCET.ID_Prijemka                 ) DOKLADY_Prijemky            " _
                & "ON SYSTEM_Kontakty.ID = DOKLADY_Prijemky.ID_Dodavatel            LEFT JOIN            v_KONTAKTY_Nazev            ON v_KONTAKTY_Nazev.ID = SYSTEM_Kontakty.ID            " _
                & "LEFT JOIN            SYSTEM_Kontakty Prijemce            ON DOKLADY_Prijemky.ID_Prijemce = Prijemce.ID            " _
                & "LEFT JOIN            DOPRAVA_CIS_SkupinyDoprav            ON DOKLADY_Prijemky.ID_Doprava = DOPRAVA_CIS_SkupinyDoprav.ID            " _
                & "LEFT JOIN (SELECT count(ID) as Pocet, ID_Prijemka FROM DOKLADY_Polozky  with (nolock) WHERE ID_Doklad=-1 GROUP BY ID_Prijemka) SOUCETNevyfakturovany            " _
                & "ON DOKLADY_Prijemky.ID=SOUCETNevyfakturovany.ID_Prijemka WHERE			 DOKLADY_Prijemky.ID_Sklad=@IDSklad" _
                & " AND 						DOKLADY_Prijemky.ID_Typ=" & Core.NETCore.Doklady.Prijate.Enums.Druhy.Vydejka _
                & " AND 						 DOKLADY_Prijemky.Datum>=@DatumOd" _
                & " AND 						DOKLADY_Prijemky.Datum_Expedice<=@DatumDo" _
                & " AND            isnull(DOKLADY_Prijemky.ID_Doklad,0) in (0,-1)   AND            isnull(DOKLADY_Prijemky.Je_Storno,0)=0   AND            isnull(SOUCETNevyfakturovany.Pocet,0)>0  AND            " _
                & "isnull(DOKLADY_Prijemky.Je_Interni,0)=0  AND            isnull(DOKLADY_Prijemky.Expedovat_sNecim,0)=0            ) DTBL            LEFT JOIN            " _
                & "(SELECT Count(ID) as cid, ID_Kontakt as IDK,ID_Prijemce as IDP FROM (SELECT * FROM DOKLADY WHERE Year(Datum)=@Rok" _
                & " AND Month(Datum)=@Mesic" _
                & " and Day(Datum)=@Den" _
                & ") DOKLADY GROUP BY ID_Kontakt,ID_Prijemce ) DOKLADY_Pocet            ON DTBL.ID_Dodavatel=DOKLADY_Pocet.IDK AND DTBL.ID_Prijemce=DOKLADY_Pocet.IDP GROUP BY   " _
                & "ID,            Nazev,            ADR_Prijemce,            Doprava,            FormaUhrady,            ID_Dodavatel,            ID_Prijemce,            ID_Doprava ,            ID_FormaUhrady,            Poznamka 	)	 DTBL2 		" _
                & "LEFT JOIN (SELECT Count(OBJEDNAVKY.ID) as cid, ID_Kontakt, ID_Prijemce FROM OBJEDNAVKY with (nolock)  JOIN  OBJEDNAVKY_Polozky Polozky with (nolock) ON Polozky.ID_Objednavka=OBJEDNAVKY.ID WHERE Polozky.Mnozstvi_Expedovat>0 and OBJEDNAVKY.ID_Kontakt > 0    " _
                & "GROUP BY ID_Kontakt, ID_Prijemce) Objednavky            ON DTBL2.ID_Dodavatel = OBJEDNAVKY.ID_Kontakt AND DTBL2.ID_Prijemce = OBJEDNAVKY.ID_Prijemce       		ORDER BY  DTBL2.Nazev "

            ' Detail query with the same filters, minus the DOKLADY count. Its Klic is built
            ' exactly like the parent's: IDs joined by underscores, with -1 for null. For example,
            ' contact 12, recipient 34, no carrier and payment 2 give 12_34_-1_2. Both expressions
            ' must stay identical, or notes lose their group row.
            QUery2 = "SELECT     DOKLADY_Prijemky.ID,            DOKLADY_Prijemky.ID_Dodavatel,            " _
                & "convert(nvarchar(10),isnull(ID_Dodavatel,-1)) + '_' + convert(nvarchar(10),isnull(ID_Prijemce,-1)) + '_' + convert(nvarchar(10),isnull(ID_Doprava,-1)) + '_' + convert(nvarchar(10),isnull(ID_FormaUhrady,-1)) as Klic ,            " _
                & "DOKLADY_Prijemky.Cislo ,            DOKLADY_Prijemky.Datum,            DOKLADY_Prijemky.Poznamka,            Castka FROM       DOKLADY_Prijemky            JOIN            SYSTEM_Kontakty            " _
                & "ON DOKLADY_Prijemky.ID_Dodavatel = SYSTEM_Kontakty.ID            LEFT OUTER JOIN            " _
                & "(SELECT Sum(Cena_Celkem_PoSleve) as Castka , ID_Prijemka FROM DOKLADY_Polozky  with (nolock) GROUP BY ID_Prijemka) SOUCET            ON DOKLADY_Prijemky.ID=SOUCET.ID_Prijemka            " _
                & "LEFT JOIN (SELECT count(ID) as Pocet, ID_Prijemka FROM DOKLADY_Polozky  with (nolock) WHERE ID_Doklad=-1 GROUP BY ID_Prijemka) SOUCETNevyfakturovany            " _
                & "ON DOKLADY_Prijemky.ID=SOUCETNevyfakturovany.ID_Prijemka WHERE      DOKLADY_Prijemky.ID_Sklad=@IDSklad" _
                & " AND            DOKLADY_Prijemky.ID_Typ=" & Core.NETCore.Doklady.Prijate.Enums.Druhy.Vydejka _
                & " AND            DOKLADY_Prijemky.Datum>=@DatumOd" _
                & " AND            DOKLADY_Prijemky.Datum_Expedice<=@DatumDo" _
                & " AND            isnull(DOKLADY_Prijemky.ID_Doklad,0) in (0,-1)   AND            isnull(DOKLADY_Prijemky.Je_Storno,0)=0   AND            isnull(DOKLADY_Prijemky.Je_Interni,0)=0  AND            " _
                & "isnull(SOUCETNevyfakturovany.Pocet,0)>0  AND            isnull(DOKLADY_Prijemky.Expedovat_sNecim,0)=0 ORDER BY   DOKLADY_Prijemky.Cislo "

            ' Both adapters use the shared connection; SqlDataAdapter.Fill opens it if it is
            ' closed and closes it again afterwards.
            Dts = New DataSet
            AdapTer1 = New SqlDataAdapter(Query, Core.NETCore.Database.Connection)
            AdapTer2 = New SqlDataAdapter(QUery2, Core.NETCore.Database.Connection)
            ' @DatumOd is 23:59:59 of the day 30 days back on the client clock. DateSerial rolls a
            ' negative day into the previous month: on day 5 the day argument is -25, which lands
            ' 30 days earlier. A note dated on that first day before 23:59:59 therefore falls
            ' outside the range. @DatumDo is 23:59:59 of the server's current date.
            AdapTer1.SelectCommand.Parameters.AddWithValue("@IDSklad", CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad)
            AdapTer1.SelectCommand.Parameters.AddWithValue("@DatumOd", DateSerial(Now.Year, Now.Month, Now.Day - 30).Add(New TimeSpan(23, 59, 59)))
            AdapTer1.SelectCommand.Parameters.AddWithValue("@DatumDo", DateSerial(Core.DateTime.ServerDateTime.ServerDate.Year, Core.DateTime.ServerDateTime.ServerDate.Month, Core.DateTime.ServerDateTime.ServerDate.Day).Add(New TimeSpan(23, 59, 59)))
            ' @Rok, @Mesic and @Den are used only by the grouped query's DOKLADY count, so only
            ' AdapTer1 gets them; they come from the client clock.
            AdapTer1.SelectCommand.Parameters.AddWithValue("@Rok", Now.Year)
            AdapTer1.SelectCommand.Parameters.AddWithValue("@Mesic", Now.Month)
            AdapTer1.SelectCommand.Parameters.AddWithValue("@Den", Now.Day)
            ' AdapTer2 takes the same warehouse and date bounds as AdapTer1, so that every note
            ' falls into a group row that Tbl also returns.
            AdapTer2.SelectCommand.Parameters.AddWithValue("@IDSklad", CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad)
            AdapTer2.SelectCommand.Parameters.AddWithValue("@DatumOd", DateSerial(Now.Year, Now.Month, Now.Day - 30).Add(New TimeSpan(23, 59, 59)))
            AdapTer2.SelectCommand.Parameters.AddWithValue("@DatumDo", DateSerial(Core.DateTime.ServerDateTime.ServerDate.Year, Core.DateTime.ServerDateTime.ServerDate.Month, Core.DateTime.ServerDateTime.ServerDate.Day).Add(New TimeSpan(23, 59, 59)))
            AdapTer1.Fill(Dts, "Tbl")
            AdapTer2.Fill(Dts, "Tbl2")
            ' Relations.Add also creates a unique constraint on Tbl.Klic and a foreign key on
            ' Tbl2.Klic. The grouped query must therefore yield one row per key, and every note
            ' key must exist in Tbl; otherwise this call throws and the grid is not rebound. The
            ' relation is what gives the grid its second band.
            Dts.Relations.Add(Dts.Tables("Tbl").Columns("Klic"), Dts.Tables("Tbl2").Columns("Klic"))

            ' Makes the note date column non-editable through the grid binding.
            Dts.Tables("Tbl2").Columns("Datum").ReadOnly = True
            Grd.SetDataBinding(Dts, "Tbl")
            Core.NETCore.Database.Close(AdapTer1)
            Core.NETCore.Database.Close(AdapTer2)

            ' Re-evaluates action states and the selection counter after the new data is bound.
            SetTlacitka()

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
        Application.DoEvents()
        Cursor = Cursors.Default
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Rebuilds the warning list each time the grid selection changes.
    ''' </summary>
    Private Sub Grd_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles Grd.AfterSelectChange
        ValidateItems()
    End Sub

    ''' <summary>
    ''' Runs when the data set is bound. It hides the key columns, sets localized captions, widths,
    ''' formats and fonts for both bands, and then loads the stored view.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.None
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

        e.Layout.Bands(0).ColHeadersVisible = True
        e.Layout.Bands(0).ColHeaderLines = 2

        ' Columns 0 to 5 of band 0 are ID, Klic, ID_Dodavatel, ID_Prijemce, ID_Doprava and
        ' ID_FormaUhrady, in the grouped query's SELECT order. Reordering that SELECT changes
        ' which columns these indexes hide.
        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns(1).Hidden = True
        e.Layout.Bands(0).Columns(2).Hidden = True
        e.Layout.Bands(0).Columns(3).Hidden = True
        e.Layout.Bands(0).Columns(4).Hidden = True
        e.Layout.Bands(0).Columns(5).Hidden = True

        ' Ikona1 and Ikona2 are the empty string columns the query adds only to carry the icons
        ' set in Grd_InitializeRow.
        e.Layout.Bands(0).Columns("Ikona1").Header.Caption = ""
        e.Layout.Bands(0).Columns("Ikona2").Header.Caption = ""
        e.Layout.Bands(0).Columns("Nazev").Header.Caption = Translator.LocalizedString(918)
        e.Layout.Bands(0).Columns("ADR_Prijemce").Header.Caption = Translator.LocalizedString(919)
        e.Layout.Bands(0).Columns("Doprava").Header.Caption = Translator.LocalizedString(920)
        e.Layout.Bands(0).Columns("FormaUhrady").Header.Caption = Translator.LocalizedString(921)
        e.Layout.Bands(0).Columns("Pocet").Header.Caption = Translator.LocalizedString(922)
        e.Layout.Bands(0).Columns("PocetEP").Header.Caption = Translator.LocalizedString(923)
        e.Layout.Bands(0).Columns("Poznamka").Header.Caption = Translator.LocalizedString(924)
        e.Layout.Bands(0).Columns("PocetDL").Header.Caption = Translator.LocalizedString(925)
        e.Layout.Bands(0).Columns("Castka").Header.Caption = Translator.LocalizedString(926)


        e.Layout.Bands(0).Columns("Ikona1").Width = 35
        e.Layout.Bands(0).Columns("Ikona2").Width = 35
        e.Layout.Bands(0).Columns("Nazev").Width = 150
        e.Layout.Bands(0).Columns("ADR_Prijemce").Width = 190
        e.Layout.Bands(0).Columns("Doprava").Width = 130
        e.Layout.Bands(0).Columns("FormaUhrady").Width = 120
        e.Layout.Bands(0).Columns("Pocet").Width = 80
        e.Layout.Bands(0).Columns("PocetEP").Width = 80
        e.Layout.Bands(0).Columns("Poznamka").Width = 200
        e.Layout.Bands(0).Columns("PocetDL").Width = 70
        e.Layout.Bands(0).Columns("Castka").Width = 80

        e.Layout.Bands(0).Columns("Castka").Format = "# ### ##0.00"

        e.Layout.Bands(0).Columns("Pocet").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("PocetEP").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("PocetDL").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Castka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        e.Layout.Bands(0).Columns("Nazev").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Nazev").CellAppearance.FontData.Name = "Arial"
 

        ' Note rows show no header. Their first three columns, ID, ID_Dodavatel and Klic, are
        ' hidden by index just below, again following the detail query's SELECT order.
        e.Layout.Bands(1).ColHeadersVisible = False

        e.Layout.Bands(1).Columns(0).Hidden = True
        e.Layout.Bands(1).Columns(1).Hidden = True
        e.Layout.Bands(1).Columns(2).Hidden = True

        e.Layout.Bands(1).Columns("Cislo").Header.Caption = Translator.LocalizedString(927)
        e.Layout.Bands(1).Columns("Datum").Header.Caption = Translator.LocalizedString(928)
        e.Layout.Bands(1).Columns("Poznamka").Header.Caption = Translator.LocalizedString(929)
        e.Layout.Bands(1).Columns("Castka").Header.Caption = Translator.LocalizedString(930)

        e.Layout.Bands(1).Columns("Cislo").Header.VisiblePosition = 0
        e.Layout.Bands(1).Columns("Datum").Header.VisiblePosition = 2
        e.Layout.Bands(1).Columns("Poznamka").Header.VisiblePosition = 3

        e.Layout.Bands(1).Columns("Cislo").Width = 100
        e.Layout.Bands(1).Columns("Datum").Width = 100
        ' The remark column gets the grid width minus 300, measured when the layout is
        ' initialised.
        e.Layout.Bands(1).Columns("Poznamka").Width = Me.Grd.Width - 300

        e.Layout.Bands(1).Columns("Castka").Format = "# ### ##0.00"
        e.Layout.Bands(1).Columns("Castka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        e.Layout.Bands(1).Columns("Cislo").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(1).Columns("Cislo").CellAppearance.FontData.Name = "Arial"
        e.Layout.Bands(1).Columns("Poznamka").CellAppearance.ForeColor = Color.Crimson

        ' Loads the stored grid view under a fixed key, after the defaults above have been set.
        AxFindBar1.LoadVzhled(Me.Grd, "AUTOMATICKA_FAKTURACE_123496845977_SADR")

    End Sub

    ''' <summary>
    ''' Sets status icons on group rows only: an arrow in Ikona1 when order items are still to
    ''' dispatch, an info icon in Ikona2 when any of the group's notes has a remark, and the OK icon
    ''' in Ikona1 when neither applies. Any exception is swallowed, leaving whatever icons were set
    ''' so far.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try

            If e.Row.Band.Index = 0 Then
                Dim JeOK As Boolean = True

                ' Value & "" turns a null cell into an empty string, which Val reads as 0, so a
                ' group without pending orders gets no arrow.
                If Val(e.Row.Cells("PocetEP").Value & "") > 0 Then
                    e.Row.Cells("Ikona1").Appearance = Me.APArrow
                    JeOK = False
                End If

                Dim o As Integer

                ' The loop does not stop at the first remark; later matches only set the same icon
                ' again.
                For o = 0 To e.Row.ChildBands(0).Rows.Count - 1
                    If Len(Trim(e.Row.ChildBands(0).Rows(o).Cells("Poznamka").Value & "")) > 0 Then
                        e.Row.Cells("Ikona2").Appearance = Me.APInfo
                        JeOK = False
                    End If
                Next

                If JeOK Then
                    e.Row.Cells("Ikona1").Appearance = Me.APOk
                End If
            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Invoices one group. The four IDs are the group row's key parts, with -1 standing for a null
    ''' ID as in the grid's Klic. It gathers the matching notes, builds one invoice from them,
    ''' completes it, and prints or registers the related documents, logging each step. An Exit Sub
    ''' still passes through Finally but skips the completion lines at Dokonceni. A GoTo Dokonceni
    ''' skips the remaining printing but still logs completion.
    ''' </summary>
    Private Sub Fakturovat(ByVal IDKontakt As Integer, ByVal IDPrijemce As Integer, ByVal IDSkupinaDoprav As Integer, ByVal IDFormaUhrady As Integer)
        TxtProtokol.AppendText(vbNewLine & Format(Now, "dd.MM.yyyy HH:mm:ss") & " - " & Translator.LocalizedString(931) & " : " & Core.NETCore.Partneri.Partner.Nazev(IDKontakt))
        Dim Reader As SqlDataReader
        ' The command runs on the module's shared connection; Finally releases it together with
        ' the reader.
        Dim Commander As New SqlCommand
        Commander.Connection = Core.NETCore.Database.Connection
        Reader = Nothing

        Dim IDDokladHlavicka As Integer
        IDDokladHlavicka = -1

        Try

            ' Selects this key's notes with the grid's filters. ID_Doklad < 1 and > -2 admits the
            ' integers 0 and -1, with null counted as 0, which is the same set as the grid's IN
            ' (0,-1). Unlike the grid, it does not require items whose ID_Doklad is -1.
            Commander.CommandText = "SELECT     *   FROM       DOKLADY_Prijemky WHERE      DOKLADY_Prijemky.ID_Dodavatel=@IDKontakt" _
                & " AND            isnull(DOKLADY_Prijemky.ID_Prijemce,-1)=@IDPrijemce" _
                & "  AND            isnull(DOKLADY_Prijemky.ID_Doprava,-1)=@IDDoprava" _
                & "  AND            isnull(DOKLADY_Prijemky.ID_FormaUhrady,-1)=@IDFormaUhrady" _
                & "  AND            DOKLADY_Prijemky.ID_Sklad=@IDSklad" _
                & " AND            DOKLADY_Prijemky.ID_Typ=" & Core.NETCore.Doklady.Prijate.Enums.Druhy.Vydejka _
                & " AND            DOKLADY_Prijemky.Datum>=@DatumOd" _
                & " AND            DOKLADY_Prijemky.Datum_Expedice<=@DatumDo" _
                & " AND            isnull(DOKLADY_Prijemky.ID_Doklad,0)<1   AND            isnull(DOKLADY_Prijemky.ID_Doklad,0)>-2  AND            isnull(DOKLADY_Prijemky.Je_Storno,0)=0   AND            " _
                & "isnull(DOKLADY_Prijemky.Je_Interni,0)=0  AND            isnull(DOKLADY_Prijemky.Expedovat_sNecim,0)=0  "
            Commander.Parameters.AddWithValue("@IDKontakt", IDKontakt)
            Commander.Parameters.AddWithValue("@IDPrijemce", IDPrijemce)
            Commander.Parameters.AddWithValue("@IDDoprava", IDSkupinaDoprav)
            Commander.Parameters.AddWithValue("@IDFormaUhrady", IDFormaUhrady)
            Commander.Parameters.AddWithValue("@IDSklad", CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad)
            ' The date bounds are computed the same way as in NacistVydejky, evaluated at the
            ' moment of invoicing.
            Commander.Parameters.AddWithValue("@DatumOd", DateSerial(Now.Year, Now.Month, Now.Day - 30).Add(New TimeSpan(23, 59, 59)))
            Commander.Parameters.AddWithValue("@DatumDo", DateSerial(Core.DateTime.ServerDateTime.ServerDate.Year, Core.DateTime.ServerDateTime.ServerDate.Month, Core.DateTime.ServerDateTime.ServerDate.Day).Add(New TimeSpan(23, 59, 59)))


            Reader = Commander.ExecuteReader

            Dim IDTiskCislo As Integer


            While Reader.Read
                ' The invoice header is created from the first note only; later notes are added to
                ' it. If no note matches, no header is created and the steps below are skipped.
                If IDDokladHlavicka = -1 Then
 
                    ' The header takes the invoice kind from the combo, and the partner,
                    ' recipient, payment, carrier and sub-carrier from the first note; Val of an
                    ' empty field gives 0.
                    Dim op As New Core.NETCore.Doklady.Vydane.Doklad.CreateOptions
                    With op
                        .DruhDokladu = CType(CboDruhDokladu.SelectedItem.DataValue, Core.NETCore.Doklady.Vydane.Enums.Druhy)
                        .IDPartner = Val(Reader("ID_Dodavatel") & "")
                        .IDPrijemce = Val(Reader("ID_Prijemce") & "")
                        .IDFormaUhrady = Val(Reader("ID_FormaUhrady") & "")
                        .IDDoprava = Val(Reader("ID_Doprava") & "")
                        .IDDopravaPoddoprava = Val(Reader("ID_Doprava_Poddoprava") & "")
                    End With

                    ' Create returns the new invoice ID. Any value of 0 or less is treated as
                    ' failure: it is logged and processing of this group ends with no invoice.
                    IDDokladHlavicka = Core.NETCore.Doklady.Vydane.Doklad.Create(op)

                    If IDDokladHlavicka > 0 Then
                        TxtProtokol.AppendText(vbNewLine & "> " & Translator.LocalizedString(932) & " : " & Core.NETCore.Doklady.UniversalController.Cislo(IDDokladHlavicka))
                        ' DoEvents after log lines lets the log and the progress window repaint
                        ' while the work runs on the UI thread.
                        Application.DoEvents()

                    Else
                        TxtProtokol.AppendText(vbNewLine & "> " & Translator.LocalizedString(933))
                        Application.DoEvents()
                        Exit Sub
                    End If
                End If

                ' Moves the note onto the invoice, then copies customer and recipient details from
                ' it; this runs for every note, the first one included.
                Core.NETCore.Warehouse.Vydejka.VydejkaDoDokladu(IDDokladHlavicka, Reader("ID"))
                Core.NETCore.Doklady.Vydane.Doklad.ImportInfoOdberatel_zVydejky(IDDokladHlavicka, IDKontakt, Reader("ID"))
                Core.NETCore.Doklady.Vydane.Doklad.ImportInfoPrijemce_zVydejky(IDDokladHlavicka, Reader("ID"))
                TxtProtokol.AppendText(vbNewLine & "> " & Translator.LocalizedString(934) & Trim(Reader("Cislo") & ""))

            End While

            ' The reader is closed before the invoice is completed. With no matching note,
            ' IDDokladHlavicka is still -1 and the group ends here, with no progress update and no
            ' completion lines.
            Reader.Close()
            If IDDokladHlavicka = -1 Then Exit Sub
            ' Progress is keyed by the contact ID, the same key BtnStart_Click used when adding
            ' the task; values climb from 10 to 100 at Dokonceni.
            Core.NETCore.UserInterface.UI.MultitaskChange(IDKontakt.ToString, 10)

            ' Totals are recalculated after all notes are attached, and again after the chained
            ' items, so that amounts include every added line before the payment and print steps
            ' read them.
            Core.NETCore.Doklady.Vydane.Doklad.PrepocetDokladu(IDDokladHlavicka)

            TxtProtokol.AppendText(vbNewLine & "> " & Translator.LocalizedString(935))
            Application.DoEvents()
            Core.NETCore.UserInterface.UI.MultitaskChange(IDKontakt.ToString, 20)

            Core.NETCore.Doklady.Vydane.AutomatedItems.PridatAutomatickePolozky(IDDokladHlavicka, Core.frmAddService.DocumentType.Faktura)

            TxtProtokol.AppendText(vbNewLine & "> " & Translator.LocalizedString(936))
            Application.DoEvents()
            Core.NETCore.UserInterface.UI.MultitaskChange(IDKontakt.ToString, 30)

            Core.NETCore.Doklady.Vydane.Polozka.AddChainedItems(CurrentConnection.mdCurrent.GetCurrentSessionInfo, IDDokladHlavicka)

            TxtProtokol.AppendText(vbNewLine & "> " & Translator.LocalizedString(937))
            Application.DoEvents()
            Core.NETCore.Doklady.Vydane.Doklad.PrepocetDokladu(IDDokladHlavicka)

            TxtProtokol.AppendText(vbNewLine & "> " & Translator.LocalizedString(938))
            Application.DoEvents()
            Core.NETCore.UserInterface.UI.MultitaskChange(IDKontakt.ToString, 40)


            ' Advance invoice only: unless it is already paid, a receipt cash document is created
            ' when the user has a cash register. Without one, the user is told, the log notes it,
            ' and the group stops before any printing.
            If CboDruhDokladu.SelectedItem.DataValue = Core.NETCore.Doklady.Vydane.Enums.Druhy.Zalohova Then
                TxtProtokol.AppendText(vbNewLine & "> " & Translator.LocalizedString(939))
                System.Windows.Forms.Application.DoEvents()


                Dim MojePokladni_CastkaDokladu As Core.NETCore.Doklady.UniversalController.CastkaDokladu = Core.NETCore.Doklady.UniversalController.Castka(IDDokladHlavicka)
                If MojePokladni_CastkaDokladu.Uhrada <> Core.NETCore.Doklady.UniversalController.StavDokladu.Uhrazeno Then
                    If Core.NETCore.Users.User.MaPokladnu = False Then
                        Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(798), MsgBoxStyle.Information, Nothing, "")
                        TxtProtokol.AppendText(vbNewLine & "> " & Translator.LocalizedString(940))
                        System.Windows.Forms.Application.DoEvents()
                        Exit Sub
                    Else

                        Core.NETCore.Pokladna.PokladniDoklad.Create(CurrentConnection.mdCurrent.GetCurrentSessionInfo, IDDokladHlavicka, Core.NETCore.Pokladna.PokladniDoklad.TypRadyPD.Prijmovy, True, 0, -1)

                    End If
                End If

            End If


            Dim IDDoprava As Integer
            ' The carrier ID is resolved from the carrier group and the payment type. It selects
            ' the label, cost sheet and slip settings below, and a value of 0 or less skips the
            ' cost sheet block.
            IDDoprava = Core.NETCore.Dopravy.Doprava.DopravakDopravniSluzbe(IDSkupinaDoprav, IDFormaUhrady)


            Dim IDKlasickaFaktura As Integer
            IDKlasickaFaktura = -1

            Dim Tiskport As String = ""

            ' Picks the invoice report: classic invoices by the invoice's price type, advance
            ' invoices by their own report. If the price type matches neither case,
            ' IDKlasickaFaktura stays -1.
            Select Case CInt(CboDruhDokladu.SelectedItem.DataValue)
                Case Core.NETCore.Doklady.Vydane.Enums.Druhy.Klasicka
                    Select Case Core.NETCore.Doklady.Vydane.Doklad.TypCeny(IDDokladHlavicka)
                        Case Core.NETCore.Doklady.Vydane.Enums.TypCeny.NakupniCeny
                            IDKlasickaFaktura = Core.NETCore.Documents.Settings.Printing.IDBaseReport(Core.NETCore.Doklady.Vydane.Enums.VychoziTiskopisy.FakturaVydana)
                        Case Core.NETCore.Doklady.Vydane.Enums.TypCeny.VlastniCeny
                            IDKlasickaFaktura = Core.NETCore.Documents.Settings.Printing.IDBaseReport(Core.NETCore.Doklady.Vydane.Enums.VychoziTiskopisy.FakturaVydana_Scenami)
                    End Select
                Case Core.NETCore.Doklady.Vydane.Enums.Druhy.Zalohova
                    IDKlasickaFaktura = Core.NETCore.Documents.Settings.Printing.IDBaseReport(Core.NETCore.Doklady.Vydane.Enums.VychoziTiskopisy.ZalohovaFakturaVydana)
            End Select
            ' Without the fiscal module, the invoice is printed from its report settings. With it,
            ' a receipt is written to the fiscal device instead and the invoice report is not
            ' printed here.
            If Core.NETCore.Hardware.FiscalRegister.LoadFiskalSettings.PouzivatFiskalniModul = False Then

                Dim ps As Core.Shared.Setting.Structures.PrintDocumentSetting = Core.Setting.SettingForPrint.DocumentSetting(IDKlasickaFaktura)
                ' When chkZvolitTiskarnu is checked, the printer chosen on the form replaces the
                ' report's configured one.
                Tiskport = IIf(chkZvolitTiskarnu.Checked, cboTiskarna.SelectedItem.DataValue, ps.Printer)
                Dim TiskNasobnost As Integer = 1
                ' With payment type 5, alonze checked and a classic invoice, the plain invoice is
                ' not printed here. The invoice with alonze is printed further down, and that step
                ' runs only for a classic invoice with IDDoprava > 0.
                If Core.NETCore.Doklady.Prijate.Doklad.IDPaymentType(IDDokladHlavicka) = 5 And ChkAlonze.Checked = True And CInt(CboDruhDokladu.SelectedItem.DataValue) = Core.NETCore.Doklady.Vydane.Enums.Druhy.Klasicka Then
                    TiskNasobnost = 0
                Else
                    TiskNasobnost = ps.Copies
                End If

                ' Printing runs only with a positive copy count, so a report set to 0 copies is
                ' skipped as well.
                If TiskNasobnost > 0 Then
                    Printing.Print.Print(IDKlasickaFaktura, Translator.LocalizedString(941), IDDokladHlavicka, "", "", "", "", CurrentConnection.mdCurrent.User.UserName, Tiskport, TiskNasobnost, ps.Quality, ps.PaperSource, Core.Enums.PrinterUseTCPServer.[Default])
                End If
                TxtProtokol.AppendText(vbNewLine & "> " & Translator.LocalizedString(942))
                System.Windows.Forms.Application.DoEvents()
            Else

                ' AktualniSmena returns a date, and year 1900 is treated as no open shift. That
                ' case is logged and ends the group, leaving the receipt to be done by hand and
                ' skipping every later print.
                If Core.NETCore.Hardware.FM520Control.AktualniSmena(Core.NETCore.Hardware.FiscalRegister.GetComputerInfo.ComputerName).Year = 1900 Then
                    TxtProtokol.AppendText(vbNewLine & "> POZOR: Není otevřena pracovní směna. Tisk paragonu nebyl proveden. Dokončete tisk paragonu ručně.")
                    System.Windows.Forms.Application.DoEvents()
                    Exit Sub
                Else
                    ' The shift date and today are compared as dates only. A shift opened on
                    ' another day needs the user's consent before the receipt is written; refusing
                    ' jumps to Dokonceni.
                    Dim Smena As Date = Core.NETCore.Hardware.FM520Control.AktualniSmena(Core.NETCore.Hardware.FiscalRegister.GetComputerInfo.ComputerName)
                    Dim d1 As Date = New Date(Smena.Year, Smena.Month, Smena.Day)
                    Dim d2 As Date = New Date(Now.Year, Now.Month, Now.Day)

                    If (d1 <> d2) Then

                        If Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(799), MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then GoTo Dokonceni

                        Dim chyba As Core.NETCore.Hardware.FM520Control.NavratovyStav

                        ' On a device error, the user decides whether to continue with the
                        ' remaining prints, and No jumps to Dokonceni. This branch and the one for
                        ' a same-day shift write the receipt with the same arguments and differ
                        ' only in the question asked.
                        chyba = Core.Printing.Print.PrintParagonOnFiskal_FM520(IDDokladHlavicka, False, True, True)

                        If chyba = Core.NETCore.Hardware.FM520Control.NavratovyStav.Chyba Then
                            TxtProtokol.AppendText(vbNewLine & "> POZOR: Zápis paragonu do fiskálního modulu nebyl proveden. Dokončete tisk paragonu ručně. Chyba : " & chyba.ToString)
                            System.Windows.Forms.Application.DoEvents()

                            If Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(800), MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then GoTo Dokonceni

                        Else
                            TxtProtokol.AppendText(vbNewLine & "> Zápis paragonu do fiskálního modulu dokončen.")
                            System.Windows.Forms.Application.DoEvents()

                        End If

                    Else
                        Dim chyba As Core.NETCore.Hardware.FM520Control.NavratovyStav

                        chyba = Core.Printing.Print.PrintParagonOnFiskal_FM520(IDDokladHlavicka, False, True, True)

                        If chyba = Core.NETCore.Hardware.FM520Control.NavratovyStav.Chyba Then

                            TxtProtokol.AppendText(vbNewLine & "> POZOR: Zápis paragonu do fiskálního modulu nebyl proveden. Dokončete tisk paragonu ručně. Chyba : " & chyba.ToString)
                            System.Windows.Forms.Application.DoEvents()

                            If Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(801), MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then GoTo Dokonceni

                        Else
                            TxtProtokol.AppendText(vbNewLine & "> Zápis paragonu do fiskálního modulu dokončen.")
                            System.Windows.Forms.Application.DoEvents()

                        End If

                    End If


                End If
            End If


            Core.NETCore.UserInterface.UI.MultitaskChange(IDKontakt.ToString, 50)
            ' Picks the second document's report: both price types of a classic invoice map to the
            ' same report, and advance invoices use their own.
            Select Case CInt(CboDruhDokladu.SelectedItem.DataValue)

                Case Core.NETCore.Doklady.Vydane.Enums.Druhy.Klasicka
                    Select Case Core.NETCore.Doklady.Vydane.Doklad.TypCeny(IDDokladHlavicka)
                        Case Core.NETCore.Doklady.Vydane.Enums.TypCeny.NakupniCeny
                            IDTiskCislo = Core.NETCore.Documents.Settings.Printing.IDBaseReport(Core.NETCore.Doklady.Vydane.Enums.VychoziTiskopisy.Fanout)
                        Case Core.NETCore.Doklady.Vydane.Enums.TypCeny.VlastniCeny
                            IDTiskCislo = Core.NETCore.Documents.Settings.Printing.IDBaseReport(Core.NETCore.Doklady.Vydane.Enums.VychoziTiskopisy.Fanout)
                    End Select
                Case Core.NETCore.Doklady.Vydane.Enums.Druhy.Zalohova
                    IDTiskCislo = Core.NETCore.Documents.Settings.Printing.IDBaseReport(Core.NETCore.Doklady.Vydane.Enums.VychoziTiskopisy.FanoutZF)
            End Select

            Core.NETCore.UserInterface.UI.MultitaskChange(IDKontakt.ToString, 60)

            Dim ps2 As Core.Shared.Setting.Structures.PrintDocumentSetting = Core.Setting.SettingForPrint.DocumentSetting(IDTiskCislo)

            ' Same printer override as for the invoice report.
            Tiskport = IIf(chkZvolitTiskarnu.Checked, cboTiskarna.SelectedItem.DataValue, ps2.Printer)

            Printing.Print.Print(IDTiskCislo, Translator.LocalizedString(943), IDDokladHlavicka, "", "", "", "", CurrentConnection.mdCurrent.User.UserName, Tiskport, ps2.Copies, ps2.Quality, ps2.PaperSource, Core.Enums.PrinterUseTCPServer.[Default])

            TxtProtokol.AppendText(vbNewLine & "> " & Translator.LocalizedString(944))
            System.Windows.Forms.Application.DoEvents()

            Core.NETCore.UserInterface.UI.MultitaskChange(IDKontakt.ToString, 70)
            ' Labels, cost sheets and slips are handled for classic invoices only.
            If CInt(CboDruhDokladu.SelectedItem.DataValue) = Core.NETCore.Doklady.Vydane.Enums.Druhy.Klasicka Then
                Dim IDTiskStitek As Integer
                Dim TisknoutStitek As Boolean
                IDTiskStitek = Core.Doprava.Setting.IDTiskopisStitek(IDDoprava)
                TisknoutStitek = Core.Doprava.Setting.TisknoutStitek(IDDoprava)
                If TisknoutStitek = True Then


                    ' The label goes to its report's configured printer through the print server,
                    ' ignoring the printer chosen on the form.
                    ps2 = Core.Setting.SettingForPrint.DocumentSetting(IDTiskStitek)

                    Printing.Print.Print(IDTiskStitek, ps2.DocName, IDDokladHlavicka, "", "", "", "", CurrentConnection.mdCurrent.User.UserName, ps2.Printer, ps2.Copies, ps2.Quality, ps2.PaperSource, Core.Enums.PrinterUseTCPServer.Yes)
                    TxtProtokol.AppendText(vbNewLine & "> " & Translator.LocalizedString(945))
                    System.Windows.Forms.Application.DoEvents()
                End If

                Core.NETCore.UserInterface.UI.MultitaskChange(IDKontakt.ToString, 80)
                ' A cost sheet is created only for a carrier ID above 0. It records the invoice
                ' amount (Castka_Cizi, passed twice), the invoice number twice and a fixed note
                ' text.
                If IDDoprava > 0 Then
                    Dim IDNakladovyDokladFaktura As Integer

                    IDNakladovyDokladFaktura = NakladoveListy.NakladovyList.AddNew(CurrentConnection.mdCurrent.GetCurrentSessionInfo, IDDoprava, IDPrijemce, 0, IDDokladHlavicka, Core.NETCore.Doklady.UniversalController.Castka(IDDokladHlavicka).Castka_Cizi, Core.NETCore.Doklady.UniversalController.Castka(IDDokladHlavicka).Castka_Cizi, Core.NETCore.Doklady.UniversalController.Cislo(IDDokladHlavicka), "Tisknuto zároveň s fakturou", Core.NETCore.Doklady.UniversalController.Cislo(IDDokladHlavicka), "", 1, 1, False)

                    Dim TiskNL As Integer
                    TiskNL = Core.Doprava.Setting.IDTiskopis(IDDoprava)
                    ' The sheet is printed only when the carrier has a report and printing is not
                    ' switched off for it; the print-server choice follows the report's own
                    ' setting.
                    If TiskNL > 0 And Not Core.Doprava.Setting.NeprovadetTiskNL(IDDoprava) Then
                        Dim po2 As Core.Shared.Setting.Structures.PrintDocumentSetting = Core.Setting.SettingForPrint.DocumentSetting(TiskNL)
                        Printing.Print.Print(TiskNL, po2.DocName, IDNakladovyDokladFaktura, "", "", "", "", CurrentConnection.mdCurrent.User.UserName, po2.Printer, po2.Copies, po2.Quality, po2.PaperSource, Printing.ReportSetting.UsePrintServer(TiskNL))
                    End If


                    TxtProtokol.AppendText(vbNewLine & "> " & Translator.LocalizedString(946))
                    System.Windows.Forms.Application.DoEvents()


                    ' The check uses the carrier stored on the invoice, while the description uses
                    ' the local IDDoprava. The dialog opens prefilled with the sheet's current
                    ' EAN, and only OK stores the trimmed value back.
                    If Core.NETCore.Dopravy.Doprava.DotazNa_CarovyKod(Core.NETCore.Doklady.Vydane.Doklad.IDDoprava(IDDokladHlavicka)) Then
                        Dim Dlg As New Core.NETCore.Hardware.GUI.BarCodeReader
                        Dlg.Popis = Translator.LocalizedString(947) & vbNewLine & Translator.LocalizedString(948) & " " & Core.NETCore.Dopravy.Doprava.NazevDopravy(IDDoprava)
                        Dlg.BarCode = NakladoveListy.NakladovyList.EANDynamic(IDNakladovyDokladFaktura)


                        Dlg.ShowDialog()

                        If Dlg.DialogResult = Windows.Forms.DialogResult.OK Then
                            NakladoveListy.NakladovyList.EANDynamic(IDNakladovyDokladFaktura) = Trim(Dlg.BarCode & "")
                        End If
                        Dlg.Close()
                        Dlg = Nothing

                    End If

                    TxtProtokol.AppendText(vbNewLine & "> " & Translator.LocalizedString(949))
                    System.Windows.Forms.Application.DoEvents()

                    ' Payment type 5 with ChkAlonze checked takes this branch instead of the slip.
                    If Core.NETCore.Doklady.Prijate.Doklad.IDPaymentType(IDDokladHlavicka) = 5 And ChkAlonze.Checked = True Then

                        Dim PocetStran As Integer
                        ' The page count of report 97, filled with the cost-sheet query, decides
                        ' what prints: one page prints report 97 itself, any other count prints
                        ' report 98.
                        PocetStran = Printing.Print.GetReportTotalPageCount(97, IDDokladHlavicka, IDNakladovyDokladFaktura, "", "", "", Printing.Enums.QryType.NakladovyList)


                        Select Case PocetStran
                            Case Is = 1
                                Dim ps3 As Core.Shared.Setting.Structures.PrintDocumentSetting = Core.Setting.SettingForPrint.DocumentSetting(97)
                                Printing.Print.PrintOnLocal(97, IDDokladHlavicka, "", "", "", "", ps3.Printer, ps3.Copies, Printing.Enums.QryType.Doklad, "Faktura s alonží", 0, 0)

                            Case Else
                                Dim ps3 As Core.Shared.Setting.Structures.PrintDocumentSetting = Core.Setting.SettingForPrint.DocumentSetting(98)

                                ' A multi-printer setting splits report 98: pages 1 to N-1 go to
                                ' OtherPagePrinter and page N to LastPagePrinter, so 3 pages give
                                ' ranges 1-2 and 3-3. Otherwise the whole report goes to one
                                ' printer with range arguments 0, 0, as in the one-page case.
                                If ps3.MultiPrinterDocument Then
                                    Printing.Print.PrintOnLocal(98, IDDokladHlavicka, "", "", "", "", ps3.OtherPagePrinter, ps3.Copies, Printing.Enums.QryType.Doklad, "Faktura s alonží", 1, PocetStran - 1)
                                    Printing.Print.PrintOnLocal(98, IDDokladHlavicka, "", "", "", "", ps3.LastPagePrinter, ps3.Copies, Printing.Enums.QryType.Doklad, "Faktura s alonží", PocetStran, PocetStran)
                                Else
                                    Printing.Print.PrintOnLocal(98, IDDokladHlavicka, "", "", "", "", ps3.Printer, ps3.Copies, Printing.Enums.QryType.Doklad, "Faktura s alonží", 0, 0)
                                End If

                        End Select

                    Else

                        ' Otherwise, a payment slip is printed for the cost sheet when the carrier
                        ' settings ask for it, on the report's own printer through the print
                        ' server.
                        Dim IDTiskSlozenka As Integer
                        Dim TisknoutSlozenka As Boolean
                        IDTiskSlozenka = Core.Doprava.Setting.IDTiskopisSlozenka(IDDoprava)
                        TisknoutSlozenka = Core.Doprava.Setting.TisknoutSlozenku(IDDoprava)
                        If TisknoutSlozenka = True Then


                            ps2 = Core.Setting.SettingForPrint.DocumentSetting(IDTiskSlozenka)

                            Printing.Print.Print(IDTiskSlozenka, ps2.DocName, IDNakladovyDokladFaktura, "", "", "", "", CurrentConnection.mdCurrent.User.UserName, ps2.Printer, ps2.Copies, ps2.Quality, ps2.PaperSource, Core.Enums.PrinterUseTCPServer.Yes)
                            TxtProtokol.AppendText(vbNewLine & "> " & Translator.LocalizedString(950))
                            System.Windows.Forms.Application.DoEvents()
                        End If

                    End If

                End If
            End If

' Reached by falling through or by GoTo from the fiscal prompts. It sets progress to 100 and
' closes this contact's log entry with a separator.
Dokonceni:
            Core.NETCore.UserInterface.UI.MultitaskChange(IDKontakt.ToString, 100)
            TxtProtokol.AppendText(vbNewLine & Format(Now, "dd.MM.yyyy HH:mm:ss") & " - " & Translator.LocalizedString(951) & " :" & Core.NETCore.Partneri.Partner.Nazev(IDKontakt))
            System.Windows.Forms.Application.DoEvents()
            TxtProtokol.AppendText(vbNewLine & "---------------------------------------------------------------------------------------------")
            System.Windows.Forms.Application.DoEvents()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Runs on every exit, including Exit Sub and handled errors, so the reader and command
            ' are released each time.
            Core.NETCore.Database.Close(Reader, Commander)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the grid on demand.
    ''' </summary>
    Private Sub BtnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRefresh.Click
        NacistVydejky()
    End Sub

    ''' <summary>
    ''' Asks for confirmation, clears and opens the log panel, and shows the shared progress window.
    ''' It then registers one task per selected group row and invoices those rows one by one, in
    ''' selection order.
    ''' </summary>
    Private Sub BtnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStart.Click
        If Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(802), MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub

        TxtProtokol.Text = ""
        Me.spProtocol.Collapsed = False

        Dim UITask1 As Core.NETCore.UserInterface.MultitaskProgress

        UITask1 = Core.NETCore.UserInterface.UI.Multitask

        Core.NETCore.UserInterface.UI.MultitaskShow(Me, False, Core.NETCore.UserInterface.UI.TaskFormPosition.RightToTop)

        Core.NETCore.UserInterface.UI.MultitaskChange(Translator.LocalizedString(952), Translator.LocalizedString(952), Translator.LocalizedString(953))

        Dim n As Integer
        ' Task keys are the contact IDs from column ID; Fakturovat reports progress under
        ' IDKontakt.ToString, which gives the same text for the same number.
        For n = 0 To Grd.Selected.Rows.Count - 1
            If Grd.Selected.Rows(n).Band.Index <> 0 Then Continue For
            Core.NETCore.UserInterface.UI.Multitask.Add(CStr(Grd.Selected.Rows(n).Cells("ID").Value), Translator.LocalizedString(954) & " ", CStr(Grd.Selected.Rows(n).Cells("Nazev").Value))
        Next

        Dim i2 As Integer
        For i2 = 0 To Grd.Selected.Rows.Count - 1
            If Grd.Selected.Rows(i2).Band.Index <> 0 Then Continue For
            ' The counter uses the position in the whole selection and its full size, note rows
            ' included; with two groups and one note selected, the total shown is 3.
            LblInfoCelkove.Text = Translator.LocalizedString(954) & " " & Grd.Selected.Rows(i2).Cells("Nazev").Value & " (" & Translator.LocalizedString(955) & " " & (i2 + 1) & " z " & Grd.Selected.Rows.Count & ")"
            System.Windows.Forms.Application.DoEvents()

            ' Only band-0 group rows are invoiced, because child rows have no ID_Prijemce,
            ' ID_Doprava or ID_FormaUhrady cell. Column ID of a group row is the customer's
            ' contact ID.
            Fakturovat(Grd.Selected.Rows(i2).Cells("ID").Value, Grd.Selected.Rows(i2).Cells("ID_Prijemce").Value, Grd.Selected.Rows(i2).Cells("ID_Doprava").Value, Grd.Selected.Rows(i2).Cells("ID_FormaUhrady").Value)
            ' Moves the caret to the end of the log after each group; errors from Select are
            ' ignored.
            Try
                TxtProtokol.Select(Len(TxtProtokol.Text), 0)
            Catch
            End Try
        Next

        ' The progress window and status text are cleared only after every selected row is done.
        ' The grid is not reloaded here, so invoiced notes stay listed until the next refresh.
        Core.NETCore.UserInterface.UI.MultitaskHide()
        LblInfoCelkove.Text = ""
    End Sub


    ''' <summary>
    ''' Rebuilds LstValidate for the selection, but only when the first selected row is a group row.
    ''' It loads alerts for that row's contact, then runs the partner check and the per-note checks
    ''' for every selected row and each of its notes.
    ''' </summary>
    Private Sub ValidateItems()
        LstValidate.Items.Clear()

        If Me.Grd.Selected.Rows.Count = 0 Then Exit Sub
        ' An empty selection or a non-data first row leaves the list empty.
        If Me.Grd.Selected.Rows(0).IsDataRow = False Then Exit Sub

        If Me.Grd.Selected.Rows(0).Band.Index = 0 Then
            Me.Kontakty_Vystrahy1.Nacist(Me.Grd.Selected.Rows(0).Cells("ID").Value)

            Dim i, i2 As Integer
            For i = 0 To Me.Grd.Selected.Rows.Count - 1
                ValidatePartner(Me.Grd.Selected.Rows(i).Cells("Nazev").Value, Me.Grd.Selected.Rows(i))
                For i2 = 0 To Me.Grd.Selected.Rows(i).ChildBands(0).Rows.Count - 1
                    ValidateItems(Me.Grd.Selected.Rows(i).ChildBands(0).Rows(i2).Cells("ID").Value, Me.Grd.Selected.Rows(i).Cells("Nazev").Value, Me.Grd.Selected.Rows(i).ChildBands(0).Rows(i2).Cells("Cislo").Value, Me.Grd.Selected.Rows(i))
                Next
            Next

            ' With no findings, one info line is shown and the customer and note columns are
            ' hidden; otherwise both columns are shown. Item keys are new GUIDs, so they do not
            ' repeat across rows.
            If LstValidate.Items.Count = 0 Then
                Dim ix As UltraListViewItem
                ix = Me.LstValidate.Items.Add(System.Guid.NewGuid.ToString)
                ix.Value = Translator.LocalizedString(956)
                Me.LstValidate.SubItemColumns("Zakaznik").VisibleInDetailsView = Infragistics.Win.DefaultableBoolean.False
                Me.LstValidate.SubItemColumns("Vydejka").VisibleInDetailsView = Infragistics.Win.DefaultableBoolean.False
                ix.Appearance = Me.APInfo


            Else
                Me.LstValidate.SubItemColumns("Zakaznik").VisibleInDetailsView = Infragistics.Win.DefaultableBoolean.True
                Me.LstValidate.SubItemColumns("Vydejka").VisibleInDetailsView = Infragistics.Win.DefaultableBoolean.True
            End If

        End If
    End Sub


    ''' <summary>
    ''' Adds an arrow line stating how many order items are still to dispatch when PocetEP is
    ''' positive; nothing is added otherwise.
    ''' </summary>
    Private Function ValidatePartner(ByVal Zakaznik As String, ByVal Radek As Infragistics.Win.UltraWinGrid.UltraGridRow) As Boolean

        If Val(Radek.Cells("PocetEP").Value & "") > 0 Then
            With Me.LstValidate.Items.Add(System.Guid.NewGuid.ToString)
                .Appearance = Me.APArrow
                .Value = Translator.LocalizedString(957) & " " & Val(Radek.Cells("PocetEP").Value & "") & " " & Translator.LocalizedString(958)
                .SubItems("Zakaznik").Value = Zakaznik
                .SubItems("Vydejka").Value = ""
            End With

        End If
    End Function

    ''' <summary>
    ''' Checks one note with two queries on the same command and parameter. First it counts items
    ''' with a zero or missing total price and reports them as one error line with the count. Then
    ''' it checks each item's margin and adds a warning naming the product's group code when it is
    ''' under 5%. A final pass over the group's notes adds an info line when this note has a remark.
    ''' BeginUpdate is paired with EndUpdate in Finally.
    ''' </summary>
    Private Function ValidateItems(ByVal IDPrijemka As Integer, ByVal Zakaznik As String, ByVal Cislo As String, ByVal Radek As Infragistics.Win.UltraWinGrid.UltraGridRow) As Boolean
        Dim Commander As New SqlCommand
        Dim myReader As SqlDataReader
        myReader = Nothing

        Commander.Connection = Core.NETCore.Database.Connection

        Try

            Dim i As Integer

            Me.LstValidate.BeginUpdate()
            Commander.CommandText = "SELECT Count(ID) as cid FROM DOKLADY_Polozky with (nolock) where isnull(Cena_Celkem_PoSleve,0)=0 and ID_Prijemka=@IDPrijemka"
            Commander.Parameters.AddWithValue("@IDPrijemka", IDPrijemka)
            Dim pocet As Integer
            pocet = Val(Commander.ExecuteScalar() & "")

            If pocet > 0 Then
                Dim xl As UltraListViewItem
                xl = Me.LstValidate.Items.Add(System.Guid.NewGuid.ToString)
                xl.Value = Translator.LocalizedString(959) & " (" & Translator.LocalizedString(961) & pocet & ") " & Translator.LocalizedString(960)
                xl.SubItems("Zakaznik").Value = Zakaznik
                xl.SubItems("Vydejka").Value = Cislo
                xl.Appearance = Me.APError

            End If

            ' Margin % is 100 / (unit purchase price × quantity) × (discounted total − purchase
            ' cost). For example, purchase 20 × 5 = 100 and a total of 104 give 100 / 100 × 4 = 4,
            ' under 5, so a warning. A zero or null purchase price yields 100. A zero quantity
            ' makes NULLIF return null, which isnull turns into 0.00, so it warns too.
            Commander.CommandText = "SELECT ID, ID_Produkt, isnull(CASE WHEN isnull(Cena_MJ_Nakupni,0)=0 THEN 100 ELSE  100 / NULLIF(DOKLADY_Polozky.Cena_MJ_Nakupni * Mnozstvi_Vydej, 0) *  (Cena_Celkem_PoSleve - (DOKLADY_Polozky.Cena_MJ_Nakupni * Mnozstvi_Vydej)) END,0.00)  as Obchodni_Marze_Procenta  FROM DOKLADY_Polozky with (nolock) where ID_Prijemka=@IDPrijemka"
            myReader = Commander.ExecuteReader

            While myReader.Read
                ' The 5.0 threshold applies per item, so one note can add several warning lines.
                If myReader("Obchodni_Marze_Procenta") < 5.0 Then
                    With Me.LstValidate.Items.Add(System.Guid.NewGuid.ToString)
                        .Value = Translator.LocalizedString(962) & " " & Core.NETCore.Produkty.Produkt.KodSkupiny_ZkratkaDodavatele(Val(myReader("ID_Produkt") & "")) & " " & Translator.LocalizedString(963)
                        .SubItems("Zakaznik").Value = Zakaznik
                        .SubItems("Vydejka").Value = Cislo
                        .Appearance = Me.APWarning

                    End With
                End If
            End While
            myReader.Close()

            ' Scans the group's note rows to find this note's remark, because here only the grid
            ' holds it.
            For i = 0 To Radek.ChildBands(0).Rows.Count - 1
                If Val(Radek.ChildBands(0).Rows(i).Cells("ID").Value & "") = IDPrijemka AndAlso Len(Trim(Radek.ChildBands(0).Rows(i).Cells("Poznamka").Value & "")) > 0 Then
                    With Me.LstValidate.Items.Add(System.Guid.NewGuid.ToString)
                        .Appearance = Me.APInfo
                        .Value = Translator.LocalizedString(964)
                        .SubItems("Zakaznik").Value = Zakaznik
                        .SubItems("Vydejka").Value = Cislo
                    End With

                End If
            Next


        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(myReader, Commander)
            Me.LstValidate.EndUpdate()
        End Try


    End Function

    ''' <summary>
    ''' Acts on the first selected row. SetTlacitka enables OpenVydejka only for a single note row,
    ''' where column ID is the note ID. ID_Dodavatel exists in both bands, so OpenPartner works on
    ''' either. SelectInfo and DokladInfo are display items and do nothing.
    ''' </summary>
    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Select Case e.Item.Key
            Case "OpenPartner"
                Core.NETCore.Partneri.Partner.GetNew.Open(Me.Grd.Selected.Rows(0).Cells("ID_Dodavatel").Value)
            Case "OpenVydejka"
                Core.NETCore.Warehouse.Vydejka.GetNew.Open(Me.Grd.Selected.Rows(0).Cells("ID").Value)
            Case "SelectInfo", "DokladInfo"
            Case "Expand"
                Me.Grd.Rows.ExpandAll(True)
            Case "Colapse"
                Me.Grd.Rows.CollapseAll(True)
        End Select

    End Sub
    ''' <summary>
    ''' Enables the open actions by selection: none or several rows disable both, a single group row
    ''' enables only OpenPartner, and a single note row enables both. The info group shows the
    ''' selection count, with a caption chosen by the band of the first selected row. ChkAlonze is
    ''' usable for classic invoices only, and cboTiskarna only while chkZvolitTiskarnu is checked.
    ''' </summary>
    Private Sub SetTlacitka()
       
        If Grd.Selected.Rows.Count = 0 Then
            UltraExplorerBar1.Groups.Item(0).Items("OpenPartner").Settings.Enabled = Infragistics.Win.DefaultableBoolean.False
            UltraExplorerBar1.Groups.Item(0).Items("OpenVydejka").Settings.Enabled = Infragistics.Win.DefaultableBoolean.False
        ElseIf Me.Grd.Selected.Rows.Count = 1 Then
            If Me.Grd.Selected.Rows(0).IsDataRow = True Then
                If Grd.Selected.Rows(0).Band.Index = 0 Then
                    UltraExplorerBar1.Groups.Item(0).Items("OpenPartner").Settings.Enabled = Infragistics.Win.DefaultableBoolean.True
                    UltraExplorerBar1.Groups.Item(0).Items("OpenVydejka").Settings.Enabled = Infragistics.Win.DefaultableBoolean.False
                Else
                    UltraExplorerBar1.Groups.Item(0).Items("OpenPartner").Settings.Enabled = Infragistics.Win.DefaultableBoolean.True
                    UltraExplorerBar1.Groups.Item(0).Items("OpenVydejka").Settings.Enabled = Infragistics.Win.DefaultableBoolean.True
                End If
            Else
                UltraExplorerBar1.Groups.Item(0).Items("OpenPartner").Settings.Enabled = Infragistics.Win.DefaultableBoolean.False
                UltraExplorerBar1.Groups.Item(0).Items("OpenVydejka").Settings.Enabled = Infragistics.Win.DefaultableBoolean.False
            End If
        Else
            UltraExplorerBar1.Groups.Item(0).Items("OpenPartner").Settings.Enabled = Infragistics.Win.DefaultableBoolean.False
            UltraExplorerBar1.Groups.Item(0).Items("OpenVydejka").Settings.Enabled = Infragistics.Win.DefaultableBoolean.False
        End If

        If Me.Grd.Selected.Rows.Count > 0 Then
            If Me.Grd.Selected.Rows(0).IsDataRow = True Then
                If Grd.Selected.Rows(0).Band.Index = 0 Then
                    UltraExplorerBar1.Groups.Item(1).Items("SlectInfoLabel").Text = Translator.LocalizedString(965)
                    UltraExplorerBar1.Groups.Item(1).Items("SelectInfo").Text = Me.Grd.Selected.Rows.Count
                Else
                    UltraExplorerBar1.Groups.Item(1).Items("SlectInfoLabel").Text = Translator.LocalizedString(966)
                    UltraExplorerBar1.Groups.Item(1).Items("SelectInfo").Text = Me.Grd.Selected.Rows.Count

                End If
            Else
                UltraExplorerBar1.Groups.Item(1).Items("SlectInfoLabel").Text = Translator.LocalizedString(967)
                UltraExplorerBar1.Groups.Item(1).Items("SelectInfo").Text = ""
            End If
        Else
            UltraExplorerBar1.Groups.Item(1).Items("SlectInfoLabel").Text = Translator.LocalizedString(967)
            UltraExplorerBar1.Groups.Item(1).Items("SelectInfo").Text = ""
        End If

        ' CInt of the selected data value is matched against the two invoice kinds added in the
        ' constructor.
        Select Case CInt(CboDruhDokladu.SelectedItem.DataValue)
            Case Core.NETCore.Doklady.Vydane.Enums.Druhy.Klasicka
                ChkAlonze.Enabled = True
            Case Core.NETCore.Doklady.Vydane.Enums.Druhy.Zalohova
                ChkAlonze.Enabled = False
        End Select

        If chkZvolitTiskarnu.Checked = True Then
            cboTiskarna.Enabled = True
        Else
            cboTiskarna.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Keeps the caret at the end of the log after every append; selection errors are ignored.
    ''' </summary>
    Private Sub TxtProtokol_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtProtokol.TextChanged
        Try
            TxtProtokol.Select(Len(TxtProtokol.Text), 0)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Switching the invoice kind updates whether ChkAlonze can be used.
    ''' </summary>
    Private Sub CboDruhDokladu_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboDruhDokladu.ValueChanged
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Enables or disables the printer choice together with the checkbox.
    ''' </summary>
    Private Sub chkZvolitTiskarnu_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkZvolitTiskarnu.CheckedChanged
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Refreshes actions and the selection count on each selection change; the warning list is
    ''' refreshed separately by AfterSelectChange.
    ''' </summary>
    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        SetTlacitka()
    End Sub

     
End Class
