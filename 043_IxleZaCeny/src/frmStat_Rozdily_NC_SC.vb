''' <summary>
''' Tato třída generuje přehled skladových karet, u kterých je vlastní cena vyšší, než cena v ceníku.
''' </summary>
Public Class frmStat_Rozdily_NC_SC

	''' <summary>
	''' Načte data do gridu.
	''' </summary>
    Sub Nacist()
        ' Shows a progress indicator, runs the report query and binds its result to the grid. Both
        ' the success path and the Catch branch hide the indicator, so it never stays on screen
        ' after a failure.
        Try
			Core.NETCore.UserInterface.UI.TaskShow(Me, "Generování přehledu...", "", "")


			' The query joins groups (SKLAD_Produkty with ID_Level 1) to their products (ID_Level
			' 2, through ID_Parent), and then joins stock cards, warehouses, names, suppliers and
			' counter prices. Counter prices are rows with ID_Hladina 0 and a null or -1 ID_Area.
			' The WHERE clause tests stock-card and product columns, so rows with no product or no
			' card drop out. Only cards with a nonzero FIFO quantity and a FIFO price above a
			' nonzero list purchase price remain.
			Dim sSQL As String = _
			"SELECT      Skupiny.ID as IDSkupina," & _
						" Produkty.ID as IDProdukt," & _
						" SKLAD_Karty.ID as IDSkladKarta," & _
						" Skupiny.Kod_Zbozi as KodSkupiny ," & _
						" Skupiny.TecDoc_BrandName as Znacka," & _
							" SKLAD_CIS_Nazvy.Nazev as Nazev," & _
							" Produkty.Kod_Zbozi as KodProduktu ," & _
							" v_KONTAKTY_Nazev.Nazev as Dodavatel," & _
						" '(' + PROVOZOVNY_CIS_Sklady.Number + ') ' + PROVOZOVNY_CIS_Sklady.Name as Sklad," & _
							" SKLAD_Karty.MJ_FIFO as Zustatek," & _
							" Produkty.Cena_Nakupni as CenaCenik," & _
							" SKLAD_Karty.FIFO_Cena as CenaSklad," & _
							" (100 / Produkty.Cena_Nakupni) * ( SKLAD_Karty.FIFO_Cena -Produkty.Cena_Nakupni) as Rozdil ," & _
						" PultoveCeny.MOC as CenaPult ," & _
						" CASE WHEN   isnull(Produkty.Cena_Nakupni, 0.0)  > 0.0 THEN (100.00 /  isnull(Produkty.Cena_Nakupni, 0.0)) * (isnull(PultoveCeny.MOC, 0.0) - isnull(Produkty.Cena_Nakupni, 0.0)) ELSE 0.0 END as MarzeCenik," & _
                        "  CASE WHEN   isnull(SKLAD_Karty.FIFO_Cena,0.0) > 0.0 THEN (100.00 / isnull(SKLAD_Karty.FIFO_Cena,0.0)) * (isnull(PultoveCeny.MOC,0.0) -isnull(SKLAD_Karty.FIFO_Cena,0.0)) ELSE 0.0 END as MarzeSklad, " & _
					"   Skupiny.Cena_Nakupni as RC," & _
						" PultoveCeny.Zmena_Datum as DatumZmenyMOC" & _
				" FROM         (SELECT * from SKLAD_Produkty where ID_Level = 1) Skupiny" & _
						" Left Join " & _
							" (SELECT * from SKLAD_Produkty where ID_Level = 2) Produkty " & _
							" on Skupiny.ID= Produkty.ID_Parent " & _
						" Left Join" & _
						" SKLAD_Karty ON SKLAD_Karty.ID_Produkt = Produkty.ID" & _
						" Left Join " & _
							" PROVOZOVNY_CIS_Sklady ON SKLAD_Karty.ID_Sklad=PROVOZOVNY_CIS_Sklady.ID " & _
							" LEFT JOIN SKLAD_CIS_Nazvy ON Skupiny.ID_Nazev = SKLAD_CIS_Nazvy.ID " & _
							" LEFT JOIN v_KONTAKTY_Nazev ON Produkty.ID_Dodavatel=v_KONTAKTY_Nazev.ID " & _
						" LEFT JOIN " & _
						" (SELECT Cena_Prodejni  as MOC ,Zmena_Datum, ID_Produkt" & _
						" FROM SKLAD_Produkty_Ceny" & _
						" WHERE ID_Hladina=0 AND isnull(ID_Area,-1) = -1) PultoveCeny ON PultoveCeny.ID_Produkt=Produkty.ID" & _
				" WHERE	" & _
						" SKLAD_Karty.MJ_FIFO!= 0 AND" & _
						" SKLAD_Karty.FIFO_Cena !=0.0 AND" & _
						" 	Produkty.Cena_Nakupni !=0.0 AND" & _
						" SKLAD_Karty.FIFO_Cena > Produkty.Cena_Nakupni "

			' The result is stored as table "tbl". SetDataBinding below refers to it by that same
			' name.
			Dim oDataset As New DataSet
			Dim oAdapter As New SqlClient.SqlDataAdapter(sSQL, Core.NETCore.Database.Connection)
			oAdapter.Fill(oDataset, "tbl")

			' Binding raises InitializeLayout, which hides the first three columns by position.
			' The three ID columns must therefore stay first in the SELECT list.
			IxleZaGrid1.SetDataBinding(oDataset, "tbl")
			Core.NETCore.Database.Close(oAdapter)

			Core.NETCore.UserInterface.UI.TaskHide()
		Catch ex As Exception
			' The indicator is hidden before the error handler runs, so any error dialog is not
			' covered by it.
			Core.NETCore.UserInterface.UI.TaskHide()
			Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
		End Try
	End Sub

	Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
		' Only the explorer-bar item with key "rzNCSC" loads the report. Other keys are ignored.
		Select Case e.Item.Key
			Case "rzNCSC"
				Nacist()
		End Select
	End Sub

	Private Sub IxleZaGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout
		With e.Layout.Bands(0)


			' Columns 0 to 2 are IDSkupina, IDProdukt and IDSkladKarta. They are hidden from view
			' but still read by the toolbar actions and by SetButtonLayout.
			.Columns(0).Hidden = True
			.Columns(1).Hidden = True
			.Columns(2).Hidden = True


			' Captions are set by column name, so they depend on the aliases in the SQL. Renaming
			' an alias makes this lookup fail.
			.Columns("KodSkupiny").Header.Caption = "Číslo skupiny"
            .Columns("Znacka").Header.Caption = "Výrobce/značka"
			.Columns("Nazev").Header.Caption = "Název položky"
				.Columns("KodProduktu").Header.Caption = "Číslo produktu"
			.Columns("Dodavatel").Header.Caption = "Dodavatel"
				.Columns("Sklad").Header.Caption = "Sklad"
				' Rozdil is the percentage by which the FIFO price exceeds the list price. For a
				' list price of 80 and a FIFO price of 100: (100 / 80) * (100 - 80) = 25.
				.Columns("CenaCenik").Header.Caption = "NC" & vbCrLf & "(ceník)"
			.Columns("CenaSklad").Header.Caption = "NC" & vbCrLf & "(sklad)"
			.Columns("Zustatek").Header.Caption = "MJ Skladem"
			.Columns("Rozdil").Header.Caption = "Rozdíl (%)" & vbCrLf & "sklad-ceník"
			.Columns("CenaPult").Header.Caption = "MOC"
			' Each margin is (100 / price) * (MOC - price), and it is 0 when the price is not
			' positive. A missing MOC counts as 0. For example, a list price of 80 with a MOC of
			' 120 gives 50, while the same price with no MOC gives -100.
			.Columns("MarzeSklad").Header.Caption = "Marže (%)" & vbCrLf & "Sklad"
				.Columns("MarzeCenik").Header.Caption = "Marže (%)" & vbCrLf & "Ceník"
			.Columns("DatumZmenyMOC").Header.Caption = "Datum změny" & vbCrLf & "MOC"
			.Columns("RC").Header.Caption = "RC" & vbCrLf & "(za MJ)"

			' RC is the group-level purchase price, Skupiny.Cena_Nakupni. It is explicitly made
			' visible and formatted like the other prices.
			.Columns("RC").Format = "# ### ##0.00"
			.Columns("RC").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
			.Columns("RC").Hidden = False

			.Columns("CenaCenik").Format = "# ### ##0.00"
				.Columns("CenaSklad").Format = "# ### ##0.00"
				.Columns("Zustatek").Format = "#0.00"
				.Columns("Rozdil").Format = "#0.00"
				.Columns("CenaPult").Format = "# ### ##0.00"
				.Columns("MarzeSklad").Format = "#0.00"
				.Columns("MarzeCenik").Format = "#0.00"
				.Columns("DatumZmenyMOC").Format = "dd.MM.yyyy HH:mm"


			.Columns("CenaCenik").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
			.Columns("CenaSklad").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
			.Columns("Zustatek").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
			.Columns("Rozdil").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
			.Columns("CenaPult").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
			.Columns("MarzeSklad").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
				.Columns("MarzeCenik").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
		End With
	End Sub

	Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
		Select Case e.Tool.Key
			Case "Skupina"
                ' Opens the record for the first selected row only. An empty cell becomes "" and
                ' Val turns it into 0. SetButtonLayout disables these tools when the ID is not
                ' positive.
                Core.NETCore.Produkty.Skupina.GetNew.Open(CInt(Val(IxleZaGrid1.Selected.Rows(0).Cells("IDSkupina").Value & "")))
			Case "Produkt"
                Core.NETCore.Produkty.Produkt.GetNew.Open(CInt(Val(IxleZaGrid1.Selected.Rows(0).Cells("IDProdukt").Value & "")))
            Case "Skladkarta"
                Core.NETCore.Warehouse.SkladoveKarty.Karta.GetNew.Open(CInt(Val(IxleZaGrid1.Selected.Rows(0).Cells("IDSkladKarta").Value & "")))
            Case "Aktualizovat"
				Nacist()
			Case "PrepocetCen"
				' The price dialog returns a regional price list and a checkbox. When the box is
				' checked, a counter price is proposed for every selected row whose product ID is
				' positive. The report is reloaded only if the user confirms.
				Using pnlGen As New frmGeneratorCenVyber
					If (pnlGen.ShowDialog = Windows.Forms.DialogResult.OK) Then
						Dim i As Integer
						For i = 0 To IxleZaGrid1.Selected.Rows.Count - 1
							' The And operator evaluates both operands, so the checkbox is read
							' for every row. Rows with an ID of 0, such as group-by rows, are
							' skipped.
							If Val(IxleZaGrid1.Selected.Rows(i).Cells("IDProdukt").Value & "") > 0 And pnlGen.chkNavrhnoutMOC.Checked Then
	                            Core.NETCore.Ceny.Prodejni.Produktove.NavrhnoutPultovouCenuProduktu(CInt(Val(IxleZaGrid1.Selected.Rows(i).Cells("IDProdukt").Value & "")), 1, CInt(pnlGen.cboRegionalniCenik.SelectedItem.DataValue))

	                        End If
	                    Next

	                    If (Ixleza.Controls.UI.MsgboxTranslated("Aktualizovat sestavu?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes) Then
	                        Nacist()
	                    End If
	                End If
				End Using
            ' The grid is handed to the exporter, including its current captions and formats.
            Case "Export"
                Core.NETCore.Exporting.DataExporter.ExportGrid(IxleZaGrid1)
        End Select
    End Sub

    ''' <summary>
    ''' Tool states follow only the first selected row. The group, product and stock-card tools are
    ''' enabled when their ID in that row is greater than zero. Selecting nothing, or selecting a
    ''' group-by row, disables all four tools.
    ''' </summary>
    Private Sub SetButtonLayout()
        If (IxleZaGrid1.Selected.Rows.Count > 0) Then
            If (IxleZaGrid1.Selected.Rows(0).IsGroupByRow = False) Then
                If (Val(IxleZaGrid1.Selected.Rows(0).Cells("IDSkupina").Value & "") > 0) Then
                    UltraToolbarsManager1.Tools("Skupina").SharedProps.Enabled = True
                Else
                    UltraToolbarsManager1.Tools("Skupina").SharedProps.Enabled = False
                End If
                If (Val(IxleZaGrid1.Selected.Rows(0).Cells("IDProdukt").Value & "") > 0) Then
                    UltraToolbarsManager1.Tools("Produkt").SharedProps.Enabled = True
                Else
                    UltraToolbarsManager1.Tools("Produkt").SharedProps.Enabled = False
                End If
                If (Val(IxleZaGrid1.Selected.Rows(0).Cells("IDSkladKarta").Value & "") > 0) Then
                    UltraToolbarsManager1.Tools("Skladkarta").SharedProps.Enabled = True
                Else
                    UltraToolbarsManager1.Tools("Skladkarta").SharedProps.Enabled = False
                End If
                ' Price recalculation stays enabled even when the first row has no product. The
                ' loop in ToolClick filters rows individually.
                UltraToolbarsManager1.Tools("PrepocetCen").SharedProps.Enabled = True
            Else
                UltraToolbarsManager1.Tools("Skupina").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Produkt").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Skladkarta").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("PrepocetCen").SharedProps.Enabled = False
            End If
        Else
            UltraToolbarsManager1.Tools("Skupina").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Produkt").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Skladkarta").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("PrepocetCen").SharedProps.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Tool states are recomputed on every selection change, so the ToolClick handlers can assume a
    ''' data row is selected.
    ''' </summary>
    Private Sub IxleZaGrid1_OnSelectionChange() Handles IxleZaGrid1.OnSelectionChange
        SetButtonLayout()
    End Sub

    ''' <summary>
    ''' The grid is still empty here, so calling SetButtonLayout disables all four tools until data
    ''' is loaded and a row is selected.
    ''' </summary>
    Public Sub New()
        ' Toto volání je vyžadováno návrhářem.
        InitializeComponent()

        ' Přidejte libovolný inicializační kód po volání InitializeComponent().
        SetButtonLayout()
    End Sub
End Class
