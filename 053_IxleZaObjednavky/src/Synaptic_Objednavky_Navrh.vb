' Shows one order proposal as a grid of products, next to three checklists that control which grid
' columns are visible. Activate sets the shared Navrh, binds the grid to the first table of its
' dataset, and fills the lists of suppliers, per-supplier column kinds and fixed columns, all
' checked. It also loads the proposal's name, date range and note into labels. The grid layout
' handler styles the fixed columns and builds per-supplier columns whose key is the supplier ID
' followed by a kind suffix and whose Tag is the supplier ID. The checklist handlers use those
' keys and tags so that a supplier column is shown only while both its supplier and its kind are
' checked.
Imports IxleZa.Objednavky.NavrharObjednavek
Public Class Synaptic_Objednavky_Navrh
    Inherits System.Windows.Forms.UserControl
    ''' <summary>
    ''' The proposal being shown. The grid and checklist handlers read Navrh.Vyrobci from it, so
    ''' Activate must assign it before the grid is bound or any list item is checked.
    ''' </summary>
    Public Navrh As NavrhObjednavky
    ''' <summary>
    ''' Entry point for the control. The order of steps matters: Navrh first, then binding, then the
    ''' checklists, then the header labels, then a reload of the grid rows.
    ''' </summary>
    Public Sub Activate(ByVal iNavrh As NavrhObjednavky)
        Me.Navrh = iNavrh

        ' Only Tables(0) is displayed. Binding makes the grid lay out its columns through
        ' Grd_InitializeLayout, which looks up supplier columns through Navrh.Vyrobci, so Navrh
        ' has to be set on the line above.
        Grd.DataSource = Navrh.Dataset.Tables(0)
        ' Every list item starts checked, which matches the grid, where every column starts
        ' visible except the ones hidden in the layout handler. The lists are not cleared here, so
        ' each call to Activate appends another full set of items.
        NacistSloupce()
        NacistInfo()
        ' Forces every row to be re-read from the bound table after the lists and labels are
        ' filled.
        Grd.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.ReloadData)
    End Sub
    ''' <summary>
    ''' Public, so it can be called again on its own to refresh only the header labels, as the edit
    ''' dialog handler does; the grid is not touched.
    ''' </summary>
    Public Sub NacistInfo()
        ' Uses the application's shared connection, with the proposal ID passed as a parameter
        ' instead of being concatenated into the SQL.
        Dim cmdSqlDim As New SqlClient.SqlCommand("SELECT Nazev,Datum_OD, Datum_DO,Poznamka from OBJEDNAVKY_Navrhy where ID=@ID", Core.NETCore.Database.Connection)
        cmdSqlDim.Parameters.AddWithValue("@ID", Navrh.IDNavrh)
        Dim dr As SqlClient.SqlDataReader = cmdSqlDim.ExecuteReader
        ' If no proposal row has this ID, the three labels keep whatever text they had before.
        If dr.Read Then
            ' Appending "" turns a DBNull field into an empty string before Trim. For example, a
            ' null Datum_OD with Datum_DO set gives the date label " do " followed by the end
            ' date.
            LblNzev.Text = Trim(dr("Nazev") & "")
            LblDatum.Text = Trim(dr("Datum_OD") & "") & " do " & Trim(dr("Datum_DO") & "")
            LblPopis.Text = Trim(dr("Poznamka") & "")
        End If
        ' Closes the reader and the command through the shared helper, so the shared connection is
        ' not left holding an open reader.
        Core.NETCore.Database.Close(dr, cmdSqlDim)
    End Sub
#Region "Inicializace sloupcu"
    ''' <summary>
    ''' Supplier list first, then the per-supplier column kinds, then the fixed columns; each list
    ''' is independent of the others when it is filled.
    ''' </summary>
    Private Sub NacistSloupce()
        NacistVyrobce()
        NacistSloupceVyrobcu()
        NacistPevneSloupce()
    End Sub
    ''' <summary>
    ''' Each Tag is the name of a DYN_Cols.ColKeys member. The handlers match it as a substring of
    ''' grid column keys of the form supplier ID plus suffix, so the tag "Cena_" matches the column
    ''' "7Cena_" of supplier 7. TypCeny_ has no item here, so its hidden column is never toggled by
    ''' these lists.
    ''' </summary>
    Private Sub NacistSloupceVyrobcu()
        Dim Polozka As ListViewItem
        Polozka = LstSloupceVyrobcu.Items.Add("Nákupní cena")
        Polozka.Tag = DYN_Cols.ColKeys.Cena_.ToString
        Polozka.Checked = True
        Polozka = LstSloupceVyrobcu.Items.Add("Měna NC")
        Polozka.Tag = DYN_Cols.ColKeys.Mena_.ToString
        Polozka.Checked = True
        Polozka = LstSloupceVyrobcu.Items.Add("Skladem MJ")
        Polozka.Tag = DYN_Cols.ColKeys.Skladem_.ToString
        Polozka.Checked = True
        Polozka = LstSloupceVyrobcu.Items.Add("Minimum MJ")
        Polozka.Tag = DYN_Cols.ColKeys.Min_.ToString
        Polozka.Checked = True
        Polozka = LstSloupceVyrobcu.Items.Add("Maximum MJ")
        Polozka.Tag = DYN_Cols.ColKeys.Max_.ToString
        Polozka.Checked = True
    End Sub
    ''' <summary>
    ''' One item per supplier, labelled "Zkratka - Nazev". Its Tag is the supplier ID, which
    ''' IsDodHidden and LstVyrobci_ItemCheck compare as a string with the Tag of the grid columns.
    ''' </summary>
    Private Sub NacistVyrobce()
        Dim ID As Integer
        For ID = 0 To Navrh.Vyrobci.Pocet - 1
            Dim Polozka As ListViewItem
            Polozka = LstVyrobci.Items.Add(Navrh.Vyrobci.Item(ID).Zkratka & " - " & Navrh.Vyrobci.Item(ID).Nazev)
            Polozka.Tag = Navrh.Vyrobci.Item(ID).ID
            Polozka.Checked = True
        Next
    End Sub
    ''' <summary>
    ''' Here the Tag is the exact grid column key, used directly as a lookup key by
    ''' LstSloupce_ItemCheck. Code, name and result columns have no item, so these lists never hide
    ''' them.
    ''' </summary>
    Public Sub NacistPevneSloupce()
        Dim Polozka As ListViewItem
        Polozka = LstSloupce.Items.Add("Prodej MJ")
        Polozka.Tag = SynDataRow.ColKeys.iSt_MJ_Prodej.ToString
        Polozka.Checked = True
        Polozka = LstSloupce.Items.Add("Počet prodejů")
        Polozka.Tag = SynDataRow.ColKeys.iSt_Pocet_Prodej.ToString
        Polozka.Checked = True
        Polozka = LstSloupce.Items.Add("Poptávka - orientační")
        Polozka.Tag = SynDataRow.ColKeys.iSt_MJ_Poptavka_Orientacni.ToString
        Polozka.Checked = True
        Polozka = LstSloupce.Items.Add("Poptávka - přesná")
        Polozka.Tag = SynDataRow.ColKeys.iSt_MJ_Poptavka_Presna.ToString
        Polozka.Checked = True
        Polozka = LstSloupce.Items.Add("Skladem MJ")
        Polozka.Tag = SynDataRow.ColKeys.iSt_MJ_Skladem.ToString
        Polozka.Checked = True
        Polozka = LstSloupce.Items.Add("Minimum MJ")
        Polozka.Tag = SynDataRow.ColKeys.iSt_MJ_Min.ToString
        Polozka.Checked = True
        Polozka = LstSloupce.Items.Add("Maximum MJ")
        Polozka.Tag = SynDataRow.ColKeys.iSt_MJ_Max.ToString
        Polozka.Checked = True
        Polozka = LstSloupce.Items.Add("Na cestě MJ")
        Polozka.Tag = SynDataRow.ColKeys.iSt_MJ_NaCeste.ToString
        Polozka.Checked = True
    End Sub
#End Region
#Region "Grid"
    ''' <summary>
    ''' Runs when the grid lays out the bound table. It pins and styles the fixed columns, then
    ''' captions, tags and formats every supplier's columns.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try
            ' Allows up to four lines of header text, so longer captions can wrap.
            e.Layout.Bands(0).ColHeaderLines = 4
            ' Enables pinned columns, so the columns marked Fixed below stay in place while the
            ' user scrolls sideways through the supplier columns.
            e.Layout.UseFixedHeaders = True
            e.Layout.Override.CellAppearance.BorderColor = Drawing.Color.LightGray
            e.Layout.Override.RowAppearance.BorderColor = Drawing.Color.LightGray
            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            ' The product ID column stays in the table but is never displayed; the checklists have
            ' no item for it, so they cannot show it.
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_IDProdukt.ToString).Hidden = True
            ' Removing the pin indicator from each fixed header keeps users from unpinning these
            ' columns from the header.
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_KodZbozi.ToString).Header.FixedHeaderIndicator = Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.None
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_Nazev.ToString).Header.FixedHeaderIndicator = Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.None
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_MJ_Prodej.ToString).Header.FixedHeaderIndicator = Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.None
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_Pocet_Prodej.ToString).Header.FixedHeaderIndicator = Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.None
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_MJ_Poptavka_Orientacni.ToString).Header.FixedHeaderIndicator = Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.None
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_MJ_Poptavka_Presna.ToString).Header.FixedHeaderIndicator = Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.None
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_MJ_Skladem.ToString).Header.FixedHeaderIndicator = Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.None
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_MJ_Min.ToString).Header.FixedHeaderIndicator = Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.None
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_MJ_Max.ToString).Header.FixedHeaderIndicator = Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.None
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_MJ_NaCeste.ToString).Header.FixedHeaderIndicator = Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.None
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_Result_Dodavatel.ToString).Header.FixedHeaderIndicator = Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.None
            ' Pins the same eleven columns whose indicators were removed above.
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_KodZbozi.ToString).Header.Fixed = True
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_Nazev.ToString).Header.Fixed = True
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_MJ_Prodej.ToString).Header.Fixed = True
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_Pocet_Prodej.ToString).Header.Fixed = True
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_MJ_Poptavka_Orientacni.ToString).Header.Fixed = True
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_MJ_Poptavka_Presna.ToString).Header.Fixed = True
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_MJ_Skladem.ToString).Header.Fixed = True
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_MJ_Min.ToString).Header.Fixed = True
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_MJ_Max.ToString).Header.Fixed = True
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_MJ_NaCeste.ToString).Header.Fixed = True
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_Result_Dodavatel.ToString).Header.Fixed = True

            ' Header captions come from the translator by numeric index.
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_KodZbozi.ToString).Header.Caption = Translator.LocalizedString(21)
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_Nazev.ToString).Header.Caption = Translator.LocalizedString(22)
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_MJ_Prodej.ToString).Header.Caption = Translator.LocalizedString(23)
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_Pocet_Prodej.ToString).Header.Caption = Translator.LocalizedString(24)
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_MJ_Poptavka_Orientacni.ToString).Header.Caption = Translator.LocalizedString(25)
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_MJ_Poptavka_Presna.ToString).Header.Caption = Translator.LocalizedString(26)
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_MJ_Skladem.ToString).Header.Caption = Translator.LocalizedString(27)
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_MJ_Min.ToString).Header.Caption = Translator.LocalizedString(28)
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_MJ_Max.ToString).Header.Caption = Translator.LocalizedString(29)
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_MJ_NaCeste.ToString).Header.Caption = Translator.LocalizedString(30)
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_Result_Dodavatel.ToString).Header.Caption = Translator.LocalizedString(31)

            ' Background colours group the fixed columns: gold for identification, peach for
            ' quantity figures and steel blue for the result column.
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_KodZbozi.ToString).CellAppearance.BackColor = Drawing.Color.Gold
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_Nazev.ToString).CellAppearance.BackColor = Drawing.Color.Gold
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_MJ_Prodej.ToString).CellAppearance.BackColor = Drawing.Color.PeachPuff
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_Pocet_Prodej.ToString).CellAppearance.BackColor = Drawing.Color.PeachPuff
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_MJ_Poptavka_Orientacni.ToString).CellAppearance.BackColor = Drawing.Color.PeachPuff
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_MJ_Poptavka_Presna.ToString).CellAppearance.BackColor = Drawing.Color.PeachPuff
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_MJ_Skladem.ToString).CellAppearance.BackColor = Drawing.Color.PeachPuff
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_MJ_Min.ToString).CellAppearance.BackColor = Drawing.Color.PeachPuff
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_MJ_Max.ToString).CellAppearance.BackColor = Drawing.Color.PeachPuff
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_MJ_NaCeste.ToString).CellAppearance.BackColor = Drawing.Color.PeachPuff
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_Result_Dodavatel.ToString).CellAppearance.BackColor = Drawing.Color.LightSteelBlue

            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_KodZbozi.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_Nazev.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_MJ_Prodej.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_Pocet_Prodej.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_MJ_Poptavka_Orientacni.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_MJ_Poptavka_Presna.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_MJ_Skladem.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_MJ_Min.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_MJ_Max.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_MJ_NaCeste.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_Result_Dodavatel.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

            ' Fixed starting widths in pixels. The narrow 30 for the result column assumes short
            ' content.
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_KodZbozi.ToString).Width = 100
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_Nazev.ToString).Width = 150
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_MJ_Prodej.ToString).Width = 60
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_Pocet_Prodej.ToString).Width = 60
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_MJ_Poptavka_Orientacni.ToString).Width = 60
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_MJ_Poptavka_Presna.ToString).Width = 60
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_MJ_Skladem.ToString).Width = 60
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_MJ_Min.ToString).Width = 60
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_MJ_Max.ToString).Width = 60
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_MJ_NaCeste.ToString).Width = 60
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_Result_Dodavatel.ToString).Width = 30


            ' "#0" shows quantities as whole numbers; for example 12.6 displays as "13" and 0.4 as
            ' "0". Only the display changes, the stored value does not.
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_KodZbozi.ToString).Format = ""
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_MJ_Prodej.ToString).Format = "#0"
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_Pocet_Prodej.ToString).Format = "#0"
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_MJ_Poptavka_Orientacni.ToString).Format = "#0"
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_MJ_Poptavka_Presna.ToString).Format = "#0"
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_MJ_Skladem.ToString).Format = "#0"
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_MJ_Min.ToString).Format = "#0"
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_MJ_Max.ToString).Format = "#0"
            e.Layout.Bands(0).Columns(SynDataRow.ColKeys.iSt_MJ_NaCeste.ToString).Format = "#0"

            ' Supplier columns are addressed by CStr(supplier ID) plus a ColKeys suffix. For
            ' supplier 7 with Zkratka "AB", the price column key is "7Cena_" and its caption
            ' becomes "Cena:AB". A supplier without its matching column throws, which ends up in
            ' the Catch below.
            Dim ID As Integer
            For ID = 0 To Navrh.Vyrobci.Pocet - 1
                e.Layout.Bands(0).Columns(CStr(Navrh.Vyrobci.Item(ID).ID) & DYN_Cols.ColKeys.Cena_.ToString).Header.Caption = "Cena:" & Navrh.Vyrobci.Item(ID).Zkratka
                ' The supplier ID in Tag is what LstVyrobci_ItemCheck and IsDodHidden use to tie a
                ' column back to its supplier.
                e.Layout.Bands(0).Columns(CStr(Navrh.Vyrobci.Item(ID).ID) & DYN_Cols.ColKeys.Cena_.ToString).Tag = Navrh.Vyrobci.Item(ID).ID
                e.Layout.Bands(0).Columns(CStr(Navrh.Vyrobci.Item(ID).ID) & DYN_Cols.ColKeys.Cena_.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                ' Prices display with two decimals and grouped digits.
                e.Layout.Bands(0).Columns(CStr(Navrh.Vyrobci.Item(ID).ID) & DYN_Cols.ColKeys.Cena_.ToString).Format = "# ### ##0.00"

                e.Layout.Bands(0).Columns(CStr(Navrh.Vyrobci.Item(ID).ID) & DYN_Cols.ColKeys.Mena_.ToString).Header.Caption = "Měna:" & Navrh.Vyrobci.Item(ID).Zkratka
                e.Layout.Bands(0).Columns(CStr(Navrh.Vyrobci.Item(ID).ID) & DYN_Cols.ColKeys.Mena_.ToString).Tag = Navrh.Vyrobci.Item(ID).ID
                e.Layout.Bands(0).Columns(CStr(Navrh.Vyrobci.Item(ID).ID) & DYN_Cols.ColKeys.Mena_.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                e.Layout.Bands(0).Columns(CStr(Navrh.Vyrobci.Item(ID).ID) & DYN_Cols.ColKeys.Mena_.ToString).Format = ""

                e.Layout.Bands(0).Columns(CStr(Navrh.Vyrobci.Item(ID).ID) & DYN_Cols.ColKeys.Min_.ToString).Header.Caption = "Min:" & Navrh.Vyrobci.Item(ID).Zkratka
                e.Layout.Bands(0).Columns(CStr(Navrh.Vyrobci.Item(ID).ID) & DYN_Cols.ColKeys.Min_.ToString).Tag = Navrh.Vyrobci.Item(ID).ID
                e.Layout.Bands(0).Columns(CStr(Navrh.Vyrobci.Item(ID).ID) & DYN_Cols.ColKeys.Min_.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                e.Layout.Bands(0).Columns(CStr(Navrh.Vyrobci.Item(ID).ID) & DYN_Cols.ColKeys.Min_.ToString).Format = "#0"

                e.Layout.Bands(0).Columns(CStr(Navrh.Vyrobci.Item(ID).ID) & DYN_Cols.ColKeys.Max_.ToString).Header.Caption = "Max:" & Navrh.Vyrobci.Item(ID).Zkratka
                e.Layout.Bands(0).Columns(CStr(Navrh.Vyrobci.Item(ID).ID) & DYN_Cols.ColKeys.Max_.ToString).Tag = Navrh.Vyrobci.Item(ID).ID
                e.Layout.Bands(0).Columns(CStr(Navrh.Vyrobci.Item(ID).ID) & DYN_Cols.ColKeys.Max_.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                e.Layout.Bands(0).Columns(CStr(Navrh.Vyrobci.Item(ID).ID) & DYN_Cols.ColKeys.Max_.ToString).Format = "#0"

                e.Layout.Bands(0).Columns(CStr(Navrh.Vyrobci.Item(ID).ID) & DYN_Cols.ColKeys.Skladem_.ToString).Header.Caption = "Skladem:" & Navrh.Vyrobci.Item(ID).Zkratka
                e.Layout.Bands(0).Columns(CStr(Navrh.Vyrobci.Item(ID).ID) & DYN_Cols.ColKeys.Skladem_.ToString).Tag = Navrh.Vyrobci.Item(ID).ID
                e.Layout.Bands(0).Columns(CStr(Navrh.Vyrobci.Item(ID).ID) & DYN_Cols.ColKeys.Skladem_.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                e.Layout.Bands(0).Columns(CStr(Navrh.Vyrobci.Item(ID).ID) & DYN_Cols.ColKeys.Skladem_.ToString).Format = "#0"

                ' The price-source column is kept hidden. Grd_InitializeRow reads it to decide how
                ' to colour the matching price cell.
                e.Layout.Bands(0).Columns(CStr(Navrh.Vyrobci.Item(ID).ID) & DYN_Cols.ColKeys.TypCeny_.ToString).Header.Caption = "Zdroj ceny:" & Navrh.Vyrobci.Item(ID).Zkratka
                e.Layout.Bands(0).Columns(CStr(Navrh.Vyrobci.Item(ID).ID) & DYN_Cols.ColKeys.TypCeny_.ToString).Tag = Navrh.Vyrobci.Item(ID).ID
                e.Layout.Bands(0).Columns(CStr(Navrh.Vyrobci.Item(ID).ID) & DYN_Cols.ColKeys.TypCeny_.ToString).Hidden = True

            Next
        Catch ex As Exception
            ' Everything above shares one Try, so the first failing column lookup skips all the
            ' styling after it. The message text uses Err.Description of that exception.
            Ixleza.Controls.UI.MsgboxTranslated("CHYBA při inicializaci gridu : " & Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub
    ''' <summary>
    ''' For each row, a supplier's price cell whose price source equals TypCeny.zCeniku gets a
    ''' white-to-peach horizontal gradient. Any exception is discarded, which stops the remaining
    ''' suppliers for that row only.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            Dim ID As Integer
            For ID = 0 To Navrh.Vyrobci.Pocet - 1
                ' Appending "" makes an empty cell compare as an empty string. The comparison is
                ' against the enum member's name, so the column must hold that name as text.
                If e.Row.Cells.Item(CStr(Navrh.Vyrobci.Item(ID).ID) & DYN_Cols.ColKeys.TypCeny_.ToString).Value & "" = TypCeny.zCeniku.ToString Then
                    e.Row.Cells.Item(CStr(Navrh.Vyrobci.Item(ID).ID) & DYN_Cols.ColKeys.Cena_.ToString).Appearance.BackColor = Drawing.Color.White
                    e.Row.Cells.Item(CStr(Navrh.Vyrobci.Item(ID).ID) & DYN_Cols.ColKeys.Cena_.ToString).Appearance.BackColor2 = Drawing.Color.PeachPuff
                    e.Row.Cells.Item(CStr(Navrh.Vyrobci.Item(ID).ID) & DYN_Cols.ColKeys.Cena_.ToString).Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
                End If
            Next

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Double-clicking a row puts the grid into edit mode. With CellClickAction set to RowSelect, a
    ''' single click only selects, so this and the Enter key are the ways into editing.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Dim uGrid As Infragistics.Win.UltraWinGrid.UltraGrid = CType(sender, Infragistics.Win.UltraWinGrid.UltraGrid)
        ' The element last entered by the mouse is the one that was double-clicked, which may be a
        ' cell or text inside a row rather than the row element itself.
        Dim uiElement As Infragistics.Win.UIElement = uGrid.DisplayLayout.UIElement.LastElementEntered

        'Initialize variables.
        Dim uiRow As Infragistics.Win.UltraWinGrid.RowUIElement

        'Point to the exact element, then walk up the chain until you find the row.
        If ((TypeOf uiElement Is Infragistics.Win.UltraWinGrid.RowUIElement)) Then
            uiRow = CType(uiElement, Infragistics.Win.UltraWinGrid.RowUIElement)
        Else
            ' Walks up the element tree to the enclosing row. A double-click on a header or on
            ' empty space has no row ancestor and exits without editing.
            uiRow = CType(uiElement.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement)), Infragistics.Win.UltraWinGrid.RowUIElement)
            If uiRow Is Nothing Then
                Return
            End If
        End If
        ' Edit mode applies to the grid's active cell; the row found above is only used to decide
        ' whether to go ahead.
        Grd.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode)
    End Sub
    Private Sub Grd_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Grd.KeyPress
        ' Asc of the Enter character is 13, the same value as Keys.Enter, so only Enter starts
        ' editing.
        If (Asc(e.KeyChar) = System.Windows.Forms.Keys.Enter) Then
            Grd.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode)
        End If
    End Sub
#End Region
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        ' Only the "Export" key does anything here; it runs the same export as the mn_Export menu
        ' item, of the grid as currently displayed.
        Select Case e.Tool.Key
            Case "Export"
                Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)
            Case Else

        End Select
    End Sub
#Region "akce s polozkami"
    ''' <summary>
    ''' Shows or hides one column kind for all suppliers. e.NewValue holds the pending state,
    ''' because the item's Checked property still has the old value while this event runs.
    ''' </summary>
    Private Sub LstSloupceVyrobcu_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles LstSloupceVyrobcu.ItemCheck
        Try
            Dim col As Integer
            For col = 0 To Grd.DisplayLayout.Bands(0).Columns.Count - 1
                ' InStr returns the 1-based position of the tag in the key, or 0, so any nonzero
                ' position counts as a match. Every column in the band is scanned, including the
                ' fixed ones.
                If InStr(Grd.DisplayLayout.Bands(0).Columns(col).Key, CStr(LstSloupceVyrobcu.Items.Item(e.Index).Tag)) Then
                    If e.NewValue = CheckState.Unchecked Then
                        Grd.DisplayLayout.Bands(0).Columns(col).Hidden = True
                    Else
                        ' Re-showing a kind still respects the supplier list. For example, if
                        ' supplier 7 is unchecked, checking "Nákupní cena" leaves column "7Cena_"
                        ' hidden, because its Tag 7 makes IsDodHidden return True.
                        Grd.DisplayLayout.Bands(0).Columns(col).Hidden = IsDodHidden(CInt(Grd.DisplayLayout.Bands(0).Columns(col).Tag))
                    End If
                End If
            Next

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Returns True when the supplier with this ID is listed and unchecked. The IDs are compared as
    ''' strings, the same way LstVyrobci_ItemCheck compares them.
    ''' </summary>
    Private Function IsDodHidden(ByVal Dod As Integer) As Boolean
        Dim i As Integer
        For i = 0 To LstVyrobci.Items.Count - 1
            If CStr(LstVyrobci.Items.Item(i).Tag) = CStr(Dod) Then
                Return Not LstVyrobci.Items.Item(i).Checked
            End If
        Next
        ' A supplier that is not in the list is treated as visible.
        Return False
    End Function
    Private Sub LstVyrobci_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles LstVyrobci.ItemCheck
        Try
            Dim col As Integer
            ' Only columns from index 12 onward are scanned. The per-supplier columns must
            ' therefore sit after the first twelve columns of the table, and anything placed
            ' before index 12 is never shown or hidden from here. A column belongs to the supplier
            ' when its Tag holds the supplier ID.
            For col = 12 To Grd.DisplayLayout.Bands(0).Columns.Count - 1
                ' Selects the columns belonging to the supplier whose check is changing, by
                ' matching the column Tag set in Grd_InitializeLayout.
                If CStr(Grd.DisplayLayout.Bands(0).Columns(col).Tag) = CStr(LstVyrobci.Items.Item(e.Index).Tag) Then
                    If e.NewValue = CheckState.Checked Then
                        Dim col2 As Integer
                        For col2 = 0 To LstSloupceVyrobcu.Items.Count - 1
                            If InStr(Grd.DisplayLayout.Bands(0).Columns(col).Key, CStr(LstSloupceVyrobcu.Items.Item(col2).Tag)) Then
                                ' Checked is a Boolean, so comparing it with 0 is true when it is
                                ' False. Checking a supplier therefore shows only those of its
                                ' columns whose kind is still checked.
                                If (LstSloupceVyrobcu.Items.Item(col2).Checked) = 0 Then
                                    Grd.DisplayLayout.Bands(0).Columns(col).Hidden = True
                                Else
                                    Grd.DisplayLayout.Bands(0).Columns(col).Hidden = False
                                End If
                            End If
                        Next
                    Else
                        Dim col2 As Integer
                        For col2 = 0 To LstSloupceVyrobcu.Items.Count - 1
                            ' Unchecking a supplier hides each of its columns that matches any
                            ' kind tag. A column matching no tag, such as the price-source column,
                            ' keeps its current state.
                            If InStr(Grd.DisplayLayout.Bands(0).Columns(col).Key, CStr(LstSloupceVyrobcu.Items.Item(col2).Tag)) Then
                                Grd.DisplayLayout.Bands(0).Columns(col).Hidden = True
                            End If
                        Next

                    End If
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Fixed columns are toggled directly, with no supplier involved. If the Tag names a column the
    ''' table lacks, the lookup throws and the exception is discarded, leaving the grid unchanged.
    ''' </summary>
    Private Sub LstSloupce_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles LstSloupce.ItemCheck
        Try
            If e.NewValue = CheckState.Unchecked Then
                Grd.DisplayLayout.Bands(0).Columns.Item(LstSloupce.Items(e.Index).Tag.ToString).Hidden = True
            Else
                Grd.DisplayLayout.Bands(0).Columns.Item(LstSloupce.Items(e.Index).Tag.ToString).Hidden = False

            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub LstVyrobci_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstVyrobci.Resize
        Try
            ' Keeps the list's single column as wide as the control minus a fixed 40 pixels. A
            ' list with no columns throws on Columns(0), and that exception is discarded.
            LstVyrobci.Columns(0).Width = LstVyrobci.Width - 40
        Catch ex As Exception
        End Try
    End Sub
    Private Sub LstSloupce_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstSloupce.Resize
        Try
            LstSloupce.Columns(0).Width = LstSloupce.Width - 40
        Catch ex As Exception
        End Try
    End Sub
    Private Sub LstSloupceVyrobcu_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstSloupceVyrobcu.Resize
        Try
            LstSloupceVyrobcu.Columns(0).Width = LstSloupceVyrobcu.Width - 40
        Catch ex As Exception
        End Try
    End Sub
#End Region
    ''' <summary>
    ''' Reads the first cell of the row of the first selected cell, or of the first selected row
    ''' when no cell is selected. ID stays -1 if nothing is selected or the value does not convert.
    ''' </summary>
    Private Sub mn_SK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_SK.Click
        Dim ID As Integer = -1
        Try
            ID = CInt(Grd.Selected.Cells(0).Row.Cells(0).Value)
        Catch ex As Exception
            Try
                ' Second attempt, for when the selection holds whole rows instead of cells.
                ID = CInt(Grd.Selected.Rows(0).Cells(0).Value)
            Catch
            End Try
        End Try
    End Sub
    Private Sub mn_PK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_PK.Click
        ' Same lookup as mn_SK_Click: the first selected cell's row first, then the first selected
        ' row, with -1 if neither gives a value.
        Dim ID As Integer = -1
        Try
            ID = CInt(Grd.Selected.Cells(0).Row.Cells(0).Value)
        Catch ex As Exception
            Try
                ID = CInt(Grd.Selected.Rows(0).Cells(0).Value)
            Catch
            End Try
        End Try
    End Sub
    Private Sub mn_Export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_Export.Click
        Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)
    End Sub
    Private Sub LstSloupceVyrobcu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LstSloupceVyrobcu.SelectedIndexChanged

    End Sub
    ''' <summary>
    ''' "Edit" opens the proposal's header editor as a modal dialog; other tool keys are ignored.
    ''' </summary>
    Private Sub UltraToolbarsManager2_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager2.ToolClick
        Select Case e.Tool.Key
            Case "Edit"

                Dim f As New FrmEditNavrh
                ' The dialog receives the proposal ID through its Tag, which has to be set before
                ' Nacist runs.
                f.Tag = Navrh.IDNavrh
                f.Nacist()
                If f.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' After OK only the header labels are reloaded; the grid and checklists keep
                    ' their current data.
                    NacistInfo()
                End If
                ' The dialog is disposed whatever result it returns, because a form shown with
                ' ShowDialog is not disposed when it closes.
                f.Dispose()
                f = Nothing
        End Select


    End Sub
End Class
