' Runs a step-by-step dialog that creates a new product group from a brand, a number (typed by
' hand or picked from a list), a name and any number of checked suppliers. NextStep checks each
' tab before moving on and stores the chosen values in the private fields. PrevStep moves back a
' tab. SetTlacitka sets the buttons for the current tab and binds the supplier editors to the
' selected list row. The editors' ValueChanged handlers write each supplier's cross number, cross
' name and purchase price into that row's subitems, so the list itself holds the supplier data.
' Nothing is written to the database until the Closing handler runs with an OK result; it then
' creates or reuses the group and saves every checked supplier, and NewID returns the group ID to
' the caller.
Imports ADODB
Imports Core.NETCore.Database
Imports Core.CurrentConnection
Imports Translator
Imports Ixleza.Controls.UI

Public Class FrmNoveCislo
    ''' <summary>
    ''' Group ID behind NewID; -1 means no group yet. Closing reuses a positive value, so a retry
    ''' after an error does not create a second group.
    ''' </summary>
    Private iID As Integer = -1
    ''' <summary>
    ''' Number chosen on tab 2 or tab 3. It goes to Skupina.Create and Minicross.Add and is shown in
    ''' the info label.
    ''' </summary>
    Private Cislo As String = ""
    ''' <summary>
    ''' Filled with the same text as Cislo on both number paths before being passed to
    ''' Skupina.Create.
    ''' </summary>
    Private CisloTecDoc As String = ""
    ''' <summary>
    ''' Brand text stored when leaving the first tab; used by Create, Minicross.Add and the info
    ''' label.
    ''' </summary>
    Private Znacka As String = ""
    ''' <summary>
    ''' ID of the name picked on tab 4 (the "ID" cell of the selected grid row), passed to Create
    ''' and used to resolve the name shown in the info label.
    ''' </summary>
    Private IDNazev As String = -1

    ''' <summary>
    ''' Read by the caller after the dialog closes: the created or reused group ID after OK, -1
    ''' after Storno.
    ''' </summary>
    Property NewID() As Integer
        Get
            NewID = iID
        End Get
        Set(ByVal Value As Integer)
            iID = Value
        End Set
    End Property
    Public Sub New()
        ' Toto volání je požadováno Návrhářem formulářů Windows.
        InitializeComponent()

        ' Inicializaci přidejte po volání funkce InitializeComponent().
        lblMena.Text = Core.NETCore.WorldRegions.Currency.Currency.Zkratka

    End Sub

    ''' <summary>
    ''' Entry point for the caller before the dialog is shown: selects the first tab and sets the
    ''' buttons to match it.
    ''' </summary>
    Public Sub Nacist()
        tbWizard.Tabs(0).Selected = True
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Fills the supplier list with contacts flagged as goods suppliers that have a non-blank
    ''' abbreviation, ordered by name. Each row reads "abbreviation - name" and its Tag holds the
    ''' contact ID. It runs on every move from tab 4 to tab 5, so going back and forward again
    ''' clears the rows, their checks and any values already entered.
    ''' </summary>
    Private Sub NacistDodavatele()
        Dim Item As ListViewItem
        Dim Rec As ADODB.Recordset
        Rec = New ADODB.Recordset
        ListView1.Items.Clear()
        Rec.Open("SELECT v_KONTAKTY_Nazev.* FROM   v_KONTAKTY_Nazev        JOIN        SYSTEM_Kontakty ON v_KONTAKTY_Nazev.ID=SYSTEM_Kontakty.ID WHERE  SYSTEM_Kontakty.JeDodavatel_Zbozi=1 and LTRIM(RTRIM(isnull(v_KONTAKTY_Nazev.Dodavatel_Zkratka,''))) <> '' ORDER BY v_KONTAKTY_Nazev.Nazev ", mdCurrent.ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        Do While Rec.EOF = False
            Item = ListView1.Items.Add(Trim(Rec.Fields("Dodavatel_Zkratka").Value & "") & " - " & Trim(Rec.Fields("Nazev").Value & ""))
            Item.Tag = Rec.Fields("ID").Value
            ' Subitems 1 to 3 (cross number, cross name, price) must exist because the editor
            ' handlers and Closing index them directly. They are added with placeholder text and
            ' cleared at once.
            Item.SubItems.Add("1")
            Item.SubItems.Add("2")
            Item.SubItems.Add("3")
            Item.SubItems(1).Text = ""
            Item.SubItems(2).Text = ""
            Item.SubItems(3).Text = ""

            Rec.MoveNext()
        Loop
        Rec.Close()
        Rec = Nothing
    End Sub

    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        If ChkOtevrit.Checked = True Then
            ' Stores the "open the new card" choice as a per-user setting, which NextStep reads
            ' back as the default for the next run. The saving itself happens in the Closing
            ' handler.
            OpenNewCardUserSettings = 1
        Else
            OpenNewCardUserSettings = 0
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub FrmNoveCislo_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim Cislo As Integer
        Dim ProduktID As Integer
        Dim Zzaloha As Microsoft.VisualBasic.Collection
        ' All database work happens here rather than in BtnOK_Click so that an error can cancel
        ' the close and keep the data the user entered.
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            Try
                'zalozit Skupinu
                If NewID > 0 Then
                    ' A positive NewID means an earlier attempt already created the group, so it
                    ' is reused instead of calling Create again.
                    Cislo = NewID
                Else
                    ' Create returns the new group ID. If the result is not positive, no supplier
                    ' rows are written.
                    Cislo = Core.NETCore.Produkty.Skupina.Create(Me.Cislo, Me.CisloTecDoc, Me.Znacka, Me.IDNazev, "")
                End If
                If Cislo > 0 Then
                    NewID = Cislo
                    'zalozit produkt dodavatele
                    For i = 0 To Me.ListView1.CheckedItems.Count - 1
                        With Me.ListView1
                            ' Tag holds the supplier contact ID set in NacistDodavatele, and 0
                            ' once that supplier is written below; rows without a positive ID
                            ' are skipped.
                            j = Val(.CheckedItems(i).Tag & "")
                            If j > 0 Then
                                ' Gets the product ID for this group and supplier contact. The
                                ' purchase price and the selling-price proposals are attached to
                                ' that ID.
                                ProduktID = Core.NETCore.Produkty.Produkt.GetID(Cislo, j, True)
                                'zalozit prevodnik
                                Core.NETCore.Prevodniky.Minicross.Add(j, Me.Cislo, Me.Znacka, .CheckedItems(i).SubItems(1).Text, .CheckedItems(i).SubItems(2).Text, "", 1, "", 0)
                                'stanoveni nakupni ceny produktu od dodavatele
                                Core.NETCore.Ceny.Nakupni.Produktove.NakupniCena(ProduktID) = cSysnum(.CheckedItems(i).SubItems(3).Text)
                                'nastaveni PUltovych cen
                                Zzaloha = Core.NETCore.PriceAreas.UI.GetAreaList()
                                ' GetAreaList returns a 1-based Collection. For each price area, a
                                ' counter price and then the product prices are proposed, with
                                ' each area item converted by Val.
                                For k = 1 To Zzaloha.Count
                                    Core.NETCore.Ceny.Prodejni.Produktove.NavrhnoutPultovouCenuProduktu(ProduktID, 1, Val(Zzaloha(k)))
                                    Core.NETCore.Ceny.Prodejni.Produktove.NavrhnoutCenyProduktu(ProduktID, Val(Zzaloha(k)))
                                Next
                                .CheckedItems(i).Tag = 0
                            End If
                        End With
                    Next
                End If
                ' The new card is opened only after all checked suppliers are written, so the card
                ' shows them.
                If ChkOtevrit.Checked = True Then Core.NETCore.Produkty.Skupina.GetNew.Open(Cislo)
            Catch ex As Exception
                ' Cancelling the close keeps the wizard open after the error is reported; pressing
                ' Dokončit again reuses the group already created and skips suppliers already written.
                e.Cancel = True
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            End Try
        End If

        ' Storno sets DialogResult to Cancel, so the caller reads -1.
        If Me.DialogResult = Windows.Forms.DialogResult.Cancel Then NewID = -1
    End Sub

    Private Sub DeleteFreeNum(ByVal Cislo As String)
        Dim rec As ADODB.Recordset
        rec = New ADODB.Recordset
        ' Apostrophes in the number are doubled so that they match as literal characters inside
        ' the quoted LIKE pattern.
        rec.Open("DELETE SKLAD_Produkty_Volnacisla where Cislo like '" & Replace(Cislo & "", "'", "''") & "'", mdCurrent.ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        rec = Nothing
    End Sub

    Private Sub SetTlacitka()
        Try
            ' The tab index decides the buttons. With the seven tabs used by NextStep, index 0
            ' enables only Next, index 6 enables Prev and OK, and 1 to 5 enable Prev and Next.
            If tbWizard.SelectedTab.Index = 0 Then
                BtnPrev.Enabled = False
                BtnNext.Enabled = True
                BtnOK.Enabled = False
            ElseIf tbWizard.SelectedTab.Index = tbWizard.Tabs.Count - 1 Then
                BtnPrev.Enabled = True
                BtnNext.Enabled = False
                BtnOK.Enabled = True
            ElseIf tbWizard.SelectedTab.Index > 0 And tbWizard.SelectedTab.Index < tbWizard.Tabs.Count - 1 Then
                BtnPrev.Enabled = True
                BtnNext.Enabled = True
                BtnOK.Enabled = False
            End If

            ' The editors are enabled only for a selected row that is also checked, and they load
            ' that row's subitems. Setting their values raises their ValueChanged handlers, which
            ' write the same values back into the same row.
            If ListView1.SelectedItems.Count > 0 Then
                If ListView1.SelectedItems(0).Checked = True Then
                    lblDodavatel.Text = ListView1.SelectedItems(0).Text
                    txtMinicrossNum.Enabled = True
                    txtMinicrossNum.Text = ListView1.SelectedItems(0).SubItems(1).Text
                    txtMinicrossName.Enabled = True
                    txtMinicrossName.Text = ListView1.SelectedItems(0).SubItems(2).Text
                    nmNakupniCena.Enabled = True
                    nmNakupniCena.Value = cSysnum(ListView1.SelectedItems(0).SubItems(3).Text & "")
                    txtMinicrossNum.Focus()
                Else
                    ' Clearing the editors here also raises their ValueChanged handlers while the
                    ' row is still selected. Unchecking the selected row therefore blanks its
                    ' cross number and name and sets its price to "0.00".
                    lblDodavatel.Text = "<vybraný dodavatel není označen>"
                    txtMinicrossNum.Enabled = False
                    txtMinicrossNum.Text = ""
                    txtMinicrossName.Enabled = False
                    txtMinicrossName.Text = ""
                    nmNakupniCena.Enabled = False
                    nmNakupniCena.Value = 0
                End If
            Else
                ' With no row selected, the ValueChanged handlers find no selection, so clearing
                ' the editors changes no row.
                lblDodavatel.Text = "<není vybrán dodavatel>"
                txtMinicrossNum.Enabled = False
                txtMinicrossNum.Text = ""
                txtMinicrossName.Enabled = False
                txtMinicrossName.Text = ""
                nmNakupniCena.Enabled = False
                nmNakupniCena.Value = 0
            End If
            lblStepInfo.Text = tbWizard.SelectedTab.Text
            lblNewCardInfo.Text = " Výrobce/značka : " & Me.Znacka & ", Číslo karty : " & Me.Cislo & ", Název : " & Core.NETCore.Produkty.Nazev.Nazev(Me.IDNazev, True)
        Catch ex As Exception
            ' Errors while refreshing the buttons and editors are shown in a message box and are
            ' not passed on to the calling event handler.
            MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    Private Sub BtnNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnNext.Click
        NextStep(tbWizard.SelectedTab.Index)
        SetTlacitka()
    End Sub

    Private Sub BtnPrev_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPrev.Click
        PrevStep(tbWizard.SelectedTab.Index)
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Steps back one tab. Tab 4 returns to whichever number tab (2 for manual, 3 for list) matches
    ''' the option on tab 1, and tab 3 goes back to tab 1, not tab 2.
    ''' </summary>
    Private Sub PrevStep(ByVal CurrentStep As Integer)
        Select Case CurrentStep
            Case 0
                Exit Sub
            Case 1
                tbWizard.Tabs(0).Selected = True
                txtTecDocBrand.SelectAll()
                txtTecDocBrand.Focus()
            Case 2
                tbWizard.Tabs(1).Selected = True
            Case 3
                tbWizard.Tabs(1).Selected = True
            Case 4
                If optZadatCisloRucne.Checked = True Then
                    tbWizard.Tabs(2).Selected = True
                    TxtKodZbozi.Focus()
                    TxtKodZbozi.SelectAll()
                ElseIf OptZadatCislozRady.Checked = True Then
                    tbWizard.Tabs(3).Selected = True
                End If
            Case 5
                tbWizard.Tabs(4).Selected = True
                optZadatCisloRucne.Focus()
            Case 6
                tbWizard.Tabs(5).Selected = True
        End Select

    End Sub
    ''' <summary>
    ''' Each case checks the current tab and exits early to stay on it. The tab is changed only when
    ''' the check passes, and the chosen value is stored in a field at the same time.
    ''' </summary>
    Private Sub NextStep(ByVal CurrentStep As Integer)
        Select Case CurrentStep
            Case 0
                If Trim(txtTecDocBrand.Text).Length = 0 Then
                    MsgboxTranslated(LocalizedString(885), MsgBoxStyle.Information, Nothing, "")
                    txtTecDocBrand.SelectAll()
                    txtTecDocBrand.Focus()
                    Exit Sub
                Else
                    tbWizard.Tabs(1).Selected = True
                    ' Stores the brand text whether it was typed or filled in by the picker
                    ' button.
                    Me.Znacka = txtTecDocBrand.Text
                End If
            Case 1
                ' If neither option is checked, no tab is selected and the wizard stays on tab 1.
                If optZadatCisloRucne.Checked = True Then
                    tbWizard.Tabs(2).Selected = True
                    TxtKodZbozi.Focus()
                    TxtKodZbozi.SelectAll()
                ElseIf OptZadatCislozRady.Checked = True Then
                    tbWizard.Tabs(3).Selected = True
                    Me.Synaptic_Produkty_Cisla1.Nacist()
                End If
            Case 2
                If Trim(TxtKodZbozi.Text).Length = 0 Then
                    MsgboxTranslated(LocalizedString(886), MsgBoxStyle.Information, Nothing, "")
                    Exit Sub
                ElseIf Core.NETCore.Produkty.Skupina.GetID(TxtKodZbozi.Text, txtTecDocBrand.Text) > 0 Then
                    MsgboxTranslated(LocalizedString(887), MsgBoxStyle.Information, Nothing, "")
                    Exit Sub
                Else
                    tbWizard.Tabs(4).Selected = True
                    CtlNazvy1.txtFind.Focus()
                    Me.Cislo = TxtKodZbozi.Text
                    Me.CisloTecDoc = TxtKodZbozi.Text
                    CtlNazvy1.Nacist("")
                End If
            Case 3
                If Synaptic_Produkty_Cisla1.Grd.Selected.Rows.Count = 0 Then
                    MsgboxTranslated(LocalizedString(888), MsgBoxStyle.Information, Nothing, "")
                    Exit Sub
                ElseIf Core.NETCore.Produkty.Skupina.GetID(Synaptic_Produkty_Cisla1.Grd.Selected.Rows(0).Cells("Cislo").Value, txtTecDocBrand.Text) > 0 Then
                    MsgboxTranslated(LocalizedString(889), MsgBoxStyle.Information, Nothing, "")
                    Exit Sub
                Else
                    tbWizard.Tabs(4).Selected = True
                    Me.Cislo = Synaptic_Produkty_Cisla1.Grd.Selected.Rows(0).Cells("Cislo").Value
                    Me.CisloTecDoc = Synaptic_Produkty_Cisla1.Grd.Selected.Rows(0).Cells("Cislo").Value
                    CtlNazvy1.Nacist("")
                    CtlNazvy1.Grd.Focus()
                End If
            Case 4
                If CtlNazvy1.Grd.Selected.Rows.Count = 0 Then
                    MsgboxTranslated(LocalizedString(890), MsgBoxStyle.Information, Nothing, "")
                    Exit Sub
                Else
                    tbWizard.Tabs(5).Selected = True
                    Me.IDNazev = CtlNazvy1.Grd.Selected.Rows(0).Cells("ID").Value
                    ' The supplier list is loaded only now, when the group's brand, number and
                    ' name are already fixed.
                    NacistDodavatele()
                    txtFindSupplier.Focus()
                End If
            Case 5
                tbWizard.Tabs(6).Selected = True
                ' The finish-tab checkbox starts from the stored per-user setting.
                If OpenNewCardUserSettings = 1 Then
                    ChkOtevrit.Checked = True
                Else
                    ChkOtevrit.Checked = False
                End If

            ' No step follows the last tab; finishing is done with BtnOK.
            Case 6
        End Select

        SetTlacitka()

    End Sub

    Private Sub txtTecDocBrand_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtTecDocBrand.EditorButtonClick
        If e.Button.Key = "Get" Then
            Dim BR As Core.NETCore.Catalogs.Tecdoc.UI.TecDocBrand
            ' A positive Tag holds the brand ID from an earlier pick, and the picker opens on that
            ' brand; otherwise it opens with an empty search text.
            If Val(txtTecDocBrand.Tag) > 0 Then
                BR = Core.NETCore.Catalogs.Tecdoc.UI.GetBrand(CInt(Val(txtTecDocBrand.Tag)))
            Else
                BR = Core.NETCore.Catalogs.Tecdoc.UI.GetBrand("", CType(1, Core.Enums.MetodaHledani))
            End If
            ' An ID of -1 means nothing was picked, so the text and the Tag stay as they were.
            If BR.ID <> -1 Then
                Me.txtTecDocBrand.Text = BR.Name
                txtTecDocBrand.Tag = BR.ID
            End If
        End If

    End Sub

    Private Sub FrmNoveCislo_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        txtTecDocBrand.Focus()
    End Sub

    Private Sub txtMinicrossNum_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMinicrossNum.ValueChanged
        If Me.ListView1.SelectedItems.Count > 0 Then
            ' Writes the edit into the selected row, which SetTlacitka made sure is also checked
            ' while the editor is enabled.
            Me.ListView1.SelectedItems(0).SubItems(1).Text = txtMinicrossNum.Text
        End If
    End Sub

    Private Sub txtMinicrossName_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMinicrossName.ValueChanged
        If Me.ListView1.SelectedItems.Count > 0 Then
            Me.ListView1.SelectedItems(0).SubItems(2).Text = txtMinicrossName.Text
        End If
    End Sub

    Private Sub nmNakupniCena_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmNakupniCena.ValueChanged
        If Me.ListView1.SelectedItems.Count > 0 Then
            ' Stored with two decimals as text; for example, 12.5 becomes "12.50", which cSysnum
            ' parses back.
            Me.ListView1.SelectedItems(0).SubItems(3).Text = Format(nmNakupniCena.Value, "#0.00")
        End If
    End Sub

    Private Sub ListView1_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.ItemActivate
        SetTlacitka()
    End Sub

    Private Sub ListView1_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles ListView1.ItemCheck
        ' Checking a row also selects it, so when ItemChecked then refreshes, the editors bind to
        ' the row just checked.
        Me.ListView1.Items(e.Index).Selected = True
    End Sub

    Private Sub ListView1_ItemChecked(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles ListView1.ItemChecked
        SetTlacitka()

    End Sub

    ''' <summary>
    ''' Key and mouse events also refresh, so the editors and labels follow every change of
    ''' selection or check state.
    ''' </summary>
    Private Sub ListView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListView1.KeyDown
        SetTlacitka()

    End Sub

    Private Sub ListView1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListView1.KeyUp
        SetTlacitka()

    End Sub

    Private Sub ListView1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseDown
        SetTlacitka()

    End Sub

    Private Sub ListView1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseUp
        SetTlacitka()

    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        SetTlacitka()

    End Sub

    ''' <summary>
    ''' Finds the supplier by a case-insensitive substring match built with Like. It selects and
    ''' scrolls to the first matching row only.
    ''' </summary>
    Private Sub txtFindSupplier_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Item As ListViewItem
        For Each Item In ListView1.Items
            If UCase(Item.Text) Like "*" & UCase(txtFindSupplier.Text) & "*" Then
                Item.Selected = True
                Item.EnsureVisible()
                Exit For
            End If
        Next
    End Sub

    Private Sub FrmNoveCislo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        ' Ctrl+Backspace without Alt acts as Prev.
        If e.KeyCode = Keys.Back And e.Control = True And e.Alt = False Then
            If Me.BtnPrev.Enabled = True Then
                BtnPrev_Click(sender, New System.EventArgs)
            End If
        ElseIf e.KeyData = Keys.Enter Then
            If Me.BtnNext.Enabled = True Then
                BtnNext_Click(sender, New System.EventArgs)
            ElseIf Me.BtnOK.Enabled = True Then
                BtnOK_Click(sender, New System.EventArgs)
            End If
        End If
    End Sub
    Public Property OpenNewCardUserSettings() As Integer
        Get
            ' A NULL value reads as 1. When no row exists, ExecuteScalar returns Nothing, Nothing
            ' & "" gives "", and Val of that gives 0.
            Dim cmd As New SqlClient.SqlCommand("SELECT  isnull(SET_VALUE, 1) from GLOBAL_Setting_User with (nolock) where SET_ID = " & 910012808 & "and SET_IDUser = " & mdCurrent.User.ID, Core.NETCore.Database.Connection)
            Dim Hodnota As Integer = Val(cmd.ExecuteScalar & "")
            Core.NETCore.Database.Close(cmd)
            Return Hodnota
        End Get
        Set(ByVal value As Integer)
            Call Core.Setting.Service.VerifySetID(910012808, mdCurrent.User.ID, "1") 'sets possibly not created
            ' UPDATE changes only an existing row for this user and setting ID, which is why
            ' VerifySetID is called first.
            Dim cmd As New SqlClient.SqlCommand("UPDATE GLOBAL_Setting_User SET SET_VALUE='" & value & "', SET_IDUser=" & mdCurrent.User.ID & " where SET_ID = " & 910012808 & " and SET_IDUser = " & mdCurrent.User.ID, Core.NETCore.Database.Connection)
            cmd.ExecuteNonQuery()
            Core.NETCore.Database.Close(cmd)
        End Set
    End Property
End Class
