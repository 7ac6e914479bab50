' Lists receipt discrepancy rows: received lines whose quantities differ, are damaged or were
' invoiced above the ordered amount, and optionally lines whose price-list and invoice prices
' differ. Nacist builds one SQL query from the shared fields (supplier, document, sent/unsent
' choice and price flag), lets the caption sublist add its search terms, binds the result to Grd
' and forces InitializeRow on every row. Grd_InitializeLayout hides the key columns and sets
' captions, formats, previews and sums, while Grd_InitializeRow fills the computed cells and
' colours. The toolbar, the search event, double-click and Enter route to a reload, an export, the
' transfer dialog or Edit.
Imports Ixleza.Controls
Imports IxleZa.Ciselniky.Ciselniky
Imports Core.AXFindBar
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Core.NETCore.UserInterface
Imports Core.NETCore.Exporting
Imports Core.NETCore.Doklady
Imports System.Data.SqlClient

Public Class Prijem_Chyby

#Region "Promenne"

    ''' <summary>
    ''' Supplier filter for Nacist; -1 means no supplier filter. When it is set, it wins over
    ''' iIDDoklad.
    ''' </summary>
    Public iIDDodavatel As Integer = -1
    ''' <summary>
    ''' Document filter, used only when iIDDodavatel is -1. Any value other than -1 also hides the
    ''' document number, date and supplier columns in Grd_InitializeLayout. Nacist(IDDodavatel, ...)
    ''' does not change it, so callers set it directly.
    ''' </summary>
    Public iIDDoklad As Integer = -1
    ''' <summary>
    ''' Chooses the outer ID_Zasilka filter in Nacist; the default Vse adds no filter.
    ''' </summary>
    Private iIDZobrazeni As ZobrazitObsah = ZobrazitObsah.Vse
    ''' <summary>
    ''' When True, a nonzero price difference alone is enough to list a row.
    ''' </summary>
    Private iZobrazitRozdilyVCenach As Boolean = True 'sem bude vždy NACIST tru

#End Region

#Region "ENUMy"

    ''' <summary>
    ''' Odeslane keeps rows with ID_Zasilka &gt; 0, Neodeslane keeps rows with ID_Zasilka null or
    ''' below 1, and Vse (-1) skips the outer filter entirely.
    ''' </summary>
    Public Enum ZobrazitObsah
        Odeslane = 1
        Neodeslane = 2
        Vse = -1
    End Enum

#End Region


#Region "Nacteni"

    Public Sub New()
        InitializeComponent()
        ' Each pair links a search caption to a column name of the query built in Nacist, so the
        ' sublist can add matching conditions in SQL_GetTextQry.
        IxlezaCaptionSublist1.AddSearchColumn("Číslo dokladu", "Cislo_Dokladu")
        IxlezaCaptionSublist1.AddSearchColumn("Dodavatel", "Nazev_Firmy")
        IxlezaCaptionSublist1.AddSearchColumn("Číslo skupiny", "Kod_Zbozi")
        IxlezaCaptionSublist1.AddSearchColumn("Název položky", "Nazev")

    End Sub
    ''' <summary>
    ''' Stores all three filters in the fields and then reloads, so later calls to the parameterless
    ''' Nacist reuse them.
    ''' </summary>
    Public Sub Nacist(ByVal IDDodavatel As Integer, ByVal Zobrazeni As ZobrazitObsah, ByVal RozdilneCeny As Boolean)
        iIDZobrazeni = Zobrazeni
        iIDDodavatel = IDDodavatel
        iZobrazitRozdilyVCenach = RozdilneCeny
        Nacist()
    End Sub

    Public Sub Nacist()
        ' DoEvents runs before and after the cursor change so the wait cursor is painted before
        ' the query blocks the UI thread.
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()
        Try
            Dim SQL As String = ""
            ' MJ_Objednano is returned as invoiced minus ordered, not as the raw ordered amount.
            ' Cena_Zdroj and Cena_Rozdil_Procenta are placeholders that Grd_InitializeRow fills
            ' per row. Cena_Rozdil is price list minus invoice, with nulls counted as 0, so it is
            ' never null.
            SQL = "SELECT " & _
                "      DOKLADY_Prejimka.ID, " & _
                "           DOKLADY_Prejimka.ID_Doklad, " & _
                "            DOKLADY_Prejimka.ID_Polozka, " & _
                "            DOKLADY_Prejimka.ID_Produkt, " & _
                "            DOKLADY_Prejimka.ID_Zasilka, " & _
                "            DOKLADY_Prejimka.Cena_IDZdroj, " & _
                "            DOKLADY_Prejimka.Poznamka , " & _
                "            DOKLADY.Cislo_Dokladu , " & _
                "            DOKLADY.Datum , " & _
                "            std_NazevFirmy.Nazev_Firmy , " & _
                "            std_Produkty.Kod_Zbozi, " & _
                "            std_Produkty.Nazev_Polozky as Nazev, " & _
                "            (isnull(DOKLADY_Prejimka.MJ_Fakturace,0) - isnull(DOKLADY_Prejimka.MJ_Objednano,0)) as MJ_Objednano, " & _
                "           DOKLADY_Prejimka.MJ_Fakturace, " & _
                "            DOKLADY_Prejimka.MJ_Dodano, " & _
                "            DOKLADY_Prejimka.MJ_Rozdil, " & _
                "            isnull(DOKLADY_Prejimka.MJ_Poskozeno,0) as MJ_Poskozeno , " & _
                "            DOKLADY_Prejimka.Cena_Fakturace, " & _
                "            DOKLADY_Prejimka.Cena_Cenik , " & _
                "            '' as Cena_Zdroj , " & _
                "            (isnull(DOKLADY_Prejimka.Cena_Cenik,0) - isnull(DOKLADY_Prejimka.Cena_Fakturace,0)) as Cena_Rozdil , " & _
                "            0.0 as Cena_Rozdil_Procenta , " & _
                "            std_Uzivatele.Uzivatel, " & _
                "             " & _
                "             DOKLADY_Polozky.Cizi_Kod, " & _
                "              DOKLADY_Polozky.Cizi_Nazev" & _
                " FROM " & _
                "      std_Produkty with (nolock) INNER JOIN " & _
                "           DOKLADY_Prejimka with (nolock) ON std_Produkty.ID = DOKLADY_Prejimka.ID_Produkt " & _
                "            INNER JOIN " & _
                "           DOKLADY with (nolock) ON DOKLADY_Prejimka.ID_Doklad = DOKLADY.ID " & _
                "           INNER JOIN " & _
                "           std_NazevFirmy with (nolock) ON DOKLADY.ID_Kontakt = std_NazevFirmy.ID " & _
                "           LEFT OUTER JOIN " & _
                "           std_Uzivatele with (nolock) ON DOKLADY_Prejimka.ID_Uzivatel = std_Uzivatele.ID " & _
                "           LEFT JOIN " & _
                "           DOKLADY_Polozky with (nolock) ON DOKLADY_Prejimka.ID_Polozka = DOKLADY_Polozky.ID "

            ' Both branches always end in a WHERE clause, which is what lets the filters below
            ' start with AND. Example: Cena_Cenik 120 and Cena_Fakturace 100 give a difference of
            ' 20, so that row is listed only when the flag is True, unless a quantity condition
            ' also matches.
            If iZobrazitRozdilyVCenach Then
                SQL &= "WHERE  ((isnull(DOKLADY_Prejimka.Cena_Cenik, 0) - isnull(DOKLADY_Prejimka.Cena_Fakturace, 0)) <> 0 OR " & _
                "               MJ_Rozdil<>0 OR " & _
                "               MJ_Poskozeno>0 OR " & _
                "               (isnull(DOKLADY_Prejimka.MJ_Fakturace,0) - isnull(DOKLADY_Prejimka.MJ_Objednano,0))>0 )  "
            Else
                SQL &= "WHERE  (MJ_Rozdil<>0 OR " & _
            "               MJ_Poskozeno>0 OR " & _
            "               (isnull(DOKLADY_Prejimka.MJ_Fakturace,0) - isnull(DOKLADY_Prejimka.MJ_Objednano,0))>0 )  "

            End If
            ' The ids are concatenated into the SQL text as integers. Only one of the two filters
            ' applies, and the supplier is checked first.
            If iIDDodavatel <> -1 Then
                SQL &= " AND (DOKLADY.ID_Kontakt=" & iIDDodavatel & ")  "
            ElseIf iIDDoklad <> -1 Then
                SQL &= " AND (DOKLADY.ID=" & iIDDoklad & ")  "
            End If
            ' The sublist returns the query with its search terms applied. Everything added after
            ' this point wraps that result.
            SQL = IxlezaCaptionSublist1.SQL_GetTextQry(SQL)
            'FINALNA TABULKA _______________________________________
            Dim UDWhere As String = ""
            ' The sent/unsent filter wraps the whole query as the derived table DTBLOBSAH, so its
            ' WHERE is added without editing the text returned by SQL_GetTextQry. Null ID_Zasilka
            ' counts as 0 and therefore as not sent.
            If iIDZobrazeni <> ZobrazitObsah.Vse Then
                Select Case iIDZobrazeni
                    Case ZobrazitObsah.Odeslane
                        UDWhere = " WHERE  isnull(ID_Zasilka,0)>0  "
                        SQL = "SELECT * from (" & SQL & ") DTBLOBSAH " & UDWhere

                    Case ZobrazitObsah.Neodeslane
                        UDWhere = " WHERE  isnull(ID_Zasilka,0)<1  "
                        SQL = "SELECT * from (" & SQL & ") DTBLOBSAH " & UDWhere
                End Select

            End If
            '_____________________________________________________________
            Dim cmd As New SqlCommand(SQL, Database.Connection)
            Dim Mytable As New DataTable()
            ' The reader is fully loaded into the DataTable before the command is closed, so Grd
            ' keeps its data after Database.Close.
            Mytable.Load(cmd.ExecuteReader)
            Grd.DataSource = Mytable
            Database.Close(cmd)
            Mytable.Columns.Item("Datum").ReadOnly = True

            ' Forces InitializeRow for every bound row, which is where Cena_Zdroj, the percentage
            ' and the colours are filled in.
            Grd.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.FireInitializeRow)
            '______________
        Catch ex As Exception
            ' The errors are reported, and execution still falls through to the cursor reset
            ' below, so the wait cursor does not stay on after a failed load.
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try


        Application.DoEvents()
        Me.Cursor = Cursors.Default
        MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Every setting sits inside one Try with an empty Catch, so a missing column stops the
    ''' remaining layout steps without any message.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try

            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
            e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]

            '' následující pole se schovají 
            e.Layout.Bands(0).Columns(0).Hidden = True
            ' Columns are hidden by position, matching the SELECT order ID, ID_Doklad, ID_Polozka,
            ' ID_Produkt, ID_Zasilka, Cena_IDZdroj. Reordering the query changes which columns
            ' disappear.
            e.Layout.Bands(0).Columns(1).Hidden = True
            e.Layout.Bands(0).Columns(2).Hidden = True
            e.Layout.Bands(0).Columns(3).Hidden = True
            e.Layout.Bands(0).Columns(4).Hidden = True
            e.Layout.Bands(0).Columns(5).Hidden = True

            ' Poznamka is hidden as a column because it is shown as the row preview set up below.
            e.Layout.Bands(0).Columns("Poznamka").Hidden = True

            '_________________________________
            '___________________________
            'následující pole se schovají, pouze pokut se prohlíží 1 doklad!!!!
            If iIDDoklad <> -1 Then
                e.Layout.Bands(0).Columns("Cislo_Dokladu").Hidden = True
                e.Layout.Bands(0).Columns("Datum").Hidden = True
                e.Layout.Bands(0).Columns("Nazev_Firmy").Hidden = True
            End If

            e.Layout.Bands(0).Columns("Cislo_Dokladu").Header.Caption = LocalizedString(600) & vbNewLine & LocalizedString(601)
            e.Layout.Bands(0).Columns("Datum").Header.Caption = LocalizedString(602) & vbNewLine & LocalizedString(603)
            e.Layout.Bands(0).Columns("Nazev_Firmy").Header.Caption = LocalizedString(604)
            e.Layout.Bands(0).Columns("Kod_Zbozi").Header.Caption = LocalizedString(605) & vbNewLine & LocalizedString(606)
            e.Layout.Bands(0).Columns("Nazev").Header.Caption = LocalizedString(607) & vbNewLine & LocalizedString(608)
            e.Layout.Bands(0).Columns("MJ_Objednano").Header.Caption = LocalizedString(609) & vbNewLine & LocalizedString(610)
            e.Layout.Bands(0).Columns("MJ_Fakturace").Header.Caption = LocalizedString(611) & vbNewLine & LocalizedString(612)
            e.Layout.Bands(0).Columns("MJ_Dodano").Header.Caption = LocalizedString(613) & vbNewLine & LocalizedString(614)
            e.Layout.Bands(0).Columns("MJ_Rozdil").Header.Caption = LocalizedString(615) & vbNewLine & LocalizedString(616)
            e.Layout.Bands(0).Columns("MJ_Poskozeno").Header.Caption = LocalizedString(617) & vbNewLine & LocalizedString(618)
            e.Layout.Bands(0).Columns("Cena_Fakturace").Header.Caption = LocalizedString(619) & vbNewLine & LocalizedString(620)
            e.Layout.Bands(0).Columns("Cena_Cenik").Header.Caption = LocalizedString(621) & vbNewLine & LocalizedString(622)
            e.Layout.Bands(0).Columns("Cena_Zdroj").Header.Caption = LocalizedString(623) & vbNewLine & LocalizedString(624)
            e.Layout.Bands(0).Columns("Cena_Rozdil").Header.Caption = LocalizedString(625) & vbNewLine & LocalizedString(626)
            e.Layout.Bands(0).Columns("Cena_Rozdil_Procenta").Header.Caption = LocalizedString(627) & vbNewLine & "(%)"
            e.Layout.Bands(0).Columns("Uzivatel").Header.Caption = LocalizedString(628)

            e.Layout.Bands(0).Columns("Cizi_Kod").Header.Caption = LocalizedString(629)
            e.Layout.Bands(0).Columns("Cizi_Nazev").Header.Caption = LocalizedString(630)

            e.Layout.Bands(0).Columns("Kod_Zbozi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            e.Layout.Bands(0).Columns("Nazev").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            e.Layout.Bands(0).Columns("MJ_Objednano").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns("MJ_Fakturace").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns("MJ_Dodano").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns("MJ_Rozdil").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns("MJ_Poskozeno").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns("Cena_Fakturace").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns("Cena_Cenik").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns("Cena_Rozdil").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns("Cena_Rozdil_Procenta").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            ' Quantities are shown as whole numbers, prices with three decimals and the percentage
            ' with two.
            e.Layout.Bands(0).Columns("MJ_Objednano").Format = "#0"
            e.Layout.Bands(0).Columns("MJ_Fakturace").Format = "#0"
            e.Layout.Bands(0).Columns("MJ_Dodano").Format = "#0"
            e.Layout.Bands(0).Columns("MJ_Rozdil").Format = "#0"
            e.Layout.Bands(0).Columns("MJ_Poskozeno").Format = "#0"
            e.Layout.Bands(0).Columns("Cena_Fakturace").Format = "# ### ##0.000"
            e.Layout.Bands(0).Columns("Cena_Cenik").Format = "# ### ##0.000"
            e.Layout.Bands(0).Columns("Cena_Rozdil").Format = "# ### ##0.000"
            e.Layout.Bands(0).Columns("Cena_Rozdil_Procenta").Format = "#0.00"
            '_________________________________________
            'Poznamky grid
            e.Layout.Bands(0).AutoPreviewField = "Poznamka"
            e.Layout.Bands(0).AutoPreviewEnabled = True
            e.Layout.Bands(0).AutoPreviewMaxLines = 1
            e.Layout.Bands(0).Override.RowPreviewAppearance.ForeColor = Color.Crimson
            e.Layout.Bands(0).Override.RowPreviewAppearance.BackColor = Color.White
            ' Footer sums are added for the invoice price, the price-list price and their
            ' difference.
            Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Cena_Fakturace", Core.IxleZaGrid.SummaryField.SummaryFormat.PenezeDefault)
            Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Cena_Cenik", Core.IxleZaGrid.SummaryField.SummaryFormat.PenezeDefault)
            Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Cena_Rozdil", Core.IxleZaGrid.SummaryField.SummaryFormat.PenezeDefault)
            'Vzhled
            IxlezaCaptionSublist1.GridLayout.LoadVzhled(Grd, "ASDAJKSDJKS34654-s564794798aweruiwerasdf-sef-sdfwe-45gf-45-2-46")
        Catch
        End Try
    End Sub

    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            Try
                ' Percentage = 100 / price list × (price list − invoice). For example, 100 / 200 ×
                ' (200 − 180) = 10. If the calculation throws, for example on a null price, the
                ' cell keeps the 0.0 supplied by the query.
                e.Row.Cells("Cena_Rozdil_Procenta").Value = 100 / e.Row.Cells("Cena_Cenik").Value * (e.Row.Cells("Cena_Cenik").Value - e.Row.Cells("Cena_Fakturace").Value)
            Catch
            End Try

            ' Appending "" turns DBNull into an empty string, which Val reads as 0. So rows with
            ' no item id, or an id below 1, get the red image on Kod_Zbozi.
            If Val(e.Row.Cells("ID_Polozka").Value & "") < 1 Then e.Row.Cells("Kod_Zbozi").Appearance.Image = Img_Red.Image
            ' Case 2 also shades the price-list and source cells. Any other value, including null,
            ' shows "<--->".
            Select Case Val(e.Row.Cells("Cena_IDZdroj").Value & "")
                Case 2
                    e.Row.Cells("Cena_Zdroj").Value = LocalizedString(1142) 'Ceník výrobce
                    e.Row.Cells("Cena_Cenik").Appearance.BackColor = Color.White
                    e.Row.Cells("Cena_Cenik").Appearance.BackColor2 = Color.PeachPuff
                    e.Row.Cells("Cena_Cenik").Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical

                    e.Row.Cells("Cena_Zdroj").Appearance.BackColor = Color.PeachPuff
                    e.Row.Cells("Cena_Zdroj").Appearance.BackColor2 = Color.White
                    e.Row.Cells("Cena_Zdroj").Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
                Case 1
                    e.Row.Cells("Cena_Zdroj").Value = LocalizedString(1143) 'Ceník dodavatele
                Case Else
                    e.Row.Cells("Cena_Zdroj").Value = "<--->"
            End Select
            ' Cena_Rozdil is never null because the query wraps both prices in isnull. A negative
            ' value (invoice above price list) is shown in crimson, a positive one in green, and
            ' zero keeps the default colour.
            If e.Row.Cells("Cena_Rozdil").Value < 0 Then
                e.Row.Cells("Cena_Rozdil").Appearance.ForeColor = Color.Crimson
                e.Row.Cells("Cena_Rozdil_Procenta").Appearance.ForeColor = Color.Crimson
            ElseIf e.Row.Cells("Cena_Rozdil").Value > 0 Then
                e.Row.Cells("Cena_Rozdil").Appearance.ForeColor = Color.Green
                e.Row.Cells("Cena_Rozdil_Procenta").Appearance.ForeColor = Color.Green
            End If
            ' MJ_Rozdil can be null. In that case the comparison throws, and the outer Catch
            ' leaves the cell uncoloured.
            If e.Row.Cells("MJ_Rozdil").Value < 0 Then
                e.Row.Cells("MJ_Rozdil").Appearance.ForeColor = Color.Crimson
                e.Row.Cells("MJ_Rozdil").Appearance.ForeColor = Color.Crimson
            ElseIf e.Row.Cells("MJ_Rozdil").Value > 0 Then
                e.Row.Cells("MJ_Rozdil").Appearance.ForeColor = Color.Green
                e.Row.Cells("MJ_Rozdil").Appearance.ForeColor = Color.Green
            End If

        Catch

        End Try

    End Sub

#End Region

#Region "Toolbar"

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        ' Keys are matched as exact strings, so a tool key renamed in the designer falls to Case
        ' Else and does nothing.
        Select Case e.Tool.Key

            Case "Doklad"

            Case "Add"
                Add()
            Case "Edit"
                Edit()
            Case "Delete"
                Delete()
            Case "Export"
                DataExporter.ExportGrid(Grd)
            Case "Prevod"
                ' The transfer dialog opens modally for iIDDoklad only when LockState returns True
                ' for the Prijem level. Otherwise, translated message 848 is shown instead.
                If LevelLock.LockState(iIDDoklad, LevelLock.LevelLockLevels.Prijem) Then
                    Dim f As New FrmPrevodChyb(iIDDoklad)
                    f.ShowDialog()
                Else
                    Ixleza.Controls.UI.MsgboxTranslated(848)
                End If
            Case Else

        End Select
    End Sub

    Private Sub Delete()

    End Sub

    Private Sub Add()

    End Sub

    Private Sub Edit()

    End Sub

#End Region

#Region "Ovladani"

    Private Sub AxFindBar1_Find(ByVal e As FindEventRaiseBy)
        Nacist()
    End Sub
    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DataExporter.ExportGrid(Grd)
    End Sub
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        ' Finds the row under the last element the mouse entered, so that a double-click on a
        ' header or on empty grid space exits without calling Edit.
        Dim ugrid As Infragistics.Win.UltraWinGrid.UltraGrid = sender
        Dim uiElement As Infragistics.Win.UIElement
        uiElement = ugrid.DisplayLayout.UIElement.LastElementEntered
        Dim uiRowElement As Infragistics.Win.UltraWinGrid.RowUIElement
        If TypeOf uiElement Is Infragistics.Win.UltraWinGrid.RowUIElement Then
            uiRowElement = CType(uiElement, Infragistics.Win.UltraWinGrid.RowUIElement)
        Else
            uiRowElement = CType(uiElement.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement)), Infragistics.Win.UltraWinGrid.RowUIElement)
            If uiRowElement Is Nothing Then
                Exit Sub
            End If
        End If
        Edit()
    End Sub
    Private Sub Grd_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Grd.KeyPress
        ' Character code 13 is Enter.
        If Asc(e.KeyChar) = 13 Then
            Edit()
        End If
    End Sub
    Private Sub IxlezaCaptionSublist1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles IxlezaCaptionSublist1.Load

    End Sub
    ''' <summary>
    ''' Reloads with the stored filters so that the search terms picked up by SQL_GetTextQry take
    ''' effect.
    ''' </summary>
    Private Sub IxlezaCaptionSublist1_OnSearch() Handles IxlezaCaptionSublist1.OnSearch
        Nacist()
    End Sub


#End Region

End Class
