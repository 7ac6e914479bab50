' Event handlers and helpers that drive a four-step tabbed wizard (Zakladni, Dodavatele,
' Konkurence, Vysledky) for comparing suppliers and competitors. Next and Prev move between tabs
' by key, and OK jumps to the results tab and runs Generate. After each action SetTlacitka
' recomputes which navigation and option controls are enabled, and it rebuilds the query text to
' check its size. Refresh_Dodavatele_Konkurence turns the chosen list items into the iDodavatele
' and iKonkurence collections, so it must run whenever those lists change.
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Ixleza.Controls

Imports Infragistics.Win.UltraWinListView
Imports System.Windows.Forms

Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinTabControl
Imports Core

Partial Public Class frmAdvancedComparator
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Returns every chosen competitor to lstKonkurence, then rebuilds the collections and the
    ''' button state so they match the emptied selection.
    ''' </summary>
    Private Sub btnKonkurenceRemoveAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnKonkurenceRemoveAll.Click
        Dim itemSource As UltraListViewItem, item As UltraListViewItem, subItem As UltraListViewSubItem

        For Each itemSource In Me.lstKonkurence_Vybrana.Items
            ' Subitem values are copied by index after the clone is added, so both lists must
            ' share the same subitem column layout.
            item = itemSource.Clone()
            Me.lstKonkurence.Items.Add(item)

            For Each subItem In itemSource.SubItems
                item.SubItems(subItem.Index).Value = itemSource.SubItems(subItem.Index).Value
            Next
        Next

        ' The source list is emptied only after the copy loop, so the collection being enumerated
        ' is not modified. Removing index 0 repeatedly clears it whatever its count.
        While Me.lstKonkurence_Vybrana.Items.Count > 0
            Me.lstKonkurence_Vybrana.Items.Remove(Me.lstKonkurence_Vybrana.Items(0))
        End While

        Me.Refresh_Dodavatele_Konkurence()
        Me.SetTlacitka()
    End Sub

    ''' <summary>
    ''' Advances one tab by key. Konkurence and Vysledky are left unchanged here, because the
    ''' results tab is reached only through BtnOK.
    ''' </summary>
    Private Sub BtnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNext.Click
        Select Case Me.UltraTabControl1.SelectedTab.Key
            Case "Zakladni"
                Me.UltraTabControl1.Tabs.Item("Dodavatele").Selected = True
            Case "Dodavatele"
                ' Appending "" turns a Nothing tag into an empty string, and Val of that is 0. A
                ' tag of "15" passes, while a missing tag blocks unless chkVsechnyProdukty is
                ' checked.
                If Val(Me.lblPrimarniDodavatel.Tag & "") < 1 And Me.chkVsechnyProdukty.Checked = False Then
                    MsgboxTranslated(860)
                    Exit Sub
                End If

                Me.UltraTabControl1.Tabs.Item("Konkurence").Selected = True
            Case "Konkurence"

            Case "Vysledky"

        End Select

        Me.SetTlacitka()
    End Sub

    ''' <summary>
    ''' Mirrors BtnNext one tab backward, with no validation. Nothing happens on the first tab.
    ''' </summary>
    Private Sub BtnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrev.Click
        Select Case Me.UltraTabControl1.SelectedTab.Key
            Case "Zakladni"

            Case "Dodavatele"
                Me.UltraTabControl1.Tabs.Item("Zakladni").Selected = True
            Case "Konkurence"
                Me.UltraTabControl1.Tabs.Item("Dodavatele").Selected = True

            Case "Vysledky"
                Me.UltraTabControl1.Tabs.Item("Konkurence").Selected = True

        End Select

        Me.SetTlacitka()
    End Sub

    ''' <summary>
    ''' Button states depend on tab position, not key. With four tabs, index 2 enables Prev and OK,
    ''' index 3 enables only Prev, index 1 enables Prev and Next, and index 0 enables only Next.
    ''' </summary>
    Private Sub SetTlacitka()
        If Me.UltraTabControl1.SelectedTab.Index = (Me.UltraTabControl1.Tabs.Count - 2) Then
            Me.BtnPrev.Enabled = True
            Me.BtnNext.Enabled = False
            Me.BtnOK.Enabled = True

        ElseIf Me.UltraTabControl1.SelectedTab.Index = (Me.UltraTabControl1.Tabs.Count - 1) Then
            Me.BtnPrev.Enabled = True
            Me.BtnNext.Enabled = False
            Me.BtnOK.Enabled = False

        ElseIf Me.UltraTabControl1.SelectedTab.Index > 0 And Me.UltraTabControl1.SelectedTab.Index < (Me.UltraTabControl1.Tabs.Count - 2) Then
            Me.BtnPrev.Enabled = True
            Me.BtnNext.Enabled = True
            Me.BtnOK.Enabled = False

        ElseIf Me.UltraTabControl1.SelectedTab.Index = 0 Then
            Me.BtnPrev.Enabled = False
            Me.BtnNext.Enabled = True
            Me.BtnOK.Enabled = False
        End If

        'dodavatele
        If Me.lstDodavatele.SelectedItems.Count = 0 Then
            Me.btnAddPrimaryDodavatel.Enabled = False
            Me.btnAddDodavatel.Enabled = False

        ElseIf Me.lstDodavatele.SelectedItems.Count = 1 Then
            Me.btnAddPrimaryDodavatel.Enabled = True
            Me.btnAddDodavatel.Enabled = True

        ElseIf Me.lstDodavatele.SelectedItems.Count >= 2 Then
            Me.btnAddPrimaryDodavatel.Enabled = False
            Me.btnAddDodavatel.Enabled = True
        End If

        Me.btnRemoveAllDodavatel.Enabled = (Me.lstDodavatele_Vybrani.Items.Count > 0)

        If Me.lstDodavatele_Vybrani.SelectedItems.Count = 0 Then
            Me.btnRemoveDodavatel.Enabled = False
        Else
            Me.btnRemoveDodavatel.Enabled = True
        End If

        ' Uses the same Val(Tag & "") rule as BtnNext, so the remove button is enabled only for a
        ' positive ID.
        If Val(Me.lblPrimarniDodavatel.Tag & "") > 0 Then
            Me.btnRemovePrimaryDodavatel.Enabled = True
        Else
            Me.btnRemovePrimaryDodavatel.Enabled = False
        End If

        'SOUCASTI
        If Me.chkObratkovost_Sklad.Checked = True Then Me.cboSklad.Enabled = True Else Me.cboSklad.Enabled = False
        If Me.chkObratkovost_Stredisko.Checked = True Then Me.cboStredisko.Enabled = True Else Me.cboStredisko.Enabled = False

        ' When the option is unchecked, its dependent checkbox is also cleared, so re-checking
        ' chkMinMax starts with the warehouse restriction off.
        If Me.chkMinMax.Checked = True Then
            Me.chk_MinMax_OmezitSklad.Enabled = True
            Me.OptMinMax_Skupina.Enabled = True
            Me.OptMinMax_Vse.Enabled = True

            If Me.chk_MinMax_OmezitSklad.Checked = True Then Me.cboSkladMinMax.Enabled = True Else Me.cboSkladMinMax.Enabled = False
        Else
            Me.chk_MinMax_OmezitSklad.Enabled = False
            Me.OptMinMax_Skupina.Enabled = False
            Me.OptMinMax_Vse.Enabled = False

            Me.chk_MinMax_OmezitSklad.Checked = False
            Me.cboSkladMinMax.Enabled = False
        End If

        If Me.chkStavySkladu.Checked = True Then
            Me.chkStavySkladu_OmezitNaSklad.Enabled = True
            Me.optStavySkladu_Skupina.Enabled = True
            Me.optStavySkladu_Vse.Enabled = True

            If Me.chkStavySkladu_OmezitNaSklad.Checked = True Then Me.cboSkladZustatky.Enabled = True Else Me.cboSkladZustatky.Enabled = False
        Else
            Me.chkStavySkladu_OmezitNaSklad.Enabled = False
            Me.optStavySkladu_Skupina.Enabled = False
            Me.optStavySkladu_Vse.Enabled = False

            Me.chkStavySkladu_OmezitNaSklad.Checked = False
            Me.cboSkladZustatky.Enabled = False
        End If

        ' The group, subgroup and assortment filters cascade: each level is enabled only when its
        ' parent is checked. Unchecking a parent clears the child checkboxes below it.
        If Me.chkOmezitSkupinu.Checked = True Then
            Me.cboProduktSkupiny.Enabled = True
            Me.chkOmezitPodSkupinu.Enabled = True

            If Me.chkOmezitPodSkupinu.Checked = True Then
                Me.cboProduktPodskupiny.Enabled = True
                Me.chkOmezitSortiment.Enabled = True

                If Me.chkOmezitSortiment.Checked = True Then
                    Me.cboSortimenty.Enabled = True
                Else
                    Me.cboSortimenty.Enabled = False
                End If
            Else
                Me.cboProduktPodskupiny.Enabled = False
                Me.chkOmezitSortiment.Enabled = False
                Me.cboSortimenty.Enabled = False

                Me.chkOmezitSortiment.Checked = False
            End If
        Else
            Me.cboProduktSkupiny.Enabled = False
            Me.cboProduktPodskupiny.Enabled = False
            Me.cboSortimenty.Enabled = False
            Me.chkOmezitPodSkupinu.Enabled = False
            Me.chkOmezitSortiment.Enabled = False

            Me.chkOmezitPodSkupinu.Checked = False
            Me.chkOmezitSortiment.Checked = False
        End If

        If Me.chkOmezitNazev.Checked = True Then Me.cboNazvy.Enabled = True Else Me.cboNazvy.Enabled = False

        If Me.chkOmezitSkupinuKodu.Checked = True Then
            Me.txtKodOd.Enabled = True
            Me.txtKodDo.Enabled = True
        Else
            Me.txtKodOd.Enabled = False
            Me.txtKodDo.Enabled = False
        End If

        If Me.chkOmezitZnacku.Checked = True Then Me.cboZnacka.Enabled = True Else Me.cboZnacka.Enabled = False

        ' GetQuery rebuilds the full query on every call. pnSizeExceed appears once its text is
        ' longer than 65536 characters.
        If Me.GetQuery.Length > 65536 Then
            pnSizeExceed.Visible = True
        Else
            pnSizeExceed.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Builds the supplier list with the primary ID first, when the tag holds a positive value,
    ''' followed by each chosen supplier's ID subitem in list order.
    ''' </summary>
    Private Sub Refresh_Dodavatele_Konkurence()
        Dim t As Collection, item As UltraListViewItem, c As Konkurence

        t = New Collection

        If Val(Me.lblPrimarniDodavatel.Tag & "") > 0 Then
            t.Add(Val(Me.lblPrimarniDodavatel.Tag))
        End If

        For Each item In Me.lstDodavatele_Vybrani.Items
            t.Add(item.SubItems.Item("ID").Value)
        Next

        Me.iDodavatele = t

        t = New Collection

        For Each item In Me.lstKonkurence_Vybrana.Items
            ' Each competitor takes its ID from the "ID" subitem and its Dodavatel value from the
            ' "Skupina" subitem.
            c.ID = item.SubItems.Item("ID").Value
            c.Dodavatel = item.SubItems.Item("Skupina").Value
            ' Replacing the hyphens leaves only letters, digits and underscores. A new key is
            ' generated on every refresh, so keys from earlier calls are not reused.
            c.TableKey = Replace(Guid.NewGuid.ToString, "-", "_")

            t.Add(c)
        Next

        Me.iKonkurence = t
    End Sub

    ''' <summary>
    ''' Selects the results tab before generating, so afterwards SetTlacitka sees the last tab and
    ''' disables both Next and OK.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.UltraTabControl1.Tabs.Item("Vysledky").Selected = True
        ' Panel6 is disabled while Generate runs on the UI thread. DoEvents lets the tab switch
        ' and the disabled state paint before the work starts.
        Me.Panel6.Enabled = False : Application.DoEvents()
        Me.Generate()
        Me.Panel6.Enabled = True
        Me.SetTlacitka()
    End Sub
End Class
