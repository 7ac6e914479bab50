' Saves a product group's edit form and keeps the form's controls in step with the user's input.
' Ulozit builds one UPDATE statement from the controls for the row with this ID and runs it. It
' then writes the group's name link, lets the e-shop structure and intermediate-group controls
' save if they are initialized, saves prices and writes the bonus-point settings. Any exception
' leaves UlozeniSelhalo True. Set_Tlacitka recomputes the caption texts and the TecDoc and
' bonus-field states; the value-change handlers call it again, and editor-button handlers fill
' fields from lookups.
Imports IxleZa.Cross.CrossSKU
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTree
Imports Core
Imports Core.NETCore
Imports Core.NETCore.Database
Imports Core.Enums
Imports Core.NETCore.SQLBuilder
Imports Core.NETCore.Catalogs

Partial Public Class Karta_Skupiny
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Ulozit resets this to False at its start, and only its Catch sets it to True, so it reflects
    ''' the most recent save attempt.
    ''' </summary>
    Private UlozeniSelhalo As Boolean = False

    ''' <summary>
    ''' All writes share one Try. If the UPDATE throws, none of the later saves run. A failure in a
    ''' later step does not undo the writes already made, because the Catch only reports the error.
    ''' </summary>
    Sub Ulozit()

        ' DoEvents on both sides of the cursor change lets the wait cursor actually paint before
        ' the blocking database work starts.
        System.Windows.Forms.Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        ' The main application window gets the wait cursor as well, so the whole UI shows busy,
        ' not just this form.
        Core.NETCore.UserInterface.MainForm.GetNew().SetCursor(Cursors.WaitCursor)
        System.Windows.Forms.Application.DoEvents()

        ' pomocna
        UlozeniSelhalo = False
        Try

            ' The statement is built by concatenation: text goes through CorrectSQLString,
            ' sometimes with a length limit (150, 40, 3). Numbers go through cSQLnum, dates
            ' through cSQLDat, and checkboxes become 1 or 0. ID_Level, ID_Typ and Je_Sluzba are
            ' forced to fixed values. ID_Vytvoril is included only in AddNewMode, so edits keep
            ' the creator. TecDoc_Kod_Pair strips spaces, slashes, hyphens, dots and commas in
            ' SQL, so "12 34-5/6" is stored as "123456". A combo with no selected item throws
            ' here, before anything runs.
            Dim update_pom As New SqlClient.SqlCommand(
                  "UPDATE     " & Core.NETCore.Produkty.Produkt.TableName & " SET " & _
                      "                  ID_Level=1 ," & _
                      "                  ID_Typ=" & enumProductType.Group & ", " & _
                      "                  Kod_Zbozi='" & Core.NETCore.Database.CorrectSQLString(TxtKodZbozi.Text) & "', " & _
                      "                  Nazev_2='" & Core.NETCore.Database.CorrectSQLString(txtNazev2.Text) & "', " & _
                      "                  Nazev_3='" & Core.NETCore.Database.CorrectSQLString(TxtNazev3.Text, 150) & "', " & _
                      "                  Popis='" & Core.NETCore.Database.CorrectSQLString(TxtPopis.Text) & "', " & _
                      "                  TecDoc_Kod ='" & CorrectSQLString(txtTecDocNumber.Text) & "', " & _
                      vbTab & vbTab & vbTab & "SearchCode='" & CorrectSQLString(TxtKodZbozi.Text, 40, True) & "', " & _
                     "                  Kod_OE ='" & Core.NETCore.Database.CorrectSQLString(txtOECislo.Text, 40) & "', " & _
                      "                  TecDoc_Kod_Pair=replace(replace(replace(replace(replace('" & CorrectSQLString(txtTecDocNumber.Text) & "',' ',''),'/',''),'-',''),'.',''),',',''), " & _
                      "                  TecDoc_BrandName= '" & CorrectSQLString(txtTecDocBrand.Text) & "', " & _
                      "                  TecDoc_BrandID=" & Val(txtTecDocBrandID.Text & "") & ", " & _
                      "                  TecDoc_Locked=" & IIf(chkUzamknoutTecDoc.Checked, 1, 0) & ", " & _
                      "                  ID_MJ_Zakladni=" & Cbo_MJednotka_Zakladni.SelectedItem.DataValue & ", " & _
                      "                  ID_MJ_Nakupni=" & Cbo_MJednotka_Nakupni.SelectedItem.DataValue & ", " & _
                      "                  ID_MJ_Prodejni=" & Cbo_MJednotka_Prodejni.SelectedItem.DataValue & ", " & _
                      "                  ID_SazbaDPH=" & Cbo_SazbaDPH.SelectedItem.DataValue & ", " & _
                      "                  UCT_Predkontace=" & IIf(chkIndivPredkontace.Checked, 1, 0) & ", " & _
                      "                  UCT_Predkontace_Ucet='" & Ucet_Zaklad.Ucet.Ucet & "', " & _
                      "                  ExportCenik_Skupiny=" & IIf(chkExportCenikSkupin.Checked, 1, 0) & ", " & _
                      "                  ExportCenik_Produkty=" & IIf(chkExportCenikProdukty.Checked, 1, 0) & ", " & _
                      vbTab & vbTab & vbTab & "UseSystemName=" & IIf(chkUseSystemName.Checked, 1, 0) & ", " & _
                      "                  Je_Sluzba=0 , " & _
                      "                  Eshop_Popis='" & CorrectSQLString(txtEshop.Text) & "', " & _
                      "                  CarovyKod='" & CorrectSQLString(CtlBarCode1.BarCode) & "', " & _
                      "                  Datum_Aktualizace = GetDate(), " & _
                      "                  MinOrderMJ=" & cSQLnum(nmMinOrder.Value) & ", " & _
                      "                  QuantityMJ=" & cSQLnum(nmQuantityMJ.Value) & ", " & _
                      "                  Eshop_Hide=" & IIf(chkSkrytEshop.Checked, 1, 0) & ", " & _
                      "                  " & IIf(AddNewMode, "ID_Vytvoril=" & CurrentConnection.mdCurrent.User.ID & ", ", "") & " " & _
                      "                  ID_Zmenil=" & CurrentConnection.mdCurrent.User.ID & ", " & _
                      "                  IsNew=" & IIf(chkNovinka.Checked, 1, 0) & ", " & _
                      "                  IsNewDate=" & cSQLDat(DTNovinkaDo.Value) & ", " & _
                      "                  Vyprodej=" & IIf(chkVyprodej.Checked, 1, 0) & ", " & _
                      "                  VyprodejDatum=" & cSQLDat(DTVyprodej.Value) & ", " & _
                      "                  EvidovatVyrobniCisla=" & IIf(ChkVyrobniCisla.Checked, 1, 0) & ", " & _
                      "                  SetSell=" & IIf(chkProdatJakoSadu.Checked, 1, 0) & ", " & _
                      "                  SetCountPrice=" & IIf(chkPocitatCenu.Checked, 1, 0) & ", " & _
                      "                  ExtraIndivCeny=" & IIf(ChkIndicCenyExtra.Checked, 1, 0) & ", " & _
                      "                  IdentifA='" & CorrectSQLString(txtIdentifA.Text) & "' , " & _
                      "                  IdentifB='" & CorrectSQLString(txtIdentifB.Text) & "' , " & _
                      "                  IdentifC='" & CorrectSQLString(txtIdentifC.Text) & "' , " & _
                      "                  DINFO_Vaha=" & cSQLnum(nm_Vaha.Value) & ", " & _
                      vbTab & vbTab & vbTab & "CelniKod='" & CorrectSQLString(txtCelniSazebnik.Text) & "' , " & _
                      vbTab & vbTab & vbTab & "ITS_OriginCountry='" & CorrectSQLString(txtZemePuvodu.Text, 3) & "', " & _
                      "                  SpotrebniDan=" & cSQLnum(nmSpotrebniDan.Value) & ", " & _
                      vbTab & vbTab & vbTab & "Quality='" & CorrectSQLString(txtProductQuality.Text) & "' , " & _
                      "                  IsInXmlFeed=" & IIf(chbIsInXmlFeed.Checked, 1, 0) & " " & _
                      "WHERE      ID=" & ID, Core.NETCore.Database.Connection)
            ' The affected-row count is ignored, so an ID that matches no row changes nothing and
            ' still counts as a successful save.
            update_pom.ExecuteNonQuery()
            ' This is skipped when ExecuteNonQuery throws, because control jumps straight to the
            ' Catch.
            Core.NETCore.Database.Close(update_pom)

            ' The name ID comes from TxtNazev.Tag, which the name lookup sets. Appending "" turns
            ' a Nothing tag into "", and Val("") writes 0.
            Core.NETCore.Produkty.Skupina.IDNazev(ID) = CInt(Val(TxtNazev.Tag & ""))

            ' The e-shop structure and intermediate-group controls save only when initialized;
            ' otherwise this save does not touch their data.
            If CtlEshopStructure1.isInitialized Then
                CtlEshopStructure1.Save(False)
            End If

            If CtlMeziskupinySpojeni1.isInitialized Then
                CtlMeziskupinySpojeni1.Save()
            End If

            '################### CENY #########################
            CtlCenySkupin1.Ulozit()

            '################### BODOVY SYSTEM ###############
            NETCore.Produkty.Skupina.BonusovySystem_IndividualniHodnota(ID) = chkIndivBodovaHodnota.Checked
            ' All bonus values are written whatever the individual-value checkbox says.
            ' Set_Tlacitka only disables the invoice and credit-note boxes, so the purchase value
            ' stays editable and is saved either way.
            NETCore.Produkty.Skupina.BonusovySystem_BodovaHodnotaFaktura(ID) = nmBodovaHodnotaFaktura.Value
            NETCore.Produkty.Skupina.BonusovySystem_BodovaHodnotaDobropis(ID) = nmBodovaHodnotaDobropis.Value
            NETCore.Produkty.Skupina.BonusovySystem_BodovaHodnotaNakup(ID) = nmBodovaHodnotaNakup.Value


        Catch ex As Exception
            ' Execution then continues to the cursor reset below, so the cursor is restored
            ' whether the save succeeded or failed.
            UlozeniSelhalo = True
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

        ' The same DoEvents pairing as at the start, so the default cursor repaints right away.
        System.Windows.Forms.Application.DoEvents()
        Me.Cursor = Cursors.Default
        Core.NETCore.UserInterface.MainForm.GetNew().SetCursor(Cursors.Default)
        System.Windows.Forms.Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Closes with DialogResult.OK; this handler itself neither calls Ulozit nor checks
    ''' UlozeniSelhalo.
    ''' </summary>
    Private Sub BtnOK_Click(sender As Object, e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes with DialogResult.Cancel without writing anything.
    ''' </summary>
    Private Sub BtnStorno_Click(sender As Object, e As System.EventArgs) Handles BtnStorno.Click

        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

#Region "jednotky"

    Sub Nacist_Jednotky()

    End Sub

    Sub unit_Add()

    End Sub

    Sub unit_Edit()

    End Sub

    Sub unit_Delete()
        Dim rs As ADODB.Recordset = New ADODB.Recordset

        rs = Nothing

    End Sub

#End Region


    ''' <summary>
    ''' Builds the form description from code, brand and both names. For example, code "A1", brand
    ''' "BR", name "Filtr" and name2 "X" give "A1 BR  (Filtr  X)", with double spaces kept. The
    ''' caption control gets only the code and brand.
    ''' </summary>
    Private Sub Set_Tlacitka()

        Me.TextDescription = ((TxtKodZbozi.Text & " " & txtTecDocBrand.Text & "  (" & TxtNazev.Text & "  " & txtNazev2.Text & ")").ToString)

        ICaptionEditForm1.Description = TxtKodZbozi.Text & " " & txtTecDocBrand.Text

        ' There are three states. If the code box is enabled and the lock box is checked, both
        ' TecDoc inputs are disabled and show the lock icon. If the code box is enabled and the
        ' lock box is unchecked, both are enabled with no icon. If the code box is disabled, both
        ' are disabled with no icon, whatever the lock box says.
        If (TxtKodZbozi.Enabled = True) Then
            If (chkUzamknoutTecDoc.Checked = True) Then
                txtTecDocBrandID.Enabled = False
                Me.txtTecDocBrandID.Appearance.Image = My.Resources.Resources.Secure16
                Me.txtTecDocNumber.Enabled = False
                Me.txtTecDocNumber.Appearance.Image = My.Resources.Resources.Secure16
            Else
                txtTecDocBrandID.Enabled = True
                Me.txtTecDocBrandID.Appearance.Image = Nothing
                Me.txtTecDocNumber.Enabled = True
                Me.txtTecDocNumber.Appearance.Image = Nothing
            End If
        Else
            txtTecDocBrandID.Enabled = False
            Me.txtTecDocBrandID.Appearance.Image = Nothing
            Me.txtTecDocNumber.Enabled = False
            Me.txtTecDocNumber.Appearance.Image = Nothing
        End If

        ' The new-item end date is editable only while the new-item box is checked.
        DTNovinkaDo.Enabled = chkNovinka.Checked

        ' Only the invoice and credit-note point boxes follow the individual-value checkbox; the
        ' purchase point box is not toggled here.
        If chkIndivBodovaHodnota.Checked = True Then
            nmBodovaHodnotaDobropis.Enabled = True
            nmBodovaHodnotaFaktura.Enabled = True
        Else
            nmBodovaHodnotaDobropis.Enabled = False
            nmBodovaHodnotaFaktura.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' "Test" runs ValidateForm and shows the confirmation only when validation passes. "Edit"
    ''' unlocks the code box only when the user has the access right. It also disables the Edit
    ''' button, so unlocking cannot be repeated from this button.
    ''' </summary>
    Private Sub TxtKodZbozi_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtKodZbozi.EditorButtonClick
        If e.Button.Key = "Test" Then
            If ValidateForm() Then
                Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(NETCore.Lang.LocalizedString.NOTIFY__mandatoryboxFilled__1), MsgBoxStyle.Information, Nothing, "")
            End If
        ElseIf e.Button.Key = "Edit" Then
            If NETCore.Users.AccessRightManager.OveritOpravneni(NETCore.Users.enAccessRights.ArtCreditsMainGroup) Then
                TxtKodZbozi.ButtonsRight("Edit").Enabled = False
                TxtKodZbozi.ReadOnly = False
                TxtKodZbozi.Focus()
                TxtKodZbozi.SelectAll()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Re-runs Set_Tlacitka on every keystroke so the description text follows the code box.
    ''' </summary>
    Private Sub TxtKodZbozi_ValueChanged(sender As Object, e As System.EventArgs) Handles TxtKodZbozi.ValueChanged
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' ZmenitNazev returns the chosen name ID, and a value of 0 or less leaves the fields
    ''' unchanged. The ID stored in Tag is what Ulozit later writes as the group's name link. The
    ''' label shows the name's position in the structure with "\" as separator.
    ''' </summary>
    Private Sub TxtNazev_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtNazev.EditorButtonClick
        Dim ID_Pom As Integer

        Select Case e.Button.Key
            Case "Get"
                ID_Pom = Core.NETCore.Produkty.Skupina.ZmenitNazev(Me.ID)
                If ID_Pom > 0 Then
                    'potvrzeni bylo kladne, zmenili jsme tedy nazev
                    TxtNazev.Text = Core.NETCore.Produkty.Nazev.Nazev(ID_Pom, False)
                    Me.TxtNazev.Tag = ID_Pom
                    Me.lblZarazaniNazvu.Text = Core.NETCore.Produkty.Nazev.Struktura(ID_Pom, "\")
                End If
        End Select
    End Sub

    Private Sub TxtNazev_ValueChanged(sender As Object, e As System.EventArgs) Handles TxtNazev.ValueChanged
        Set_Tlacitka()
    End Sub

    Private Sub TxtNazev2_ValueChanged(sender As Object, e As System.EventArgs)
        Set_Tlacitka()
    End Sub

    Private Sub txtTecDocBrand_ValueChanged(sender As Object, e As System.EventArgs) Handles txtTecDocBrand.ValueChanged
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' After a barcode is read, focus moves to OK so the user can confirm at once.
    ''' </summary>
    Private Sub CtlBarCode1_BarCodeReaded(ByVal BarCode As String)
        BtnOK.Focus()
    End Sub

    ''' <summary>
    ''' Both tools open a view for this group's ID: "OpenSK" opens the warehouse cards and
    ''' "OpenCross" opens the product group.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs)

        Select Case e.Tool.Key
            Case "OpenSK"
                Core.NETCore.Warehouse.SkladoveKarty.Skupina.GetNew.Open(Me.ID)
            Case "OpenCross"
                Core.NETCore.Produkty.Skupina.GetNew.Open(Me.ID)
        End Select

    End Sub

    ''' <summary>
    ''' "Copy" puts the goods code into the TecDoc number. "SecNums" opens a modal dialog for this
    ''' group's ID.
    ''' </summary>
    Private Sub txtTecDocNumber_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtTecDocNumber.EditorButtonClick

        Select Case e.Button.Key
            Case "Copy"
                txtTecDocNumber.Text = Me.TxtKodZbozi.Text
            Case "SecNums"
                Dim frm As New frmTecDocCC_Number(ID)
                frm.ShowDialog(Me)
        End Select

    End Sub

    ''' <summary>
    ''' A positive brand ID in the box looks the brand up directly; otherwise a search opens with
    ''' empty text. A returned ID of -1 means nothing was chosen, and both boxes keep their values.
    ''' Otherwise the name and the ID are both filled.
    ''' </summary>
    Private Sub txtTecDocBrand_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtTecDocBrand.EditorButtonClick


        Select Case e.Button.Key
            Case "Get"
                Dim brand As Core.NETCore.Catalogs.Tecdoc.UI.TecDocBrand

                If Val(txtTecDocBrandID.Text) > 0 Then
                    brand = Core.NETCore.Catalogs.Tecdoc.UI.GetBrand(CInt(Val(txtTecDocBrandID.Text)))
                Else
                    brand = Core.NETCore.Catalogs.Tecdoc.UI.GetBrand("", MetodaHledani.Prepinatelna)
                End If


                If brand.ID <> -1 Then
                    txtTecDocBrand.Text = brand.Name
                    txtTecDocBrandID.Text = brand.ID
                End If

        End Select


    End Sub

    ''' <summary>
    ''' This uses the same lookup as the brand-name button, but fills only the ID box; the brand
    ''' name box keeps its current text.
    ''' </summary>
    Private Sub txtTecDocBrandID_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtTecDocBrandID.EditorButtonClick

        Select Case e.Button.Key
            Case "Get"
                Dim brand As Core.NETCore.Catalogs.Tecdoc.UI.TecDocBrand

                If Val(txtTecDocBrandID.Text) > 0 Then
                    brand = Core.NETCore.Catalogs.Tecdoc.UI.GetBrand(CInt(Val(txtTecDocBrandID.Text)))
                Else
                    brand = Core.NETCore.Catalogs.Tecdoc.UI.GetBrand("", MetodaHledani.Prepinatelna)
                End If


                If brand.ID <> -1 Then
                    txtTecDocBrandID.Text = brand.ID
                End If

        End Select
    End Sub
End Class
