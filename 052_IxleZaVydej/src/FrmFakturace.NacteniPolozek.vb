' Loads the item rows of chosen dispatch notes into the form's tree and list view, totals the
' checked items, sets which invoicing buttons are enabled, reports how many invoices the partner
' already got today and checks that checked notes use the partner's currency. NacistPolozky hangs
' each item under a parent node keyed "<id>_V" that must already exist in treeFakturace. Prepocet
' sums the checked children into the two total labels. Set_Tlacitka then reads the net total back
' from lblCelkemBezDPH, so it reflects whatever Prepocet last wrote. The "Vydat" check cells,
' iIDPartner and the Loaded flag are shared by all these methods.
Imports Infragistics.Win.UltraWinTree
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinListView
Imports Core.NETCore
Imports Ixleza.Controls


Partial Public Class FrmFakturace
    Inherits Ixleza.Controls.IForm


    ''' <summary>
    ''' Takes the IDs of dispatch notes (rows of DOKLADY_Prijemky) and adds their item rows both as
    ''' child nodes of the matching tree parents and as list view items. The caller's list is
    ''' emptied in the Finally block, even when loading fails.
    ''' </summary>
    Private Sub NacistPolozky(ByVal IDs As List(Of Integer))
        If IDs.Count = 0 Then Exit Sub
        Dim scmd As New SqlCommand
        Dim SDR As SqlDataReader = Nothing
        Dim I As Integer
        Dim vIDs As String
        Try
            ' The list view is cleared but the tree is not, so the tree's existing child nodes
            ' stay in place.
            lstItems.Items.Clear()
            lstItems.BeginUpdate()
            lstItems.ViewSettingsDetails.ImageSize = Nothing

            vIDs = ""

            ' Only the first ID gets a leading space; later ones get a comma. For IDs {5, 7} the
            ' result is " 5,7", which is wrapped into "( 5,7)" for the IN filter.
            For Each I In IDs
                If vIDs.Length = 0 Then
                    vIDs = vIDs & " " & CStr(I)
                Else
                    vIDs = vIDs & "," & CStr(I)
                End If
            Next
            vIDs = "(" & vIDs & ")"
            Dim Sql As String
            ' The ID_Doklad = -1 test sits in WHERE, so receipt rows with no matching view row
            ' (NULL there) are dropped along with items already tied to another document. The
            ' isnull defaults make missing prices and VAT rates 0 and a missing original document
            ' -1.
            Sql = "SELECT     DOKLADY_Polozky.ID, " & _
                  "			DOKLADY_Polozky.ID_Prijemka as ID_Vydejka, " & _
                  "           DOKLADY_Polozky.Mnozstvi_Vydej , " & _
                  "            a_Ciselnik.Val_3 AS MJednotka_Zkratka, " & _
                  "            DOKLADY_Polozky.Cena_MJ_Nakupni * Mnozstvi_Vydej as Cena_Nakupni, " & _
                  "           DOKLADY_Polozky.Cena_MJ_PoSleve, " & _
                  "            isnull(DOKLADY_Polozky.Cena_Celkem_PoSleve_Cizi,0.0) as Cena_Celkem_PoSleve , " & _
                  "           isnull(DOKLADY_Polozky.DPHSazba,0.0) as DPHSazba , " & _
                  " 			v_DOKLADY_Polozky_Vydej.FullItemName, " & _
                  "			v_DOKLADY_Polozky_Vydej.Name, " & _
                  "			v_DOKLADY_Polozky_Vydej.ProductCode, " & _
                  "			v_DOKLADY_Polozky_Vydej.GroupCode, " & _
                  "			v_DOKLADY_Polozky_Vydej.BrandName, " & _
                  "			v_DOKLADY_Polozky_Vydej.SupplierName, " & _
                  "			DOKLADY_Prijemky.Datum , " & _
                  "			DOKLADY_Prijemky.Cislo, " & _
                  "           isnull(DOKLADY_Polozky.ID_Doklad_2, -1) AS IDPuvodniDoklad, " & _
                  "			DOKLADY_CIS_Druhy.Nazev + CASE WHEN DOKLADY_CIS_FormyUhrady.ID IS NULL THEN '' ELSE ' (' + DOKLADY_CIS_FormyUhrady.FormaUhrady + ')' END as DruhPuvodnihoDokladu, " & _
                  "			CASE WHEN isnull(SHOP_EnhancedInfo_SPZ.ID,-1) = -1 THEN '' ELSE SHOP_EnhancedInfo_SPZ.SPZ END as SPZ, " & _
                  "			CASE WHEN isnull(SHOP_EnhancedInfo_SPZ.ID,-1) = -1 THEN '' ELSE SHOP_EnhancedInfo_SPZ.Search_Description END as Search_Description, " & _
                  "           DOKLADY_Polozky.Poznamka " & _
                  "FROM		(SELECT ID, ID_Typ,Cislo,Datum FROM DOKLADY_Prijemky with (nolock) WHERE ID IN " & vIDs & ") DOKLADY_Prijemky  " & _
                  "			LEFT JOIN " & _
                  "			v_DOKLADY_Polozky_Vydej with (nolock) ON DOKLADY_Prijemky.ID=v_DOKLADY_Polozky_Vydej.ID_Prijemka  " & _
                  "			LEFT JOIN  " & _
                  "			DOKLADY_Polozky with (nolock) ON v_DOKLADY_Polozky_Vydej.ID=DOKLADY_Polozky.ID " & _
                  "			LEFT JOIN " & _
                  "			a_Ciselnik with (nolock) ON DOKLADY_Polozky.ID_MJednotka = a_Ciselnik.ID " & _
                  "			LEFT JOIN " & _
                  "			SHOP_EnhancedInfo_SPZ with (nolock) ON DOKLADY_Polozky.ID_Vozidlo = SHOP_EnhancedInfo_SPZ.ID " & _
                  "			LEFT JOIN " & _
                  "			DOKLADY PuvodniDoklad with (nolock) ON DOKLADY_Polozky.ID_Doklad_2 = PuvodniDoklad.ID " & _
                  "			LEFT JOIN " & _
                  "			DOKLADY_CIS_Druhy with (nolock) ON PuvodniDoklad.ID_DruhDokladu = DOKLADY_CIS_Druhy.ID " & _
                  "			LEFT JOIN " & _
                  "			DOKLADY_CIS_FormyUhrady with (nolock) ON PuvodniDoklad.ID_FormaUhrady = DOKLADY_CIS_FormyUhrady.ID " & _
                  "WHERE      v_DOKLADY_Polozky_Vydej.ID_Doklad= -1 " & _
                  "                     "

            scmd.CommandText = Sql
            scmd.Connection = Database.Connection

            SDR = scmd.ExecuteReader
            Dim Parent As UltraTreeNode
            Dim Child As UltraTreeNode
            Dim LvItem As UltraListViewItem

            ' Rows whose parent node is not in the tree are read and skipped, so only notes
            ' already shown as parents get items.
            Do While SDR.Read
                Parent = treeFakturace.GetNodeByKey(SDR("ID_Vydejka") & "_V")
                If Not Parent Is Nothing Then
                    ' The "_P" suffix keeps item keys apart from the "_V" keys of parent nodes, so
                    ' an item and a note with the same numeric ID can both sit in the tree.
                    Child = New UltraTreeNode(SDR("ID") & "_P")
                    Parent.Nodes.Add(Child)
                    ' A child inherits its parent's check. An Indeterminate or Unchecked parent
                    ' yields an Unchecked child.
                    If Parent.Cells("Vydat").Value = CheckState.Checked Then
                        Child.Cells("Vydat").Value = CheckState.Checked
                    Else
                        Child.Cells("Vydat").Value = CheckState.Unchecked
                    End If
                    ' Appending "" turns a DBNull value into an empty string before Trim, so
                    ' missing text becomes "" rather than raising an error.
                    Child.Cells("kod_produktu").Value = Trim(SDR("ProductCode") & "")
                    Child.Cells("kod_skupiny").Value = SDR("GroupCode")
                    Child.Cells("Vyrobce").Value = Trim(SDR("BrandName") & "")
                    Child.Cells("Nazev").Value = Trim(SDR("Name") & "")
                    Child.Cells("mnozstvi").Value = SDR("Mnozstvi_Vydej")
                    Child.Cells("CenaMJ").Value = SDR("Cena_MJ_PoSleve")
                    Child.Cells("CenaCelkem").Value = SDR("Cena_Celkem_PoSleve")
                    Child.Cells("DPHSazba").Value = SDR("DPHSazba")
                    Child.Cells("IDPuvodniDoklad").Value = SDR("IDPuvodniDoklad")


                    ' The list view item is keyed by the bare item ID and copies the child's check
                    ' state, so the tree and the list start out in step.
                    LvItem = New UltraListViewItem(CStr(SDR("ID")))
                    lstItems.Items.Add(LvItem)
                    LvItem.Value = Trim(SDR("ProductCode") & "")
                    LvItem.CheckState = Child.Cells("Vydat").Value


                    LvItem.SubItems("kod_skupiny").Value = SDR("GroupCode")
                    LvItem.SubItems("Vyrobce").Value = Trim(SDR("BrandName") & "")
                    LvItem.SubItems("Nazev").Value = Trim(SDR("Name") & "")
                    LvItem.SubItems("mnozstvi").Value = SDR("Mnozstvi_Vydej")
                    LvItem.SubItems("CenaMJ").Value = SDR("Cena_MJ_PoSleve")
                    LvItem.SubItems("CenaCelkem").Value = SDR("Cena_Celkem_PoSleve")
                    LvItem.SubItems("DPH").Value = SDR("DPHSazba")
                    LvItem.SubItems("Vydejka").Value = SDR("Cislo")
                    LvItem.SubItems("Datum").Value = SDR("Datum")
                    ' A plate is padded to 12 characters so descriptions line up. "1AB2345" with
                    ' description "X" gives "1AB2345     [X]". Without a plate the cell stays
                    ' empty.
                    LvItem.SubItems("Vehicle").Value = IIf(Trim(SDR("SPZ") & "") <> "", Trim(SDR("SPZ") & "").PadRight(12, " "c) & " [" & Trim(SDR("Search_Description") & "") & "]", "")
                    ' The query already maps a missing original document to -1. Val stores it as a
                    ' number, so "-1" becomes -1.
                    LvItem.SubItems("IDPuvodniDoklad").Value = Val(SDR("IDPuvodniDoklad") & "")
                    LvItem.SubItems("PuvodniDoklad").Value = SDR("DruhPuvodnihoDokladu")
                    LvItem.SubItems("Poznamka").Value = SDR("Poznamka")
                End If
            Loop
            lstItems.SubItemColumns("kod_skupiny").SubItemAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            ' Exit Sub inside Try still runs the Finally block, so EndUpdate and the reader close
            ' happen on success too.
            Exit Sub
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            lstItems.EndUpdate()
            Database.Close(SDR, scmd)
            IDs.Clear()
        End Try
    End Sub

    ''' <summary>
    ''' Counts the partner's documents dated on the server's current day whose ID_DruhDokladu is 1
    ''' or 6 and whose ID_TypDokladu is 2. A positive count is shown in InfoLabel1 between localized
    ''' texts 907 and 908.
    ''' </summary>
    Private Sub GetFakturaceInfo()
        Dim scmd As SqlCommand = Nothing
        Try
            ' The bounds run from the server date at 00:00:00 inclusive to 00:00:00 of the next
            ' day exclusive, so the whole day is counted. The literal is day.month.year, so
            ' the connection must read dates in that order.
            scmd = New SqlCommand("SELECT count(*) as CID from  (SELECT * FROM (SELECT * FROM DOKLADY with (nolock) WHERE ID_DruhDokladu=" & 1 & " OR ID_DruhDokladu=" & 6 & ") DOKLADY WHERE " & _
                                         "         Datum>='" & Format(Core.DateTime.ServerDateTime.ServerDate, "dd.MM.yyyy 00:00:00") & "' AND " & _
                                         "               Datum<'" & Format(DateAdd(DateInterval.Day, 1, Core.DateTime.ServerDateTime.ServerDate), "dd.MM.yyyy 00:00:00") & "' AND " & _
                                         "               ID_Kontakt=" & iIDPartner & " AND ID_TypDokladu=" & 2 & ") DTBL ", Database.Connection)
            ' Val of the scalar plus "" yields 0 when the query returns nothing, so the label is
            ' then reset.
            Dim PocetFakturDnes As Integer = Val(scmd.ExecuteScalar & "")
            If PocetFakturDnes > 0 Then
                InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.InfoText
                InfoLabel1.SetInfoText(Translator.LocalizedString(907) & " " & CStr(PocetFakturDnes) & " " & Translator.LocalizedString(908), 0)
            Else
                InfoLabel1.ResetInfoText()
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            If scmd IsNot Nothing Then Database.Close(scmd)
        End Try
    End Sub


    ''' <summary>
    ''' Recomputes which invoice, receipt, credit note and related buttons are enabled. It does
    ''' nothing until Loaded is True.
    ''' </summary>
    Private Sub Set_Tlacitka()
        If Loaded = False Then
            Exit Sub
        End If
        Try
            Dim Child As UltraTreeNode
            Dim Parent As UltraTreeNode
            Dim Zaporna As Boolean
            Dim Kladna As Boolean

            Kladna = False
            Zaporna = False


            ' A positive result from GetFirstSD enables the main actions and hides pnNoItemsInfo.
            ' Zero or less disables them and shows that panel. The credit note button is switched
            ' off in both branches and decided below.
            If Not GetFirstSD() <= 0 Then
                btnFaktura.Enabled = True
                btnParagon.Enabled = True
                UltraToolbarsManager1.Tools("FakturaOther1").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("ParagonOther1").SharedProps.Enabled = True
                btnPridat.Enabled = True
                pnNoItemsInfo.Visible = False
                btnDobropis.Enabled = False
                btnNextOptions.Enabled = True
            Else
                btnFaktura.Enabled = False
                btnParagon.Enabled = False
                UltraToolbarsManager1.Tools("FakturaOther1").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("ParagonOther1").SharedProps.Enabled = False
                pnNoItemsInfo.Visible = True
                btnPridat.Enabled = False
                btnDobropis.Enabled = False
                btnNextOptions.Enabled = False
            End If


            ' Only checked child items are looked at. A checked item with a negative quantity
            ' marks the selection as containing returns.
            For Each Parent In treeFakturace.Nodes
                For Each Child In Parent.Nodes
                    If Child.Cells("Vydat").Value = CheckState.Checked Then
                        If Child.Cells("mnozstvi").Value < 0 Then
                            Zaporna = True
                        Else
                            Kladna = True
                        End If
                    End If
                Next
            Next


            ' The credit note button is enabled only when a checked item has a negative quantity
            ' and the net total is below zero. This runs after the branch above, so it can enable
            ' the button even when that branch disabled everything else.
            If Zaporna And Database.cSysnum(lblCelkemBezDPH.Text) < 0 Then
                btnDobropis.Enabled = True
            Else
                btnDobropis.Enabled = False
            End If

            ' When negative invoices are not allowed, a negative net total overrides the enabling
            ' done above. The receipt check below works the same way with its own setting.
            If PovolitZaporneFaktury = False Then
                If Database.cSysnum(lblCelkemBezDPH.Text) < 0 Then
                    UltraToolbarsManager1.Tools("FakturaOther1").SharedProps.Enabled = False
                    btnFaktura.Enabled = False
                End If
            End If

            If PovolitZaporneParagony = False Then
                If Database.cSysnum(lblCelkemBezDPH.Text) < 0 Then
                    UltraToolbarsManager1.Tools("ParagonOther1").SharedProps.Enabled = False
                    btnParagon.Enabled = False
                End If
            End If

            ' The fixed message replaces the daily invoice count only when both negative invoices
            ' and negative receipts are barred. In every other case the count query runs.
            If PovolitZaporneParagony = False And PovolitZaporneFaktury = False And Database.cSysnum(lblCelkemBezDPH.Text) < 0 Then
                InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.InfoText
                InfoLabel1.SetInfoText("Fakturu ani paragon nelze vystavit pokud je celková částka záporná.", 0)
            Else
                GetFakturaceInfo()
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub
    ''' <summary>
    ''' Adds up the CenaCelkem of every checked child node into the net total. Each amount is also
    ''' multiplied by 1 plus its rate over 100, so 100 at rate 21 adds 121. The second label
    ''' therefore holds the gross total, not the VAT alone.
    ''' </summary>
    Private Sub Prepocet()
        If Loaded = False Then
            Exit Sub
        End If
        Try
            Dim Child As UltraTreeNode
            Dim Parent As UltraTreeNode

            Dim sumCena As Double = 0.0
            Dim sumDPH As Double = 0.0
            For Each Parent In treeFakturace.Nodes
                For Each Child In Parent.Nodes
                    If Child.Cells("Vydat").Value = CheckState.Checked Then
                        sumCena = sumCena + Child.Cells("CenaCelkem").Value
                        sumDPH = sumDPH + (Child.Cells("CenaCelkem").Value * (1 + (Child.Cells("DPHSazba").Value / 100)))
                    End If
                Next
            Next
            ' The format groups digits with spaces and keeps two decimals. Set_Tlacitka parses
            ' this text back with Database.cSysnum, so the two methods must agree on it.
            lblCelkemBezDPH.Text = Format(sumCena, "# ### ##0.00")
            lblCelkemSDPH.Text = Format(sumDPH, "# ### ##0.00")
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub
    ''' <summary>
    ''' Refreshes button states after a key press. It does not call Prepocet, so the totals it reads
    ''' are the last ones written.
    ''' </summary>
    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Set_Tlacitka()
    End Sub

    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Returns False at the first checked or partly checked parent whose dispatch note currency
    ''' differs from the partner's invoicing currency, after showing a message. Unchecked parents
    ''' are not examined.
    ''' </summary>
    Private Function ValidateItems() As Boolean
        Dim PartnerIDCurrency As Integer = NETCore.Partneri.Partner.IDCurrency(iIDPartner)
        Dim P As UltraTreeNode
        Dim N As UltraTreeNode
        For Each P In treeFakturace.Nodes
            If P.Cells("Vydat").Value = CheckState.Checked Or P.Cells("Vydat").Value = CheckState.Indeterminate Then
                ' Val reads the leading digits of the key, so "123_V" gives 123.
                Dim Vsd_id As Integer = Val(P.Key)
                Dim Currency As Integer = Warehouse.Vydejka.IDMenaCizi(Vsd_id)
                If Currency <> PartnerIDCurrency Then
                    Ixleza.Controls.UI.MsgboxTranslated("Všechny výdejky musí být v měně fakturace zákazníka. U výdejek vystavených v jiné měně je potřeba nejprve měnu změnit.", MsgBoxStyle.Information, Nothing, "")
                    Return False
                End If
            End If
        Next
        Return True
    End Function
End Class
