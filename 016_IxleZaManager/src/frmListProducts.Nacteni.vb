' Loads one product group into the form and fills the grid with that group's supplier products,
' their stock, prices and order deadlines. Nacist reads the group's labels, runs one SQL query,
' binds the result to Grd and collects customer prices for the distinct product IDs into iCeny. It
' then calls ShowOnlineStates to gather stock IDs for online-web-service suppliers into
' arrStockConfig, applies view settings and layout, and selects the first visible row.
' Grd_AfterSelectChange then shows the return note and discount breakdown for whichever row is
' selected. Nacist must run before the grid has rows for the other two methods to act on.
Imports System.Windows.Forms
Imports System.Linq

Imports IxleZa.Cross


Imports DescriptionAttribute = System.ComponentModel.DescriptionAttribute
Imports Infragistics.Win.UltraWinGrid


'''------------------------------------------------------------------------------------------------
''' <summary> Formulář pro zobrazení produktů registrovaných u dodavatelů (pro řídící). </summary>
'''------------------------------------------------------------------------------------------------
Partial Public Class frmListProducts
    Inherits Ixleza.Controls.NForm
    Implements IListProducts




#Region "Private variables"

#End Region

#Region "Metody"

    ''' <summary> Nacteni dat pro formular. </summary>
    Private Sub Nacist()

        ' Loaded stays False while the data is rebound and becomes True only after the grid has
        ' its source and the online states are gathered; if an exception occurs before then, it
        ' stays False.
        Loaded = False

        ' DoEvents before and after the cursor change lets the wait cursor actually paint before
        ' the blocking database work starts.
        System.Windows.Forms.Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        System.Windows.Forms.Application.DoEvents()

        Try

            Me.lblCislo.Caption = Core.NETCore.Produkty.Skupina.KodSkupiny(Me.iIDProdukt)
            Me.lblNazev.Text = Core.NETCore.Produkty.Skupina.Nazev(Me.iIDProdukt)
            Me.lblPoznamka.Text = Core.NETCore.Produkty.Skupina.Poznamka(Me.iIDProdukt)

            ' The separator under the note is shown only when the note has text, so an empty note
            ' leaves no stray line.
            If Me.lblPoznamka.Text.Length > 0 Then
                Me.lblPoznamkaSplitter.Visible = True
            Else
                Me.lblPoznamkaSplitter.Visible = False
            End If

            ' The group's name ID is turned into its full path, with levels joined by a backslash.
            Me.lblZrazeniSkupiny.Text = Core.NETCore.Produkty.Nazev.Struktura(Core.NETCore.Produkty.Skupina.IDNazev(Me.iIDProdukt), "\")
            Me.lblVyrobce.Caption = Core.NETCore.Produkty.Skupina.Znacka(Me.iIDProdukt)

            ' An empty brand is shown as the placeholder text, so the window title built below
            ' never has a blank gap.
            If Me.lblVyrobce.Caption.Length = 0 Then
                Me.lblVyrobce.Caption = "<není>"
            End If


            ' Window title is group code, brand and name, e.g. "A100 <není> - Kabel" when there is
            ' no brand.
            Me.Text = Me.lblCislo.Caption & " " & Me.lblVyrobce.Caption & " - " & Me.lblNazev.Text

            Me.lblPriority.Text = Core.NETCore.Produkty.Skupina.BrandPriority(Me.iIDProdukt)

            ' Query notes: the group row (ID_Level=1) is joined to its child products
            ' (ID_Level=2), one row per child. CenaPrumer takes Cena_Nakupni2 when it is above
            ' zero, otherwise Cena_Nakupni, as text; AvgPrice is 1 only when Cena_Nakupni2 is
            ' positive and differs from Cena_Nakupni. Vyprodej is 'V' if either the group or the
            ' product has the flag. Skladem and MJ_Rezervace become NULL instead of 0 so the grid
            ' shows a blank cell. MJ_Dispozice is stock minus reservations in the session's
            ' warehouse, e.g. 10 − 3 = 7; MJ_Dispozice_Ostatni sums the same over all other
            ' warehouses.
            Dim strSQL As String = "SELECT " & _
                                   "     Produkty.ID as IDPodprodukt ," & _
                                   "            -1 as IDRidici , " & _
                                   "           SKLAD_Karty.ID as IDSkladKarta, " & _
                                   "           CASE WHEN isnull(SPPD.Cena_Nakupni2,0.0) > 0 THEN convert(nvarchar(20), SPPD.Cena_Nakupni2) ELSE convert(nvarchar(20), isnull(SPPD.Cena_Nakupni,0.0)      )  END as CenaPrumerOriginal ," & _
                                   "            isnull(Produkty.Archivace,0) as Archivace , " & _
                                   "				EDIKonfigurace.FullEdi , " & _
                                   "				Produkty.ID_Dodavatel," & _
                                   "           0 as Ceny_JeRidici , " & _
                                   "           0 as Ceny_Individualni , " & _
                                   "           Dodavatele.JeDodavatel_Zkratka as Dodavatel_Zkratka, " & _
                                   "           '' as Dodavatel_ZkratkaRidici , " & _
                                   "				KonfiguraceDodavatele.OnlineSupplierWS , " & _
                                   "				KonfiguraceDodavatele.OnlineSupplierWSType ," & _
                                   "           CASE WHEN isnull(SPPD.Cena_Nakupni2,0.0) > 0 AND isnull(SPPD.Cena_Nakupni2,0.0) <> isnull(SPPD.Cena_Nakupni,0.0)   THEN 1 ELSE 0 END as AvgPrice ," & _
                                   "                                        " & _
                                   "			'' as Ico1 , " & _
                                   "			'' as Ico2 ," & _
                                   "           '' as Poradi ,  " & _
                                   "            			CASE WHEN isnull(Skupiny.Vyprodej,0)=1 THEN 'V' ELSE CASE WHEN isnull(Produkty.Vyprodej,0)=1 THEN 'V' ELSE '' END END as Vyprodej," & _
                                   "                                       " & _
                                   "            SPPD.Kod_Zbozi as Kod_Zbozi ," & _
                                   "           isnull(Dodavatele.JeDodavatel_Zkratka,'?') as Kod_Skupiny , " & _
                                   "            CASE WHEN isnull(SKLAD_Karty.MJ_FIFO,0.0) = 0.0 THEN NULL ELSE isnull(SKLAD_Karty.MJ_FIFO,0.0) END as Skladem,  " & _
                                   "            CASE WHEN isnull(SKLAD_Karty.MJ_Rezervace,0.0)  = 0.0 THEN NULL ELSE isnull(SKLAD_Karty.MJ_Rezervace,0.0) END as MJ_Rezervace , " & _
                                   "            isnull(SKLAD_Karty.MJ_FIFO,0) - isnull(SKLAD_Karty.MJ_Rezervace,0.0) as MJ_Dispozice, " & _
                                   "            isnull(SKLAD_Karty_Ostatni.MJ_FIFO,0)  - isnull(SKLAD_Karty_Ostatni.MJ_Rezervace,0.0)  as MJ_Dispozice_Ostatni, " & _
                                   "            isnull(SYSTEM_Kontakty_Dodavatele_StavSkladu.MJ_Skladem,0.0) " & IIf(LayoutConfig.BaseQtyAvailableSupplierConnected, " - isnull(SYSTEM_Kontakty_Dodavatele_StavSkladu_Spec.MJ_Skladem,0.0) ", "") & " as MJ_Dispozice_Dodavatel, " & _
                                   "            isnull(SYSTEM_Kontakty_Dodavatele_StavSkladu_Spec.MJ_Skladem,0.0) as MJ_Dispozice_Dodavatel_Spec , " & _
                                   "                                       " & _
                                   "           ''  as Akce ,          " & _
                                   "           0.0 as  Akce_Cena ,          " & _
                                   "           0.0 as  Akce_Cena_sDPH ,          " & _
                                   "                                       " & _
                                   "           CASE WHEN isnull(SPPD.Cena_Nakupni2,0.0) > 0 THEN convert(nvarchar(20), SPPD.Cena_Nakupni2) ELSE convert(nvarchar(20), isnull(SPPD.Cena_Nakupni,0.0)      )  END as CenaPrumer , " & _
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
                                   "           '' as ZpusobVypoctu,         " & _
                                   "            DeliveryTimes.TimeToOrder  " & _
                                   "FROM 	(SELECT ID, Kod_Zbozi,ID_SazbaDPH, Vyprodej FROM SKLAD_Produkty with (nolock) WHERE SKLAD_Produkty.ID = " & Me.iIDProdukt & " AND ID_Level=1) Skupiny " & _
                                   "           JOIN " & _
                                   "           (SELECT * from SKLAD_Produkty with (nolock) WHERE ID_Level=2 ) Produkty " & _
                                   "           ON Skupiny.ID=Produkty.ID_Parent " & _
                                   "           LEFT JOIN " & _
                                   "           (SELECT * from SYSTEM_Kontakty with (nolock)) Dodavatele " & _
                                   "           ON Produkty.ID_Dodavatel=Dodavatele.ID " & _
                                   "           LEFT JOIN " & _
                                   "           (SELECT * FROM SYSTEM_Kontakty_Settings with (nolock)  WHERE isnull(IDStredisko,-1)=-1) KonfiguraceDodavatele  " & _
                                   "           ON Produkty.ID_Dodavatel=KonfiguraceDodavatele.IDPartner " & _
                                   "           LEFT JOIN " & _
                                   "           (SELECT IDPartner, FullEdi FROM SYSTEM_Kontakty_EDISettings with (nolock)  WHERE isnull(IDStredisko,-1)=" & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & ") EDIKonfigurace ON EDIKonfigurace.IDPartner=Produkty.ID_Dodavatel  " & _
                                   " " & _
                                   "           LEFT JOIN " & _
                                   "           (SELECT * from v_PRODUKTY_Priorita with (nolock) WHERE IDProdukt = " & Me.iIDProdukt & ") v_PRODUKTY_Priorita " & _
                                   "           ON Produkty.ID = v_Produkty_Priorita.IDPodprodukt " & _
                                   "           LEFT JOIN                             " & _
                                   "           GLOBAL_DPH_Sazby DPH  with (nolock)             " & _
                                   "           ON Skupiny.ID_SazbaDPH=DPH.ID " & _
                                   "           LEFT JOIN " & _
                                   "           SKLAD_Produkty SPPD with (nolock) ON v_PRODUKTY_Priorita.IDPodprodukt=SPPD.ID " & _
                                   "           LEFT JOIN " & _
                                   "           (SELECT ID, ID_Produkt, MJ_FIFO, MJ_Rezervace FROM Sklad_Karty with (nolock)  WHERE ID_Sklad=" & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad & ") SKLAD_Karty " & _
                                   "           ON SPPD.ID = SKLAD_Karty.ID_Produkt " & _
                                   "           LEFT JOIN " & _
                                   "           (SELECT ID_Produkt, sum(isnull(MJ_FIFO,0.00)) as MJ_FIFO, sum(isnull(MJ_Rezervace,0.00)) as MJ_Rezervace FROM Sklad_Karty with (nolock)  WHERE ID_Sklad != " & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad & " GROUP BY ID_Produkt) SKLAD_Karty_Ostatni " & _
                                   "           ON SPPD.ID = SKLAD_Karty_Ostatni.ID_Produkt " & _
                                   "				" & _
                                   "           LEFT JOIN " & _
                                   "           (SELECT Sum(isnull(MJ_Skladem,0.00)) as MJ_Skladem, ID_Produkt FROM SYSTEM_Kontakty_Dodavatele_StavSkladu with (nolock) GROUP BY ID_Produkt) SYSTEM_Kontakty_Dodavatele_StavSkladu " & _
                                   "			  ON SYSTEM_Kontakty_Dodavatele_StavSkladu.ID_Produkt=Produkty.ID " & _
                                   "				" & _
                                   "           LEFT JOIN " & _
                                   "           (SELECT Sum(isnull(Stavy.MJ_Skladem,0.00)) as MJ_Skladem, Stavy.ID_Produkt FROM SYSTEM_Kontakty_Dodavatele_StavSkladu Stavy with (nolock) LEFT JOIN SYSTEM_Kontakty Partneri with (nolock) ON Partneri.ID=Stavy.ID_Partner  WHERE Partneri.JeDodavatel_Preferovany=1  GROUP BY Stavy.ID_Produkt) SYSTEM_Kontakty_Dodavatele_StavSkladu_Spec " & _
                                   "			  ON SYSTEM_Kontakty_Dodavatele_StavSkladu_Spec.ID_Produkt=Produkty.ID " & _
                                   "				" & _
                                   "					LEFT JOIN " & _
                                   "					(SELECT  max(orderto) as TimeToOrder, IDDodavatel ,IDStredisko  , " & _
                                   "					CASE WHEN max(orderto) > GetDate() THEN 1  ELSE 0 END as TimeOK " & _
                                   "					FROM (SELECT IDdodavatel,IDStredisko , dateadd(minute, TimeFromMinute , dateadd(hour, timefromhour,  dateadd(hour,datepart(hour,getdate()) * -1, dateadd(MINUTE,datepart(minute,getdate()) * -1,dateadd(second,datepart(second,getdate()) * -1,  getdate()))))) as OrderTo, " & _
                                   "					CASE WHEN datepart(WEEKDAY,  getdate()) = 1 THEN Valid_PO WHEN datepart(WEEKDAY,  getdate()) = 2 THEN Valid_UT  WHEN datepart(WEEKDAY,  getdate()) = 3 THEN Valid_ST WHEN datepart(WEEKDAY,  getdate()) = 4 THEN Valid_CT WHEN datepart(WEEKDAY,  getdate()) = 5 THEN Valid_PA WHEN datepart(WEEKDAY,  getdate()) = 6 THEN Valid_SO WHEN datepart(WEEKDAY,  getdate()) = 7 THEN Valid_NE END as ValidDay " & _
                                   "					FROM	DELIVERY_Times with (nolock) " & _
                                   "					WHERE IDStredisko=" & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & " " & _
                                   "					) DeliveryTimes WHERE isnull(DeliveryTimes.ValidDay,0)=1 group by IDDodavatel ,IDStredisko ) DeliveryTimes " & _
                                   "					ON	DeliveryTimes.IDDodavatel=Produkty.ID_Dodavatel  " & _
                                   "		" & _
                                   "ORDER BY   v_PRODUKTY_Priorita.Priorita Desc "

            Dim dt As New DataSet

            ' The data adapter fills a disconnected DataSet, so the grid works on the in-memory
            ' table after the adapter is closed.
            Dim da As New SqlClient.SqlDataAdapter(strSQL, Core.NETCore.Database.Connection()) 'Odpojene pripojeni
            da.Fill(dt, "Tbl")
            ' The Collection is keyed by "ID_KEY" so each product ID goes in once; IDs 12, 12, 15
            ' give items 12 and 15 under keys "12_KEY" and "15_KEY".
            Dim arrItem As New Collection

            For Each row As DataRow In dt.Tables(0).Rows
                If Not arrItem.Contains(row("IDPodprodukt") & "_KEY") Then
                    arrItem.Add(row("IDPodprodukt"), row("IDPodprodukt") & "_KEY")
                End If
            Next

            ' Customer selling prices for the collected product IDs are fetched in one call for
            ' contact iIDKontakt and recipient iIDPrijemce and kept in iCeny.
            Me.iCeny = Core.[Shared].NETCore.Ceny.Prodejni.Zakaznika.Cena(iIDKontakt, iIDPrijemce, arrItem, False)

            ' TimeToOrder is made read-only before binding so the grid cannot edit the computed
            ' order deadline.
            dt.Tables(0).Columns("TimeToOrder").ReadOnly = True
            Me.Grd.DataSource = dt.Tables(0)
            Core.NETCore.Database.Close(da)
            ' Online states are gathered after binding because ShowOnlineStates walks Grd.Rows,
            ' which exist only once DataSource is set.
            ShowOnlineStates()
            Me.Loaded = True

            ' Without the access right checked here, the check box is forced off and disabled;
            ' with it, the box is enabled and restored from LayoutConfig.BuyPriceView.
            If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(7560, False) Then
                Me.chkViewNC.Checked = False
                Me.chkViewNC.Enabled = False
            Else
                Me.chkViewNC.Enabled = True
                Me.chkViewNC.Checked = Me.LayoutConfig.BuyPriceView
            End If
            Me.chkViewPC.Checked = Me.LayoutConfig.SellPriceView

            ' Layout is applied after the check boxes are set, and row selection runs after it and
            ' skips hidden rows.
            LoadLayoutConfig()

            ' Rows come in priority order, so the first visible row is the highest-priority
            ' product shown; selecting and activating it gives SelectedID a row to read below.
            If Me.Grd.Rows.Count > 0 Then
                For Each row As UltraGridRow In Me.Grd.Rows
                    If Not row.Hidden Then
                        row.Selected = True
                        row.Activate()
                        Exit For
                    End If
                Next

                Me.AcceptButtonEnabled = True

                ' The position control is loaded for the group, the selected row's supplier and
                ' the form's warehouse.
                Me.CtlPosition1.Nacist(Me.iIDProdukt, Me.Grd.SelectedID("ID_Dodavatel"), Me.iIDSklad)
            Else
                ' With an empty result, the accept button is disabled so nothing can be confirmed.
                Me.AcceptButtonEnabled = False
            End If


        Catch ex As System.Exception
            ' Errors are passed to the shared handler with this method's identity; the cursor
            ' reset after the Try block still runs either way.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try

        System.Windows.Forms.Application.DoEvents()
        Me.Cursor = Cursors.Default
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        System.Windows.Forms.Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Walks every grid row and, for suppliers marked with OnlineSupplierWS = 1, builds an online
    ''' loader bound to that row's supplier-stock cell, supplier, service type and the current
    ''' group.
    ''' </summary>
    Private Sub ShowOnlineStates()
        Dim listId As List(Of Integer)
        Dim newStockConfig As Boolean = True

        ' Val on the value joined with "" turns a null cell into 0, so rows without the flag are
        ' skipped instead of failing.
        For Each r As Infragistics.Win.UltraWinGrid.UltraGridRow In Grd.Rows
            If Val(r.Cells("OnlineSupplierWS").Value & "") = 1 Then
                ' listId is reset before each loader so one row's stock IDs are never reused for
                ' the next row.
                listId = Nothing
                Dim loader As New Core.NETCore.Partneri.Dodavatel.OnLine.UI.OnlineWSLoader(r.Cells("MJ_Dispozice_Dodavatel"), listId, r.Cells("ID_Dodavatel").Value, r.Cells("OnlineSupplierWSType").Value, Me.iIDProdukt)

                ' Only rows for which the loader produced at least one stock ID get an entry in
                ' arrStockConfig.
                If Not IsNothing(listId) AndAlso listId.Count > 0 Then
                    Dim arr As dataArr = Nothing

                    ' Each entry records the supplier, the group and a fresh copy of the stock IDs
                    ' in its own list.
                    arr.IDDodavatel = r.Cells("ID_Dodavatel").Value
                    arr.IDProdukt = Me.iIDProdukt
                    arr.StockID = New Generic.List(Of Integer)
                    For Each id As Integer In listId
                        arr.StockID.Add(id)
                    Next

                    ' arrStockConfig is replaced with a new list at the first qualifying row of
                    ' this pass; later rows in the same pass append to it.
                    If newStockConfig Then
                        arrStockConfig = New Generic.List(Of dataArr)
                        newStockConfig = False
                    End If
                    arrStockConfig.Add(arr)
                End If
            End If

        Next

    End Sub
    Private Sub Grd_AfterSelectChange(sender As Object, e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles Grd.AfterSelectChange
        Try

            ' Only the first selected row is read; with no selection, all info labels are cleared
            ' and the return note is hidden.
            If Me.Grd.Selected.Rows.Count > 0 Then

                ' A null IDPodprodukt cell becomes 0 through Val on the value joined with ""
                ' before CInt.
                Dim strInfo As String = Core.NETCore.Produkty.Produkt.PoznamkaKVraceniZbozi(CInt(Val(Me.Grd.Selected.Rows(0).Cells("IDPodprodukt").Value & "")))
                ' The return note label is shown only when the product has note text.
                If strInfo.Length > 0 Then
                    Me.lblVraceniInfo.Visible = True
                    Me.lblVraceniInfo.Text = strInfo
                Else
                    Me.lblVraceniInfo.Visible = False
                End If

                ' Each discount is converted by cSysnum and formatted with two decimals and a
                ' percent sign; the decimal separator follows the current culture.
                Me.LblSleva_Zaklad.Text = Format(Core.NETCore.Database.cSysnum(Me.Grd.Selected.Rows(0).Cells("Sleva1").Value & ""), "#0.00") & "%"
                Me.LblSleva_Dodatecna.Text = Format(Core.NETCore.Database.cSysnum(Me.Grd.Selected.Rows(0).Cells("Sleva2").Value & ""), "#0.00") & "%"
                Me.LblSleva_Mnozstevni.Text = Format(Core.NETCore.Database.cSysnum(Me.Grd.Selected.Rows(0).Cells("Sleva3").Value & ""), "#0.00") & "%"
                Me.LblSleva_Special.Text = Format(Core.NETCore.Database.cSysnum(Me.Grd.Selected.Rows(0).Cells("Sleva4").Value & ""), "#0.00") & "%"
                ' The total is the plain sum of the four discounts, not compounded: 10, 5, 0 and
                ' 2.5 show as 17.50%.
                Me.LblSleva_Celkem.Text = Format(Core.NETCore.Database.cSysnum(Me.Grd.Selected.Rows(0).Cells("Sleva1").Value & "") + Core.NETCore.Database.cSysnum(Me.Grd.Selected.Rows(0).Cells("Sleva2").Value & "") + Core.NETCore.Database.cSysnum(Me.Grd.Selected.Rows(0).Cells("Sleva3").Value & "") + Core.NETCore.Database.cSysnum(Me.Grd.Selected.Rows(0).Cells("Sleva4").Value & ""), "#0.00") & "%"

            Else
                Me.lblVraceniInfo.Visible = False
                Me.LblSleva_Zaklad.Text = ""
                Me.LblSleva_Dodatecna.Text = ""
                Me.LblSleva_Mnozstevni.Text = ""
                Me.LblSleva_Special.Text = ""
                Me.LblSleva_Celkem.Text = ""
            End If

        Catch ex As Exception
            ' Errors in the selection handler go to the same shared handler and do not stop the
            ' grid.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

#End Region

End Class
