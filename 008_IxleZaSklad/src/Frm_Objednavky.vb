' Lists open supplier orders for either a product group or a single product, together with the
' nearest delivery date for that group. The constructor stores the two IDs and loads at once.
' Nacist picks a query by whichever ID is positive and hands it to the grid. The grid's
' InitializeLayout handler then captions and formats the columns by the aliases that query
' produces. Double-clicking a row opens the chosen order by its ID.
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Infragistics.Win

Public Class Frm_Objednavky
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' A value of -1 marks the ID as not given, and only values above zero are treated as a
    ''' selection, so a caller passes -1 or 0 for the ID it does not use.
    ''' </summary>
    Private iIDSkupina As Integer = -1
    Private iIDProdukt As Integer = -1

    Sub New(ByVal IDSkupina As Integer, ByVal IDProdukt As Integer)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        SystemResources.ResourceManager.RegisterForm(Me)

        ' Both fields must be set before Nacist runs, since it reads them to choose the query and
        ' the delivery-date group.
        iIDSkupina = IDSkupina
        iIDProdukt = IDProdukt

        Nacist()

    End Sub

    Private Sub Nacist()

        Try
            Dim iIDSkupinaTermin As Integer = iIDSkupina
            ' With no group but a product given, the date comes from the product's own group, so
            ' IDSkupina -1 with IDProdukt 57 looks up the group of product 57; if neither is
            ' positive, the non-positive value is passed on unchanged.
            If iIDSkupinaTermin <= 0 AndAlso iIDProdukt > 0 Then iIDSkupinaTermin = Produkty.Produkt.IDSkupina(iIDProdukt)
            Dim dtTermin As Core.DateTime.IxlezaDateTime = Core.NETCore.Warehouse.SkladoveKarty.Skupina.TerminDodani(iIDSkupinaTermin)
            ' When TerminDodani returns no valid date, the label shows the no-information text
            ' instead of a formatted date.
            If dtTermin.Valid = True Then
                lblTerminDodani.Text = "Nejbližší termín dodání: " & Format(dtTermin.Value, "dd.MM.yyyy (dddd)")
            Else
                lblTerminDodani.Text = "Nejbližší termín dodání: není informace "
            End If

            'pokud je skupina vytvorim SQL kvery pro skupinu pokud produkt tak pro produkt
            Dim sQry As String = ""
            ' The group wins when both IDs are positive; the product branch runs only when the
            ' group ID is zero or less, and with neither positive no query is built.
            If iIDSkupina > 0 Then
                TextDescription = Produkty.Skupina.KodSkupiny(iIDSkupina) & " - " & Produkty.Skupina.Nazev(iIDSkupina, True, True)
                ' Remaining quantity is Mnozstvi minus Mnozstvi_Odecet with nulls as 0, so 10 and
                ' 4 gives a row showing 6, while 10 and 10 gives 0 and is excluded; only sent,
                ' unsettled orders with ID_Typ 2 whose products have this group as ID_Parent
                ' qualify.
                sQry = "SELECT         OBJEDNAVKY.ID," & _
                                        "                'Objednávka: ' + OBJEDNAVKY.Cislo_Objednavky as Typ ," & _
                                        "                OBJEDNAVKY.Datum as Datum ," & _
                                        "                 OBJEDNAVKY.Datum_Odeslani as Datum_Odeslani ," & _
                                        "                 isnull(Mnozstvi,0.0) - isnull(Mnozstvi_Odecet,0.0) as Mnozstvi," & _
                                        "                v_KONTAKTY_Nazev.Nazev as Dodavatel" & _
                                        " FROM           (SELECT * FROM OBJEDNAVKY with (nolock) WHERE ID_Typ=" & 2 & ") OBJEDNAVKY" & _
                                        "                JOIN" & _
                                        "                OBJEDNAVKY_Polozky ON OBJEDNAVKY_Polozky.ID_Objednavka = OBJEDNAVKY.ID" & _
                                        "                JOIN" & _
                                        "                SKLAD_Produkty with (nolock) ON OBJEDNAVKY_Polozky.ID_Produkt = SKLAD_Produkty.ID" & _
                                        "                LEFT JOIN" & _
                                        "                v_KONTAKTY_Nazev ON OBJEDNAVKY.ID_Kontakt=v_KONTAKTY_Nazev.ID" & _
                                        " WHERE          (isnull(Mnozstvi,0.0) - isnull(Mnozstvi_Odecet,0.0)) > 0.0 AND" & _
                                        "                isnull(Je_Vyrizeno,0)=0 AND" & _
                                        "                isnull(Je_Odeslano,0)=1 AND" & _
                                        "                 SKLAD_Produkty.ID_Parent = " & iIDSkupina & _
                                        ""
            ElseIf iIDProdukt > 0 Then
                ' The product's group ID is looked up twice here, once for the group code and once
                ' for the group name.
                TextDescription = Produkty.Produkt.KodProduktu(iIDProdukt) & " (skupina: " & Produkty.Skupina.KodSkupiny(Produkty.Produkt.IDSkupina(iIDProdukt)) & ") - " & Produkty.Skupina.Nazev(Produkty.Produkt.IDSkupina(iIDProdukt), True, True)
                ' Only this branch copies the form text into the main bar's description.
                Me.IFormMainBar1.Description = Me.Text
                ' Identical to the group query except that it filters on the product's own ID
                ' rather than its parent, so a change to one query's columns or conditions must be
                ' repeated in the other.
                sQry = "SELECT         OBJEDNAVKY.ID," & _
                                        "                'Objednávka: ' + OBJEDNAVKY.Cislo_Objednavky as Typ ," & _
                                        "                OBJEDNAVKY.Datum as Datum ," & _
                                        "                 OBJEDNAVKY.Datum_Odeslani as Datum_Odeslani ," & _
                                        "                 isnull(Mnozstvi,0.0) - isnull(Mnozstvi_Odecet,0.0) as Mnozstvi," & _
                                        "                v_KONTAKTY_Nazev.Nazev as Dodavatel" & _
                                        " FROM           (SELECT * FROM OBJEDNAVKY with (nolock) WHERE ID_Typ=" & 2 & ") OBJEDNAVKY" & _
                                        "                JOIN" & _
                                        "                OBJEDNAVKY_Polozky ON OBJEDNAVKY_Polozky.ID_Objednavka = OBJEDNAVKY.ID" & _
                                        "                JOIN" & _
                                        "                SKLAD_Produkty with (nolock) ON OBJEDNAVKY_Polozky.ID_Produkt = SKLAD_Produkty.ID" & _
                                        "                LEFT JOIN" & _
                                        "                v_KONTAKTY_Nazev ON OBJEDNAVKY.ID_Kontakt=v_KONTAKTY_Nazev.ID" & _
                                        " WHERE          (isnull(Mnozstvi,0.0) - isnull(Mnozstvi_Odecet,0.0)) > 0.0 AND" & _
                                        "                isnull(Je_Vyrizeno,0)=0 AND" & _
                                        "                isnull(Je_Odeslano,0)=1 AND" & _
                                        "                 SKLAD_Produkty.ID = " & iIDProdukt & _
                                        ""
            End If

            Grd.LoadData(sQry, True)

        Catch ex As Exception
            ' Any failure in the lookups or the load is passed to ErrorHandler with this method's
            ' identity, and the form stays open.
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Runs after both a successful and a failed load.
            Set_Tlacitka()
        End Try
    End Sub

    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        ' Opens an order only when a row is selected and the grid reports a positive ID for it.
        If Grd.Selected.Rows.Count > 0 AndAlso Grd.SelectedID > 0 Then
            Core.NETCore.Objednavky.Dodavatele.Objednavka.GetInterface.Open(Me, Grd.SelectedID)
        End If
    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout

        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

        e.Layout.Bands(0).ColHeadersVisible = True
        ' Column 0 is the order ID, which the query places first, so reordering the SELECT list
        ' would hide a different column.
        e.Layout.Bands(0).Columns(0).Hidden = True

        ' These keys must match the aliases in both queries in Nacist.
        e.Layout.Bands(0).Columns("Typ").Header.Caption = "Typ"
        e.Layout.Bands(0).Columns("Datum").Header.Caption = "Datum"
        e.Layout.Bands(0).Columns("Datum_Odeslani").Header.Caption = "Odesláno"
        ' The caption is split over two header lines.
        e.Layout.Bands(0).Columns("Mnozstvi").Header.Caption = "Množství" & vbCrLf & "(MJ)"
        e.Layout.Bands(0).Columns("Dodavatel").Header.Caption = "Dodavatel"

        e.Layout.Bands(0).Columns("Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Mnozstvi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        e.Layout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"
        e.Layout.Bands(0).Columns("Datum_Odeslani").Format = "dd.MM.yyyy"
        ' One decimal place, so a quantity of 6 shows as 6.0.
        e.Layout.Bands(0).Columns("Mnozstvi").Format = "#0.0"

        e.Layout.Bands(0).Columns("Typ").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Typ").CellAppearance.FontData.Name = "Tahoma"

    End Sub

    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try


        Catch

        End Try
    End Sub

    Private Sub Set_Tlacitka()

    End Sub

    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        ' Keyboard and mouse actions on the grid call the same routine that Nacist calls after
        ' loading.
        Set_Tlacitka()
    End Sub

    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.close()
    End Sub

End Class
