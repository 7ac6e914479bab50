' Loads the header labels and the grid of sub-products for the product id held in iIDProdukt, then
' keeps the detail labels in step with the grid's selected row. Nacist fills the group's text
' fields and runs one parameterized query. The query joins that level-1 group row to its level-2
' children, adding supplier, VAT, priority and warehouse stock data, and binds the result to Grd.
' It then calls ShowOnlineStates to start online supplier loaders for the rows. The Loaded flag is
' false during a load and is set true only after the grid is bound and those loaders are started.
' Grd_AfterSelectChange fills the discount, catalog, return-note and location details from the
' first selected row, or clears them when no row is selected.
Imports System.Data.SqlClient
Imports Core
Imports Ixleza.Produkty
Partial Public Class GetPodProdukt
    Inherits Ixleza.Controls.IForm
    Implements IListProducts




    ''' <summary>
    ''' Nacist clears Loaded before touching any control and sets it again only after binding, so
    ''' Loaded reads true only once a load has finished. The DoEvents calls let the wait cursor
    ''' paint before the blocking query runs. Exceptions go to the shared error handler, and the
    ''' cursors are reset after the Catch.
    ''' </summary>
    Private Sub Nacist()
        Loaded = False
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()

        Try
            LblKodZbozi.Text = NETCore.Produkty.Skupina.KodSkupiny(iIDProdukt)
            lblNazev.Text = NETCore.Produkty.Skupina.Nazev(iIDProdukt)
            LblPoznamka.Text = NETCore.Produkty.Skupina.Poznamka(iIDProdukt)
            lblZrazeniSkupiny.Text = NETCore.Produkty.Nazev.Struktura(NETCore.Produkty.Skupina.IDNazev(iIDProdukt), "\")


            lblZnacka.Text = NETCore.Produkty.Skupina.Znacka(iIDProdukt)
            ' An empty brand is shown as "<není>" instead of a blank label.
            If lblZnacka.Text.Length = 0 Then lblZnacka.Text = "<není>"

            Me.Text = Translator.LocalizedString(494) + ": " + LblKodZbozi.Text + " - " + lblNazev.Text


            Dim sSQL As String
            Dim DS As DataSet
            Dim rw As DataRow
            Dim DA As SqlClient.SqlDataAdapter
            Dim coll As Collection
            ' UsePriceManager picks the SQL fragments for AvgPrice and CenaPrumer while the string
            ' is built. For example, with it on, Cena_Nakupni2 12.5 and Cena_Nakupni 10 give
            ' AvgPrice 1 and CenaPrumer "12.5". Cena_Nakupni2 of 0 gives AvgPrice 0 and CenaPrumer
            ' taken from Cena_Nakupni. With it off, AvgPrice is always 0.
            Dim UsePriceManager As Boolean = Core.Setting.SettingForSkladProdukty.PouzivatNakupniCenu2

            ' Starts from the single level-1 row with ID @IDProdukt and joins every level-2 child
            ' of it, sorted by priority, highest first. SPPD and the stock card hang off
            ' v_PRODUKTY_Priorita, so a child with no priority row gets NULL stock and price data.
            ' Zero quantities become NULL, for example MJ_FIFO 5 with MJ_Rezervace 5 gives
            ' MJ_Dispozice NULL rather than 0. Supplier settings come only from rows with a NULL
            ' or -1 IDStredisko, and supplier stock is summed per product.
            sSQL = "SELECT      Produkty.ID as IDPodprodukt , " & _
                   "           -1 as IDRidici ," & _
                   "           SKLAD_Karty.ID as IDSkladKarta, " & _
                   "           isnull(Produkty.Archivace,0) as Archivace , " & _
                   vbTab & vbTab & vbTab & vbTab & "Produkty.ID_Dodavatel, " & _
                   "           0 as Ceny_JeRidici , " & _
                   "           0 as Ceny_Individualni , " & _
                   "           Dodavatele.JeDodavatel_Zkratka as Dodavatel_Zkratka, " & _
                   "           '' as Dodavatel_ZkratkaRidici , " & _
                   vbTab & vbTab & vbTab & vbTab & "KonfiguraceDodavatele.OnlineSupplierWS , " & _
                   vbTab & vbTab & vbTab & vbTab & "KonfiguraceDodavatele.OnlineSupplierWSType , " & _
                   vbTab & vbTab & vbTab & vbTab & IIf(UsePriceManager, "  CASE WHEN isnull(SPPD.Cena_Nakupni2,0.0) > 0 AND isnull(SPPD.Cena_Nakupni2,0.0) <> isnull(SPPD.Cena_Nakupni,0.0)   THEN 1 ELSE 0 END as AvgPrice , ", " 0 as AvgPrice, ") & _
                   " " & _
                   "                                       " & _
                   "           '' as Poradi ,              " & _
                   "                                       " & _
                   "           SPPD.Kod_Zbozi as Kod_Zbozi , " & _
                   "           isnull(Dodavatele.JeDodavatel_Zkratka,'?') as Kod_Skupiny ,  " & _
                   "           CASE WHEN isnull(SKLAD_Karty.MJ_FIFO,0.0) = 0.0 THEN NULL ELSE isnull(SKLAD_Karty.MJ_FIFO,0.0) END as Skladem, " & _
                   "            CASE WHEN isnull(SKLAD_Karty.MJ_Rezervace,0.0)  = 0.0 THEN NULL ELSE isnull(SKLAD_Karty.MJ_Rezervace,0.0) END as MJ_Rezervace , " & _
                   "            CASE WHEN isnull(SKLAD_Karty.MJ_FIFO,0) - isnull(SKLAD_Karty.MJ_Rezervace,0.0) = 0.0 THEN NULL ELSE isnull(SKLAD_Karty.MJ_FIFO,0) - isnull(SKLAD_Karty.MJ_Rezervace,0.0) END as MJ_Dispozice , " & _
                   "            CASE WHEN isnull(SYSTEM_Kontakty_Dodavatele_StavSkladu.MJ_Skladem,0.0) = 0.0 THEN NULL ELSE isnull(SYSTEM_Kontakty_Dodavatele_StavSkladu.MJ_Skladem,0.0) END as MJ_Dispozice_Dodavatel , " & _
                   "                                       " & _
                   "           ''  as Akce ,          " & _
                   "           0.0 as  Akce_Cena ,          " & _
                   "           0.0 as  Akce_Cena_sDPH ,          " & _
                   "                                       " & _
                   vbTab & vbTab & vbTab & vbTab & IIf(UsePriceManager, " CASE WHEN isnull(SPPD.Cena_Nakupni2,0.0) > 0 THEN convert(nvarchar(20), SPPD.Cena_Nakupni2) ELSE convert(nvarchar(20), isnull(SPPD.Cena_Nakupni,0.0)      )  END  as CenaPrumer , ", "  convert(nvarchar(20), isnull(SPPD.Cena_Nakupni,0.0))  as CenaPrumer,  ") & _
                   " " & _
                   "           '' as CenaMarze, " & _
                   "           '' as CenaMarzeProcenta , " & _
                   "           '' as CenaMarzeProcentaPC , " & _
                   "           0.0 as Sleva1 ,             " & _
                   "           0.0 as Sleva2 ,             " & _
                   "           0.0 as Sleva3 ,             " & _
                   "           0.0 as Sleva4 ,             " & _
                   "           0.0 as Sleva,               " & _
                   "           0.0 as CenaPult,            " & _
                   "           0.0 as CenaZakaznik,        " & _
                   "                                       " & _
                   "           DPH.Hodnota as DPHSazba,      " & _
                   "           0.0 as CenaPult_sDPH,       " & _
                   "           0.0 as CenaZakaznik_sDPH,        " & _
                   "           0.0 as CenaPriplatekBezDPH ,  " & _
                   "                                       " & _
                   "           '' as ZpusobVypoctu         " & _
                   "                                       " & _
                   "FROM " & vbTab & "(SELECT ID, Kod_Zbozi,ID_SazbaDPH FROM SKLAD_Produkty with (nolock) WHERE SKLAD_Produkty.ID = @IDProdukt AND ID_Level=1) Skupiny " & _
                   "           JOIN " & _
                   "           (SELECT * from SKLAD_Produkty with (nolock) WHERE ID_Level=2 ) Produkty " & _
                   "           ON Skupiny.ID=Produkty.ID_Parent " & _
                   "           LEFT JOIN " & _
                   "           (SELECT * from SYSTEM_Kontakty with (nolock)) Dodavatele " & _
                   "           ON Produkty.ID_Dodavatel=Dodavatele.ID " & _
                   "           LEFT JOIN " & _
                   "           (SELECT * FROM SYSTEM_Kontakty_Settings with (nolock)  WHERE isnull(IDStredisko,-1)=-1) KonfiguraceDodavatele  " & _
                   "           ON Produkty.ID_Dodavatel=KonfiguraceDodavatele.IDPartner " & _
                   " " & _
                   "           LEFT JOIN " & _
                   "           (SELECT * from v_PRODUKTY_Priorita with (nolock) WHERE IDProdukt = @IDProdukt) v_PRODUKTY_Priorita " & _
                   "           ON Produkty.ID = v_Produkty_Priorita.IDPodprodukt " & _
                   "           LEFT JOIN                             " & _
                   "           GLOBAL_DPH_Sazby DPH  with (nolock)             " & _
                   "           ON Skupiny.ID_SazbaDPH=DPH.ID " & _
                   "           LEFT JOIN " & _
                   "           SKLAD_Produkty SPPD with (nolock) ON v_PRODUKTY_Priorita.IDPodprodukt=SPPD.ID " & _
                   "           LEFT JOIN " & _
                   "           (SELECT ID, ID_Produkt, MJ_FIFO, MJ_Rezervace FROM Sklad_Karty with (nolock)  WHERE ID_Sklad=@IDSklad) SKLAD_Karty " & _
                   "           ON SPPD.ID = SKLAD_Karty.ID_Produkt " & _
                   "           LEFT JOIN " & _
                   "           (SELECT Sum(isnull(MJ_Skladem,0.00)) as MJ_Skladem, ID_Produkt FROM SYSTEM_Kontakty_Dodavatele_StavSkladu with (nolock) GROUP BY ID_Produkt) SYSTEM_Kontakty_Dodavatele_StavSkladu ON SYSTEM_Kontakty_Dodavatele_StavSkladu.ID_Produkt=Produkty.ID " & _
                   "ORDER BY   v_PRODUKTY_Priorita.Priorita Desc "

            DS = New DataSet
            DA = New SqlClient.SqlDataAdapter(sSQL, NETCore.Database.Connection)
            ' The warehouse parameter comes from the current session, so the stock columns
            ' describe only that warehouse.
            DA.SelectCommand.Parameters.AddWithValue("@IDProdukt", iIDProdukt)
            DA.SelectCommand.Parameters.AddWithValue("@IDSklad", CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad)
            ' The table is named "Tbl" but is read back as Tables(0) below; the two must stay the
            ' same table.
            DA.Fill(DS, "Tbl")

            ' Collects each IDPodprodukt once, keyed as "<id>_KEY". The Contains check is needed
            ' because Collection.Add throws on a duplicate key, and the joins can repeat a child
            ' row.
            coll = New Collection
            For Each rw In DS.Tables(0).Rows
                If coll.Contains(CStr(rw("IDPodprodukt") & "_KEY")) = False Then
                    coll.Add(rw("IDPodprodukt"), CStr(rw("IDPodprodukt") & "_KEY"))
                End If
            Next

            ' The distinct sub-product ids, together with the contact and recipient ids, are used
            ' to fetch customer prices into iCeny before the grid is bound.
            iCeny = [Shared].NETCore.Ceny.Prodejni.Zakaznika.Cena(iIDKontakt, iIDPrijemce, coll, False)


            Grd.DataSource = DS.Tables(0)

            ' Closing the adapter after binding is safe here, because Fill has already copied the
            ' rows into the disconnected DataTable.
            NETCore.Database.Close(DA)

            ShowOnlineStates()

            Loaded = True

            ' The first row is selected and activated so a row is current right after loading.
            ' BtnOK is enabled only when at least one sub-product exists.
            If Grd.Rows.Count > 0 Then
                Grd.Rows(0).Selected = True
                Grd.Rows(0).Activate()
                BtnOK.Enabled = True

            Else
                BtnOK.Enabled = False
            End If

            ' pnInformation ends up visible only for an empty result. When there are rows, the
            ' columns are auto-sized to fit the visible rows.
            If Grd.Rows.Count = 0 Then
                pnInformation.Visible = False
                pnInformation.Visible = True
            Else
                pnInformation.Visible = True
                pnInformation.Visible = False

                Grd.DisplayLayout.PerformAutoResizeColumns(False, Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows)
            End If


            ' Without right 7560, the checkbox is forced off and disabled. With that right, an
            ' unchecked box takes the user's ViewSellPrice setting. An already checked box would
            ' not raise CheckedChanged if set again to the same value, so its handler is called
            ' directly to reapply its effect.
            If NETCore.Users.AccessRightManager.OveritOpravneni(7560, False) = False Then
                chkNakupniCeny.Checked = False
                chkNakupniCeny.Enabled = False
            Else
                chkNakupniCeny.Enabled = True

                If chkNakupniCeny.Checked = False Then

                    chkNakupniCeny.Checked = Core.Settings.User.ConatactCenter.ViewSellPrice(CurrentConnection.mdCurrent.User.ID)


                Else
                    chkNakupniCeny_CheckedChanged(New Object, New EventArgs)
                End If
            End If

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)

        End Try

        Application.DoEvents()
        Me.Cursor = Cursors.Default
        NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Walks every grid row. Val on an empty string gives 0, so a NULL OnlineSupplierWS never
    ''' matches 1. For each row where it is 1, an OnlineWSLoader is created with that row's
    ''' MJ_Dispozice_Dodavatel cell, supplier id, service type and the group's product id. The
    ''' instance is not stored.
    ''' </summary>
    Private Sub ShowOnlineStates()
        Dim rw As Infragistics.Win.UltraWinGrid.UltraGridRow
        For Each rw In Grd.Rows

            If Val("" & rw.Cells("OnlineSupplierWS").Value) = 1 Then
                Dim ld As New NETCore.Partneri.Dodavatel.OnLine.UI.OnlineWSLoader(CType(rw.Cells("MJ_Dispozice_Dodavatel"), Infragistics.Win.UltraWinGrid.UltraGridCell), rw.Cells("ID_Dodavatel").Value, rw.Cells("OnlineSupplierWSType").Value, iIDProdukt)
            End If
        Next
    End Sub

    Private Sub Grd_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles Grd.AfterSelectChange
        Try

            ' Only the first selected row drives the details, even if several rows are selected.
            If Grd.Selected.Rows.Count > 0 Then

                ' The return note label is shown only when the note text is not empty.
                Dim s As String = NETCore.Produkty.Produkt.PoznamkaKVraceniZbozi(Val("" & Grd.Selected.Rows(0).Cells("IDPodprodukt").Value))
                If s.Length > 0 Then
                    lblVraceniInfo.Visible = True
                    lblVraceniInfo.Text = s
                Else
                    lblVraceniInfo.Visible = False
                End If


                ' Each discount is converted with cSysnum and formatted "#0.00" with a percent
                ' sign. The total is the plain sum of the four, so 10, 5, 0 and 2.5 give "17.50%".
                LblSleva_Zaklad.Text = Format(NETCore.Database.cSysnum("" & Grd.Selected.Rows(0).Cells("Sleva1").Value), "#0.00") & "%"
                LblSleva_Dodatecna.Text = Format(NETCore.Database.cSysnum("" & Grd.Selected.Rows(0).Cells("Sleva2").Value), "#0.00") & "%"
                LblSleva_Mnozstevni.Text = Format(NETCore.Database.cSysnum("" & Grd.Selected.Rows(0).Cells("Sleva3").Value), "#0.00") & "%"
                LblSleva_Special.Text = Format(NETCore.Database.cSysnum("" & Grd.Selected.Rows(0).Cells("Sleva4").Value), "#0.00") & "%"
                LblSleva_Celkem.Text = Format(NETCore.Database.cSysnum("" & Grd.Selected.Rows(0).Cells("Sleva1").Value) + NETCore.Database.cSysnum("" & Grd.Selected.Rows(0).Cells("Sleva2").Value) + NETCore.Database.cSysnum("" & Grd.Selected.Rows(0).Cells("Sleva3").Value) + NETCore.Database.cSysnum("" & Grd.Selected.Rows(0).Cells("Sleva4").Value), "#0.00") & "%"

                LblKatalog.Text = NETCore.Produkty.UI.KatalogNazev(Val("" & Grd.Selected.Rows(0).Cells("IDPodprodukt").Value))
                LblKatalogStrana.Text = NETCore.Produkty.UI.KatalogStrana(Val("" & Grd.Selected.Rows(0).Cells("IDPodprodukt").Value))
                ' A row without a stock card has an empty IDSkladKarta, which Val turns into 0
                ' before it is passed to the location control.
                Umisteni1.Nacist(Val("" & Grd.Selected.Rows(0).Cells("IDSkladKarta").Value))
            Else
                lblVraceniInfo.Visible = False

                LblSleva_Zaklad.Text = ""
                LblSleva_Dodatecna.Text = ""
                LblSleva_Mnozstevni.Text = ""
                LblSleva_Special.Text = ""
                LblSleva_Celkem.Text = ""
                LblKatalog.Text = ""
                LblKatalogStrana.Text = ""

                ' With no selection every detail label is cleared, and the location control is
                ' reloaded with -1.
                Umisteni1.Nacist(-1)
            End If
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub


End Class
