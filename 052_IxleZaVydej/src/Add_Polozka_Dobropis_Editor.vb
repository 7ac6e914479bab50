' Lets the user pick items from documents of one contact and copy them into the document
' iIDDobropis, or delete items already on it. Grd lists items of documents of contact iIDKontakt,
' filtered by creation date range and search text. Grd_Polozky_Dobropis lists the current items of
' iIDDobropis. The constructor stores the IDs, sets a two-year date window, and loads both grids
' through Nacist before setting iLoaded, so the filter handlers only reload after construction.
' btnAdd and btnRemove act on the selected rows at once, then reload the lower grid, while
' Set_Tlacitka keeps both buttons enabled only when their grid has a selection.
Imports Ixleza
Imports Core.NETCore

Public Class Add_Polozka_Dobropis_Editor
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Target document: copied items go into it and its items fill the lower grid. Any value below
    ''' 1, including the default -1, makes Nacist_Polozky_Dobropis skip its query.
    ''' </summary>
    Private iIDDobropis As Integer = -1
    ''' <summary>
    ''' Contact whose documents are offered in Grd, concatenated into the upper query's WHERE
    ''' clause.
    ''' </summary>
    Private iIDKontakt As Integer = -1
    ''' <summary>
    ''' Stays False while the constructor sets the date pickers and does the first load, so their
    ''' ValueChanged events and txtSearch's do not start a reload with half-set fields.
    ''' </summary>
    Private iLoaded As Boolean = False
    Private iJeDobropis As Boolean = False

    Public Sub New(ByVal IDDobropis As Integer, ByVal IDKontakt As Integer, ByVal JeDobropis As Boolean)
        InitializeComponent()
        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)

        ' Default window runs from two years ago to now. These assignments raise ValueChanged,
        ' which is ignored because iLoaded is still False.
        dt_FromDokl.Value = Now.AddYears(-2)
        dt_ToDokl.Value = Now

        iIDDobropis = IDDobropis
        iIDKontakt = IDKontakt
        iJeDobropis = JeDobropis

        ' Runs after all three fields are stored, because both queries read iIDKontakt and
        ' iIDDobropis.
        Call Nacist()
        iLoaded = True

    End Sub

    ''' <summary>
    ''' Reloads the source grid first and then the target grid. It is called from the constructor
    ''' and from every filter change, so both grids are re-queried even when only the search text
    ''' changed.
    ''' </summary>
    Private Sub Nacist()
        Nacist_Doklady()

        Call Nacist_Polozky_Dobropis()
    End Sub

    ''' <summary>
    ''' Fills Grd with one row per item of matching documents, newest first, and selects the first
    ''' row. The cursor is restored after End Try, so it returns to default even when the query
    ''' fails and HandleErr reports the error.
    ''' </summary>
    Public Sub Nacist_Doklady()
        ' DoEvents around the cursor change lets the wait cursor appear before the query blocks
        ' the UI thread.
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        UserInterface.MainForm.GetNew().SetCursor(Cursors.WaitCursor)
        Application.DoEvents()
        Try

            Dim SQL1 As String

            ' DISTINCT collapses the duplicates that the DOKLADY_Uhrady join gives for documents
            ' with several payment rows, since no payment column is selected. A document still
            ' appears once per item, keyed by IDPolozka.
            SQL1 = "SELECT DISTINCT  " & _
                "   DOKLADY.ID,  " & _
                "              DOKLADY_Polozky.ID as IDPolozka ,  " & _
                "              DOKLADY.ID_Kontakt,   " & _
                "               DOKLADY.ID_Sklad,   " & _
                "               DOKLADY.ID_Stredisko,   " & _
                "               DOKLADY.ID_TypDokladu,  " & _
                "              DOKLADY.ID_DruhDokladu,   " & _
                "               DOKLADY.Je_Storno,   " & _
                "               DOKLADY.Cislo_Dokladu,   " & _
                "               std_Kontakty.Nazev_Firmy,   " & _
                "               DOKLADY.Datum,   " & _
                "               DOKLADY.Datum_ZdanPlneni,   " & _
                "               DOKLADY.Datum_Splatnost,   " & _
                "               DOKLADY_CIS_Typy.Nazev AS TypDokladu,   " & _
                "               DOKLADY_CIS_Druhy.Nazev AS DruhDokladu,   " & _
                "               DOKLADY_CIS_Druhy.Zkratka AS DruhDokladu_Zkratka,  " & _
                "              DOKLADY.ID_FormaUhrady,  " & _
                "              DOKLADY.Je_Uhrazeno,   " & _
                "               v_DOKLADY_Polozky_Vydej.FullItemName  AS Kod_Zbozi,   " & _
                "               LTRIM(std_Produkty.Nazev_Polozky + N' ' + ISNULL(DOKLADY_Polozky.Nazev_2, N'')) AS Nazev , " & _
                "              DOKLADY_Polozky.Mnozstvi_Vydej ,   " & _
                "               DOKLADY_Polozky.Cena_MJ_PoSleve  " & _
                "FROM      DOKLADY  with (nolock) " & _
                "              LEFT JOIN  " & _
                "              DOKLADY_CIS_Druhy ON DOKLADY.ID_DruhDokladu = DOKLADY_CIS_Druhy.ID LEFT OUTER JOIN  " & _
                "              DOKLADY_CIS_Typy ON DOKLADY.ID_TypDokladu = DOKLADY_CIS_Typy.ID LEFT OUTER JOIN  " & _
                "              DOKLADY_Uhrady with (nolock) ON DOKLADY.ID = DOKLADY_Uhrady.ID_Doklad LEFT OUTER JOIN  " & _
                "              std_Kontakty with (nolock)  ON DOKLADY.ID_Kontakt = std_Kontakty.ID  " & _
                "              LEFT JOIN  " & _
                "              DOKLADY_Polozky with (nolock)  " & _
                "              ON DOKLADY_Polozky.ID_Doklad=DOKLADY.ID  " & _
                "              LEFT OUTER JOIN  " & _
                "              SKLAD_PRODUKTY  with (nolock) ON SKLAD_Produkty.ID = DOKLADY_Polozky.ID_Produkt " & _
                "							LEFT JOIN " & _
                "				v_DOKLADY_Polozky_Vydej with (nolock) ON v_DOKLADY_Polozky_Vydej.ID=DOKLADY_Polozky.ID " & _
                "				               LEFT OUTER JOIN  " & _
                "              std_Produkty std_Produkty_1  with (nolock) ON std_Produkty_1.ID = SKLAD_Produkty.ID  " & _
                "              LEFT OUTER JOIN  " & _
                "              SYSTEM_Kontakty Dodavatele  with (nolock) ON SKLAD_Produkty.ID_Dodavatel = Dodavatele.ID  " & _
                "              LEFT OUTER JOIN  " & _
                "              a_Ciselnik  with (nolock) ON DOKLADY_Polozky.ID_MJednotka = a_Ciselnik.ID  " & _
                "              LEFT OUTER JOIN  " & _
                "              std_Produkty  with (nolock) ON SKLAD_Produkty.ID_Parent = std_Produkty.ID  " & _
                "              LEFT OUTER JOIN  " & _
                "              DOKLADY_Polozky_Typy with (nolock) ON DOKLADY_Polozky.ID_Typ = DOKLADY_Polozky_Typy.ID " & _
                "WHERE   DOKLADY.ID_TypDokladu=" & 2 & " AND  " & _
                "              DOKLADY.ID_DruhDokladu!=" & 8 & " AND  " & _
                "              DOKLADY.Datum_Vytvoreni >=' " & Format(dt_FromDokl.Value, "dd.MM.yyyy") & " 00:00:00' AND  " & _
                "              DOKLADY.Datum_Vytvoreni <=' " & Format(dt_ToDokl.Value, "dd.MM.yyyy") & " 23:59:59' AND  " & _
                "              DOKLADY.ID_Kontakt=" & iIDKontakt & " AND  " & _
                "              DOKLADY_Polozky.ID_Typ !=" & 999 & "   "

            ' The query is wrapped as a derived table so the filter can use the alias Kod_Zbozi,
            ' which the inner WHERE cannot see. A row matches if either its document number or its
            ' item code starts with the search text.
            SQL1 = "SELECT * FROM (" & SQL1 & ") DTBL WHERE Cislo_Dokladu like @Hledat " & _
                                                     " OR Kod_Zbozi like @Hledat "

            ' A second wrap applies the ordering outside the filtered set, so the newest Datum
            ' comes first.
            SQL1 = "SELECT * FROM (" & SQL1 & ") DTBL ORDER BY   Datum Desc "

            Dim DA1 As New SqlClient.SqlDataAdapter(SQL1, Database.Connection)
            ' Appending % makes this a prefix match; "FV2" matches "FV2023001". An empty box gives
            ' "%", which matches every non-NULL value, so rows where both columns are NULL are
            ' still filtered out.
            DA1.SelectCommand.Parameters.AddWithValue("@Hledat", txtSearch.Text & "%")
            Dim DS1 As New DataSet

            DA1.Fill(DS1, "Tbl")

            ' Marks the three date columns read-only in the DataTable, so grid edits cannot change
            ' these values.
            DS1.Tables(0).Columns("Datum").ReadOnly = True
            DS1.Tables(0).Columns("Datum_ZdanPlneni").ReadOnly = True
            DS1.Tables(0).Columns("Datum_Splatnost").ReadOnly = True

            ' Binding runs Grd_P_InitializeLayout, which hides the first seven columns by
            ' position. Reordering the SELECT list changes which columns it hides.
            Grd.SetDataBinding(DS1, "Tbl")

            Database.Close(DA1)

            ' Selecting and activating the first row lets Set_Tlacitka enable btnAdd right after a
            ' load. With no rows nothing is selected and btnAdd stays disabled.
            If Grd.Rows.Count > 0 Then
                Grd.Rows(0).Selected = True

                Grd.Rows(0).Activate()
            End If

            Call Set_Tlacitka()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        UserInterface.MainForm.GetNew().SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Sets up Grd: a click selects the whole row and columns are resized to fit the grid. Ordinals
    ''' 0–6 are ID, IDPolozka, ID_Kontakt, ID_Sklad, ID_Stredisko, ID_TypDokladu and ID_DruhDokladu
    ''' in query order. IDPolozka stays hidden but is read by btnAdd.
    ''' </summary>
    Private Sub Grd_P_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try

            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

            With e.Layout.Bands(0)

                .Columns(0).Hidden = True
                .Columns(1).Hidden = True
                .Columns(2).Hidden = True
                .Columns(3).Hidden = True
                .Columns(4).Hidden = True
                .Columns(5).Hidden = True
                .Columns(6).Hidden = True
                .Columns("Je_Storno").Hidden = True
                .Columns("Cislo_Dokladu").Hidden = False
                .Columns("Nazev_Firmy").Hidden = True
                .Columns("Datum").Hidden = False
                .Columns("Datum_ZdanPlneni").Hidden = True
                .Columns("Datum_Splatnost").Hidden = True
                .Columns("TypDokladu").Hidden = True
                .Columns("DruhDokladu").Hidden = True
                .Columns("DruhDokladu_Zkratka").Hidden = False
                .Columns("ID_FormaUhrady").Hidden = True
                .Columns("Je_Uhrazeno").Hidden = True
                .Columns("Nazev").Hidden = True

                ' Moves the short document-kind column next to the start of the visible columns.
                .Columns("DruhDokladu_Zkratka").Header.VisiblePosition = 1
                .Columns("DruhDokladu_Zkratka").Width = 70

                .Columns("Cislo_Dokladu").Header.Caption = Translator.LocalizedString(1004)
                .Columns("Nazev_Firmy").Header.Caption = Translator.LocalizedString(1005)
                .Columns("Datum").Header.Caption = Translator.LocalizedString(1006)
                .Columns("Datum_ZdanPlneni").Header.Caption = Translator.LocalizedString(1007)
                .Columns("Datum_Splatnost").Header.Caption = Translator.LocalizedString(1008)
                .Columns("TypDokladu").Header.Caption = Translator.LocalizedString(1010)
                .Columns("DruhDokladu").Header.Caption = Translator.LocalizedString(1011)
                .Columns("DruhDokladu_Zkratka").Header.Caption = " "
                .Columns("ID_FormaUhrady").Header.Caption = ""
                .Columns("Kod_Zbozi").Header.Caption = "Položka"
                .Columns("Nazev").Header.Caption = "Popis položky"
                .Columns("Mnozstvi_Vydej").Header.Caption = "Množství"
                .Columns("Cena_MJ_PoSleve").Header.Caption = "Cena za MJ"

                .Columns("Datum").Format = "dd.MM.yyyy"
                .Columns("Datum_ZdanPlneni").Format = "dd.MM.yyyy"
                .Columns("Datum_Splatnost").Format = "dd.MM.yyyy"
                .Columns("Mnozstvi_Vydej").Format = "#0.00"
                ' Spaces in this pattern are literal separators between digit groups. Quantities
                ' use a plain two-decimal format instead.
                .Columns("Cena_MJ_PoSleve").Format = "# ### ##0.00"

                .Columns("Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                .Columns("Datum_ZdanPlneni").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                .Columns("Datum_Splatnost").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                .Columns("Mnozstvi_Vydej").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("Cena_MJ_PoSleve").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

                .Columns("DruhDokladu_Zkratka").Width = 40
                .Columns("Cislo_Dokladu").Width = 80
                .Columns("Nazev_Firmy").Width = 110
                .Columns("Datum").Width = 80
                .Columns("Kod_Zbozi").Width = 80
                .Columns("Nazev").Width = 80
                .Columns("Mnozstvi_Vydej").Width = 65
                .Columns("Cena_MJ_PoSleve").Width = 65

            End With

        Catch
            ' Any failure here, for example a column name the query no longer returns, is shown in
            ' a message box with Err.Description instead of going through HandleErr.
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")

        End Try


    End Sub

    ''' <summary>
    ''' Sets the initial button state when the form is shown.
    ''' </summary>
    Private Sub Doklady_Vydane_Seznam_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Set_Tlacitka()
    End Sub


    ''' <summary>
    ''' A change of selection in Grd can change whether btnAdd is allowed.
    ''' </summary>
    Private Sub Grd_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles Grd.AfterSelectChange
        Call Set_Tlacitka()
    End Sub

    Private Sub Grd_Produkty_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles Grd.AfterSelectChange
        Call Set_Tlacitka()
    End Sub

    Private Sub txtHledatDoklad_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub dt_FromDokl_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dt_FromDokl.ValueChanged
        ' Ignored until construction finishes; afterwards the new lower bound reloads both grids.
        If Not iLoaded Then Exit Sub

        Call Nacist()

    End Sub

    Private Sub dt_ToDokl_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dt_ToDokl.ValueChanged
        ' Same guard and reload as the lower-bound handler, for the upper date.
        If Not iLoaded Then Exit Sub

        Call Nacist()

    End Sub

    ''' <summary>
    ''' Enables each button only when its own grid has at least one selected row: btnAdd for Grd,
    ''' btnRemove for Grd_Polozky_Dobropis. It is called after each successful load and on many
    ''' input events because selection can change in several ways.
    ''' </summary>
    Private Sub Set_Tlacitka()
        If Grd.Selected.Rows.Count > 0 Then
            btnAdd.Enabled = True
        Else
            btnAdd.Enabled = False
        End If

        If Grd_Polozky_Dobropis.Selected.Rows.Count > 0 Then
            btnRemove.Enabled = True
        Else
            btnRemove.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Keyboard navigation can move the selection without a mouse event, so button state is
    ''' refreshed here too.
    ''' </summary>
    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        Call Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Refreshes button state after a click, which may have selected or deselected rows.
    ''' </summary>
    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Call Set_Tlacitka()
    End Sub

    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Try


        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Fills Grd_Polozky_Dobropis with the items of iIDDobropis, leaving out rows flagged with
    ''' Je_Zaokrouhleni. Exit Try skips the query, the rebinding and Set_Tlacitka when there is no
    ''' valid target, but the cursor reset below End Try still runs.
    ''' </summary>
    Public Sub Nacist_Polozky_Dobropis()

        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        UserInterface.MainForm.GetNew().SetCursor(Cursors.WaitCursor)
        Application.DoEvents()
        Try

            Dim Filtr As String

            If iIDDobropis < 1 Then
                Exit Try
            Else

                ' With iIDDobropis = 15 the query ends in "Where DOKLADY_Polozky.ID_Doklad=15 AND
                ' isnull(Je_Zaokrouhleni,0)=0", so NULL counts the same as 0.
                Filtr = "Where DOKLADY_Polozky.ID_Doklad=" & iIDDobropis
            End If

            Dim SQL As String

            ' The RIGHT OUTER JOIN chain keeps every item row, even one without a matching product
            ' or supplier; such rows get NULL product columns. No ORDER BY is given, so row order
            ' is left to the server.
            SQL = "SELECT     DOKLADY_Polozky.ID, " & _
            "            DOKLADY_Polozky.ID_Prijemka, " & _
            "            DOKLADY_Polozky.ID_DodaciList, " & _
            "            DOKLADY_Polozky.ID_Produkt, " & _
            "           DOKLADY_Polozky.ID_DruhPohybu, " & _
            "            DOKLADY_Polozky.ID_MJednotka, " & _
            "            DOKLADY_Polozky.ID_DPH, " & _
            "            v_DOKLADY_Polozky_Vydej.FullItemName AS Kod_Zbozi, " & _
            "            std_Produkty.Nazev_Polozky AS Nazev, " & _
            "            DOKLADY_Polozky.Mnozstvi_Vydej , " & _
            "            DOKLADY_Polozky.Cena_MJ, " & _
            "            DOKLADY_Polozky.Cena_Celkem, " & _
            "            DOKLADY_Polozky.DPHSazba, " & _
            "           DOKLADY_Polozky.Sleva_Procenta, " & _
            "            DOKLADY_Polozky.Sleva_Castka, " & _
            "            a_Ciselnik.Val_3 AS MJ_Zkratka, " & _
            "            a_Ciselnik.Val_4 AS MJ_Format, " & _
            "            DOKLADY_Polozky.ID_Typ, " & _
            "            DOKLADY_Polozky.Je_Zaokrouhleni, " & _
            "            DOKLADY_Prijemky.Cislo FROM       std_Kontakty RIGHT OUTER JOIN " & _
            "           SKLAD_Produkty ON std_Kontakty.ID = SKLAD_Produkty.ID_Dodavatel RIGHT OUTER JOIN " & _
            "           DOKLADY_Polozky ON SKLAD_Produkty.ID = DOKLADY_Polozky.ID_Produkt LEFT OUTER JOIN " & _
            "           DOKLADY_Prijemky ON DOKLADY_Polozky.ID_Prijemka = DOKLADY_Prijemky.ID LEFT OUTER JOIN " & _
            "           a_Ciselnik ON DOKLADY_Polozky.ID_MJednotka = a_Ciselnik.ID LEFT OUTER JOIN " & _
            "           std_Produkty ON SKLAD_Produkty.ID_Parent = std_Produkty.ID " & _
            "							LEFT JOIN " & _
            "				v_DOKLADY_Polozky_Vydej with (nolock) ON v_DOKLADY_Polozky_Vydej.ID=DOKLADY_Polozky.ID " & _
            "				           " & Filtr & " AND isnull(Je_Zaokrouhleni,0)=0 "

            Dim DS1 As New DataSet

            Dim DA1 As New SqlClient.SqlDataAdapter(SQL, Database.Connection)
            DA1.Fill(DS1, "Tbl")
            ' Binding runs Grd_InitializeLayout, which hides ordinals 0–6: ID through ID_DPH in
            ' this SELECT order. ID is still read by btnRemove.
            Grd_Polozky_Dobropis.SetDataBinding(DS1, "Tbl")

            Database.Close(DA1)

            Call Set_Tlacitka()

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        UserInterface.MainForm.GetNew().SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub

    Private Sub Grd_Polozky_Dobropis_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles Grd_Polozky_Dobropis.AfterSelectChange
        Call Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Configures the target grid. Extended row selection lets Ctrl and Shift pick several rows, so
    ''' one btnRemove click can delete many items. Two header lines leave room for longer captions.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd_Polozky_Dobropis.InitializeLayout
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
        e.Layout.Bands(0).ColHeaderLines = 2

        Try
            e.Layout.Bands(0).Columns(0).Hidden = True
            e.Layout.Bands(0).Columns(1).Hidden = True
            e.Layout.Bands(0).Columns(2).Hidden = True
            e.Layout.Bands(0).Columns(3).Hidden = True
            e.Layout.Bands(0).Columns(4).Hidden = True
            e.Layout.Bands(0).Columns(5).Hidden = True
            e.Layout.Bands(0).Columns(6).Hidden = True
            e.Layout.Bands(0).Columns("Kod_Zbozi").Hidden = False
            e.Layout.Bands(0).Columns("Nazev").Hidden = True
            e.Layout.Bands(0).Columns("Mnozstvi_Vydej").Hidden = False
            e.Layout.Bands(0).Columns("Cena_MJ").Hidden = False
            e.Layout.Bands(0).Columns("Cena_Celkem").Hidden = True
            e.Layout.Bands(0).Columns("DPHSazba").Hidden = False
            e.Layout.Bands(0).Columns("Sleva_Procenta").Hidden = True
            e.Layout.Bands(0).Columns("Sleva_Castka").Hidden = True
            e.Layout.Bands(0).Columns("Cislo").Hidden = True
            e.Layout.Bands(0).Columns("Je_Zaokrouhleni").Hidden = True
            e.Layout.Bands(0).Columns("MJ_Zkratka").Hidden = True
            e.Layout.Bands(0).Columns("MJ_Format").Hidden = True
            e.Layout.Bands(0).Columns("ID_Typ").Hidden = True

            e.Layout.Bands(0).Columns("Kod_Zbozi").Header.Caption = Translator.LocalizedString(1013)
            e.Layout.Bands(0).Columns("Nazev").Header.Caption = Translator.LocalizedString(1014)
            e.Layout.Bands(0).Columns("Mnozstvi_Vydej").Header.Caption = Translator.LocalizedString(1015)
            e.Layout.Bands(0).Columns("Cena_MJ").Header.Caption = Translator.LocalizedString(1016)
            e.Layout.Bands(0).Columns("Cena_Celkem").Header.Caption = Translator.LocalizedString(1017)
            e.Layout.Bands(0).Columns("DPHSazba").Header.Caption = Translator.LocalizedString(1018)
            e.Layout.Bands(0).Columns("Sleva_Procenta").Header.Caption = Translator.LocalizedString(1019)
            e.Layout.Bands(0).Columns("Sleva_Castka").Header.Caption = Translator.LocalizedString(1020)
            e.Layout.Bands(0).Columns("Cislo").Header.Caption = Translator.LocalizedString(1021)

            ' Fixes the display order of the item columns regardless of where they sit in the
            ' SELECT list.
            e.Layout.Bands(0).Columns("Kod_Zbozi").Header.VisiblePosition = 1
            e.Layout.Bands(0).Columns("Nazev").Header.VisiblePosition = 2
            e.Layout.Bands(0).Columns("Mnozstvi_Vydej").Header.VisiblePosition = 3
            e.Layout.Bands(0).Columns("Cena_MJ").Header.VisiblePosition = 4
            e.Layout.Bands(0).Columns("DPHSazba").Header.VisiblePosition = 5
            e.Layout.Bands(0).Columns("Sleva_Procenta").Header.VisiblePosition = 6
            e.Layout.Bands(0).Columns("Sleva_Castka").Header.VisiblePosition = 7
            e.Layout.Bands(0).Columns("Cena_Celkem").Header.VisiblePosition = 8


            e.Layout.Bands(0).Columns("Kod_Zbozi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            e.Layout.Bands(0).Columns("Nazev").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            e.Layout.Bands(0).Columns("Mnozstvi_Vydej").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns("Cena_MJ").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns("Cena_Celkem").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns("DPHSazba").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).Columns("Sleva_Procenta").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).Columns("Sleva_Castka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right


            e.Layout.Bands(0).Columns("Kod_Zbozi").Format = ""
            e.Layout.Bands(0).Columns("Nazev").Format = ""
            e.Layout.Bands(0).Columns("Mnozstvi_Vydej").Format = ""
            e.Layout.Bands(0).Columns("Cena_MJ").Format = "# ### ##0.00"
            e.Layout.Bands(0).Columns("Cena_Celkem").Format = "# ### ##0.00"
            e.Layout.Bands(0).Columns("DPHSazba").Format = ""
            e.Layout.Bands(0).Columns("Sleva_Procenta").Format = ""
            e.Layout.Bands(0).Columns("Sleva_Castka").Format = "# ### ##0.00"

        Catch
            ' Layout errors are shown in a message box. The "Stav" column and the button refresh
            ' below still run because they are outside this Try.
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try

        Try
            ' Adds an unbound column that the query does not return. Any exception from adding it
            ' is swallowed, so it shows no message and does not stop the Set_Tlacitka call below.
            e.Layout.Bands(0).Columns.Add("Stav", Translator.LocalizedString(1022))

        Catch
        End Try


        ' Refreshes button state once the layout is applied.
        Call Set_Tlacitka()

    End Sub

    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd_Polozky_Dobropis.InitializeRow
        Try

        Catch
        End Try
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        ' Closes without confirming. Additions and deletions were already written when their
        ' buttons were pressed, so nothing is pending.
        Me.Close()
    End Sub

    Private Sub Grd_Polozky_Doklad_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Call Set_Tlacitka()
    End Sub

    Private Sub Grd_Polozky_Doklad_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Call Set_Tlacitka()
    End Sub

    Private Sub Grd_Polozky_Dobropis_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd_Polozky_Dobropis.MouseDown
        ' Refreshes on mouse down as well as mouse up so btnRemove follows the selection while it
        ' is being made.
        Call Set_Tlacitka()
    End Sub

    Private Sub Grd_Polozky_Dobropis_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd_Polozky_Dobropis.MouseUp
        Call Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Copies every selected Grd row into iIDDobropis, passing each row's IDPolozka together with
    ''' the chkMinusem and nmProcenta values. The target grid is reloaded once, after the loop. If
    ''' one copy throws, the loop stops: earlier copies stay, the reload is skipped, and HandleErr
    ''' reports the error.
    ''' </summary>
    Private Sub UltraButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try
            For i As Integer = 0 To Grd.Selected.Rows.Count - 1

                Doklady.Vydane.Polozka.CopyItemOut(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, CInt(Grd.Selected.Rows(i).Cells("IDPolozka").Value), iIDDobropis, chkMinusem.Checked, CDbl(nmProcenta.Value), -1, -1, 0.0)

            Next

            Call Nacist_Polozky_Dobropis()

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)

        End Try

    End Sub

    ''' <summary>
    ''' Asks once for confirmation; any answer other than Yes returns without deleting. Each
    ''' selected target row is then deleted by its ID. The reload comes only after the loop, so the
    ''' Selected collection is not rebound while it is being indexed.
    ''' </summary>
    Private Sub UltraButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        If Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(839), MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub

        For i As Integer = 0 To Grd_Polozky_Dobropis.Selected.Rows.Count - 1

            Doklady.Vydane.Polozka.DeleteByID(CInt(Grd_Polozky_Dobropis.Selected.Rows(i).Cells("ID").Value), False)
        Next

        Call Nacist_Polozky_Dobropis()

    End Sub

    Private Sub txtSearch_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSearch.ValueChanged
        ' Each edit of the search text re-runs both queries once the form is loaded, so typing a
        ' word queries once per keystroke.
        If Not iLoaded Then Exit Sub
        Call Nacist()
    End Sub
End Class
