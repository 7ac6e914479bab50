' Shows basket entries from SKLAD_Kosik that are not soft-deleted in an Infragistics grid. Each
' entry is joined with its product, supplier, customer, user, state and stock card data. Nacist
' builds the SQL, adding an optional date filter and product-code search from AxFindBar1, then
' binds a DataTable to Grd and refreshes button states. The grid's InitializeLayout and
' InitializeRow handlers then set captions, order, widths and formats, and colour the rows.
' Set_Tlacitka runs again after every click, key, drag and reload, so the menu and toolbar tools
' follow the current selection. Delete actions mark rows deleted one UPDATE at a time and then
' reload through Nacist.
Imports Infragistics.Win

Imports System.Drawing.Color
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports Ixleza.Controls
Imports Ixleza.Controls.UI
Imports Core
Imports Core.NETCore
Imports Core.NETCore.UserInterface
Imports System.Reflection
Imports IxleZa.Sklad

Public Class AX_Manager_Kosik_Prehled
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Both find-bar date bounds are set to the current moment after InitializeComponent, because
    ''' the find bar exists only once that call has run. When the date filter is turned on, Nacist
    ''' therefore covers today, from 00:00:00 to 23:59:59.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        InitializeComponent()

        ' Přidat funkce inicializace za do volání InitializeComponent
        AxFindBar1.FilterDateFrom = Now
        AxFindBar1.FilterDateTo = Now


    End Sub
    ''' <summary>
    ''' Day offset that BtnPredchoziDen_Click raises by one and BtnDalsiDen_Click lowers by one
    ''' before each reload.
    ''' </summary>
    Dim iDnyNazpet As Integer
    Dim iShowReport As Boolean = False
    Public i_ID_Mena As Integer = -1
    Public i_Kurz As Double = 1

    ''' <summary>
    ''' True only when the band style is OutlookGroupBy. Setting False always switches to Vertical,
    ''' so any other band style reads as False and is replaced by Vertical the next time the
    ''' property is set.
    ''' </summary>
    Public Property p_GroupByBox() As Boolean
        Get
            If Grd.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(ByVal Value As Boolean)
            If Value Then
                Grd.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
            Else
                Grd.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.Vertical
            End If
        End Set
    End Property
    ''' <summary>
    ''' Reloads the grid from the database. The DoEvents calls around the cursor changes let the
    ''' wait cursor paint on this control and on the main form before the blocking query runs, and
    ''' let the default cursor paint again afterwards.
    ''' </summary>
    Private Sub Nacist()
        System.Windows.Forms.Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        System.Windows.Forms.Application.DoEvents()


        Try

            ' The inner joins drop basket rows whose product or parent product is missing, while
            ' the left joins keep rows that have no state, user, supplier, customer or stock card,
            ' leaving those columns NULL. The first seven selected columns (ID through Barva) must
            ' stay first, because Grd_InitializeLayout hides columns 0 to 6 by position, and other
            ' handlers read Cells(0) and Cells(1) by position. Nazev_Polozky joins the two names,
            ' so 'Bolt' and 'M8' give 'Bolt M8', while NULL and 'M8' give ' M8', which LTRIM turns
            ' into 'M8'.
            Dim sSql As String = "SELECT " & _
                     " dbo.SKLAD_Kosik.ID, " & _
                     "dbo.SKLAD_Kosik.ID_Produkt, " & _
                     "dbo.SKLAD_Kosik.ID_SklKarta, " & _
                     "dbo.SKLAD_Kosik.ID_Zakaznik, " & _
                     "dbo.SKLAD_Kosik.ID_Uzivatel, " & _
                     "dbo.SKLAD_Produkty.Have_Image, " & _
                     "dbo.SKLAD_Produkty.Barva, " & _
                     "dbo.std_Produkty.Kod_Zbozi, " & _
                     "dbo.SYSTEM_Kontakty.JeDodavatel_Zkratka, " & _
                     "LTRIM(isnull(dbo.std_Produkty.Nazev_Polozky,'') + ' ' + isnull(dbo.std_Produkty.Nazev2,'')) as Nazev_Polozky , " & _
                     "dbo.std_Produkty.Sortiment, " & _
                     "dbo.SKLAD_Karty.Minimum_MJ, " & _
                     "dbo.SKLAD_Karty.Maximum_MJ, " & _
                     "dbo.std_NazevFirmy.Nazev_Firmy AS Odberatel, " & _
                     "dbo.SKLAD_Kosik.Datum, " & _
                     "dbo.std_Uzivatele.Uzivatel, " & _
                     "dbo.SKLAD_CIS_Kosik_Stavy.Nazev AS Stav, " & _
                     "dbo.SKLAD_Kosik.Mnozstvi_Skladem, " & _
                     "dbo.SKLAD_Kosik.Mnozstvi_Pozadavek, " & _
                     "dbo.SKLAD_Kosik.Mnozstvi_Rezervace, " & _
                     "dbo.SKLAD_Kosik.Mnozstvi_Objednavka " & _
                 " FROM " & _
                      "dbo.SKLAD_Kosik INNER JOIN " & _
                      "dbo.SKLAD_Produkty ON " & _
                      "dbo.SKLAD_Kosik.ID_Produkt = dbo.SKLAD_Produkty.ID INNER JOIN " & _
                     "dbo.std_Produkty ON " & _
                      "dbo.SKLAD_Produkty.ID_Parent = dbo.std_Produkty.ID LEFT OUTER JOIN " & _
                     "dbo.SKLAD_CIS_Kosik_Stavy ON " & _
                      "dbo.SKLAD_Kosik.ID_Stav = dbo.SKLAD_CIS_Kosik_Stavy.ID LEFT OUTER JOIN " & _
                     "dbo.std_Uzivatele ON " & _
                      "dbo.SKLAD_Kosik.ID_Uzivatel = dbo.std_Uzivatele.ID LEFT OUTER JOIN " & _
                     "dbo.SYSTEM_Kontakty ON " & _
                      "dbo.SKLAD_Produkty.ID_Dodavatel = dbo.SYSTEM_Kontakty.ID LEFT OUTER JOIN " & _
                     "dbo.std_NazevFirmy ON dbo.SKLAD_Kosik.ID_Zakaznik = dbo.std_NazevFirmy.ID LEFT OUTER JOIN " & _
                     "dbo.SKLAD_Karty on dbo.SKLAD_Kosik.ID_SklKarta = dbo.SKLAD_Karty.ID " & _
                "WHERE " & _
                    "dbo.SKLAD_Kosik.IS_Deleted=0 "


            'Filtr DAT

            If AxFindBar1.FilterDate Then

                ' The base query already ends in its own WHERE, so the date condition is applied
                ' by wrapping it as the derived table DTBL1. The range runs from 00:00:00 on the
                ' from-day to 23:59:59 on the to-day, so both end days are included whole.
                Dim sSqlDate As String = "WHERE       Datum >=' " & Format$(AxFindBar1.FilterDateFrom, "dd.MM.yyyy") & " 00:00:00' AND " & _
                                               "           Datum <=' " & Format$(AxFindBar1.FilterDateTo, "dd.MM.yyyy") & " 23:59:59' "

                sSql = "SELECT * from (" & sSql & ") DTBL1 " & sSqlDate

            End If

            ' The search wraps whatever query exists so far as DTBL2, which may already contain
            ' the date filter, and matches the text anywhere in Kod_Zbozi. The text is trimmed
            ' only for this test: the parameter receives it untrimmed, so surrounding spaces
            ' become part of the LIKE pattern.
            If Trim(AxFindBar1.FindedText) <> "" Then
                Dim sSqlFind As String = " WHERE Kod_Zbozi like '%' + @FindedText + '%' "
                sSql = "SELECT * from (" & sSql & ") DTBL2 " & sSqlFind
            End If

            ' The parameter is added under the same condition that put @FindedText into the SQL.
            ' Both tests must stay identical, or the command will either reference an undeclared
            ' variable or carry an unused parameter.
            Dim Cmd As New SqlClient.SqlCommand(sSql, Core.NETCore.Database.Connection)
            If Trim(AxFindBar1.FindedText) <> "" Then
                Cmd.Parameters.AddWithValue("@FindedText", AxFindBar1.FindedText)
            End If

            ' Binding the loaded table raises Grd's InitializeLayout and then InitializeRow for
            ' each row, so column formatting is done by those handlers rather than here.
            Dim Dta As New DataTable
            Dta.Load(Cmd.ExecuteReader())
            Grd.DataSource = Dta
            Core.NETCore.Database.Close(Cmd)


            ' Auto-resizing happens after InitializeLayout has run, so it can change the fixed
            ' widths set there. It is skipped when the find bar reports a different view.
            If AxFindBar1.IsDifferentView = False Then
                Grd.DisplayLayout.PerformAutoResizeColumns(False, 0)
            End If

            ' Button states are recomputed for the newly bound row set.
            Set_Tlacitka()
        Catch Ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(Ex, MethodBase.GetCurrentMethod)
        End Try

        System.Windows.Forms.Application.DoEvents()
        Me.Cursor = Cursors.Default
        MainForm.GetNew.SetCursor(Cursors.Default)
        System.Windows.Forms.Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Runs on each bind. The seven ID, image-flag and colour columns are hidden by index, which
    ''' relies on the column order of the SELECT in Nacist. Every later setting looks columns up by
    ''' name, so renaming a column in the query without changing it here throws on the first missing
    ''' name. Execution then jumps to the catch, and all settings after that point are skipped.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try
            e.Layout.Bands(0).ColHeaderLines = 2
            e.Layout.Override.CellClickAction = 2
            e.Layout.Override.SelectTypeRow = 3

            e.Layout.Bands(0).Columns(0).Hidden = True
            e.Layout.Bands(0).Columns(1).Hidden = True
            e.Layout.Bands(0).Columns(2).Hidden = True
            e.Layout.Bands(0).Columns(3).Hidden = True
            e.Layout.Bands(0).Columns(4).Hidden = True
            e.Layout.Bands(0).Columns(5).Hidden = True
            e.Layout.Bands(0).Columns(6).Hidden = True

            ' Two-part captions are joined with CR LF so they fill the two header lines set above.
            Grd.DisplayLayout.Bands(0).Columns("Kod_Zbozi").Header.Caption = Translator.LocalizedString(274) & Chr(13) & Chr(10) & Translator.LocalizedString(275)
            Grd.DisplayLayout.Bands(0).Columns("JeDodavatel_Zkratka").Header.Caption = Translator.LocalizedString(276) & Chr(13) & Chr(10) & Translator.LocalizedString(277)
            Grd.DisplayLayout.Bands(0).Columns("Nazev_Polozky").Header.Caption = Translator.LocalizedString(278) & Chr(13) & Chr(10) & Translator.LocalizedString(279)
            Grd.DisplayLayout.Bands(0).Columns("Sortiment").Header.Caption = Translator.LocalizedString(280)
            Grd.DisplayLayout.Bands(0).Columns("Minimum_MJ").Header.Caption = Translator.LocalizedString(281)
            Grd.DisplayLayout.Bands(0).Columns("Maximum_MJ").Header.Caption = Translator.LocalizedString(282)
            Grd.DisplayLayout.Bands(0).Columns("Odberatel").Header.Caption = Translator.LocalizedString(283)
            Grd.DisplayLayout.Bands(0).Columns("Datum").Header.Caption = Translator.LocalizedString(284)
            Grd.DisplayLayout.Bands(0).Columns("Uzivatel").Header.Caption = Translator.LocalizedString(285)
            Grd.DisplayLayout.Bands(0).Columns("Stav").Header.Caption = Translator.LocalizedString(286)
            Grd.DisplayLayout.Bands(0).Columns("Mnozstvi_Skladem").Header.Caption = Translator.LocalizedString(287) & Chr(13) & Chr(10) & Translator.LocalizedString(288)
            Grd.DisplayLayout.Bands(0).Columns("Mnozstvi_Pozadavek").Header.Caption = Translator.LocalizedString(289) & Chr(13) & Chr(10) & Translator.LocalizedString(290)
            Grd.DisplayLayout.Bands(0).Columns("Mnozstvi_Rezervace").Header.Caption = Translator.LocalizedString(291) & Chr(13) & Chr(10) & Translator.LocalizedString(292)
            Grd.DisplayLayout.Bands(0).Columns("Mnozstvi_Objednavka").Header.Caption = Translator.LocalizedString(293) & Chr(13) & Chr(10) & Translator.LocalizedString(294)


            Grd.DisplayLayout.Bands(0).Columns("Kod_Zbozi").CellAppearance.TextHAlign = HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("JeDodavatel_Zkratka").CellAppearance.TextHAlign = HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("Nazev_Polozky").CellAppearance.TextHAlign = HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("Sortiment").CellAppearance.TextHAlign = HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("Minimum_MJ").CellAppearance.TextHAlign = HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("Maximum_MJ").CellAppearance.TextHAlign = HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("Odberatel").CellAppearance.TextHAlign = HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("Datum").CellAppearance.TextHAlign = HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("Uzivatel").CellAppearance.TextHAlign = HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("Stav").CellAppearance.TextHAlign = HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("Mnozstvi_Skladem").CellAppearance.TextHAlign = HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("Mnozstvi_Pozadavek").CellAppearance.TextHAlign = HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("Mnozstvi_Rezervace").CellAppearance.TextHAlign = HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("Mnozstvi_Objednavka").CellAppearance.TextHAlign = HAlign.Center

            Grd.DisplayLayout.Bands(0).Columns("Kod_Zbozi").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("JeDodavatel_Zkratka").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("Nazev_Polozky").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("Sortiment").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("Odberatel").Format = ""
            ' Datum is shown as day.month.two-digit-year and hours:minutes; the quantity and limit
            ' columns use "#0", which drops decimals from the display.
            Grd.DisplayLayout.Bands(0).Columns("Datum").Format = "dd.MM.yy HH:mm"
            Grd.DisplayLayout.Bands(0).Columns("Uzivatel").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("Stav").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("Mnozstvi_Skladem").Format = "#0"
            Grd.DisplayLayout.Bands(0).Columns("Mnozstvi_Pozadavek").Format = "#0"
            Grd.DisplayLayout.Bands(0).Columns("Mnozstvi_Rezervace").Format = "#0"
            Grd.DisplayLayout.Bands(0).Columns("Mnozstvi_Objednavka").Format = "#0"
            Grd.DisplayLayout.Bands(0).Columns("Minimum_MJ").Format = "#0"
            Grd.DisplayLayout.Bands(0).Columns("Maximum_MJ").Format = "#0"

            ' The in-stock quantity is the only column drawn in red bold.
            Grd.DisplayLayout.Bands(0).Columns("Mnozstvi_Skladem").CellAppearance.ForeColor = Color.Red
            Grd.DisplayLayout.Bands(0).Columns("Mnozstvi_Skladem").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            ' Visible columns are ordered from 1 to 14; the hidden columns keep their own
            ' positions.
            Grd.DisplayLayout.Bands(0).Columns("Kod_Zbozi").Header.VisiblePosition = 1
            Grd.DisplayLayout.Bands(0).Columns("JeDodavatel_Zkratka").Header.VisiblePosition = 2
            Grd.DisplayLayout.Bands(0).Columns("Minimum_MJ").Header.VisiblePosition = 3
            Grd.DisplayLayout.Bands(0).Columns("Maximum_MJ").Header.VisiblePosition = 4
            Grd.DisplayLayout.Bands(0).Columns("Nazev_Polozky").Header.VisiblePosition = 5
            Grd.DisplayLayout.Bands(0).Columns("Sortiment").Header.VisiblePosition = 6
            Grd.DisplayLayout.Bands(0).Columns("Odberatel").Header.VisiblePosition = 7
            Grd.DisplayLayout.Bands(0).Columns("Datum").Header.VisiblePosition = 8
            Grd.DisplayLayout.Bands(0).Columns("Uzivatel").Header.VisiblePosition = 9
            Grd.DisplayLayout.Bands(0).Columns("Stav").Header.VisiblePosition = 10
            Grd.DisplayLayout.Bands(0).Columns("Mnozstvi_Skladem").Header.VisiblePosition = 11
            Grd.DisplayLayout.Bands(0).Columns("Mnozstvi_Pozadavek").Header.VisiblePosition = 12
            Grd.DisplayLayout.Bands(0).Columns("Mnozstvi_Rezervace").Header.VisiblePosition = 13
            Grd.DisplayLayout.Bands(0).Columns("Mnozstvi_Objednavka").Header.VisiblePosition = 14

            Grd.DisplayLayout.Bands(0).Columns("Kod_Zbozi").Width = 110
            Grd.DisplayLayout.Bands(0).Columns("JeDodavatel_Zkratka").Width = 45
            Grd.DisplayLayout.Bands(0).Columns("Nazev_Polozky").Width = 250
            Grd.DisplayLayout.Bands(0).Columns("Sortiment").Width = 180
            Grd.DisplayLayout.Bands(0).Columns("Minimum_MJ").Width = 60
            Grd.DisplayLayout.Bands(0).Columns("Maximum_MJ").Width = 60
            Grd.DisplayLayout.Bands(0).Columns("Odberatel").Width = 180
            Grd.DisplayLayout.Bands(0).Columns("Datum").Width = 60
            Grd.DisplayLayout.Bands(0).Columns("Uzivatel").Width = 100
            Grd.DisplayLayout.Bands(0).Columns("Stav").Width = 80
            Grd.DisplayLayout.Bands(0).Columns("Mnozstvi_Skladem").Width = 60
            Grd.DisplayLayout.Bands(0).Columns("Mnozstvi_Pozadavek").Width = 60
            Grd.DisplayLayout.Bands(0).Columns("Mnozstvi_Rezervace").Width = 60
            Grd.DisplayLayout.Bands(0).Columns("Mnozstvi_Objednavka").Width = 60



        Catch Ex As Exception
            ' A failure anywhere above shows only the error description in a message box, and the
            ' grid keeps whatever settings were applied before the failure.
            MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try

        ' This line sits outside the Try, so the header click action is still set when the column
        ' formatting fails.
        e.Layout.Override.HeaderClickAction = 3


    End Sub
    ''' <summary>
    ''' Each check has its own Try, so a missing or bad value in one column does not stop the other
    ''' check. Appending "" turns DBNull into an empty string, which Val reads as 0, so rows with no
    ''' value get neither an icon nor a colour.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try

            If Val(e.Row.Cells("Have_Image").Value & "") > 0 Then
                e.Row.Cells("Kod_Zbozi").Appearance.Image = My.Resources.Photos_16
                e.Row.Cells("Kod_Zbozi").Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
            End If
        Catch Ex As Exception

        End Try
        Try
            ' A nonzero Barva is read as a packed ARGB integer for the whole row's background. For
            ' example, -65536 is 0xFFFF0000, which is opaque red, while a small positive value
            ' such as 255 has alpha 0 and so gives a fully transparent blue.
            If Val(e.Row.Cells("Barva").Value & "") <> 0 Then
                e.Row.CellAppearance.BackColor = Color.FromArgb(CInt(Val(e.Row.Cells("Barva").Value & "")))
            End If
        Catch Ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Soft-deletes one basket entry by setting IS_Deleted, which is the flag that Nacist filters
    ''' on, so the row disappears on the next reload. The ID is an Integer, so the concatenated SQL
    ''' contains only digits. Errors go to HandleErr, and the command is closed in Finally whether
    ''' or not the update succeeds.
    ''' </summary>
    Public Sub Delete(ByVal PolozkaKosikuID As Integer)
        Dim Cmd As New SqlClient.SqlCommand
        Cmd.Connection = Core.NETCore.Database.Connection
        Try
            Cmd.CommandText = "UPDATE SKLAD_Kosik SET IS_Deleted=1 where ID=" & PolozkaKosikuID
            Cmd.ExecuteNonQuery()
        Catch Ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(Ex, MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(Cmd)
        End Try
    End Sub


    ''' <summary>
    ''' Reloads with the current find-bar filters.
    ''' </summary>
    Private Sub BtnDnes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Nacist()
    End Sub

    Private Sub BtnPredchoziDen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        iDnyNazpet += 1
        Nacist()
    End Sub

    Private Sub BtnDalsiDen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        iDnyNazpet -= 1
        Nacist()
    End Sub

    ''' <summary>
    ''' Issues one UPDATE per top-level grid row and then reloads once. The grid is not rebound
    ''' until Nacist, so the row count and indexes stay fixed during the loop.
    ''' </summary>
    Private Sub mn_DeleteAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim I As Integer
        For I = 0 To Grd.Rows.Count - 1
            Delete(Val(Grd.Rows(I).Cells("ID").Value))
        Next
        Nacist()
    End Sub

    ''' <summary>
    ''' Deletes every selected row and then reloads. Set_Tlacitka enables this item only when at
    ''' least one row is selected.
    ''' </summary>
    Private Sub mn_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_Delete.Click
        Dim I As Integer
        For I = 0 To Grd.Selected.Rows.Count - 1
            Delete(Val(Grd.Selected.Rows(I).Cells("ID").Value))
        Next
        Nacist()
    End Sub

    ''' <summary>
    ''' Opens the product group that contains the selected row's product. Rows(0) throws when
    ''' nothing is selected, but Set_Tlacitka enables this item only when exactly one row is
    ''' selected.
    ''' </summary>
    Private Sub mn_Produkt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_Produkt.Click
        Core.NETCore.Produkty.Skupina.GetNew.Open(Core.NETCore.Produkty.Produkt.IDSkupina(Val(Grd.Selected.Rows(0).Cells("ID_Produkt").Value)))

    End Sub

    ''' <summary>
    ''' Makes the same call as mn_Produkt_Click.
    ''' </summary>
    Private Sub mn_cross_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_cross.Click
        Core.NETCore.Produkty.Skupina.GetNew.Open(Core.NETCore.Produkty.Produkt.IDSkupina(Val(Grd.Selected.Rows(0).Cells("ID_Produkt").Value)))

    End Sub

    ''' <summary>
    ''' Cells(0) is the ID column by position in the query.
    ''' </summary>
    Private Sub mn_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Edit(Val(Grd.Selected.Rows(0).Cells(0).Text))
    End Sub

    ''' <summary>
    ''' Only shows localized message 400. The ID is not used, and since no value is assigned, the
    ''' function returns 0.
    ''' </summary>
    Function Edit(ByVal PolozkaID As Integer) As Integer
        MsgboxTranslated(Translator.LocalizedString(400), MsgBoxStyle.Information, Nothing, "")
    End Function
    ''' <summary>
    ''' First disables every selection-dependent tool, then enables tools by selection count.
    ''' Exactly one selected row enables all of them. More than one enables only delete-selection
    ''' and the picture menu item; the picture then opens for the first selected row. With no
    ''' selection, everything stays off. A missing tool key throws into the empty catch, which
    ''' silently skips the remaining updates.
    ''' </summary>
    Sub Set_Tlacitka()
        Try

            UltraToolbarsManager1.Tools.Item("Deletevyber").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools.Item("CROSS").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools.Item("Produkt").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools.Item("Podprodukt").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools.Item("Skladkarta").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools.Item("Skladpodkarta").SharedProps.Enabled = False
            mn_cross.Enabled = False
            mn_Delete.Enabled = False
            mn_Produkt.Enabled = False
            mn_Obrazek.Enabled = False
            mn_Podprodukt.Enabled = False
            mn_SkladKarta.Enabled = False
            mn_SkladPodkarta.Enabled = False

            If Grd.Selected.Rows.Count = 1 Then


                UltraToolbarsManager1.Tools.Item("Deletevyber").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools.Item("CROSS").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools.Item("Produkt").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools.Item("Podprodukt").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools.Item("Skladkarta").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools.Item("Skladpodkarta").SharedProps.Enabled = True
                mn_cross.Enabled = True
                mn_Delete.Enabled = True
                mn_Produkt.Enabled = True
                mn_Obrazek.Enabled = True
                mn_Podprodukt.Enabled = True
                mn_SkladKarta.Enabled = True
                mn_SkladPodkarta.Enabled = True
            ElseIf Grd.Selected.Rows.Count > 1 Then

                UltraToolbarsManager1.Tools.Item("Deletevyber").SharedProps.Enabled = True
                mn_Delete.Enabled = True
                mn_Obrazek.Enabled = True
            End If

            ' DeleteAll is switched on when the grid has rows; this method never switches it off.
            If Grd.Rows.Count > 0 Then
                UltraToolbarsManager1.Tools.Item("DeleteAll").SharedProps.Enabled = True
            End If

        Catch Ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Selection can change by mouse, keyboard, click or drag, so each of these handlers recomputes
    ''' the button states.
    ''' </summary>
    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub
    Private Sub Grd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyUp
        Set_Tlacitka()
    End Sub

    Private Sub mn_Aktualizovat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_Aktualizovat.Click
        Nacist()
    End Sub

    ''' <summary>
    ''' Resolves the row under the pointer, walking up from the last entered UI element. A
    ''' double-click on a header or on empty space finds no row ancestor and exits. Edit is then
    ''' called for the first selected row, and the empty catch hides an index error when nothing is
    ''' selected.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Dim grid As UltraGrid = DirectCast(sender, UltraGrid)
        Dim element As UIElement = grid.DisplayLayout.UIElement.LastElementEntered
        Dim row As RowUIElement
        If TypeOf element Is RowUIElement Then
            row = CType(element, RowUIElement)
        Else
            row = CType(element.GetAncestor(GetType(RowUIElement)), RowUIElement)
            If row Is Nothing Then
                Exit Sub
            End If
        End If
        Try
            Edit(Val(Grd.Selected.Rows(0).Cells("ID").Value & ""))

        Catch Ex As Exception

        End Try


    End Sub
    ''' <summary>
    ''' Keys.Enter has the value 13, which is the carriage-return character produced by the Enter
    ''' key.
    ''' </summary>
    Private Sub Grd_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Grd.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            Try
                Edit(Val(Grd.Selected.Rows(0).Cells("ID").Value & ""))
            Catch Ex As Exception

            End Try
        End If
    End Sub
    ''' <summary>
    ''' Looks up the stock card for the selected product in the current session's warehouse, passing
    ''' False as GetID's last argument, and shows it in frmSkladovaKarta through FormManager.
    ''' </summary>
    Private Sub mn_Karta_Skladova_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim I As New frmSkladovaKarta(Core.NETCore.Warehouse.SkladoveKarty.Karta.GetID(CType(Grd.Selected.Rows(0).Cells("ID_Produkt").Value, Integer), Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, False), False)
        FormManager.Show(I, Me)
    End Sub
    Private Sub mn_Karta_Produkt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Core.NETCore.Produkty.Skupina.GetNew.Open(CType(Grd.Selected.Rows(0).Cells("ID_Produkt").Value, Integer))
    End Sub

    ''' <summary>
    ''' Cells(1) is ID_Produkt by position in the query.
    ''' </summary>
    Private Sub mn_Karta_Cross_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Core.NETCore.Produkty.Skupina.GetNew.Open(Val(Grd.Selected.Rows(0).Cells(1).Text))
    End Sub


    Private Sub Grd_SelectionDrag(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Grd.SelectionDrag
        Set_Tlacitka()

    End Sub

    Private Sub Grd_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.LocationChanged
        Set_Tlacitka()
    End Sub

    Private Sub Grd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.Click
        Set_Tlacitka()
    End Sub
    ''' <summary>
    ''' The picture form receives the product's group ID, not the raw product ID, and must load its
    ''' data through Nacist before it is shown.
    ''' </summary>
    Private Sub mn_Obrazek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_Obrazek.Click
        Dim F As New Obrazek
        F.i_ID_Produkt = Core.NETCore.Produkty.Produkt.IDSkupina(CType(Grd.Selected.Rows(0).Cells("ID_Produkt").Value, Integer))
        F.Nacist()
        FormManager.Show(F, Me)

    End Sub

    ''' <summary>
    ''' Opens the raw product ID, whereas mn_Produkt_Click first converts it to its group ID.
    ''' </summary>
    Private Sub mn_Podprodukt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_Podprodukt.Click

        Core.NETCore.Produkty.Skupina.GetNew.Open(Val(Grd.Selected.Rows(0).Cells("ID_Produkt").Value))

    End Sub


    ''' <summary>
    ''' The overview form loads its data before FormManager shows it.
    ''' </summary>
    Private Sub mn_Nezpracovane_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_Nezpracovane.Click

        Dim Frm As New FrmPrehledNezpracov
        Frm.Nacist()
        FormManager.Show(Frm, Me)

    End Sub
    ''' <summary>
    ''' Dispatches on the button name. The empty catch swallows every error, including the index
    ''' error raised by the single-row actions when no row is selected.
    ''' </summary>
    Private Sub ToolBar1_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs)


        Try

            Select Case e.Button.Name

                Case "Delete"
                    Dim I As Integer
                    For I = 0 To Grd.Selected.Rows.Count - 1
                        Delete(Val(Grd.Selected.Rows(I).Cells("ID").Value))
                    Next
                    Nacist()

                Case "DeleteAll"
                    Dim I As Integer
                    For I = 0 To Grd.Rows.Count - 1
                        Delete(Val(Grd.Rows(I).Cells("ID").Value))
                    Next
                    Nacist()


                Case "Karta_PD"
                    Core.NETCore.Produkty.Skupina.GetNew.Open(Core.NETCore.Produkty.Produkt.IDSkupina(Val(Grd.Selected.Rows(0).Cells("ID_Produkt").Value)))

                Case "Karta_PPD"
                    Core.NETCore.Produkty.Skupina.GetNew.Open(Val(Grd.Selected.Rows(0).Cells("ID_Produkt").Value))

                ' Karta_SK opens the stock card group directly with the product ID, while
                ' Karta_PSK goes through OpenSK to resolve a single card.
                Case "Karta_SK"
                    Core.NETCore.Warehouse.SkladoveKarty.Skupina.GetNew.Open(CInt(Grd.Selected.Rows(0).Cells("ID_Produkt").Value))

                Case "Karta_PSK"
                    OpenSK(CInt(Grd.Selected.Rows(0).Cells("ID_Produkt").Value))


                Case "Picture"
                    Dim frm As New Obrazek
                    frm.i_ID_Produkt = Core.NETCore.Produkty.Produkt.IDSkupina(CType(Grd.Selected.Rows(0).Cells("ID_Produkt").Value, Integer))
                    frm.Nacist()
                    FormManager.Show(frm, Me)
                Case "Cross"
                    Core.NETCore.Produkty.Skupina.GetNew.Open(Core.NETCore.Produkty.Produkt.IDSkupina(Val(Grd.Selected.Rows(0).Cells("ID_Produkt").Value)))

            End Select
        Catch Ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Reads the product ID again from the first selected row rather than using IDProdukt. If GetID
    ''' with a last argument of False returns a positive card ID, that card opens. Otherwise the
    ''' user is asked with message 401; on Yes, GetID is called again with True and the resulting ID
    ''' is opened, and on any other answer nothing happens.
    ''' </summary>
    Private Sub OpenSK(ByVal IDProdukt As Integer)

        Dim ID As Integer = Core.NETCore.Warehouse.SkladoveKarty.Karta.GetID(Val(Grd.Selected.Rows(0).Cells("ID_Produkt").Value), Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, False)
        If ID > 0 Then
            Core.NETCore.Warehouse.SkladoveKarty.Karta.GetNew.Open(ID)
        Else

            If MsgboxTranslated(Translator.LocalizedString(401), MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub
            ID = Core.NETCore.Warehouse.SkladoveKarty.Karta.GetID(Val(Grd.Selected.Rows(0).Cells("ID_Produkt").Value), Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, True)
            Core.NETCore.Warehouse.SkladoveKarty.Karta.GetNew.Open(ID)
        End If
    End Sub


    Private Sub mn_SkladKarta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_SkladKarta.Click
        Core.NETCore.Warehouse.SkladoveKarty.Skupina.GetNew.Open(CInt(Grd.Selected.Rows(0).Cells("ID_Produkt").Value))
    End Sub

    ''' <summary>
    ''' The empty catch hides errors from a missing selection or a failed card lookup.
    ''' </summary>
    Private Sub mn_SkladPodkarta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_SkladPodkarta.Click
        Try
            OpenSK(CInt(Grd.Selected.Rows(0).Cells("ID_Produkt").Value))
        Catch Ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Main toolbar dispatch by tool key. There is no Try here, so the single-row tools rely on
    ''' Set_Tlacitka keeping them disabled unless exactly one row is selected. Both delete cases
    ''' update each row and then reload once.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Picture"
                Dim frm As New Obrazek
                frm.i_ID_Produkt = Core.NETCore.Produkty.Produkt.IDSkupina(CType(Grd.Selected.Rows(0).Cells("ID_Produkt").Value, Integer))
                frm.Nacist()
                FormManager.Show(frm, Me)
            Case "Produkt"
                Core.NETCore.Produkty.Skupina.GetNew.Open(Core.NETCore.Produkty.Produkt.IDSkupina(Val(Grd.Selected.Rows(0).Cells("ID_Produkt").Value)))
            Case "Podprodukt"
                Core.NETCore.Produkty.Skupina.GetNew.Open(Val(Grd.Selected.Rows(0).Cells("ID_Produkt").Value))
            Case "Skladkarta"
                Core.NETCore.Warehouse.SkladoveKarty.Skupina.GetNew.Open(CInt(Grd.Selected.Rows(0).Cells("ID_Produkt").Value))
            Case "Skladpodkarta"
                OpenSK(CInt(Grd.Selected.Rows(0).Cells("ID_Produkt").Value))
            Case "CROSS"
                Core.NETCore.Produkty.Skupina.GetNew.Open(Core.NETCore.Produkty.Produkt.IDSkupina(Val(Grd.Selected.Rows(0).Cells("ID_Produkt").Value)))

            Case "Deletevyber"
                Dim I As Integer
                For I = 0 To Grd.Selected.Rows.Count - 1
                    Delete(Val(Grd.Selected.Rows(I).Cells("ID").Value))
                Next
                Nacist()

            Case "DeleteAll"
                Dim I As Integer
                For I = 0 To Grd.Rows.Count - 1
                    Delete(Val(Grd.Rows(I).Cells("ID").Value))
                Next
                Nacist()
            ' Exports the grid's current contents through the shared exporter.
            Case "Export"
                Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)

        End Select
    End Sub

    ''' <summary>
    ''' Every find-bar search reloads through Nacist, which reads the date and text filters at that
    ''' moment.
    ''' </summary>
    Private Sub AxFindBar1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy) Handles AxFindBar1.Find
        Nacist()
    End Sub

    ''' <summary>
    ''' Startup is handled in the constructor, and the first load happens only when the find bar
    ''' raises Find or a reload action is used.
    ''' </summary>
    Private Sub AX_Manager_Kosik_Prehled_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub
End Class
