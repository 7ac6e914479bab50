' Partial form code that acts on the selected product group (CtlProductGroup1.IDSkupina) and the
' contact iIDKontakt, covering pricing, classification, stock limits and serial numbers. Margin
' and counter-price edits compute a price from nm_Cena_MJ_PoSleve. That price is stored per
' product or per group, depending on GlobalniCenovaPolitika for the contact, followed by the
' matching NavrhnoutCeny call and GetMOCInfo(True). The other handlers open warehouse card
' editors, move focus through the foreign-currency fields, run Prepocet_Cizi, replace the group's
' classification, and set the quantity from the serial-number dialog before calling Ulozit.
Imports System.Data.SqlClient
Imports Ixleza.Controls
Imports Core.Shared.cSystem
Imports Core.Shared.cSystem.cTranslation
Imports Core
Imports Core.cCache
Imports InterfaceDefinition
Imports Core.cPrinting
Imports Core.NETCore.Database
Imports Core.NETCore.UI
Imports Core.Shared.NETCore.UI
Imports Core.NETCore.Produkty.Produkt
Imports Core.NETCore.Produkty.Skupina
Imports Core.NETCore.Produkty.Sortiment
Imports Core.NETCore.Produkty.Podskupina
Imports Core.NETCore.Produkty.Struktura
Imports Core.NETCore.Warehouse.Prijemky.PrijemkaZbozi
Imports Core.NETCore.Warehouse.SkladoveKarty.Karta
Imports IxleZa.Global
Imports IxleZa.Global.LocalDatabase
Imports IxleZa.Global.devOne_1
Imports IxleZa.Global.gCislovani
Imports IxleZa.Global.Prijemky.adoUtils
Imports Ixleza.Windows.Forms
Imports Core.NETCore.UI.Appearance
Imports CrystalDecisions.CrystalReports.Engine
Imports Infragistics.Win
Imports System.Data.OleDb
Imports Core.NETCore.Warehouse.Prijemky
Imports System.Convert
Imports Core.NETCore.Warehouse.SkladoveKarty
Imports Core.Shared.NETCore.Produkty.Sortiment.Vlastnosti.EAN
Imports Core.NETCore.Produkty.Vlastnosti
Imports Core.Shared.NETCore.Produkty.Produkt.Vlastnosti


Partial Public Class Polozka_Zbozi
	Inherits IForm

#Region "Private member"

	''' <summary>
	''' Plain holder for a set of numeric values, each starting at zero, with no behaviour of its
	''' own.
	''' </summary>
	Private Class ItemInfo
		Public Property MOC As Double = 0D
           Public Property Marze As Double = 0D
           Public Property NCLast As Double = 0D
           Public Property NCMax As Double = 0D
           Public Property NCMin As Double = 0D
           Public Property Narust As Double = 0D
           Public Property Min As Double = 0D
           Public Property Max As Double = 0D
           Public Property Sklad As Double = 0D
	End Class

	''' <summary>
	''' Selects the basis for the recalculation routines; the foreign surcharge field passes Kus
	''' when it loses focus.
	''' </summary>
	Public Enum DruhVypoctuPolozek
		Kus = 1
		Celkem = 2
	End Enum

	Private Enum SerialNumStateChangeMode
		ZmenaKartyProduktu = 1
		ZmenaPoctuSeriovychCisel = 2
	End Enum


#End Region

       Private Sub btnEditMarze_Click(sender As System.Object, e As System.EventArgs) Handles btnEditMarze.Click
           ' InputBox returns an empty string on Cancel, so the next line treats a cancel and an
           ' empty entry the same way; the prompt is prefilled with the margin currently shown.
           Dim sNewMarze As String = InputBox("Zadejte marži %", "Zadání marži %", Me.lblMarze.Text)
           If sNewMarze = "" Then Exit Sub
           ' cSysnum turns the entered text into the number used as a percentage.
           Dim dNewMarze As Double = cSysnum(sNewMarze)

           ' The product ID comes from the group and the contact, and only the per-product branch
           ' below uses it.
           Dim iIDProdukt = Core.NETCore.Produkty.Produkt.GetID(CtlProductGroup1.IDSkupina, iIDKontakt, True)

           ' If the contact has no global pricing policy, the price is stored for the product;
           ' otherwise it is stored under the group ID and the group's prices are recomputed.
           ' Example: a price after discount of 100 and a margin of 25 give 100 * (1 + 25/100) =
           ' 125 in either branch.
           If Not Core.Shared.NETCore.Ceny.Prodejni.Zakaznika.GlobalniCenovaPolitika(iIDKontakt) Then
               Me.lblMOC.Text = (Me.nm_Cena_MJ_PoSleve.Value * (1 + dNewMarze / 100))
               Me.lblMarze.Text = dNewMarze
               Core.NETCore.Ceny.Prodejni.Produktove.PultovaCena(iIDProdukt, -1) = (Me.nm_Cena_MJ_PoSleve.Value * (1 + dNewMarze / 100))
               Core.NETCore.Ceny.Prodejni.Produktove.NavrhnoutCenyProduktu(iIDProdukt, -1)
           Else
               Me.lblMOC.Text = (Me.nm_Cena_MJ_PoSleve.Value * (1 + dNewMarze / 100))
               Me.lblMarze.Text = dNewMarze
               Core.NETCore.Ceny.Prodejni.Produktove.PultovaCena(CtlProductGroup1.IDSkupina, -1) = (Me.nm_Cena_MJ_PoSleve.Value * (1 + dNewMarze / 100))
               Core.NETCore.Ceny.Prodejni.Produktove.NavrhnoutCenySkupiny(CtlProductGroup1.IDSkupina, -1)
           End If

           ' Runs after the new counter price is stored, so GetMOCInfo sees the updated value.
           GetMOCInfo(True)
       End Sub

       Private Sub cboMJednotky_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMJednotky.ValueChanged

           Try

               ' Both secondary unit labels copy the selected unit's display text; if nothing is
               ' selected, the exception is swallowed and the labels keep their previous text.
               Me.lblMJ2.Text = Me.cboMJednotky.SelectedItem.DisplayText

               Me.lblMJ2.Text = Me.lblMJ2.Text
               Me.lblMJ3.Text = Me.lblMJ2.Text

           Catch
           End Try
       End Sub

       Private Sub btnMinMax_Click(sender As System.Object, e As System.EventArgs) Handles btnMinMax.Click
           ' Opens the group-level warehouse card editor for the selected group.
           Core.NETCore.Warehouse.SkladoveKarty.Skupina.GetNew.Open(CtlProductGroup1.IDSkupina)
       End Sub

       Private Sub btnMinMaxDodavatel_Click(sender As System.Object, e As System.EventArgs) Handles btnMinMaxDodavatel.Click
           Dim IDProdukt = Core.NETCore.Produkty.Produkt.GetID(CtlProductGroup1.IDSkupina, Me.iIDKontakt, True)
           ' The card is looked up for the resolved product in the current session's warehouse and
           ' then opened.
           Karta.GetNew.Open(Karta.GetID(IDProdukt, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, False))
       End Sub

       Private Sub nmPriplatkyCizi_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles nmPriplatkyCizi.KeyDown
           ' Up returns to the foreign total price; Down and Enter go to BtnRetry while adding new
           ' items and to BtnOK otherwise.
           Select Case e.KeyData
               Case Keys.Up
                   Me.nm_Cena_Celkem_Cizi.Focus()
               Case Keys.Down, Keys.Enter
                   If AddNewMode = True Then
                       Me.BtnRetry.Focus()
                   Else
                       Me.BtnOK.Focus()
                   End If
           End Select

       End Sub

       Private Sub nmPriplatkyCizi_Leave(sender As Object, e As System.EventArgs) Handles nmPriplatkyCizi.Leave
           ' Recalculates the foreign-currency values per unit whenever the field is left, so the
           ' edited surcharge is applied even when focus moves by mouse.
           Me.Prepocet_Cizi(DruhVypoctuPolozek.Kus)
       End Sub

       Private Sub btnZmenitZarazeni_Click(sender As System.Object, e As System.EventArgs) Handles btnZmenitZarazeni.Click
           Try
               'Replace Selection
               Dim novyStatus = ReplaceZarazeni(iZarazeniSkupiny)
               If novyStatus.Provest Then
                   Dim _NewZarazeniSkupiny As ZarazeniSkupiny = Nothing
                   'Zařazení skupiny
                   _NewZarazeniSkupiny.IDSortiment = novyStatus.IDNovySortiment
                   ' The hierarchy is derived upward in order: the subgroup comes from the new
                   ' sortiment, then the group from that subgroup, so each lookup depends on the
                   ' one before it.
                   _NewZarazeniSkupiny.IDPPodskupina = Core.NETCore.Produkty.Struktura.IDPodskupina(novyStatus.IDNovySortiment)
                   _NewZarazeniSkupiny.IDPSkupina = Core.NETCore.Produkty.Struktura.IDSkupina(_NewZarazeniSkupiny.IDPPodskupina)
                   ' Assigning the whole structure through Zarazeni stores the new classification
                   ' for the selected group.
                   Core.NETCore.Produkty.Skupina.Zarazeni(CtlProductGroup1.IDSkupina) = _NewZarazeniSkupiny
                   'Ceny
                   If novyStatus.PrepocitatCeny Then
                       ' Group prices are recomputed only when the dialog asked for it, and only
                       ' after the new classification is stored.
                       Core.NETCore.Ceny.Prodejni.Produktove.NavrhnoutCenySkupiny(CtlProductGroup1.IDSkupina, -1)
                   End If
                   ' Called once the classification and any price update are stored, so the form
                   ' displays the new structure.
                   RefreshStructureInfo()
               End If
           Catch ex As Exception
               ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
           End Try
       End Sub

       Private Sub CtlProductGroup1_Load(sender As System.Object, e As System.EventArgs) Handles CtlProductGroup1.Load

       End Sub

       Private Sub CtlMinicrossItem1_Load(sender As Object, e As System.EventArgs) Handles CtlMinicrossItem1.Load

       End Sub

       ''' <summary>
       ''' F6 repeats the margin edit of btnEditMarze; F7 sets the counter price directly.
       ''' </summary>
       Private Sub Polozka_Zbozi_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

           Select Case e.KeyCode
               Case Keys.F6
                   Dim sNewMarze As String = InputBox("Zadejte marži %", "Zadání marži %", Me.lblMarze.Text)
                   If sNewMarze = "" Then Exit Sub
                   Dim dNewMarze As Double = cSysnum(sNewMarze)

                   Dim iIDProdukt = Core.NETCore.Produkty.Produkt.GetID(CtlProductGroup1.IDSkupina, iIDKontakt, True)

                   If Not Core.Shared.NETCore.Ceny.Prodejni.Zakaznika.GlobalniCenovaPolitika(iIDKontakt) Then
                       Me.lblMOC.Text = (Me.nm_Cena_MJ_PoSleve.Value * (1 + dNewMarze / 100))
                       Me.lblMarze.Text = dNewMarze
                       Core.NETCore.Ceny.Prodejni.Produktove.PultovaCena(iIDProdukt, -1) = (Me.nm_Cena_MJ_PoSleve.Value * (1 + dNewMarze / 100))
                       Core.NETCore.Ceny.Prodejni.Produktove.NavrhnoutCenyProduktu(iIDProdukt, -1)
                   Else
                       Me.lblMOC.Text = (Me.nm_Cena_MJ_PoSleve.Value * (1 + dNewMarze / 100))
                       Me.lblMarze.Text = dNewMarze
                       Core.NETCore.Ceny.Prodejni.Produktove.PultovaCena(CtlProductGroup1.IDSkupina, -1) = (Me.nm_Cena_MJ_PoSleve.Value * (1 + dNewMarze / 100))
                       Core.NETCore.Ceny.Prodejni.Produktove.NavrhnoutCenySkupiny(CtlProductGroup1.IDSkupina, -1)
                   End If

                   GetMOCInfo(True)

               Case Keys.F7
                   ' The prompt starts at "0", and only a positive value is applied, so leaving
                   ' zero or entering a negative number changes nothing.
                   Dim dNewMoc As Double = cSysnum(InputBox("Zadejte MOC", "Zadání MOC", "0"))

                   If dNewMoc > 0 Then
                       Dim iIDProdukt = Core.NETCore.Produkty.Produkt.GetID(CtlProductGroup1.IDSkupina, iIDKontakt, True)

                       If Not Core.Shared.NETCore.Ceny.Prodejni.Zakaznika.GlobalniCenovaPolitika(iIDKontakt) Then
                           ' Uses the same product-versus-group choice as the margin edit, but
                           ' stores the entered amount unchanged, with no margin applied.
                           Core.NETCore.Ceny.Prodejni.Produktove.PultovaCena(iIDProdukt, -1) = dNewMoc
                           Core.NETCore.Ceny.Prodejni.Produktove.NavrhnoutCenyProduktu(iIDProdukt, -1)
                       Else
                           Core.NETCore.Ceny.Prodejni.Produktove.PultovaCena(CtlProductGroup1.IDSkupina, -1) = dNewMoc
                           Core.NETCore.Ceny.Prodejni.Produktove.NavrhnoutCenySkupiny(CtlProductGroup1.IDSkupina, -1)
                       End If

                       GetMOCInfo(True)

                   End If

           End Select

       End Sub

       Private Sub btnSerCisla_Click(sender As System.Object, e As System.EventArgs) Handles btnSerCisla.Click
           ' The dialog receives the item, group, document and contact IDs plus the read-only
           ' flag.
           Dim frmSer As New frmSerialNumAdd(Me.iID, CtlProductGroup1.IDSkupina, Me.iIDDoklad, Me.iIDKontakt, Me.iReadOnly)
           frmSer.ShowDialog()
           ' The quantity becomes the number of serial-number rows in the dialog's grid; this line
           ' must run before Dispose because the grid belongs to the dialog.
           Me.nmeMnozstvi.Value = frmSer.AX_SerialNum1.Grd.Rows.Count
           frmSer.Dispose()
           ' GetSerNumInfo runs before Ulozit, so Ulozit receives the quantity just taken from the
           ' dialog.
           GetSerNumInfo()
           Ulozit()
       End Sub
   End Class
