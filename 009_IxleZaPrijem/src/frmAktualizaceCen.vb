' Runs as a dialog that, once confirmed, takes the collection of document line IDs and pushes each
' line's discounted unit prices into the supplier price list, the product purchase price, counter
' and selling prices, reference prices RC1/RC2 and group counter prices, each step switched by its
' own checkbox. The constructor stores the items and supplier, shows the supplier name and item
' count, and fills the price-area combo. OK and Storno only set DialogResult and close.
' FormClosing runs Aktualizovat only for OK, so the work happens while the form is still open.
' Every option checkbox calls SetTlacitka to keep the dependent options consistent.
Imports Core.Shared.NETCore.Ceny.Enums
Imports Core.NETCore
Imports Core

Public Class frmAktualizaceCen
   Dim iItems As Collection
   ''' <summary>
   ''' Stays -1 until the constructor assigns the supplier. Aktualizovat uses it to resolve the
   ''' supplier's product and price list.
   ''' </summary>
   Dim iIDDodavatel As Integer = -1

   Public Sub New(ByVal ItemsToUpdate As Collection, ByVal IDDodavatel As Integer, ByVal IDDoklad As Integer)

      ' This call is required by the Windows Form Designer.
      InitializeComponent()
      ' Add any initialization after the InitializeComponent() call.
      iItems = ItemsToUpdate
      iIDDodavatel = IDDodavatel
      lblDodavatel.Text = Core.NETCore.Partneri.Partner.Nazev(iIDDodavatel)
      lblPocet.Text = iItems.Count
      Core.NETCore.PriceAreas.UI.FillListOfPriceAreas(Me.cboRegionalniCenik, -1)

      ' When the foreign currency of the document's amount differs from the supplier's price-list
      ' currency, the price-list option is unchecked and locked. Aktualizovat then never writes
      ' Cena_MJ_PoSleve_Cizi into a price list kept in another currency.
      If Core.NETCore.Doklady.UniversalController.Castka(IDDoklad).IDMenaCizi <> Core.NETCore.Partneri.Partner.IDCurrencyPriceList(IDDodavatel) Then
         Me.InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.Warning
         Me.InfoLabel1.SetInfoText(Translator.LocalizedString(1264), 0)
         Me.chkAktualizovatCenik.Checked = False
         Me.chkAktualizovatCenik.Enabled = False
      Else
         Me.InfoLabel1.ResetInfoText()
      End If


   End Sub

   ''' <summary>
   ''' Only closes the form. The update itself runs from FormClosing, which checks the DialogResult
   ''' set here.
   ''' </summary>
   Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
      Me.DialogResult = Windows.Forms.DialogResult.OK
      Me.Close()
   End Sub
   Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
      Me.DialogResult = Windows.Forms.DialogResult.Cancel
      Me.Close()
   End Sub

   ''' <summary>
   ''' Runs on every close, but only an OK result starts the update. Aktualizovat handles its own
   ''' exceptions, so the close always completes.
   ''' </summary>
   Private Sub frmAktualizaceCen_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
      If Me.DialogResult = Windows.Forms.DialogResult.OK Then
         Aktualizovat()
      End If
   End Sub

   ''' <summary>
   ''' Loads each listed document line and runs, in a fixed order, every price step whose checkbox
   ''' is ticked. The steps are independent of each other.
   ''' </summary>
   Private Sub Aktualizovat()
      Dim iID As Integer
      Dim icc As Integer = 0

      ' The DoEvents calls around the cursor changes let the wait cursor and the main form repaint
      ' before the long loop starts.
      System.Windows.Forms.Application.DoEvents()
      Me.Cursor = Cursors.WaitCursor
      NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
      System.Windows.Forms.Application.DoEvents()

      ' Disabling the form blocks input during the loop. Because the Catch handles any error, the
      ' form is enabled again further down in every case.
      Me.Enabled = False

      Try
         iID = -1

         For Each iID In iItems
            Dim Cancel As Boolean = False
            ' Progress is raised before icc is incremented, so the first item reports 0 of Count.
            ' Cancel is tested right after the call.
            NETCore.UserInterface.MainForm.GetNew.RaiseProgress(iItems.Count, icc, Translator.LocalizedString(1265), Cancel, True)
            icc += 1

            If Cancel Then
               ' Exit Try leaves the outer Try, so the remaining items are skipped. Items already
               ' processed keep their changes, and the progress bar and UI are still restored.
               Exit Try
            End If

            'nacist do kurzoru polozku
            Dim oCommand As New SqlClient.SqlCommand("SELECT * FROM DOKLADY_Polozky WHERE ID=@ID", NETCore.Database.Connection)
            oCommand.Parameters.AddWithValue("@ID", iID)
            ' A reader is opened for each item. The Finally below closes it even when a price step
            ' throws.
            Dim oRead As SqlClient.SqlDataReader = oCommand.ExecuteReader
            Try

            If oRead.Read Then
               ' Appending "" turns a DBNull into an empty string before cSysnum. Abs makes a
               ' negative line price positive, for example -12.5 becomes 12.5.
               Dim dCena_po_sleve As Double = System.Math.Abs(Database.cSysnum(oRead("Cena_MJ_PoSleve") & ""))
               Dim dCena_po_sleve_cizi As Double = System.Math.Abs(Database.cSysnum(oRead("Cena_MJ_PoSleve_Cizi") & ""))
               Dim sKod As String = Trim(oRead("Cizi_Kod") & "")
               Dim sNazev As String = Trim(oRead("Cizi_Nazev") & "")
               Dim sZnacka As String = Trim(oRead("Cizi_Znacka") & "")
               Dim sPrefix As String = Trim(oRead("Cizi_Prefix") & "")
               Dim iIDProdukt As Integer
               Dim iIDSkupina As Integer
               ' The group comes from the line's product. The product ID is then resolved again
               ' from that group and the supplier. Later steps therefore update the supplier's
               ' product in that group, not necessarily the line's ID_Produkt.
               iIDSkupina = NETCore.Produkty.Produkt.IDSkupina(Val(oRead("ID_Produkt") & ""))
               iIDProdukt = NETCore.Produkty.Produkt.GetID(iIDSkupina, iIDDodavatel, True)

               ' Uses the foreign-currency price, which is why the constructor locks this option
               ' when the currencies differ.
               If chkAktualizovatCenik.Checked Then
                  'zaridi zalozeni / update odpovidajiciho dodavatelskeho produktu

                  Core.NETCore.Partneri.Dodavatel.Cenik.Create(iIDDodavatel, sKod, sZnacka, sPrefix, sNazev, dCena_po_sleve_cizi, True)
               End If

               ' Writes the domestic-currency discounted price.
               If chkAktualizovatPevneCeny.Checked Then
                  'aktualizace nakupni ceny v produktu
                  Core.NETCore.Ceny.Nakupni.Produktove.NakupniCena(iIDProdukt) = dCena_po_sleve
               End If

               ' Recalculates counter prices either for the selected price area only, or for every
               ' entry of GetAreaList. Those entries are read from index 1 and converted with Val.
               If Me.ChkPrepocetPultCen.Checked Then
                  'prepocet pultove ceny
                  If chkJenVybranyRegionalniCenik.Checked Then
                     ' ceny podle vybraneho pultu
                     Core.NETCore.Ceny.Prodejni.Produktove.NavrhnoutPultovouCenuProduktu(iIDProdukt, 1, cboRegionalniCenik.SelectedItem.DataValue)
                  Else
                     ' ceny podle vsech pultu
                     Dim aPricelists = Core.NETCore.PriceAreas.UI.GetAreaList

                     For i = 1 To aPricelists.Count
                        Core.NETCore.Ceny.Prodejni.Produktove.NavrhnoutPultovouCenuProduktu(iIDProdukt, 1, Val(aPricelists(i)))
                     Next
                  End If

                  ' Sits inside the counter-price branch, so selling prices are recalculated only
                  ' after counter prices. SetTlacitka enforces the same dependency in the UI.
                  If chkPrepocetProdejnichCen.Checked Then

                     If chkJenVybranyRegionalniCenik.Checked Then
                        ' ceny podle vybraneho pultu
                        Core.NETCore.Ceny.Prodejni.Produktove.NavrhnoutCenyProduktu(iIDProdukt, cboRegionalniCenik.SelectedItem.DataValue)
                     Else
                        ' ceny podle vsech pultu
                        Dim aPricelists = Core.NETCore.PriceAreas.UI.GetAreaList

                        For i = 1 To aPricelists.Count
                           Core.NETCore.Ceny.Prodejni.Produktove.NavrhnoutCenyProduktu(iIDProdukt, Val(aPricelists(i)))
                        Next
                     End If


                  End If
               End If

               If Me.chkPrepocetRC1.Checked Then

                  ' RC1 is recomputed only when a rule exists for the group, using the warehouse
                  ' of the current session. Otherwise a message box is shown for this item and the
                  ' loop continues.
                  If NETCore.Ceny.Nakupni.Skupinove.GetRuleID(iIDSkupina, RefferencePriceLevel.RC1) > 0 Then
                     NETCore.Ceny.Nakupni.Skupinove.ReferencePrice1(iIDSkupina) = NETCore.Ceny.Nakupni.Skupinove.GetRCPrice(iIDSkupina, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, RefferencePriceLevel.RC1)
                  Else
                     Ixleza.Controls.UI.MsgboxTranslated("Pro kartu " & sKod & " ani pro strukturu, do které je zařazena, nejsou definována pravidla pro výpočet nákupní/referenční ceny (RC1).", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Nothing, "")
                  End If


               End If

               If Me.chkPrepocetRC2.Checked Then

                  ' Same pattern as RC1, but for the RC2 level and ReferencePrice2.
                  If NETCore.Ceny.Nakupni.Skupinove.GetRuleID(iIDSkupina, RefferencePriceLevel.RC2) > 0 Then
                     NETCore.Ceny.Nakupni.Skupinove.ReferencePrice2(iIDSkupina) = NETCore.Ceny.Nakupni.Skupinove.GetRCPrice(iIDSkupina, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, RefferencePriceLevel.RC2)
                  Else
                     Ixleza.Controls.UI.MsgboxTranslated("Pro kartu " & sKod & " ani pro strukturu, do které je zařazena, nejsou definována pravidla pro výpočet nákupní/referenční ceny (RC2).", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Nothing, "")
                  End If

               End If

               ' Runs regardless of ChkPrepocetPultCen. SetTlacitka unchecks
               ' chkJenVybranyRegionalniCenik whenever counter prices are off, so in that case
               ' this step always covers all price areas.
               If Me.chkPrepocetMOCSkupina.Checked Then
                  If Me.chkJenVybranyRegionalniCenik.Checked Then
                     Core.NETCore.Ceny.Prodejni.Produktove.NavrhnoutPultovouCenuSkupiny(iIDSkupina, 1, Me.cboRegionalniCenik.SelectedItem.DataValue, False)
                  Else
                     ' ceny podle vsech pultu
                     Dim aPricelists = Core.NETCore.PriceAreas.UI.GetAreaList

                     For i = 1 To aPricelists.Count
                        Core.NETCore.Ceny.Prodejni.Produktove.NavrhnoutPultovouCenuSkupiny(iIDSkupina, 1, Val(aPricelists(i)), False)
                     Next
                  End If

               End If

            End If

            Finally
               Core.NETCore.Database.Close(oRead, oCommand)
            End Try
         Next

      Catch ex As Exception
         ' Any exception ends the whole loop at the failing item. After it is reported, execution
         ' continues to the progress and UI restore below.
         Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod())
      End Try


      'uzavrit progress bar 
      NETCore.UserInterface.MainForm.GetNew.RaiseProgress()


      Me.Enabled = True
      System.Windows.Forms.Application.DoEvents()
      Me.Cursor = Cursors.Default
      NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
      System.Windows.Forms.Application.DoEvents()

   End Sub

   Private Sub chkJenVybranyRegionalniCenik_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkJenVybranyRegionalniCenik.CheckedChanged
      SetTlacitka()
   End Sub

   Private Sub ChkPrepocetPultCen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkPrepocetPultCen.CheckedChanged
      SetTlacitka()
   End Sub

   Private Sub chkPrepocetProdejnichCen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPrepocetProdejnichCen.CheckedChanged
      SetTlacitka()
   End Sub

   Private Sub chkAktualizovatCenik_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAktualizovatCenik.CheckedChanged
      SetTlacitka()
   End Sub

   Private Sub chkAktualizovatPevneCeny_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAktualizovatPevneCeny.CheckedChanged
      SetTlacitka()
   End Sub

   ''' <summary>
   ''' Keeps the dependent controls consistent. Selling-price recalculation and the single-area
   ''' choice are available only while counter-price recalculation is checked. The area combo is
   ''' enabled only when the single-area choice is checked. Turning counter prices off also clears
   ''' both dependent checkboxes.
   ''' </summary>
   Private Sub SetTlacitka()

      If ChkPrepocetPultCen.Checked Then
         Me.chkPrepocetProdejnichCen.Enabled = True
         Me.chkJenVybranyRegionalniCenik.Enabled = True

         If chkJenVybranyRegionalniCenik.Checked Then
            Me.cboRegionalniCenik.Enabled = True
         Else
            Me.cboRegionalniCenik.Enabled = False
         End If
      Else
         Me.chkPrepocetProdejnichCen.Enabled = False
         Me.chkPrepocetProdejnichCen.Checked = False
         Me.chkJenVybranyRegionalniCenik.Enabled = False
         Me.chkJenVybranyRegionalniCenik.Checked = False
         Me.cboRegionalniCenik.Enabled = False
      End If

   End Sub


End Class
