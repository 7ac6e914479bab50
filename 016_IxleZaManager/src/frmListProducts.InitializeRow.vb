' Formats each row of the Grd product grid as it is initialized, and finds a lowest-price row.
' Grd_InitializeRow hides or dims archived rows. It fills price, discount and surcharge cells from
' the iCeny lookup keyed by IDPodprodukt, derives the _sDPH cells through NUMERIC_DPH_Vypocet, and
' marks the stock columns with icons. Named appearances are created on the grid layout the first
' time they are needed, then shared by every row. VyznacNejlepsiCenu scans the grid into the
' NejlevnejsiCena and NejlevnejsiID fields, and GetMinMax fills four labels for iIDProdukt.
Imports Ixleza.Controls
Imports Core
Imports Core.NETCore
Imports Core.NETCore.Database
Imports Core.CurrentConnection
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports InterfaceDefinition
Imports Core.Shared

Partial Public Class frmListProducts : Inherits Ixleza.Controls.NForm

    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Dim ceny As InterfaceDefinition.RALMETEC.CatalogItemPrice

        Try
            ' Formatting runs only while Loaded is False. Once it is True, a row initialized later
            ' keeps whatever values and appearance it already had.
            If Me.Loaded = True Then Exit Sub
            ' Appending "" turns a DBNull or Nothing cell into an empty string, so Val and cSysnum
            ' see 0 instead of failing. An archived row with Skladem 0 is hidden and skips all
            ' later formatting. An archived row that has stock stays visible, greyed, with
            ' Kod_Zbozi struck through.
            If Val(e.Row.Cells("Archivace").Value & "") = 1 Then
                If cSysnum(e.Row.Cells("Skladem").Value & "") = 0 Then
                    e.Row.Hidden = True
                    Exit Sub
                End If
                e.Row.Appearance.ForeColor = Color.DimGray
                e.Row.Cells("Kod_Zbozi").Appearance.ForeColor = Color.OrangeRed
                e.Row.Cells("Kod_Zbozi").Appearance.FontData.Strikeout = Infragistics.Win.DefaultableBoolean.True
            End If

            ' Each named appearance is added to the layout collection once, by the first row that
            ' reaches here, and is then looked up by key. The Exists check stops later rows from
            ' adding the same key a second time.
            If Not Me.Grd.DisplayLayout.Appearances.Exists("APIndivprice") Then
                Dim ap As New Infragistics.Win.Appearance("APIndivprice")
                ap.Image = My.Resources.security__1_
                Me.Grd.DisplayLayout.Appearances.Add(ap)
            End If

            If Not Me.Grd.DisplayLayout.Appearances.Exists("APAction") Then
                Dim ap As New Infragistics.Win.Appearance("APAction")
                ap.Image = My.Resources.star_full__1_
                Me.Grd.DisplayLayout.Appearances.Add(ap)
            End If

            ' Price and discount cells are written only when the lookup reports Valid; otherwise
            ' the row keeps the values from its data source.
            ceny = iCeny.ItemByIDProdukt(Val(e.Row.Cells("IDPodprodukt").Value & ""))

            If ceny.Valid = True Then
                ' When both flags are set, the second assignment wins, so the
                ' CenaIndividualniNastavena icon overrides the CenaAkcniNastavena one.
                If ceny.CenaAkcniNastavena = True Then e.Row.Cells("Ico1").Appearance = Me.Grd.DisplayLayout.Appearances("APAction")
                If ceny.CenaIndividualniNastavena = True Then e.Row.Cells("Ico1").Appearance = Me.Grd.DisplayLayout.Appearances("APIndivprice")

                e.Row.Cells("CenaPriplatekBezDPH").Value = ceny.PriplatkyCizi
                If ceny.PriplatkyCizi > 0 Then e.Row.Cells("CenaPriplatekBezDPH").Appearance.ForeColor = Color.Crimson

                If ceny.CenaAkcniNastavena = True Then
                    e.Row.Cells("Akce").Value = ceny.CenaAkcniNazevAkce
                    ' When PriplatekVCene is True, PriplatkyCizi is added to each displayed price.
                    ' For example, CenaProdejniCizi 100 with PriplatkyCizi 5 shows 105, otherwise
                    ' 100. The surcharge also appears on its own in CenaPriplatekBezDPH either
                    ' way.
                    e.Row.Cells("Akce_Cena").Value = ceny.CenaAkcniCizi + IIf(PriplatekVCene = True, ceny.PriplatkyCizi, 0)
                End If

                e.Row.Cells("Sleva1").Value = ceny.RabatZakladni
                e.Row.Cells("Sleva2").Value = ceny.RabatDodatecny
                e.Row.Cells("Sleva3").Value = ceny.RabatMnozstevni
                e.Row.Cells("Sleva4").Value = ceny.RabatSpecialni
                e.Row.Cells("Sleva").Value = ceny.RabatCelkem
                e.Row.Cells("CenaPult").Value = ceny.CenaPultovaCizi + IIf(PriplatekVCene = True, ceny.PriplatkyCizi, 0)
                e.Row.Cells("CenaZakaznik").Value = ceny.CenaProdejniCizi + IIf(PriplatekVCene = True, ceny.PriplatkyCizi, 0)

                ' These read back the CenaPult and CenaZakaznik cells written just above, so they
                ' must stay after those assignments.
                e.Row.Cells("CenaPult_sDPH").Value = Core.Shared.CoreOld.NUMERIC_DPH_Vypocet(cSysnum(e.Row.Cells("CenaPult").Value), cSysnum(e.Row.Cells("DPHSazba").Value)).Celkem
                e.Row.Cells("CenaZakaznik_sDPH").Value = Core.Shared.CoreOld.NUMERIC_DPH_Vypocet(cSysnum(e.Row.Cells("CenaZakaznik").Value), cSysnum(e.Row.Cells("DPHSazba").Value)).Celkem

                ' The row number is the zero-based index plus one with a trailing dot, so the
                ' first row shows "1.".
                e.Row.Cells("Poradi").Value = CStr(e.Row.Index + 1) & "."
                e.Row.Cells("Poradi").Appearance.ForeColor = Color.Gray

                ' Akce is written only when CenaAkcniNastavena is set, but this test also fires on
                ' a value that came from the data source. An empty value leaves the row unstyled.
                If Trim(e.Row.Cells("Akce").Value & "") = "" Then
                Else
                    ' Unhiding acts on band columns rather than the cell, so a single row with a
                    ' non-empty Akce shows these three columns for every row. Nothing here hides
                    ' them again.
                    Me.Grd.DisplayLayout.Bands(0).Columns("Akce").Hidden = False
                    Me.Grd.DisplayLayout.Bands(0).Columns("Akce_Cena").Hidden = False
                    Me.Grd.DisplayLayout.Bands(0).Columns("Akce_Cena_sDPH").Hidden = False
                    e.Row.Cells("Akce_Cena_sDPH").Value = Core.Shared.CoreOld.NUMERIC_DPH_Vypocet(cSysnum(e.Row.Cells("Akce_Cena").Value), cSysnum(e.Row.Cells("DPHSazba").Value)).Celkem

                    ' The regular prices are greyed and italicized, so the bold crimson Akce_Cena
                    ' stands out as the price in effect.
                    e.Row.Cells("CenaPult").Appearance.ForeColor = Color.DimGray
                    e.Row.Cells("CenaZakaznik").Appearance.ForeColor = Color.DimGray
                    e.Row.Cells("CenaPult_sDPH").Appearance.ForeColor = Color.DimGray
                    e.Row.Cells("Sleva").Appearance.ForeColor = Color.DimGray

                    e.Row.Cells("CenaPult").Appearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.True
                    e.Row.Cells("CenaZakaznik").Appearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.True
                    e.Row.Cells("CenaPult_sDPH").Appearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.True
                    e.Row.Cells("Sleva").Appearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.True

                    e.Row.Cells("Akce_Cena").Appearance.ForeColor = Color.Crimson
                    e.Row.Cells("Akce_Cena").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

                    e.Row.Cells("Akce").Appearance.Image = My.Resources.Calendar_WeekRed_16
                    e.Row.Cells("Akce").Appearance.BackColor = Color.White
                    e.Row.Cells("Akce").Appearance.BackColor2 = Color.PeachPuff
                    e.Row.Cells("Akce").Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
                    e.Row.Cells("Akce_Cena").Appearance.BackColor = Color.PeachPuff
                    e.Row.Cells("Akce_Cena").Appearance.BackColor2 = Color.White
                    e.Row.Cells("Akce_Cena").Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump

                End If

            End If

            ' With iIDLevel 2, the row whose IDPodprodukt equals iIDLevel2Product gets a bold
            ' Kod_Zbozi. Every other row has bold explicitly switched off rather than left
            ' untouched.
            If iIDLevel = 2 Then
                If e.Row.Cells("IDPodprodukt").Value = iIDLevel2Product Then
                    e.Row.Cells("Kod_Zbozi").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                Else
                    e.Row.Cells("Kod_Zbozi").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
                End If
            End If


            'Kontrola na skladovou zásobu - manýže
            If Not Me.Grd.DisplayLayout.Appearances.Exists("OnStockAP") Then
                Dim ap As New Infragistics.Win.Appearance("OnStockAP")
                ap.Image = My.Resources._manager_stock_on_16
                ap.ImageHAlign = Infragistics.Win.HAlign.Center
                ap.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                Me.Grd.DisplayLayout.Appearances.Add(ap)
            End If

            ' Same as OnStockAP, plus a green background, a dark green border and white text.
            If Not Me.Grd.DisplayLayout.Appearances.Exists("OnStockAPEDI") Then
                Dim ap As New Infragistics.Win.Appearance("OnStockAPEDI")
                ap.Image = My.Resources._manager_stock_on_16
                ap.ImageHAlign = Infragistics.Win.HAlign.Center
                ap.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                ap.BackColor = Color.DarkSeaGreen
                ap.BorderColor = Color.DarkGreen
                ap.ForeColor = Color.White
                Me.Grd.DisplayLayout.Appearances.Add(ap)
            End If

            If Not Me.Grd.DisplayLayout.Appearances.Exists("OffStockAP") Then
                Dim ap As New Infragistics.Win.Appearance("OffStockAP")
                ap.Image = My.Resources._manager_stock_off_16
                ap.ImageHAlign = Infragistics.Win.HAlign.Center
                Me.Grd.DisplayLayout.Appearances.Add(ap)
            End If

            ' Each stock column follows the same rule. DBNull clears the cell image, a value above
            ' 0 gets OnStockAP, and 0 or a negative value gets OffStockAP.
            If IsDBNull(e.Row.Cells("MJ_Dispozice").Value) = False Then
                If e.Row.Cells("MJ_Dispozice").Value > 0 Then
                    e.Row.Cells("MJ_Dispozice").Appearance = Me.Grd.DisplayLayout.Appearances.Item("OnStockAP")
                Else
                    e.Row.Cells("MJ_Dispozice").Appearance = Me.Grd.DisplayLayout.Appearances.Item("OffStockAP")
                End If
            Else
                e.Row.Cells("MJ_Dispozice").Appearance.Image = Nothing
            End If
            If IsDBNull(e.Row.Cells("MJ_Dispozice_Ostatni").Value) = False Then
                If e.Row.Cells("MJ_Dispozice_Ostatni").Value > 0 Then
                    e.Row.Cells("MJ_Dispozice_Ostatni").Appearance = Me.Grd.DisplayLayout.Appearances.Item("OnStockAP")
                Else
                    e.Row.Cells("MJ_Dispozice_Ostatni").Appearance = Me.Grd.DisplayLayout.Appearances.Item("OffStockAP")
                End If
            Else
                e.Row.Cells("MJ_Dispozice_Ostatni").Appearance.Image = Nothing
            End If
            If IsDBNull(e.Row.Cells("MJ_Dispozice_Dodavatel").Value) = False Then
                If e.Row.Cells("MJ_Dispozice_Dodavatel").Value > 0 Then
                    ' A positive supplier quantity with nonzero FullEdi uses OnStockAPEDI. Setting
                    ' SelectedAppearance as well keeps that look while the row is selected.
                    If Val(e.Row.Cells("FullEdi").Value & "") = 0 Then
                        e.Row.Cells("MJ_Dispozice_Dodavatel").Appearance = Me.Grd.DisplayLayout.Appearances.Item("OnStockAP")
                    Else
                        e.Row.Cells("MJ_Dispozice_Dodavatel").Appearance = Me.Grd.DisplayLayout.Appearances.Item("OnStockAPEDI")
                        e.Row.Cells("MJ_Dispozice_Dodavatel").SelectedAppearance = Me.Grd.DisplayLayout.Appearances.Item("OnStockAPEDI")
                    End If
                Else
                    e.Row.Cells("MJ_Dispozice_Dodavatel").Appearance = Me.Grd.DisplayLayout.Appearances.Item("OffStockAP")
                End If
            Else
                e.Row.Cells("MJ_Dispozice_Dodavatel").Appearance.Image = Nothing
            End If
            If IsDBNull(e.Row.Cells("MJ_Dispozice_Dodavatel_Spec").Value) = False Then
                If e.Row.Cells("MJ_Dispozice_Dodavatel_Spec").Value > 0 Then
                    e.Row.Cells("MJ_Dispozice_Dodavatel_Spec").Appearance = Me.Grd.DisplayLayout.Appearances.Item("OnStockAP")
                Else
                    e.Row.Cells("MJ_Dispozice_Dodavatel_Spec").Appearance = Me.Grd.DisplayLayout.Appearances.Item("OffStockAP")
                End If
            Else
                e.Row.Cells("MJ_Dispozice_Dodavatel_Spec").Appearance.Image = Nothing
            End If
        Catch ex As Exception
            ' Any exception shows Err.Description to the user and abandons the rest of that row's
            ' formatting; the handler then returns normally.
            UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    ''' <summary>
    ''' Leaves the lowest positive CenaZakaznik across all grid rows in NejlevnejsiCena and its
    ''' IDPodprodukt in NejlevnejsiID. The fields are not reset here, so a non-zero result from an
    ''' earlier scan carries into the next one.
    ''' </summary>
    Private Sub VyznacNejlepsiCenu()
        Dim riadok As Integer

        For riadok = 0 To Me.Grd.Rows.Count - 1
            ' A zero minimum is replaced by the current row, so rows priced 0 cannot hold it. For
            ' prices 0, 120, 80: the first row seeds 0, the 120 row reseeds, and 80 wins.
            If NejlevnejsiCena = 0 Then
                NejlevnejsiCena = cSysnum(Me.Grd.Rows(riadok).Cells("CenaZakaznik").Value & "")
                NejlevnejsiID = Val(Me.Grd.Rows(riadok).Cells("IDPodprodukt").Value & "")
            End If

            ' Only a strictly lower price above 0 replaces the minimum, so on a tie the earlier
            ' row's ID is kept.
            If cSysnum(Me.Grd.Rows(riadok).Cells("CenaZakaznik").Value & "") < NejlevnejsiCena And cSysnum(Me.Grd.Rows(riadok).Cells("CenaZakaznik").Value & "") > 0 Then
                NejlevnejsiCena = cSysnum(Me.Grd.Rows(riadok).Cells("CenaZakaznik").Value & "")
                NejlevnejsiID = Val(Me.Grd.Rows(riadok).Cells("IDPodprodukt").Value & "")
            End If
        Next
    End Sub

    ''' <summary>
    ''' Each time the form is activated, keyboard focus returns to the grid.
    ''' </summary>
    Private Sub Get_Podkarta_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.Grd.Focus()
    End Sub

#Region " Minimální a maximální množství "

    ''' <summary>
    ''' Shows Minimum, Maximum, MinimumSpecific and MaximumSpecific for iIDProdukt and the session's
    ''' IDSklad, formatted "#0.00". For example, 3.456 shows as "3.46" and 0 as "0.00".
    ''' </summary>
    Public Sub GetMinMax()
        Me.LblMin.Text = Format(Warehouse.SkladoveKarty.Skupina.Minimum(iIDProdukt, mdCurrent.GetCurrentSessionInfo.IDSklad), "#0.00")
        Me.LblMax.Text = Format(Warehouse.SkladoveKarty.Skupina.Maximum(iIDProdukt, mdCurrent.GetCurrentSessionInfo.IDSklad), "#0.00")
        Me.LblMinProdukt.Text = Format(Warehouse.SkladoveKarty.Skupina.MinimumSpecific(iIDProdukt, mdCurrent.GetCurrentSessionInfo.IDSklad), "#0.00")
        Me.LblMaxProdukty.Text = Format(Warehouse.SkladoveKarty.Skupina.MaximumSpecific(iIDProdukt, mdCurrent.GetCurrentSessionInfo.IDSklad), "#0.00")
    End Sub

#End Region

End Class
