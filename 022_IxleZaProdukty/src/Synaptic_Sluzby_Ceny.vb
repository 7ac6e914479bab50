' Shows a product's selling prices for each price level and price area in an Infragistics grid,
' and stores whether the product takes its prices from the supplier instead. A host calls
' Nacist(IDProdukt, IDDodavatel) first: it fills the area combo, keeps both IDs, reads the stored
' flag into the checkbox and loads the grid, and Ulozit writes the checkbox back. NacistCeny is
' the reload path shared by the checkbox, the toolbars, the edit dialog and delete, and it swaps
' the grid for a label while the flag is set. Set_Tlacitka keeps the Edit tool and the area combo
' and its buttons in step with the flag and the selected area.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Ixleza.Controls
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Core.Shared


Public Class Synaptic_Sluzby_Ceny
    ''' <summary>
    ''' Both IDs start at -1 and are set only by the public Nacist, so every query built before that
    ''' call uses -1 as the product or contact.
    ''' </summary>
    Private iIDProdukt As Integer = -1
    Private iIDKontakt As Integer = -1

    ''' <summary>
    ''' When True, Edit exits at once and the grid layout paints cell text dark gray.
    ''' </summary>
    Private iReadOnly As Boolean = False
    ''' <summary>
    ''' Becomes True only at the end of a successful private Nacist, so combo events raised while
    ''' the first load fills the combo do not start a second load.
    ''' </summary>
    Private Loaded As Boolean = False


    Sub New()
        InitializeComponent()
    End Sub

    Public ReadOnly Property IDDodavatel() As Integer
        Get
            Return iIDKontakt
        End Get
    End Property

    Public ReadOnly Property IDProdukt() As Integer
        Get
            Return iIDProdukt
        End Get
    End Property


    ''' <summary>
    ''' Entry point for the host: the combo must be filled before the private Nacist runs, because
    ''' Nacist_CenyKarty reads the selected area from it.
    ''' </summary>
    Public Sub Nacist(ByVal IDProdukt As Integer, ByVal IDDodavatel As Integer)
        PriceAreas.UI.FillListOfPriceAreas(Me.cboRegionlaniCenik, -1) 'setup combo with list of price areas


        iIDKontakt = IDDodavatel
        iIDProdukt = IDProdukt

        Me.Nacist()
    End Sub

    Private Sub Nacist()
        Dim oPom As Core.IxlezaSQLCommand = New Core.IxlezaSQLCommand()
        Try

            oPom.CommandText = "SELECT Cena_IndividualniNastaveni FROM SKLAD_Produkty WHERE ID=" & iIDProdukt
            ' A NULL or missing row gives "" here, Val("") is 0, and the checkbox is cleared; only
            ' a stored value of exactly 1 checks it. Changing Checked raises CheckedChanged, which
            ' already runs NacistCeny once before the call on the next line.
            ChkPrevzitOdDodavatele.Checked = If(Val(oPom.ExecuteScalar() & "") = 1, 1, 0)
            NacistCeny()
            Me.Set_Tlacitka()
            Me.Loaded = True
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(oPom)
        End Try
    End Sub

    ''' <summary>
    ''' Persists only the checkbox flag; the per-level prices are written by the Edit_Skupina dialog
    ''' or removed by Delete.
    ''' </summary>
    Public Sub Ulozit()
        Dim oCmd As Core.IxlezaSQLCommand = New Core.IxlezaSQLCommand()
        Try
            ' Boolean Checked is written as 1 or 0, which matches the "= 1" test used when the
            ' flag is read back.
            oCmd.CommandText = "UPDATE SKLAD_Produkty SET Cena_IndividualniNastaveni = " & If(ChkPrevzitOdDodavatele.Checked, 1, 0) & " WHERE ID=" & iIDProdukt
            oCmd.ExecuteNonQuery()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(oCmd)
        End Try

    End Sub

    ''' <summary>
    ''' With the flag set, no query runs and the grid is hidden, so the grid keeps whatever was
    ''' bound last.
    ''' </summary>
    Private Sub NacistCeny()
        If ChkPrevzitOdDodavatele.Checked Then
            Grd.Visible = False
            LblCenikDodavatele.Visible = True
        Else
            Me.Nacist_CenyKarty()
            Grd.Visible = True
            LblCenikDodavatele.Visible = False
        End If
    End Sub

    Private Sub Nacist_CenyKarty()
        Dim sSQL As String
        Dim oArea As Object = cboRegionlaniCenik.SelectedItem.DataValue

        ' @CenaPult holds the price-level-0 selling price for this product and area, and the
        ' select repeats it on every row as Pultova_Cena. isnull(ID_Area,-1) lets price rows with
        ' no area match when the selected area value is -1.
        sSQL = "DECLARE @CenaPult decimal(19,5); SET @CenaPult = (SELECT Cena_Prodejni FROM SKLAD_Produkty_Ceny WHERE ID_Produkt=" & iIDProdukt & " AND ID_Hladina=0 AND isnull(ID_Area,-1)=@ID_Area)        "
        sSQL += "                "
        sSQL += "                "
        sSQL += "                "
        sSQL += "                "
        sSQL += "SELECT         GLOBAL_Cenovehladiny.ID,  "
        sSQL += "               GLOBAL_Cenovehladiny.Nazev,  "
        sSQL += "               @CenaPult as Pultova_Cena,   "
        sSQL += "               SKLAD_Produkty_Ceny.Rabat_Procenta,  "
        sSQL += "               SKLAD_Produkty_Ceny.Rabat_Castka,  "
        sSQL += "               SKLAD_Produkty_Ceny.Cena_Prodejni as Prodejni_Cena  "
        sSQL += "                "
        sSQL += "FROM           GLOBAL_Cenovehladiny  "
        ' The LEFT JOIN keeps every price level even when the product has no price row for it in
        ' this area; such rows bring NULL discount and price columns.
        sSQL += "               LEFT JOIN "
        sSQL += "               (SELECT * FROM SKLAD_Produkty_Ceny WHERE ID_Produkt=" & Me.iIDProdukt & " AND isnull(ID_Area,-1)=@ID_Area) SKLAD_Produkty_Ceny "
        sSQL += "               ON GLOBAL_Cenovehladiny.ID = SKLAD_Produkty_Ceny.ID_Hladina "
        sSQL += "               "

        Try
            Dim oDo As New DataSet
            Dim oDA As SqlClient.SqlDataAdapter
            oDA = New SqlClient.SqlDataAdapter(sSQL, Core.NETCore.Database.Connection)
            ' The area is passed as a parameter, while the product ID is written into the text.
            ' The same @ID_Area is used both in the @CenaPult lookup and in the joined subquery.
            oDA.SelectCommand.Parameters.AddWithValue("@ID_Area", oArea)
            oDA.Fill(oDo, "Tbl")
            Grd.SetDataBinding(oDo, "Tbl")
            Core.NETCore.Database.Close(oDA)
            ' Forces InitializeRow to run again on each bound row, so the background colour is
            ' applied to the new data.
            Grd.Rows.Refresh(RefreshRow.FireInitializeRow)

            Set_Tlacitka()

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub Nacist_CenikDodavatel()
        Dim sSQL As String
        sSQL = "SELECT      dbo.SYSTEM_Kontakty_Ceniky_Polozky.ID, " & _
            "           dbo.SYSTEM_Kontakty_Ceniky_Polozky.Cizi_Kod, " & _
            "            dbo.SYSTEM_Kontakty_Ceniky_Polozky.Cizi_Nazev, " & _
            "            dbo.SYSTEM_Kontakty_Ceniky_Polozky.Cena_MJ" & _
            " FROM       dbo.SYSTEM_Kontakty_Ceniky_Polozky INNER JOIN " & _
            "            dbo.SYSTEM_Kontakty_Ceniky ON " & _
            "            dbo.SYSTEM_Kontakty_Ceniky_Polozky.ID_Cenik = " & _
            "            dbo.SYSTEM_Kontakty_Ceniky.ID   " & _
            "           WHERE   Je_Aktualni=1 AND " & _
            "                   ID_Kontakt=" & Me.iIDKontakt & " AND " & _
            "                   Je_Sluzby=1"

        Try
            Dim oDo As New DataSet
            Dim oDA As SqlClient.SqlDataAdapter
            oDA = New SqlClient.SqlDataAdapter(sSQL, Core.NETCore.Database.Connection)
            oDA.Fill(oDo, "dTables")
            Grd.SetDataBinding(oDo, "dTables")
            Core.NETCore.Database.Close(oDA)

            Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("Cizi_Kod").Header.Caption = "Cizí kód"
            Grd.DisplayLayout.Bands(0).Columns("Cizi_Nazev").Header.Caption = "Cizí název"
            Grd.DisplayLayout.Bands(0).Columns("Cena_MJ").Header.Caption = "Cena za MJ"

            Grd.DisplayLayout.Bands(0).Columns("Cena_MJ").CellAppearance.TextHAlign = HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("Cena_MJ").Format = "# ### ##0.00"

            Set_Tlacitka()

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub

    ''' <summary>
    ''' Extended row selection allows several rows, so editing starts only when exactly one row is
    ''' selected.
    ''' </summary>
    Private Sub Grd_DoubleClick1(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        If Grd.Selected.Rows.Count = 1 Then
            Edit()
        End If
    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        ' Clicking any cell selects the whole row, and Edit and Delete read the level ID from the
        ' first selected row.
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
        e.Layout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted

        e.Layout.Bands(0).Override.CellAppearance.BorderColor = Color.LightGray
        e.Layout.Bands(0).Override.RowAppearance.BorderColor = Color.LightGray

        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

        ' The captions, formats and widths refer to the price-level columns built by
        ' Nacist_CenyKarty, so they are applied only while the checkbox is cleared.
        If Not ChkPrevzitOdDodavatele.Checked Then
            e.Layout.Bands(0).Columns(0).Hidden = True
            e.Layout.Bands(0).Columns("Nazev").Header.Caption = translator.LocalizedString(560) 'Cenová hladina
            e.Layout.Bands(0).Columns("Rabat_Procenta").Header.Caption = translator.LocalizedString(561) 'Rabat %
            e.Layout.Bands(0).Columns("Rabat_Castka").Header.Caption = translator.LocalizedString(562) 'Rabat Kč
            e.Layout.Bands(0).Columns("Prodejni_Cena").Header.Caption = translator.LocalizedString(563) 'Prodejní cena
            e.Layout.Bands(0).Columns("Pultova_Cena").Header.Caption = translator.LocalizedString(564)
            ' Assigns the Nazev caption a second time, so string 565 replaces 560 in the header.
            e.Layout.Bands(0).Columns("Nazev").Header.Caption = translator.LocalizedString(565)

            e.Layout.Bands(0).Columns("Rabat_Procenta").CellAppearance.TextHAlign = HAlign.Center
            e.Layout.Bands(0).Columns("Rabat_Castka").CellAppearance.TextHAlign = HAlign.Right
            e.Layout.Bands(0).Columns("Prodejni_Cena").CellAppearance.TextHAlign = HAlign.Right
            e.Layout.Bands(0).Columns("Pultova_Cena").CellAppearance.TextHAlign = HAlign.Right

            e.Layout.Bands(0).Columns("Rabat_Procenta").Format = "##0.00"
            e.Layout.Bands(0).Columns("Rabat_Castka").Format = "# ### ##0.00"
            e.Layout.Bands(0).Columns("Prodejni_Cena").Format = "# ### ##0.00"
            e.Layout.Bands(0).Columns("Pultova_Cena").Format = "# ### ##0.00"

            e.Layout.Bands(0).Columns("Nazev").Width = 200
            e.Layout.Bands(0).Columns("Rabat_Procenta").Width = 80
            e.Layout.Bands(0).Columns("Rabat_Castka").Width = 80
            e.Layout.Bands(0).Columns("Prodejni_Cena").Width = 80
            e.Layout.Bands(0).Columns("Pultova_Cena").Width = 80

            e.Layout.Bands(0).Columns("Nazev").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            e.Layout.Bands(0).Columns("Prodejni_Cena").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            If Me.iReadOnly Then
                Grd.DisplayLayout.Override.BorderStyleCell = UIElementBorderStyle.Dotted
                Grd.DisplayLayout.Override.BorderStyleRow = UIElementBorderStyle.Dotted
                Grd.DisplayLayout.Override.CellAppearance.ForeColor = Color.DarkGray
            Else
                Grd.DisplayLayout.Override.BorderStyleCell = UIElementBorderStyle.Dotted
                Grd.DisplayLayout.Override.BorderStyleRow = UIElementBorderStyle.Solid
                Grd.DisplayLayout.Override.CellAppearance.ForeColor = Color.Black
            End If
        End If
        
    End Sub

    Private Sub Grd_InitializeRow(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            ' Val of an empty cell is also 0, so rows whose ID cell is 0 or empty get the
            ' WhiteSmoke background. The empty Catch ignores rows where reading the ID cell fails.
            If Val(e.Row.Cells("ID").Value & "") = 0 Then 'hladina nebyla naplovana
                e.Row.CellAppearance.BackColor = Color.WhiteSmoke
            End If
        Catch
        End Try
    End Sub

    Private Sub Set_Tlacitka()

        If ChkPrevzitOdDodavatele.Checked Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
        Else
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
        End If

        If ChkPrevzitOdDodavatele.Checked Then
            cboRegionlaniCenik.Enabled = False
        Else
            cboRegionlaniCenik.Enabled = True
        End If

        ' The back (B) and forward (F) buttons step through the areas. With 3 areas and index 2,
        ' 2+1 = 3 disables F; with index 0, B is disabled; with a single area both are disabled.
        If cboRegionlaniCenik.Items.Count = 0 Then
            cboRegionlaniCenik.ButtonsLeft("B").Enabled = False
            cboRegionlaniCenik.ButtonsLeft("F").Enabled = False
        Else
            cboRegionlaniCenik.ButtonsLeft("B").Enabled = True
            cboRegionlaniCenik.ButtonsLeft("F").Enabled = True
            If cboRegionlaniCenik.SelectedIndex + 1 = cboRegionlaniCenik.Items.Count Then cboRegionlaniCenik.ButtonsLeft("F").Enabled = False
            If cboRegionlaniCenik.SelectedIndex = 0 Then cboRegionlaniCenik.ButtonsLeft("B").Enabled = False
        End If


    End Sub

    ''' <summary>
    ''' Delete can be reached only through this toolbar's "Delete" button; the Infragistics toolbar
    ''' below offers Edit, Export and Aktualizovat.
    ''' </summary>
    Private Sub ToolBar1_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs)
        Select Case e.Button.Name
            Case "Edit" : Edit()
            Case "Delete" : Delete()
            Case "Refresh" : Me.NacistCeny()
        End Select
    End Sub

    ''' <summary>
    ''' Opens the price dialog for the selected level and area and reloads the grid only when it
    ''' returns OK. The level ID and area value are converted with CInt, and any failure is shown in
    ''' a message box.
    ''' </summary>
    Private Sub Edit()
        Try
            If Me.iReadOnly Then Exit Sub
            If Grd.Selected.Rows.Count <> 1 Then
                Exit Sub
            End If


            Dim oDlg As Edit_Skupina = New Edit_Skupina(iIDProdukt, CInt(Grd.Selected.Rows(0).Cells("ID").Value), CInt(cboRegionlaniCenik.SelectedItem.DataValue), True, Core.Shared.NETCore.Ceny.Enums.TypSlevy.Procenta)

            If oDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Me.NacistCeny()
            End If

        Catch
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    Private Sub Delete()
        ' Asks for confirmation before removing the product's own price for the selected level and
        ' area, so that the level shows no price row again after the reload.
        If Ixleza.Controls.UI.MsgboxTranslated("Opravdu si přejete obnovit původní nastavení vybrané cenové skupiny?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub

        Try

            Dim oCMD As SqlClient.SqlCommand
            oCMD = New SqlClient.SqlCommand("DELETE FROM SKLAD_Produkty_Ceny WHERE ID_Produkt=" & iIDProdukt & " AND " & _
                                            "      ID_Hladina=@ID_Hladina AND " & _
                                            "       isnull(ID_Area,-1)=@ID_Area", Core.NETCore.Database.Connection)
            ' Takes the level ID from the first selected row and the area from the combo, so the
            ' row removed is the one matched by isnull(ID_Area,-1) in Nacist_CenyKarty.
            oCMD.Parameters.AddWithValue("@ID_Hladina", Grd.Selected.Rows(0).Cells("ID").Value)
            oCMD.Parameters.AddWithValue("@ID_Area", cboRegionlaniCenik.SelectedItem.DataValue)
            oCMD.ExecuteNonQuery()
            Core.NETCore.Database.Close(oCMD)

            NacistCeny()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try


    End Sub

    Private Sub grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Me.Set_Tlacitka()
    End Sub

    Private Sub grd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Me.Set_Tlacitka()
    End Sub

    Private Sub Grd_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If Grd.Selected.Rows.Count <> 1 Then Exit Sub
            Me.Edit()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Aktualizovat reloads through NacistCeny without reading the stored flag again, so the
    ''' checkbox keeps its current state.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Edit" : Edit()
            Case "Export" : Exporting.DataExporter.ExportGrid(Grd)
            Case "Aktualizovat" : Me.NacistCeny()
        End Select
    End Sub

    ''' <summary>
    ''' Switches the grid and label and the tool state as soon as the box is toggled; nothing
    ''' reaches the database until Ulozit is called.
    ''' </summary>
    Private Sub ChkPrevzitOdDodavatele_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkPrevzitOdDodavatele.CheckedChanged
        Me.NacistCeny()
        Me.Set_Tlacitka()
    End Sub


    ''' <summary>
    ''' Moves the combo selection one step and clamps it at both ends. The index change raises
    ''' ValueChanged, which reloads the prices for the new area.
    ''' </summary>
    Private Sub cboRegionlaniCenik_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles cboRegionlaniCenik.EditorButtonClick
        If Not Loaded Then Exit Sub

        Select Case e.Button.Key
            Case "F"
                If cboRegionlaniCenik.SelectedIndex + 1 < cboRegionlaniCenik.Items.Count Then
                    cboRegionlaniCenik.SelectedIndex += 1
                End If
                Me.Set_Tlacitka()
            Case "B"
                If cboRegionlaniCenik.SelectedIndex > 0 Then
                    cboRegionlaniCenik.SelectedIndex -= 1
                End If
                Me.Set_Tlacitka()
        End Select
    End Sub

    ''' <summary>
    ''' Runs the private Nacist, which reads the stored supplier flag into the checkbox again and
    ''' then reloads the grid for the newly selected area.
    ''' </summary>
    Private Sub cboRegionlaniCenik_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboRegionlaniCenik.ValueChanged
        If Not Loaded Then Exit Sub
        Me.Nacist()
    End Sub

End Class
