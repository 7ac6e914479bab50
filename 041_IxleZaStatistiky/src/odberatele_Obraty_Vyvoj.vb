' Builds a turnover report for companies over a chosen date range and shows it in an Infragistics
' grid, with one row per company, week, month and year. A search raised by IxlezaCaption1 calls
' Nacist, which runs one parameterised SQL query, fills a DataSet and binds it to Grd. Binding
' raises Grd_InitializeLayout, which sets captions, alignment, formats, column order and a sum of
' Obrat, then loads a saved grid layout. The toolbar's Export and Restrictions buttons each pass
' sGUID and sNAME to the access manager before doing anything.
Imports System.Reflection
Imports Core.NETCore.Users.AdvancedAccess
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Core.NETCore
Imports System.Data.SqlClient
Imports Core.NETCore.Users
Imports Core.NETCore.Exporting
Imports Core.NETCore.Database
Imports Core.IxlezaCaption
Imports Ixleza.Controls
Imports Core.NETCore.UI
Imports Infragistics.Win
''' <summary>
''' Report of company turnover by week, month and year for the date range chosen in
''' IxlezaCaption1. Export and access settings each go through a permission check.
''' </summary>
Public Class odberatele_Obraty_Vyvoj

#Region "Properties"

    ''' <summary>
    ''' Shared, so it can be read without a form instance; every access call in this class passes it
    ''' as both name arguments.
    ''' </summary>
    Public Shared ReadOnly Property sNAME() As String
        Get
            Return "Obraty zákazníků (vývoj)"
        End Get
    End Property

    ''' <summary>
    ''' Passed as the first argument to every HaveAccess and ShowAdvancedManagement call here, so
    ''' the export right, the restrictions right and the management screen all refer to the same
    ''' key.
    ''' </summary>
    Public Shared ReadOnly Property sGUID() As String
        Get
            Return "A5EA9B84-838B-11DF-A30C-5101DFD72085"
        End Get
    End Property


#End Region

    ''' <summary>
    ''' Loads the whole report again on each call. A busy panel is shown first and TaskHide sits
    ''' after the Try block, so the panel also closes when the query or the binding throws. If Fill
    ''' fails, the grid keeps its previous data, because rebinding only happens after a successful
    ''' Fill.
    ''' </summary>
    Private Sub Nacist()
        Dim co As String = "Generování přehledu"
        Dim t As String = "Generování přehledu"

        ' DateFrom and DateTo are turned into text by VB's default Date-to-String conversion, so
        ' the message shows them in the current culture's format, with any time part.
        Core.NETCore.UserInterface.UI.TaskShow(Nothing, co, t, "Probíhá generování přehledu : Obraty odběratelů (vývoj) za období od " & Me.IxlezaCaption1.DateFrom & " do " & Me.IxlezaCaption1.DateTo & ". Generování může trvat i několik minut v závislosti na rozsahu data.")


        ' Every company with a non-empty name is listed, even with no receipts in the range: the
        ' RIGHT OUTER JOIN keeps it with Obrat 0 and empty Tyden, Mesic and Rok. Only documents
        ' with ID_Typ = 2 whose Je_Storno is NULL or 0 count, and turnover goes to the company
        ' whose ID equals ID_Dodavatel. Rows are grouped by week, month and year together, so a
        ' week that spans two months gives two rows with the same Tyden. DATEPART(wk) follows the
        ' server's DATEFIRST setting and restarts at 1 each year. The LEFT JOIN to std_Kontakt
        ' adds one phone of a company (the lowest), so its turnover stays on one row. The NOLOCK
        ' hint lets the read include uncommitted receipt rows. The
        ' comparison with N'' also drops companies whose name is NULL.
        Dim qry As String = "  SELECT     Vysledek.ID , " & _
           "           Vysledek.Tyden,  " & _
           "          Vysledek.Mesic,  " & _
           "          Vysledek.Rok,  " & _
           "          Vysledek.Nazev_Firmy,  " & _
           "          Vysledek.Adresa_Ulice,  " & _
           "          Vysledek.Adresa_PSC,  " & _
           "          Vysledek.Adresa_Mesto,  " & _
           "          Vysledek.Adresa_Okres,  " & _
           "          Vysledek.Adresa_Kraj,  " & _
           "          Vysledek.Stat,  " & _
           "          Vysledek.Stat_Skupina,  " & _
           "          Vysledek.Je_Odberatel,  " & _
           "          Vysledek.Je_Dodavatel,  " & _
           "          Vysledek.Cenova_Hladina,  " & _
           "          SUM(Vysledek.Obrat) AS Obrat,  " & _
           "          std_Kontakt.ObsahKontaktu AS Telefon " & _
           "FROM         (SELECT     Tyden, Mesic, Rok, SEZNAM_FIREM_2.ID, SEZNAM_FIREM_2.Nazev_Firmy, SEZNAM_FIREM_2.Adresa_Ulice,  " & _
           "                                                    SEZNAM_FIREM_2.Adresa_PSC, SEZNAM_FIREM_2.Adresa_Mesto, SEZNAM_FIREM_2.Adresa_Okres, SEZNAM_FIREM_2.Adresa_Kraj, " & _
           "                                                    SEZNAM_FIREM_2.Stat, SEZNAM_FIREM_2.Stat_Skupina, SEZNAM_FIREM_2.Je_Odberatel, SEZNAM_FIREM_2.Je_Dodavatel, " & _
           "                                                    SEZNAM_FIREM_2.Cenova_Hladina, ISNULL(OBRATY_FIREM.Expr1, 0) AS Obrat " & _
           "                 FROM          (SELECT     DATEPART(wk, DOKLADY_Prijemky.Datum) AS Tyden, month(DOKLADY_Prijemky.Datum) AS Mesic, " & _
           "                                                                        year(DOKLADY_Prijemky.Datum) AS Rok, DOKLADY_Prijemky.ID_Dodavatel, DOKLADY_Prijemky.ID_Typ, " & _
           "                                                                       DOKLADY_Prijemky.Je_Storno, SUM(DOKLADY_Polozky.Cena_Celkem_PoSleve) AS Expr1 " & _
           "                             FROM ( SELECT * FROM DOKLADY_Prijemky with(nolock) WHERE        Datum>=@DatumOd AND        Datum<=@DatumDo " & _
           "                         )DOKLADY_Prijemky  " & _
           "                                                           INNER JOIN  " & _
           "                                                                            DOKLADY_Polozky ON DOKLADY_Prijemky.ID = DOKLADY_Polozky.ID_Prijemka  " & _
           "                                                  GROUP BY DATEPART(wk, DOKLADY_Prijemky.Datum), month(DOKLADY_Prijemky.Datum), year(DOKLADY_Prijemky.Datum), " & _
           "                                                                           DOKLADY_Prijemky.ID_Typ, DOKLADY_Prijemky.Je_Storno, DOKLADY_Prijemky.ID_Dodavatel " & _
           "                                  HAVING      (DOKLADY_Prijemky.ID_Typ = 2) AND (isnull(DOKLADY_Prijemky.Je_Storno, 0) = 0)) OBRATY_FIREM RIGHT OUTER JOIN " & _
           "                                    (SELECT     ID, Nazev_Firmy, Adresa_Ulice, Adresa_PSC, Adresa_Mesto, Adresa_Okres, Adresa_Kraj, Stat, Stat_Skupina, Je_Odberatel, " & _
           "                                                             Je_Dodavatel, Cenova_Hladina " & _
           "                                    FROM          (SELECT     std_NazevFirmy.ID, std_NazevFirmy.Nazev_Firmy, std_NazevFirmy.Adresa_Ulice, " & _
           "                                                                                   std_NazevFirmy.Adresa_PSC, std_NazevFirmy.Adresa_Mesto, std_NazevFirmy.Adresa_Okres, " & _
           "                                                                                  std_NazevFirmy.Adresa_Kraj, a_Ciselnik.Val_1 AS Stat, " & _
           "                                                                                 a_Ciselnik_CIS_SkupinyStatu.Nazev AS Stat_Skupina, a_Ciselnik_AnoNe_2.Val_N AS Je_Odberatel, " & _
           "                                                                                a_Ciselnik_AnoNe_1.Val_N AS Je_Dodavatel, GLOBAL_Cenovehladiny.Nazev AS Cenova_Hladina " & _
           "                                                       FROM          GLOBAL_Cenovehladiny RIGHT OUTER JOIN " & _
           "                                                                             std_NazevFirmy INNER JOIN " & _
           "                                                                            SYSTEM_Kontakty ON std_NazevFirmy.ID = SYSTEM_Kontakty.ID ON " & _
           "                                                                            GLOBAL_Cenovehladiny.ID = SYSTEM_Kontakty.CenovaSkupina LEFT OUTER JOIN " & _
           "                                                                          a_Ciselnik_AnoNe a_Ciselnik_AnoNe_1 ON " & _
           "                                                                          SYSTEM_Kontakty.JeDodavatel_Zbozi = a_Ciselnik_AnoNe_1.ID LEFT OUTER JOIN " & _
           "                                                                        a_Ciselnik_AnoNe a_Ciselnik_AnoNe_2 ON " & _
           "                                                                        SYSTEM_Kontakty.JeOdberatel = a_Ciselnik_AnoNe_2.ID LEFT OUTER JOIN " & _
           "                                                                      a_Ciselnik_Staty_Skupiny INNER JOIN " & _
           "                                                                     a_Ciselnik_CIS_SkupinyStatu ON " & _
           "                                                                     a_Ciselnik_Staty_Skupiny.ID_Skupina = a_Ciselnik_CIS_SkupinyStatu.ID ON " & _
           "                                                                    SYSTEM_Kontakty.Stat = a_Ciselnik_Staty_Skupiny.ID_Stat LEFT OUTER JOIN " & _
           "                                                                  a_Ciselnik ON SYSTEM_Kontakty.Stat = a_Ciselnik.ID) SEZNAM_FIREM) SEZNAM_FIREM_2 ON " & _
           "             OBRATY_FIREM.ID_Dodavatel = SEZNAM_FIREM_2.ID " & _
           "       WHERE      (SEZNAM_FIREM_2.Nazev_Firmy <> N'')) Vysledek LEFT OUTER JOIN " & _
           "           (SELECT KontaktID, MIN(ObsahKontaktu) AS ObsahKontaktu FROM std_Kontakt GROUP BY KontaktID) std_Kontakt ON Vysledek.ID = std_Kontakt.KontaktID " & _
           "       GROUP BY Vysledek.Tyden, Vysledek.Mesic, Vysledek.Rok, Vysledek.ID, Vysledek.Nazev_Firmy, Vysledek.Adresa_Ulice, Vysledek.Adresa_PSC, " & _
           "                      Vysledek.Adresa_Mesto, Vysledek.Adresa_Okres, Vysledek.Adresa_Kraj, Vysledek.Stat, Vysledek.Stat_Skupina, Vysledek.Je_Odberatel, " & _
           "                     Vysledek.Je_Dodavatel, Vysledek.Cenova_Hladina, std_Kontakt.ObsahKontaktu "

        ' Any exception is reported through ErrorHandler.HandleErr and not rethrown, so a failed
        ' load leaves the form open with the old grid contents.
        Try
            Dim ds As New DataSet
            ' SqlDataAdapter.Fill opens the connection if it is closed and returns it to its
            ' earlier state afterwards, so no explicit Open is needed here.
            Dim da As New SqlDataAdapter(qry, Core.NETCore.Database.Connection)
            ' .Date drops the time part, so the range starts at midnight of the first day even if
            ' DateFrom carries a time.
            da.SelectCommand.Parameters.AddWithValue("@DatumOd", Me.IxlezaCaption1.DateFrom.Date)
            ' Moves the end to the last second of the chosen day. For example, a DateTo of 31
            ' March 10:00 becomes 31 March 23:59:59, so receipts from that whole afternoon are
            ' counted.
            da.SelectCommand.Parameters.AddWithValue("@DatumDo", Me.IxlezaCaption1.DateTo.Date.Add(New TimeSpan(23, 59, 59)))
            ' CommandTimeout is in seconds, so 80000 allows about 22 hours before ADO.NET gives
            ' up. The query aggregates every receipt line in the range, which can be slow.
            da.SelectCommand.CommandTimeout = 80000
            ' The table name "Tbl" must match the member name passed to SetDataBinding below.
            da.Fill(ds, "Tbl")
            ' The old source and bindings are cleared before rebinding, so the grid builds its
            ' bands anew from the new table.
            Grd.DataSource = Nothing
            Grd.DataBindings.Clear()
            ' SetDataBinding raises Grd_InitializeLayout, which looks up columns by the query's
            ' aliases (Tyden, Obrat, Telefon…). Renaming an alias in the SQL breaks that handler.
            Grd.SetDataBinding(ds, "Tbl")
            ' By this point the DataSet already holds all rows. The grid is bound to that
            ' in-memory copy, so the adapter is no longer needed.
            Core.NETCore.Database.Close(da)
            SetTlacitka()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        End Try

        Core.NETCore.UserInterface.UI.TaskHide()

    End Sub
    ''' <summary>
    ''' Called only after a successful load in Nacist; it has no statements, so the call changes
    ''' nothing on screen.
    ''' </summary>
    Private Sub SetTlacitka()

    End Sub

    ''' <summary>
    ''' Reloads the report through Nacist, the same path as IxlezaCaption1_OnSearch.
    ''' </summary>
    Private Sub IxlezaCaption1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy)
        Nacist()
    End Sub

    ''' <summary>
    ''' Runs each time Nacist rebinds the grid, so every setting here is applied again on each
    ''' search.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout

        ' SortMulti lets the user sort by several columns through the headers, for example Rok
        ' then Mesic then Tyden. RowSelect makes a click select the whole row instead of entering
        ' a cell.
        e.Layout.Override.HeaderClickAction = HeaderClickAction.SortMulti
        e.Layout.Override.AllowRowFiltering = DefaultableBoolean.True
        e.Layout.Override.CellClickAction = CellClickAction.RowSelect

        ' Two header lines make room for the captions below that are joined with vbCrLf
        ' (Je_Odberatel, Je_Dodavatel, Cenova_Hladina, Obrat).
        e.Layout.Bands(0).ColHeaderLines = 2

        ' Index 0 is the ID column, because it comes first in the SELECT list. Moving another
        ' column to the front of the query would hide that column instead. ID stays in the data
        ' even though it is not shown.
        e.Layout.Bands(0).Columns(0).Hidden = True

        ' Captions come from Translator by numeric key, one key per column, and two keys for each
        ' two-line caption.
        e.Layout.Bands(0).Columns("Tyden").Header.Caption = Translator.LocalizedString(100)
        e.Layout.Bands(0).Columns("Mesic").Header.Caption = Translator.LocalizedString(101)
        e.Layout.Bands(0).Columns("Rok").Header.Caption = Translator.LocalizedString(102)
        e.Layout.Bands(0).Columns("Nazev_Firmy").Header.Caption = Translator.LocalizedString(103)
        e.Layout.Bands(0).Columns("Adresa_Ulice").Header.Caption = Translator.LocalizedString(104)
        e.Layout.Bands(0).Columns("Adresa_PSC").Header.Caption = Translator.LocalizedString(105)
        e.Layout.Bands(0).Columns("Adresa_Mesto").Header.Caption = Translator.LocalizedString(106)
        e.Layout.Bands(0).Columns("Adresa_Okres").Header.Caption = Translator.LocalizedString(107)
        e.Layout.Bands(0).Columns("Adresa_Kraj").Header.Caption = Translator.LocalizedString(108)
        e.Layout.Bands(0).Columns("Stat").Header.Caption = Translator.LocalizedString(109)
        e.Layout.Bands(0).Columns("Stat_Skupina").Header.Caption = Translator.LocalizedString(110)
        e.Layout.Bands(0).Columns("Je_Odberatel").Header.Caption = Translator.LocalizedString(111) & vbCrLf & Translator.LocalizedString(112)
        e.Layout.Bands(0).Columns("Je_Dodavatel").Header.Caption = Translator.LocalizedString(113) & vbCrLf & Translator.LocalizedString(114)
        e.Layout.Bands(0).Columns("Cenova_Hladina").Header.Caption = Translator.LocalizedString(115) & vbCrLf & Translator.LocalizedString(116)
        e.Layout.Bands(0).Columns("Obrat").Header.Caption = Translator.LocalizedString(117) & vbCrLf & Translator.LocalizedString(118)
        e.Layout.Bands(0).Columns("Telefon").Header.Caption = Translator.LocalizedString(119)

        ' Week, month and year numbers are centred, text columns are left-aligned and the Obrat
        ' amount is right-aligned so digits line up.
        e.Layout.Bands(0).Columns("Tyden").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Mesic").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Rok").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Nazev_Firmy").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Adresa_Ulice").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Adresa_PSC").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Adresa_Mesto").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Adresa_Okres").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Adresa_Kraj").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Stat").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Stat_Skupina").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Je_Odberatel").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Je_Dodavatel").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Cenova_Hladina").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Obrat").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Telefon").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left


        ' An empty Format leaves these text values exactly as returned by the query.
        e.Layout.Bands(0).Columns("Nazev_Firmy").Format = ""
        e.Layout.Bands(0).Columns("Adresa_Ulice").Format = ""
        e.Layout.Bands(0).Columns("Adresa_PSC").Format = ""
        e.Layout.Bands(0).Columns("Adresa_Mesto").Format = ""
        e.Layout.Bands(0).Columns("Adresa_Okres").Format = ""
        e.Layout.Bands(0).Columns("Adresa_Kraj").Format = ""
        e.Layout.Bands(0).Columns("Stat").Format = ""
        e.Layout.Bands(0).Columns("Stat_Skupina").Format = ""
        e.Layout.Bands(0).Columns("Je_Odberatel").Format = ""
        e.Layout.Bands(0).Columns("Je_Dodavatel").Format = ""
        e.Layout.Bands(0).Columns("Cenova_Hladina").Format = ""
        ' Two decimals are always shown, and the spaces in the pattern are literal characters that
        ' split the digits into groups. For example, 1234.5 appears with 1 set apart from 234,
        ' followed by the culture's decimal separator and 50.
        e.Layout.Bands(0).Columns("Obrat").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Telefon").Format = ""

        ' Bold marks Obrat as the report's main figure.
        e.Layout.Bands(0).Columns("Obrat").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

        ' This order puts the period columns first and moves Obrat up beside the company name,
        ' ahead of the address columns, unlike the SELECT order.
        e.Layout.Bands(0).Columns("Tyden").Header.VisiblePosition = 1
        e.Layout.Bands(0).Columns("Mesic").Header.VisiblePosition = 2
        e.Layout.Bands(0).Columns("Rok").Header.VisiblePosition = 3
        e.Layout.Bands(0).Columns("Nazev_Firmy").Header.VisiblePosition = 5
        e.Layout.Bands(0).Columns("Obrat").Header.VisiblePosition = 6
        e.Layout.Bands(0).Columns("Adresa_Ulice").Header.VisiblePosition = 7
        e.Layout.Bands(0).Columns("Adresa_PSC").Header.VisiblePosition = 8
        e.Layout.Bands(0).Columns("Adresa_Mesto").Header.VisiblePosition = 9
        e.Layout.Bands(0).Columns("Adresa_Okres").Header.VisiblePosition = 10
        e.Layout.Bands(0).Columns("Adresa_Kraj").Header.VisiblePosition = 11
        e.Layout.Bands(0).Columns("Stat").Header.VisiblePosition = 12
        e.Layout.Bands(0).Columns("Stat_Skupina").Header.VisiblePosition = 13
        e.Layout.Bands(0).Columns("Je_Odberatel").Header.VisiblePosition = 14
        e.Layout.Bands(0).Columns("Je_Dodavatel").Header.VisiblePosition = 15
        e.Layout.Bands(0).Columns("Cenova_Hladina").Header.VisiblePosition = 16
        e.Layout.Bands(0).Columns("Telefon").Header.VisiblePosition = 17

        ' Adds a Sum summary on Obrat. Companies with no receipts in the range appear with Obrat
        ' 0, so they add nothing to the total. A week split across two months gives two rows, and
        ' both are counted, once each.
        Grd.SummariesAdd(SummaryType.Sum, "Obrat", Core.IxleZaGrid.SummaryField.SummaryFormat.Number)

        ' Loads the saved layout under this fixed key, after all the defaults above have been set.
        Me.IxlezaCaption1.GridLayout.LoadVzhled(Grd, "STAT_ODBERATELE_OBRATY_VYVOJ_5647489498")

        ' Makes sure no cell is left in edit mode after the grid has been bound and laid out
        ' again.
        Grd.PerformAction(UltraGridAction.ExitEditMode)
    End Sub

    ''' <summary>
    ''' IxlezaCaption1 is created in InitializeComponent, so its setup must come after that call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' Registers Datum as the caption's date column; the range the user picks there is what
        ' Nacist reads through DateFrom and DateTo.
        Me.IxlezaCaption1.AddDateColumn("Datum", "Datum")
        ' A new form opens with the current quarter as its date range.
        Me.IxlezaCaption1.StartDateRange = StartDateRanges.ThisQuarter
    End Sub

    ''' <summary>
    ''' Dispatches on the tool's Key. Keys other than Export and Restrictions match no Case and do
    ''' nothing.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        Select Case e.Tool.Key

            Case "Export"


                ' Without the export right the handler stops here, and no file is produced.
                If Not AdvancedAccessManager.HaveAccess(sGUID, AdvancedAccessManager.AdvancedAccessTypes.ExportAccess, sNAME, sNAME) Then Exit Sub

                ' Exports what Grd currently holds, so nothing is exported with real data until a
                ' search has bound it.
                DataExporter.ExportGrid(Grd)

            Case "Restrictions"

                ' Opening the access management screen needs its own RestrictionsAccess right,
                ' checked separately from the export right.
                If Not AdvancedAccessManager.HaveAccess(sGUID, AdvancedAccessManager.AdvancedAccessTypes.RestrictionsAccess, sNAME, sNAME) Then Exit Sub

                Core.NETCore.Users.AdvancedAccess.UI.ShowAdvancedManagement(sGUID, sNAME, sNAME, True, False, True, True, False)

        End Select

    End Sub

    ''' <summary>
    ''' The caption's search event is wired to this handler, so every search reruns the full query
    ''' through Nacist.
    ''' </summary>
    Private Sub IxlezaCaption1_OnSearch() Handles IxlezaCaption1.OnSearch
        Nacist()
    End Sub
End Class
