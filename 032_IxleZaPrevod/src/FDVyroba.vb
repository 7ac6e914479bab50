' Shows one production document, the DOKLADY_Vyroba row whose ID the constructor receives, and
' lets the user edit and save only its note. The constructor stores the ID and adds the "DocNum"
' menu, then Nacist fills the header labels and calls NacistMaterial, NacistSkladoveDokumenty and
' NacistObjednavky in turn to fill the three grids. Every query is filtered by iID. Closing with
' OK runs Ulozit through the Closing handler. btnObjednat finalizes the production, may correct
' quantities and retry, and then reloads the form through Nacist.
Imports Ixleza.Controls
Imports Core.NETCore
Imports Core.NETCore.UI
Partial Public Class FDVyroba
    Inherits Ixleza.Controls.IForm
    ''' <summary>
    ''' Key of the DOKLADY_Vyroba row. It is -1 until the constructor assigns it, and it is
    ''' concatenated into every query on the form.
    ''' </summary>
    Private iID As Integer = -1
    ''' <summary>
    ''' Becomes True only after the constructor has finished its initial load.
    ''' </summary>
    Private Loaded As Boolean = False
    ''' <summary>
    ''' Taken from ID_Prijemka in Nacist. It stays -1 if no header row is found.
    ''' </summary>
    Private iIDPrijemka As Integer = -1
    ''' <summary>
    ''' Taken from the header's ID_Produkt column in Nacist.
    ''' </summary>
    Private iIDSkupina As Integer = -1
    ''' <summary>
    ''' Warehouse of the header row. grdMaterial_OnEdit passes it as the second argument when
    ''' opening a material card.
    ''' </summary>
    Private iIDSklad As Integer = -1
    Public Sub New(ID As Integer)
        MyBase.New()
        ' This call is required by the designer.
        InitializeComponent()
        iID = ID
        ' The menu has to be registered before Nacist runs, because Nacist looks it up by the key
        ' "DocNum" to show the document number.
        Dim cst As New Ixleza.Controls.IFormMainBarCustomMenu
        cst.Key = "DocNum"
        cst.IsDropDown = False
        IFormMainBar1.CustomMenus.Add(cst)

        ' Loading touches the database, so it runs only when the form is not in design mode.
        If Not Me.DesignMode Then
            Nacist()
        End If
        Loaded = True
    End Sub

    ''' <summary>
    ''' Reads the header row, sets labels and button states according to the Valid state, and stores
    ''' the related IDs. It then closes the reader and loads the three grids. If no row matches iID,
    ''' the labels keep their designer text and the grids are still loaded with queries that match
    ''' nothing.
    ''' </summary>
    Private Sub Nacist()
        Dim m_Com As New Core.IxlezaSQLCommand
        Dim m_Dat As SqlClient.SqlDataReader = Nothing

        Try
            Dim pom As String
            m_Com.CommandText = "SELECT * FROM DOKLADY_Vyroba where ID=" & iID
            m_Dat = m_Com.ExecuteReader
            If m_Dat.Read Then
                ' Appending "" turns DBNull into an empty string before Trim. In the same way, Val
                ' of an empty string gives 0, so a null ID_Zavedl is looked up as user 0.
                LblCislo.Text = Trim(m_Dat.Item("Cislo") & "")
                LblDatum.Text = Trim(m_Dat.Item("Datum") & "")
                LblUzivatel.Text = Core.NETCore.Users.User.JmenoUzivatele(Val(m_Dat.Item("ID_Zavedl") & ""), "")
                lblSklad.Text = Core.NETCore.Warehouse.Sklady.Name(Val(m_Dat.Item("ID_Sklad") & ""), True)

                IFormMainBar1.CustomMenus("DocNum").Text = Trim(m_Dat.Item("Cislo") & "")
                lblStavPrevodu.Text = Core.Translator.TENUMProduceStates(Val(m_Dat.Item("Valid") & ""))

                ' Only the Zahajeno state enables finishing and correction; Vyrobeno and every
                ' other state disable both buttons. Only the Zahajeno branch writes a commit date
                ' when DateCommited is present. The other branches touch lblPotvrzenoDatum only
                ' when the date is null, so on a reload they keep whatever text the label already
                ' has.
                Select Case CInt(Val(m_Dat.Item("Valid") & ""))
                    Case Core.NETCore.Vyroba.Enums.ProduceStates.Zahajeno
                        btnObjednat.Enabled = True
                        btnKorekce.Enabled = True
                        If Not IsDBNull(m_Dat.Item("DateCommited")) Then
                            ' Shows the commit timestamp as day.month.year hours:minutes.
                            lblPotvrzenoDatum.Text = Format(m_Dat.Item("DateCommited"), "dd.MM.yyyy HH:mm")
                        Else
                            lblPotvrzenoDatum.Text = Ixleza.Controls.TSaver.TranslateObject("Nepotvrzeno")
                        End If
                    Case Core.NETCore.Vyroba.Enums.ProduceStates.Vyrobeno
                        btnObjednat.Enabled = False
                        btnKorekce.Enabled = False
                        If IsDBNull(m_Dat.Item("DateCommited")) Then
                            lblPotvrzenoDatum.Text = Ixleza.Controls.TSaver.TranslateObject("Vyrobeno")
                        End If
                    Case Else
                        btnObjednat.Enabled = False
                        btnKorekce.Enabled = False
                        If IsDBNull(m_Dat.Item("DateCommited")) Then
                            lblPotvrzenoDatum.Text = ""
                        End If
                End Select


                TxtPoznamka.Text = Trim(m_Dat.Item("Poznamka") & "")
                iIDSkupina = Val(m_Dat.Item("ID_Produkt") & "")
                iIDPrijemka = Val(m_Dat.Item("ID_Prijemka") & "")
                iIDSklad = Val(m_Dat.Item("ID_Sklad") & "")
                ' The unit abbreviation is read once and reused for both quantity labels and in
                ' the price label's "(1 unit)" suffix.
                pom = Core.NETCore.Ciselniky.Ciselnik.GetItem(Val(m_Dat.Item("ID_MJednotka") & ""), Enums.CiselnikType.MJednotka)
                ' cSysnum turns the text into a number. "#0.00" always shows at least one integer
                ' digit and two decimals, so a quantity of 5 appears as 5.00, using the culture's
                ' decimal separator.
                lblVyrobeneMJ.Text = Format(Database.cSysnum(m_Dat.Item("Mnozstvi") & ""), "#0.00")
                lblPotvrzenoMJ.Text = Format(Database.cSysnum(m_Dat.Item("QtyCommited") & ""), "#0.00")
                lblMJ.Text = pom
                lblMJ2.Text = pom
                ' Uses the same pattern as the price columns of grdMaterial, so header and items
                ' display prices alike.
                lblVyrobniCena.Text = Format(Database.cSysnum(m_Dat.Item("Cena_MJ") & ""), "# ### ##0.00")
                ' Produces the currency abbreviation followed by the unit, for example the
                ' abbreviation followed by " (1 ks)" when the unit abbreviation is ks.
                lblMena.Text = Core.NETCore.WorldRegions.Currency.Currency.Zkratka & " (1 " & pom & ")"
            End If
            ' The reader is closed here, before the three loaders run their own queries.
            m_Dat.Close()

            NacistMaterial()
            NacistSkladoveDokumenty()
            NacistObjednavky()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' The reader and command are closed here as well, after an exception or after the
            ' explicit Close. Errors are reported and not rethrown, so the constructor still
            ' finishes and sets Loaded.
            Core.NETCore.Database.Close(m_Dat, m_Com)
        End Try
    End Sub
    ''' <summary>
    ''' Writes back only the Poznamka column of the row identified by iID. The note goes in as a
    ''' parameter and the ID is concatenated. Errors are reported and swallowed, so a failed save
    ''' does not stop the form from closing.
    ''' </summary>
    Public Sub Ulozit()
        'Uloží na záložce poznámka
        Dim m_Com As New SqlClient.SqlCommand()
        m_Com.Connection = Core.NETCore.Database.Connection
        Try
            ' The vbTab pieces only add whitespace between SQL keywords.
            m_Com.CommandText = "UPDATE" & _
                                vbTab & vbTab & "DOKLADY_Vyroba " & _
                                " SET" & _
                                vbTab & vbTab & "Poznamka=@Poznamka " & _
                                " WHERE" & _
                                vbTab & vbTab & "ID=" & iID
            m_Com.Parameters.AddWithValue("@Poznamka", TxtPoznamka.Text)

            m_Com.ExecuteNonQuery()


        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(m_Com)
        End Try
    End Sub

    ''' <summary>
    ''' Always returns True, so the Closing handler never cancels and always saves on OK.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Uloží a zavře okno
    ''' </summary>
    Private Sub BtnOK_Click(sender As Object, e As System.EventArgs) Handles BtnOK.Click
        ' Setting DialogResult before Close is what makes the Closing handler call Ulozit.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Neuloží změny a zavře okno
    ''' </summary>
    Private Sub BtnStorno_Click(sender As Object, e As System.EventArgs) Handles BtnStorno.Click
        ' With Cancel, the Closing handler skips Ulozit and note edits are lost.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Uloží data
    ''' </summary>
    Private Sub FrmPrevod_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Any result other than OK closes without saving.
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            If ValidateForm() Then
                Ulozit()
            Else
                e.Cancel = True
            End If

        End If
    End Sub

    Private Sub btnPrint_Click(sender As System.Object, e As System.EventArgs) Handles btnPrint.Click
        ' Opens the print dialog for the VyrobniPrikaz report type, bound to this document's ID,
        ' with this form as owner.
        Core.Printing.UI.PrintDialog(Enums.TiskovaSestavaType.VyrobniPrikaz, iID, "Výrobní příkaz", Me, -1)
    End Sub

#Region "grdMaterial"
    ''' <summary>
    ''' Builds a two-level dataset. TblTop holds two fixed group rows with IDs 1 and 3. Tbl1 holds
    ''' the production items, whose ID_Typ is exposed as ID_Parent. A DataRelation nests each item
    ''' under the group with the matching ID. An item whose ID_Typ is neither 1 nor 3 has no parent,
    ''' so Relations.Add throws on the default foreign-key constraint, the error goes to HandleErr,
    ''' and the grid stays unbound.
    ''' </summary>
    Private Sub NacistMaterial()

        Try
            Dim txt As String
            Dim txt3 As String
            Dim dst As New DataSet
            Dim adp As SqlClient.SqlDataAdapter

            ' A constant query with no table access that always yields exactly the two group rows
            ' the grid expands below.
            txt3 = "SELECT   " & 1 & " as ID , 'Potřeba zboží/materiálu (katalogové karty)' as Nazev" & _
                   "        UNION " & _
                   "SELECT   " & 3 & " as ID , 'Dodatečné páce/služby (nezbožové karty)' as Nazev " & _
                   "        "
            ' Code, name and unit come from std_Produkty for type 1 and from alias KS for type 3;
            ' any other type gets 'N/A'. Only type 1 gets a brand. CenaCelkem is computed in SQL
            ' as unit price times quantity, so 40 units at 2.50 give 100.00. The first three
            ' selected columns (ID, ID_Parent, ID_Produkt) are hidden by position in
            ' InitializeLayout, so their order matters.
            txt = "SELECT     DOKLADY_Vyroba_Polozky.ID,             DOKLADY_Vyroba_Polozky.ID_Typ as ID_Parent,             DOKLADY_Vyroba_Polozky.ID_Produkt ,             CASE WHEN DOKLADY_Vyroba_Polozky.ID_Typ=" & 1 & _
                  " THEN std_Produkty.Kod_Zbozi WHEN DOKLADY_Vyroba_Polozky.ID_Typ=" & 3 & _
                  " THEN KS.Kod_Zbozi ELSE 'N/A' END as Kod_Zbozi,            CASE WHEN DOKLADY_Vyroba_Polozky.ID_Typ=" & 1 & _
                  " THEN Skupiny.TecDoc_BrandName WHEN DOKLADY_Vyroba_Polozky.ID_Typ=" & 3 & _
                  " THEN '' ELSE '' END as Znacka,            CASE WHEN DOKLADY_Vyroba_Polozky.ID_Typ=" & 1 & _
                  " THEN std_Produkty.Nazev_Polozky WHEN DOKLADY_Vyroba_Polozky.ID_Typ=" & 3 & _
                  " THEN KS.Nazev_Polozky ELSE 'N/A' END as Nazev_polozky,            DOKLADY_Vyroba_Polozky.Mnozstvi as Mnozstvi,             CASE WHEN DOKLADY_Vyroba_Polozky.ID_Typ=" & 1 & _
                  " THEN std_Produkty.MJednotka_Zkratka WHEN DOKLADY_Vyroba_Polozky.ID_Typ=" & 3 & _
                  " THEN KS.MJednotka_Zkratka ELSE 'N/A' END as MJednotka_Zkratka,            DOKLADY_Vyroba_Polozky.Cena_MJ as CenaMJ,             DOKLADY_Vyroba_Polozky.Cena_MJ * DOKLADY_Vyroba_Polozky.Mnozstvi as CenaCelkem " & _
                  " FROM       DOKLADY_Vyroba_Polozky " & _
                  vbTab & vbTab & vbTab & "LEFT JOIN " & _
                  vbTab & vbTab & vbTab & "SKLAD_Produkty Skupiny ON Skupiny.ID=DOKLADY_Vyroba_Polozky.ID_Produkt " & _
                  "           LEFT JOIN            std_Produkty ON DOKLADY_Vyroba_Polozky.ID_Produkt=std_Produkty.ID " & _
                  "           LEFT JOIN            std_Produkty PD ON DOKLADY_Vyroba_Polozky.ID_Produkt=PD.ID " & _
                  "           LEFT  JOIN            std_Produkty KS ON DOKLADY_Vyroba_Polozky.ID_Produkt=KS.ID" & _
                  " WHERE      DOKLADY_Vyroba_Polozky.ID_Vyroba=" & iID & _
                  "              "

            Dim adp2 As SqlClient.SqlDataAdapter
            adp2 = New SqlClient.SqlDataAdapter(txt3, Core.NETCore.Database.Connection)
            adp = New SqlClient.SqlDataAdapter(txt, Core.NETCore.Database.Connection)

            ' Both tables must be filled before the relation is added, because the relation refers
            ' to columns of both.
            adp2.Fill(dst, "TblTop")
            adp.Fill(dst, "Tbl1")

            ' Binding to TblTop makes band 0 the group rows and band 1 the related items.
            ' grdMaterial_InitializeLayout styles the two bands by those indexes.
            dst.Relations.Add(dst.Tables("TblTop").Columns("ID"), dst.Tables("Tbl1").Columns("ID_Parent"))
            grdMaterial.SetDataBinding(dst, "TblTop")

            Core.NETCore.Database.Close(adp2)
            Core.NETCore.Database.Close(adp)


            ' The query in txt3 always returns two rows, so both indexes exist. Both groups are
            ' shown already expanded.
            grdMaterial.Rows(0).Expanded = True
            grdMaterial.Rows(1).Expanded = True

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Band 0 is reduced to plain grey title rows: the ID is hidden, there are no headers or
    ''' borders, and only Nazev is visible. Band 1 is the item table. Its first three columns are
    ''' hidden by index, and the quantity, unit and price columns get locked fixed widths while the
    ''' other columns share the remaining space.
    ''' </summary>
    Private Sub grdMaterial_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grdMaterial.InitializeLayout

        With e.Layout
            .AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
            .RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.None
            .InterBandSpacing = 0
            .Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
        End With

        With e.Layout.Bands(0)
            .Columns(0).Hidden = True
            .HeaderVisible = False
            .ColHeadersVisible = False
            .Indentation = 0
            .Override.RowSpacingBefore = 0
            .Override.RowSpacingAfter = 0
            .Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
            .Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
            .Override.CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
            .Override.CellAppearance.FontData.SizeInPoints = 11
            .Override.CellAppearance.BackColor = System.Drawing.Color.WhiteSmoke

        End With

        With e.Layout.Bands(1)
            .Indentation = 0
            .Columns(0).Hidden = True
            .Columns(1).Hidden = True
            .Columns(2).Hidden = True

            .Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
            .Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
            .Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.None
            .Override.RowAlternateAppearance.BackColor = Color.White
            'Kod skupiny
            With .Columns("Kod_Zbozi")
                .Header.Caption = "číslo skupiny"
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            End With
            'Kod Výrobce
            With .Columns("Znacka")
                .Header.Caption = "Výrobce"
            End With
            'Název Zboží
            With .Columns("Nazev_Polozky")
                .Header.Caption = "Název (popis)"
            End With
            'Množství
            With .Columns("Mnozstvi")
                .Header.Caption = "Množství"
                .Width = 70
                .MaxWidth = 70
                .MinWidth = 70
                .LockedWidth = True
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "#0.00"
            End With
            'Jednotka

            With .Columns("MJednotka_Zkratka")
                .Header.Caption = "MJ"
                .Width = 30
                .MaxWidth = 30
                .MinWidth = 30
                .LockedWidth = True
                .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
            End With
            'Cena Jednotková
            With .Columns("CenaMJ")
                .Header.Caption = "Cena (MJ)"
                .Width = 70
                .MaxWidth = 70
                .MinWidth = 70
                .LockedWidth = True
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "# ### ##0.00"
            End With
            'Cena Celková
            With .Columns("CenaCelkem")
                .Header.Caption = "Cena (celkem)"
                .Width = 70
                .MaxWidth = 70
                .MinWidth = 70
                .LockedWidth = True
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "# ### ##0.00"
            End With
        End With

    End Sub

    Private Sub grdMaterial_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles grdMaterial.InitializeRow
        Exit Sub


    End Sub

    ''' <summary>
    ''' Opens a card only for item rows whose ID_Parent equals Enums.SkladDilType.Zbozi and whose
    ''' product ID is positive. The card opens with the header's warehouse as the second argument.
    ''' </summary>
    Private Sub grdMaterial_OnEdit() Handles grdMaterial.OnEdit
        'U přebíraných položek je je otevřena karta skupiny 

        If grdMaterial.SelectedID("ID_Parent") = Enums.SkladDilType.Zbozi Then
            'Pokud se jedná o zboží otevře se karta dílu přijaté položky
            Dim IDzbozi As Integer = grdMaterial.SelectedID("ID_Produkt")
            If IDzbozi > 0 Then
                Core.NETCore.Warehouse.SkladoveKarty.Skupina.GetNew.Open(IDzbozi, iIDSklad)
            End If
        End If
    End Sub

#Region "grdSkladoveDoklady"
    ''' <summary>
    ''' Lists, in one UNION query, the receipt referenced by the header's ID_Prijemka and every
    ''' document referenced by ID_Vydejka on the items. Both halves read DOKLADY_Prijemky. The
    ''' TypDokladu label is translated in .NET and embedded as a string literal. UNION drops
    ''' duplicate rows. The nolock hints let the reads ignore other transactions' locks.
    ''' </summary>
    Private Sub NacistSkladoveDokumenty()
        Dim txt As String

        Try

            txt = "SELECT     Prijemky.ID, " & vbTab & vbTab & vbTab & "'" & Ixleza.Controls.TSaver.TranslateObject("UNIVERSAL", "StockDocIn", "Příjemka") & "' as TypDokladu, " & _
                  vbTab & vbTab & vbTab & "Prijemky.Cislo,  " & _
                  vbTab & vbTab & vbTab & "Prijemky.Datum,   " & _
                  vbTab & vbTab & vbTab & "Sklady.Number + '-' + Sklady.Name as Sklad " & _
                  "FROM       DOKLADY_Prijemky Prijemky with (nolock) " & _
                  vbTab & vbTab & vbTab & "LEFT JOIN " & _
                  vbTab & vbTab & vbTab & "PROVOZOVNY_CIS_Sklady Sklady ON Sklady.ID=Prijemky.ID_Sklad " & _
                  "WHERE      Prijemky.ID=(SELECT ID_Prijemka FROM DOKLADY_Vyroba WHERE ID=" & iID & ") " & _
                  " UNION      SELECT     Vydejky.ID, " & vbTab & vbTab & vbTab & "'" & Ixleza.Controls.TSaver.TranslateObject("UNIVERSAL", "StockDocOut", "Výdejka") & "' as TypDokladu, " & _
                  vbTab & vbTab & vbTab & "Vydejky.Cislo,  " & _
                  vbTab & vbTab & vbTab & "Vydejky.Datum,   " & _
                  vbTab & vbTab & vbTab & "Sklady.Number + '-' + Sklady.Name as Sklad " & _
                  "FROM       DOKLADY_Prijemky Vydejky with (nolock) " & _
                  vbTab & vbTab & vbTab & "LEFT JOIN " & _
                  vbTab & vbTab & vbTab & "PROVOZOVNY_CIS_Sklady Sklady ON Sklady.ID=Vydejky.ID_Sklad " & _
                  "WHERE      Vydejky.ID in (SELECT ID_Vydejka FROM DOKLADY_Vyroba_Polozky WHERE ID_Vyroba=" & iID & ") " & _
                  "             "

            grdSkladoveDoklady.LoadData(txt, True)

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Column 0 is the document ID, hidden here but used through SelectedID when a row is opened.
    ''' TypDokladu keeps its default caption.
    ''' </summary>
    Private Sub grdSkladoveDoklady_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grdSkladoveDoklady.InitializeLayout
        With e.Layout
            .AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        End With

        With e.Layout.Bands(0)
            .Columns(0).Hidden = True
            'Cislo
            With .Columns("Cislo")
                .Header.Caption = "Císlo SD"
                .Width = 80
            End With
            'Datum
            With .Columns("Datum")
                .Header.Caption = "Datum"
                .Format = "dd.MM.yyyy HH:mm"
                .Width = 100
            End With
            'Sklad
            With .Columns("Sklad")
                .Header.Caption = "Sklad"
                .Width = 200
            End With
        End With
    End Sub

    Private Sub grdSkladoveDoklady_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles grdSkladoveDoklady.InitializeRow
    End Sub

    ''' <summary>
    ''' StcokDocumentType classifies the selected document ID, and the matching issue or receipt
    ''' editor is opened. Any other classification opens nothing.
    ''' </summary>
    Private Sub grdSkladoveDoklady_OnEdit() Handles grdSkladoveDoklady.OnEdit
        Select Case Core.NETCore.Warehouse.UI.StcokDocumentType(grdSkladoveDoklady.SelectedID)
            Case Core.NETCore.Warehouse.Enums.DruhPohybu.Vydej
                Core.NETCore.Warehouse.Vydejka.GetNew.Open(grdSkladoveDoklady.SelectedID)
            Case Core.NETCore.Warehouse.Enums.DruhPohybu.Prijem
                Core.NETCore.Warehouse.Prijemka.GetNew.Open(grdSkladoveDoklady.SelectedID)
        End Select

    End Sub


    Private Sub grdSkladoveDoklady_OnSelectionChange() Handles grdSkladoveDoklady.OnSelectionChange
    End Sub
#End Region

#Region "Objednávky"
    ''' <summary>
    ''' Lists every order whose ID appears in the IDOrder column of this production's items, with
    ''' its number, date and cost centre.
    ''' </summary>
    Private Sub NacistObjednavky()
        Dim txt As String

        Try

            txt = "SELECT     OBJEDNAVKY.ID, " & vbTab & vbTab & vbTab & "'" & Ixleza.Controls.TSaver.TranslateObject("Objednávka") & "' as TypDokladu, " & _
                  vbTab & vbTab & vbTab & "OBJEDNAVKY.Cislo_Objednavky as Cislo,  " & _
                  vbTab & vbTab & vbTab & "OBJEDNAVKY.Datum,   " & _
                  vbTab & vbTab & vbTab & "Strediska.Number + '-' + Strediska.Nazev as Stredisko " & _
                  "FROM       OBJEDNAVKY  with (nolock) " & _
                  vbTab & vbTab & vbTab & "LEFT JOIN " & _
                  vbTab & vbTab & vbTab & "PROVOZOVNY_CIS_Strediska Strediska with (nolock)" & _
                  " ON Strediska.ID=OBJEDNAVKY.ID_Stredisko " & _
                  "WHERE      OBJEDNAVKY.ID in (SELECT IDOrder FROM DOKLADY_Vyroba_Polozky WHERE ID_Vyroba=" & iID & ") " & _
                  "             "

            grdObjednavky.LoadData(txt, True)

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Hides the order ID in column 0 and sets captions and starting widths, which ResizeAllColumns
    ''' then scales to fit.
    ''' </summary>
    Private Sub grdObjednavky_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grdObjednavky.InitializeLayout
        With e.Layout
            .AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        End With

        With e.Layout.Bands(0)
            .Columns(0).Hidden = True
            'Typ dokladu
            With .Columns("TypDokladu")
                .Header.Caption = "Typ dokladu"
                .Width = 80
            End With
            'Cislo
            With .Columns("Cislo")
                .Header.Caption = "Číslo OB"
                .Width = 80
            End With
            'Datum
            With .Columns("Datum")
                .Header.Caption = "Datum"
                .Format = "dd.MM.yyyy HH:mm"
                .Width = 100
            End With
            'Středisko
            With .Columns("Stredisko")
                .Header.Caption = "Středisko"
                .Width = 200
            End With
        End With
    End Sub

    ''' <summary>
    ''' Asks the library to finalize production for iID and reacts to the returned state. If
    ''' confirmation is incomplete and the user agrees, CorrectProduceQty runs and, when it returns
    ''' True, finalization is tried again from the label. If the user declines or the correction
    ''' fails, nothing else happens and the form is not reloaded. The state with no source warehouse
    ''' only shows a message. Every other state shows a result message and then calls Nacist, so the
    ''' labels and button states show the new state.
    ''' </summary>
    Private Sub btnObjednat_Click(sender As Object, e As System.EventArgs) Handles btnObjednat.Click
' Jumping back here re-runs the Dim, so r holds the result of the new FinalizeProduce call.
UpdateTable:
        Dim r = Core.NETCore.Vyroba.Produce.FinalizeProduce(iID)

        Select Case r.State
            Case Core.NETCore.Vyroba.Enums.ProduceStates.Zahajeno_Nepotvrzeno_Kompletne
                If Ixleza.Controls.UI.MsgboxTranslated("Výroba není potvrzena kompletně. Přejete si provést korekci podle potvrzeného množství?.", MsgBoxStyle.Question + vbYesNo, Nothing, "") = vbYes Then
                    If Core.NETCore.Vyroba.Produce.CorrectProduceQty(iID) Then
                        GoTo UpdateTable
                    End If
                End If

            Case Core.NETCore.Vyroba.Enums.ProduceStates.Zahajeno_Bez_Vychoziho_Skladu
                Ixleza.Controls.UI.MsgboxTranslated("Výroba není potvrzena skladem. Dokončení nelze provést.", MsgBoxStyle.Information, Nothing, "")
            Case Else
                If r.State = Core.NETCore.Vyroba.Enums.ProduceStates.Vyrobeno Then
                    MsgBox(Ixleza.Controls.TSaver.TranslateObject("Dokončeno"), MsgBoxStyle.Information)
                Else
                    ' The state name is appended before translation, so the whole sentence
                    ' including the state is what gets looked up.
                    MsgBox(Ixleza.Controls.TSaver.TranslateObject("Dokončeno s chybou: " & r.State.ToString), MsgBoxStyle.Information)
                End If
                Me.Nacist()
        End Select

    End Sub

    ''' <summary>
    ''' Opens the customer-order editor for the ID of the selected row.
    ''' </summary>
    Private Sub grdObjednavky_OnEdit() Handles grdObjednavky.OnEdit
        Core.NETCore.Objednavky.Odberatele.Objednavka.GetInterface.Open(grdObjednavky.SelectedID)
    End Sub
#End Region
#End Region

    Private Sub btnKorekce_Click(sender As System.Object, e As System.EventArgs) Handles btnKorekce.Click
    End Sub
End Class
