' Shows every basket item not flagged as deleted in one grid, filtered by the caption's date range
' and search text, with export and access-management buttons on a toolbar. The constructor builds
' the layout and tells the caption which columns it may filter. Nacist builds the basket query,
' lets the caption add its text and date filters, and loads the grid. The form's Load event fills
' the grid the first time, and each caption search fills it again. Both buttons first check the
' user's right under the report key sGUID, so that key must stay stable.
Imports Core.NETCore.Users.AdvancedAccess

''' <summary>
''' Overview of the customers' baskets (SKLAD_Kosik): every basket item not deleted, with its
''' customer, the user who put it in, the product, the basket state and the requested, stocked,
''' reserved and ordered quantities. Filtered by the caption's dates (Datum) and text. The overview
''' Prehled hosts it as report 90; no part held it, it is written from Prehled's calls (sGUID,
''' sNAME, New) and the basket list of 016 (AX_Manager_Kosik_Prehled).
''' </summary>
Public Class sklad_PrehledKosiku
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Used as the caption title and as the display name passed to every access check and to the
    ''' management dialog.
    ''' </summary>
    Public Shared ReadOnly Property sNAME As String
        Get
            Return "SKLAD - Přehled košíků"
        End Get
    End Property
    ''' <summary>
    ''' The report key is a fixed GUID with "90" appended; access rights are stored under it, so
    ''' changing it separates the report from rights already granted.
    ''' </summary>
    Public Shared ReadOnly Property sGUID As String
        Get
            Return "A2589BC8-8369-11DF-BE30-B6D6DED72085" & "90"
        End Get
    End Property

    ''' <summary>
    ''' The caption drives the grid through NavigatedGrid and raises OnSearch, which reloads the
    ''' data.
    ''' </summary>
    Public WithEvents IxlezaCaption1 As New IxlezaCaption
    Public WithEvents Grd As New IxleZaGrid
    Private ReadOnly Nastroje As New ToolStrip With {.Name = "Nastroje", .GripStyle = ToolStripGripStyle.Hidden}
    Private WithEvents BtnExport As New ToolStripButton("Export") With {.Name = "BtnExport"}
    Private WithEvents BtnRestrictions As New ToolStripButton("Oprávnění") With {.Name = "BtnRestrictions"}

    Public Sub New()
        Name = "sklad_PrehledKosiku"
        IxlezaCaption1.Name = "IxlezaCaption1"
        IxlezaCaption1.Caption = sNAME
        IxlezaCaption1.Dock = DockStyle.Top
        IxlezaCaption1.NavigatedGrid = Grd
        IxlezaCaption1.StartDateRange = IxlezaCaption.StartDateRanges.Mesic
        ' The column names given here must match the column names or aliases in the SELECT of
        ' Nacist (Datum, Kod_Zbozi, Nazev_Polozky, Odberatel, Uzivatel), because the caption
        ' filters on them; renaming an alias there breaks the matching filter.
        IxlezaCaption1.AddDateColumn("Datum", "Datum")
        IxlezaCaption1.AddSearchColumn("Kód zboží", "Kod_Zbozi")
        IxlezaCaption1.AddSearchColumn("Název", "Nazev_Polozky")
        IxlezaCaption1.AddSearchColumn("Odběratel", "Odberatel")
        IxlezaCaption1.AddSearchColumn("Uživatel", "Uzivatel")
        Grd.Name = "Grd"
        Grd.Dock = DockStyle.Fill
        ' The toolbar's default Dock is Top. Docking lays out the last-added control first, so the
        ' caption takes the top edge, the toolbar sits below it, and the grid, added first, fills
        ' only the space that is left.
        Nastroje.Items.AddRange(New ToolStripItem() {BtnExport, BtnRestrictions})
        Controls.Add(Grd)
        Controls.Add(Nastroje)
        Controls.Add(IxlezaCaption1)
    End Sub

    ''' <summary>Loads the basket items anew with the caption's dates and text.</summary>
    Public Sub Nacist()
        Try
            ' The inner joins leave out basket items whose product has no SKLAD_Produkty or parent
            ' std_Produkty row. The outer joins keep items that have no state, user or customer,
            ' and those columns come back NULL. A NULL IS_Deleted counts as not deleted.
            Dim Qry As String = "SELECT SKLAD_Kosik.ID, SKLAD_Kosik.Datum, std_NazevFirmy.Nazev_Firmy AS Odberatel, std_Uzivatele.Uzivatel, " &
                "std_Produkty.Kod_Zbozi, std_Produkty.Nazev_Polozky, std_Produkty.Sortiment, SKLAD_CIS_Kosik_Stavy.Nazev AS Stav, " &
                "SKLAD_Kosik.Mnozstvi_Pozadavek, SKLAD_Kosik.Mnozstvi_Skladem, SKLAD_Kosik.Mnozstvi_Rezervace, SKLAD_Kosik.Mnozstvi_Objednavka " &
                "FROM SKLAD_Kosik INNER JOIN SKLAD_Produkty ON SKLAD_Kosik.ID_Produkt = SKLAD_Produkty.ID " &
                "INNER JOIN std_Produkty ON SKLAD_Produkty.ID_Parent = std_Produkty.ID " &
                "LEFT OUTER JOIN SKLAD_CIS_Kosik_Stavy ON SKLAD_Kosik.ID_Stav = SKLAD_CIS_Kosik_Stavy.ID " &
                "LEFT OUTER JOIN std_Uzivatele ON SKLAD_Kosik.ID_Uzivatel = std_Uzivatele.ID " &
                "LEFT OUTER JOIN std_NazevFirmy ON SKLAD_Kosik.ID_Zakaznik = std_NazevFirmy.ID " &
                "WHERE isnull(SKLAD_Kosik.IS_Deleted,0)=0"
            ' The text filter is applied to the base query first, and the date filter wraps that
            ' result. The whole is then selected from the derived table DTBLORDER so the ORDER BY
            ' (newest Datum first, ID breaking ties) stands outside the filter clauses.
            Grd.LoadData("SELECT * FROM (" & IxlezaCaption1.SQL_GetDateQry(IxlezaCaption1.SQL_GetTextQry(Qry)) & ") DTBLORDER ORDER BY Datum DESC, ID")
        Catch ex As Exception
            ' Any failure while building or loading goes to the shared error handler with this
            ' method, so it never reaches the Load or OnSearch handler.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub sklad_PrehledKosiku_Load(sender As Object, e As EventArgs) Handles Me.Load
        Nacist()
    End Sub

    Private Sub IxlezaCaption1_OnSearch() Handles IxlezaCaption1.OnSearch
        Nacist()
    End Sub

    Private Sub BtnExport_Click(sender As Object, e As EventArgs) Handles BtnExport.Click
        ' Without the Export right for this report key the click does nothing further.
        If Not AdvancedAccessManager.HaveAccess(sGUID, AdvancedAccessManager.AdvancedAccessTypes.Export, sNAME, sNAME) Then Exit Sub
        Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)
    End Sub

    Private Sub BtnRestrictions_Click(sender As Object, e As EventArgs) Handles BtnRestrictions.Click
        ' Opening rights management itself needs the AdvancedAccessManage right for the same key.
        If Not AdvancedAccessManager.HaveAccess(sGUID, AdvancedAccessManager.AdvancedAccessTypes.AdvancedAccessManage, sNAME, sNAME) Then Exit Sub
        UI.ShowAdvancedManagement(sGUID, sNAME, sNAME, True, False, True, True, False)
    End Sub

End Class
