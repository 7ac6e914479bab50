''' <summary>
''' Loads one partner's basket rows for a single day into a grid. The caller sets IDPartner first
''' and then calls Nacist. Nacist builds one SQL query filtered by that partner, the day and the
''' deleted flag, fills a DataSet and binds its table to IxleZaGrid1. Binding raises the grid's
''' InitializeLayout, which hides the first twenty columns by position and formats the price and
''' time columns. Every price in the query is multiplied by iKurz, which stays 1 in the shown code.
''' </summary>
Public Class ctlKosik

    ''' <summary>
    ''' Partner ID used in the WHERE clause; until IDPartner is set, the query filters on
    ''' ID_Zakaznik = -1.
    ''' </summary>
    Private iIDPartner As Integer = -1
    ''' <summary>
    ''' Factor applied to every price column in Nacist's SELECT; at 1 the prices come back
    ''' unchanged.
    ''' </summary>
    Private iKurz As Double = 1

    ''' <summary>
    ''' Must be set before Nacist runs, because Nacist reads the field while building the query.
    ''' </summary>
    Public Property IDPartner() As Integer
        Get
            Return iIDPartner
        End Get
        Set(ByVal value As Integer)
            iIDPartner = value
        End Set
    End Property

    ''' <summary>
    ''' DnyNazpet counts days back from the server date and is used only when Datum is empty. A
    ''' Datum that parses as a date picks that day instead. ShowDeleted set to True drops the
    ''' IS_Deleted filter. A failure is passed to the error handler, and the cursor is reset either
    ''' way.
    ''' </summary>
    Public Sub Nacist(Optional ByVal DnyNazpet As Integer = 0, Optional ByVal Datum As String = "", Optional ByVal ShowDeleted As Boolean = False)

        Try

            Dim sSQL As String = ""
            Dim sAND As String = ""
            Dim sDeleted As String = ""
            Dim sDateAnd As String = ""

            ' This is the base condition; each later fragment starts with " AND" so it can be
            ' appended after it.
            sAND &= "SKLAD_Kosik.ID_Zakaznik = " & iIDPartner

            If ShowDeleted = True Then
                sDeleted = ""
            Else
                sDeleted = " AND IS_Deleted=0"
            End If

            ' DateSerial rolls an out-of-range day into the previous month. On day 3 with
            ' DnyNazpet = 5, day -2 becomes three days before the last day of the prior month.
            ' Both bounds use the same day, from 00:00:00 to 23:59:59, so only one calendar day is
            ' matched.
            If Datum = "" Then
                sDateAnd = " AND Datum>='" & DateSerial(Core.DateTime.ServerDateTime.ServerDate.Year, Core.DateTime.ServerDateTime.ServerDate.Month, Core.DateTime.ServerDateTime.ServerDate.Day - DnyNazpet) & " 00:00:00'" & _
            " AND Datum<='" & DateSerial(Core.DateTime.ServerDateTime.ServerDate.Year, Core.DateTime.ServerDateTime.ServerDate.Month, Core.DateTime.ServerDateTime.ServerDate.Day - DnyNazpet) & " 23:59:59'"
            Else
                ' If Datum is not empty and not a valid date, sDateAnd stays empty and no date
                ' filter applies, so rows from every day are returned.
                If IsDate(Datum) Then sDateAnd = " AND Datum>='" & DateSerial(CDate(Datum).Year, CDate(Datum).Month, CDate(Datum).Day) & " 00:00:00'" & _
                " AND Datum<='" & DateSerial(CDate(Datum).Year, CDate(Datum).Month, CDate(Datum).Day) & " 23:59:59'"
            End If

            ' The order of the first twenty selected columns matters, because InitializeLayout
            ' hides columns 0 to 19 by index. Adding or moving a column here shifts which ones
            ' stay visible. IcoStav and IcoImage are empty placeholder columns.
            sSQL = "SELECT      SKLAD_Kosik.ID, " & _
            "            SKLAD_Kosik.ID_Produkt, " & _
            "            SKLAD_Kosik.ID_Akce, " & _
            "            SKLAD_Kosik.ID_Stav, " & _
            "            SKLAD_Kosik.ID_Mena, " & _
            "            SKLAD_Kosik.ID_Stredisko, " & _
            "            SKLAD_Kosik.ID_Sklad, " & _
            "            SKLAD_Kosik.Je_Poptavka, " & _
            "            Produkty.Barva, " & _
            "           Skupiny.Have_Image , " & _
            "           SKLAD_Kosik.OzveSe, " & _
            "            SKLAD_Kosik.Zauctovat, " & _
            "            SKLAD_Kosik.Objednat, " & _
            "            a_Ciselnik_4.Val_3 AS Skladem_Jednotka, " & _
            "            a_Ciselnik_1.Val_3 AS Pozadavek_Jednotka, " & _
            "            a_Ciselnik_2.Val_3 AS Rezervace_Jednotka, " & _
            "            a_Ciselnik_3.Val_3 AS Objednavka_Jednotka, " & _
            "            SKLAD_Kosik.Mnozstvi_Pozadavek, " & _
            "            SKLAD_Kosik.Mnozstvi_Rezervace, " & _
            "           SKLAD_Kosik.Mnozstvi_Objednavka, " & _
            "            '' as IcoStav, " & _
            "           '' as IcoImage, " & _
            "           " & _
            "           CASE WHEN isnull(SKLAD_Kosik.ID_Typ,0)=0 THEN Skupiny.Kod_Zbozi ELSE Sluzby.Kod_Zbozi END as Kod_Skupiny , " & _
            "            isnull(SYSTEM_Kontakty.JeDodavatel_Zkratka,'') " & _
            " as Dodavatel, " & _
            "           CASE WHEN isnull(SKLAD_Kosik.ID_Typ,0)=0 THEN Produkty.Kod_Zbozi ELSE '' END as Kod_Produktu, " & _
            "           CASE WHEN isnull(SKLAD_Kosik.ID_Typ,0)=0 THEN Skupiny.TecDoc_BrandName ELSE '' END as Znacka , " & _
            "           CASE WHEN isnull(SKLAD_Kosik.ID_Typ,0)=0 THEN ltrim(isnull(SKLAD_CIS_Nazvy.Nazev,'') + ' ' + isnull(Produkty.Nazev_2,'')) ELSE Sluzby.Nazev_2 END as Nazev , " & _
            "            SKLAD_CIS_Kosik_Stavy.Nazev AS Stav, " & _
            "            SKLAD_CIS_Kosik_Akce.Nazev AS Akce, " & _
            "            SKLAD_Kosik.Datum as Cas , " & _
            "            SKLAD_Kosik.Mnozstvi_Skladem  as Skladem, " & _
            "            (0.0000 + isnull(Cena_Priplatky,0.0))  * " & Core.NETCore.Database.cSQLnum(iKurz) & "  as Priplatky ,  " & _
            "           (0.0000 + isnull(Cena_MJ_Pult,0.0) + isnull(Cena_Priplatky,0.0)) * " & Core.NETCore.Database.cSQLnum((iKurz)) & "  as MOC ,  " & _
            "           (0.0000 + isnull(Cena_MJ_Pult_DPH,0.0) + isnull(Cena_Priplatky_DPH,0.0)) * " & Core.NETCore.Database.cSQLnum((iKurz)) & "  as MOCDPH,  " & _
            "           SKLAD_Kosik.Rabat_Zakladni + SKLAD_Kosik.Rabat_Dodatecny + isnull(SKLAD_Kosik.Rabat_Dodatecny_2,0)  AS Sleva,  " & _
            "           (0.0000 + isnull(Cena_MJ,0.0) + isnull(Cena_Priplatky,0.0)) * " & Core.NETCore.Database.cSQLnum((iKurz)) & "  as PC ,  " & _
            "           (0.0000 + isnull(Cena_MJ_DPH,0.0) + isnull(Cena_Priplatky_DPH,0.0)) * " & Core.NETCore.Database.cSQLnum((iKurz)) & "  as PCDPH,  " & _
            "           (0.0000 + isnull(Cena_Celkem,0.0)) * " & Core.NETCore.Database.cSQLnum((iKurz)) & "  as MOC_Celkem,  " & _
            "           (0.0000 + isnull(Cena_Celkem_DPH,0.0)) * " & Core.NETCore.Database.cSQLnum((iKurz)) & "  as MOCDPH_Celkem, " & _
            "           '" & Core.NETCore.WorldRegions.Currency.Currency.Zkratka & "' as Mena, " & _
            " " & _
            "           UZIVATELE.Jmeno + ' ' + UZIVATELE.Prijmeni AS Uzivatel, " & _
            " " & _
            "           '(' + PROVOZOVNY_CIS_Strediska.Number + ') ' + PROVOZOVNY_CIS_Strediska.Nazev as Stredisko, " & _
            "           SKLAD_Kosik.Poznamka " & _
            "FROM       SKLAD_Kosik with (nolock) " & _
            "           LEFT JOIN " & _
            "           (SELECT * FROM SKLAD_Produkty with (nolock) WHERE ID_Level=2) Produkty ON SKLAD_Kosik.ID_Produkt = Produkty.ID " & _
            "           LEFT JOIN " & _
            "           (SELECT * FROM SKLAD_Produkty with (nolock) WHERE isnull(ID_Level,1)=1) Skupiny ON Produkty.ID_Parent = Skupiny.ID " & _
            "           LEFT JOIN " & _
            "           (SELECT * FROM SKLAD_Produkty with (nolock) WHERE isnull(ID_Typ,-1)=" & 2 & ") Sluzby ON SKLAD_Kosik.ID_Produkt = Sluzby.ID " & _
            "           LEFT JOIN " & _
            "           a_Ciselnik a_Ciselnik_5 with (nolock) ON SKLAD_Kosik.ID_Mena = a_Ciselnik_5.ID " & _
            "           LEFT JOIN " & _
            "           SYSTEM_Kontakty with (nolock) ON Produkty.ID_Dodavatel = SYSTEM_Kontakty.ID " & _
            "           LEFT JOIN " & _
            "           SKLAD_CIS_Nazvy with (nolock) ON Skupiny.ID_Nazev = SKLAD_CIS_Nazvy.ID " & _
            "           LEFT JOIN " & _
            "           SKLAD_CIS_Kosik_Akce with (nolock) ON SKLAD_Kosik.ID_Akce = SKLAD_CIS_Kosik_Akce.ID " & _
            "           LEFT JOIN " & _
            "           a_Ciselnik a_Ciselnik_3 with (nolock) ON SKLAD_Kosik.Mnozstvi_Objednavka_MJID = a_Ciselnik_3.ID " & _
            "           LEFT JOIN " & _
            "           a_Ciselnik a_Ciselnik_2 with (nolock) ON SKLAD_Kosik.Mnozstvi_Rezervace_MJID = a_Ciselnik_2.ID " & _
            "           LEFT JOIN " & _
            "           a_Ciselnik a_Ciselnik_1 with (nolock) ON SKLAD_Kosik.Mnozstvi_Pozadavek_MJID = a_Ciselnik_1.ID " & _
            "           LEFT JOIN " & _
            "           a_Ciselnik a_Ciselnik_4 with (nolock) ON SKLAD_Kosik.Mnozstvi_Skladem_MJID = a_Ciselnik_4.ID " & _
            "           LEFT JOIN " & _
            "           UZIVATELE with (nolock) ON SKLAD_Kosik.ID_Uzivatel = UZIVATELE.ID " & _
            "           LEFT JOIN " & _
            "           SKLAD_CIS_Kosik_Stavy with (nolock)  ON SKLAD_Kosik.ID_Stav = SKLAD_CIS_Kosik_Stavy.ID " & _
            "           LEFT JOIN " & _
            "           PROVOZOVNY_CIS_Strediska with (nolock) " & _
            "           ON SKLAD_Kosik.ID_Stredisko=PROVOZOVNY_CIS_Strediska.ID " & _
            "WHERE      " & sAND & " " & _
            "           " & sDeleted & " " & _
            "           " & sDateAnd & " " & _
            "           " & IIf(False, " AND SKLAD_Kosik.ID_Stredisko=" & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko, "") & " " & _
            "ORDER BY   SKLAD_Kosik.ID Desc "

            ' The adapter opens and fills from the shared connection. Database.Close(da) then
            ' releases it after the table is bound.
            Dim da As SqlClient.SqlDataAdapter
            da = New SqlClient.SqlDataAdapter(sSQL, Core.NETCore.Database.Connection)
            Dim ds As DataSet = New DataSet
            Dim dv As DataView = New DataView
            da.Fill(ds, "Tbl")
            ' The grid is bound to the DataTable itself, not to the DataView, so the view adds no
            ' filtering or sorting.
            dv.Table = ds.Tables(0)
            IxleZaGrid1.DataSource = dv.Table
            Core.NETCore.Database.Close(da)
            ' Re-raises InitializeRow for every bound row so row-level handling runs again on the
            ' fresh data.
            Me.IxleZaGrid1.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.FireInitializeRow)

        Catch ex As Exception
            ' Only the query and binding are guarded. The cursor reset below runs whether or not
            ' an exception was caught.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

        Application.DoEvents()

        ' The cursor is reset on both this control and the main form. Between the two DoEvents
        ' calls, pending repaints are processed.
        Me.Cursor = Cursors.Default
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Runs when the grid is bound to a new table. It sets visibility and formats by column name
    ''' and position, so it depends on the SELECT in Nacist.
    ''' </summary>
    Private Sub IxleZaGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout

        ' Turns off the grid's per-column row filtering.
        e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False


        With e.Layout.Bands(0)

            ' Indexes 0 to 19 match the SELECT order, from SKLAD_Kosik.ID through
            ' Mnozstvi_Objednavka: IDs, flags, unit names and raw quantities.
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
            .Columns(14).Hidden = True
            .Columns(15).Hidden = True
            .Columns(16).Hidden = True
            .Columns(17).Hidden = True
            .Columns(18).Hidden = True
            .Columns(19).Hidden = True
            ' Line totals and the note are loaded but kept hidden by name, so their position does
            ' not matter.
            .Columns("MOCDPH_Celkem").Hidden = True
            .Columns("MOC_Celkem").Hidden = True
            .Columns("Poznamka").Hidden = True

            ' The icon placeholder columns get blank headers.
            .Columns("IcoStav").Header.Caption = ""
            .Columns("IcoImage").Header.Caption = ""
            ' Money columns show two decimals with space-separated thousands. For example,
            ' 1234567.5 is displayed as 1 234 567.50.
            .Columns("Priplatky").Format = "# ### ##0.00"
            .Columns("MOC").Format = "# ### ##0.00"
            .Columns("MOCDPH").Format = "# ### ##0.00"
            ' Sleva is the sum of the discount fields. If Rabat_Zakladni or Rabat_Dodatecny is
            ' NULL, the sum is NULL, because only Rabat_Dodatecny_2 is wrapped in isnull.
            .Columns("Sleva").Format = "#0.00"
            .Columns("PC").Format = "# ### ##0.00"
            .Columns("PCDPH").Format = "# ### ##0.00"
            .Columns("Priplatky").Format = "# ### ##0.00"
            .Columns("Priplatky").Format = "# ### ##0.00"
            ' Only the time is shown, because Nacist already limits the rows to a single day when
            ' a date filter is applied.
            .Columns("Cas").Format = "HH:mm"
        End With


    End Sub

    Public Sub New()
        ' TOTO volání je vyžadováno návrhářem.
        InitializeComponent()
        ' Přidat jakoukoli inicializaci po volání InitializeComponent().
    End Sub
End Class
