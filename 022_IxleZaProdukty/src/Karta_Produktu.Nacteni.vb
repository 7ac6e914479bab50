' Loads a product card: reads the product's row from SKLAD_Produkty by iID into the editors, then
' reads the row whose ID is iIDSkupina from the same table to supply placeholder (NullText)
' values. It then fills attachments, the serial-number flag, linked products and bonus-point
' values. Finally it shows the archive panel and calls SetAvailability, which walks the control
' tree recursively and enables or disables controls tagged through AccessibleName. If no product
' row is found, the form closes early; otherwise the wait cursor is reset at the end, even after
' an error.
Imports Ixleza.GlobalStatic
Imports Ixleza.Controls
Imports Ixleza.Settings
Imports Core
Imports Core.IO
Imports Core.NETCore
Imports Core.NETCore.Produkty
Imports Core.NETCore.Partneri
Imports Core.NETCore.UserInterface
Imports Core.Forms

Partial Public Class Karta_Produktu
    Inherits Ixleza.Controls.IForm

    Private Sub Nacist()
        ' Calling DoEvents around the cursor change lets the wait cursor paint before the blocking
        ' queries run.
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()

        'Natáhneme informace o produktu....
        Dim Com1 As New SqlClient.SqlCommand("SELECT * from SKLAD_Produkty where ID=@ID", Database.Connection)
        ' The same command is reused later for the group row, with only this parameter's value
        ' changed.
        Com1.Parameters.AddWithValue("@ID", iID)
        Dim Dr1 As SqlClient.SqlDataReader = Nothing
        Try

            lblKodSkupiny.Text = Skupina.KodSkupiny(iIDSkupina)
            lblVyrobce.Text = Skupina.Znacka(iIDSkupina)
            lblNazev.Text = Skupina.Nazev(iIDSkupina, , True)
            lblDodavatel.Text = Partner.Nazev(iIDDodavatel)

            Synaptic_Produkty_Ceny1.Nacist(iID, iIDDodavatel)

            ' When the supplier has no e-shop abbreviation (an empty string), the manufacturer
            ' label's text becomes the placeholder instead.
            txtZkratkaDodavateleProEshop.NullText = Partner.ZkratkaDodavateleEshop(iIDDodavatel)
            If txtZkratkaDodavateleProEshop.NullText.Length = 0 Then txtZkratkaDodavateleProEshop.NullText = lblVyrobce.Text

            Dr1 = Com1.ExecuteReader
            If Dr1.Read Then

                ' Appending "" turns a DBNull column into an empty string before Trim, so null
                ' columns give "" rather than an error.
                lblKodProduktu.Text = Trim(Dr1("Kod_Zbozi") & "")

                ' The stored material ID is converted with Val, so a null column gives 0 to
                ' FillList.
                NETCore.Ciselniky.Ciselnik.FillList(CoreOld.enums_Ciselniky.Material, Me.CboMaterialObal, 1, Val(Dr1("DINFO_ID_MaterialObalu") & ""), True, "<---<není>--->")
                nm_VahaObal.Value = Core.NETCore.Database.cSysnum(Dr1("DINFO_VahaObalu") & "")

                txtKatalog.Text = Trim(Dr1("Katalog_Nazev") & "")
                txtKatalog_Strana.Text = Trim(Dr1("Katalog_Strana") & "")
                clr_Radek.Value = Val(Dr1("Barva") & "")
                TxtPopis.Text = Trim(Dr1("Popis") & "")
                txtPopisTiskCenovky.Text = Trim(Dr1("Poznamka_Tisk_Cenovka") & "")
                CtlBarCode1.BarCode = Trim(Dr1("CarovyKod") & "")
                Printing.UI.GetList_AvailableDocs(CoreOld.enums_SystemTableType.SKLAD_PRODUKTY, cboIDReport, Val(Dr1("ID_Label") & ""), True, True)

                ' Flags are stored as numbers and only the value 1 checks the box; a null column
                ' gives Val("") = 0, which leaves it unchecked.
                chkTisk1ksStitku.Checked = IIf(Val(Dr1("Tisk1ksSkladovehoStitku") & "") = 1, True, False)
                If Val(Dr1("Eshop_IndivDod") & "") = 1 Then chkZkratkaDodav.Checked = True Else chkZkratkaDodav.Checked = False
                txtZkratkaDodavateleProEshop.Text = Trim(Dr1("Eshop_IndivDodText") & "")

                txtVraceniZbozi.Text = Trim(Dr1("Info_VraceniZbozi") & "")


                chkPriplatek1.Checked = IIf(Val(Dr1("Priplatek1") & "") = 1, True, False)
                chkPriplatek2.Checked = IIf(Val(Dr1("Priplatek2") & "") = 1, True, False)
                chkPriplatek3.Checked = IIf(Val(Dr1("Priplatek3") & "") = 1, True, False)

                nmPriplatek1.Value = Core.NETCore.Database.cSysnum(Dr1("Priplatek1Castka") & "")
                nmPriplatek2.Value = Core.NETCore.Database.cSysnum(Dr1("Priplatek2Castka") & "")
                nmPriplatek3.Value = Core.NETCore.Database.cSysnum(Dr1("Priplatek3Castka") & "")
                txtPriplatek1.Text = Trim(Dr1("Priplatek1Popis") & "")
                txtPriplatek2.Text = Trim(Dr1("Priplatek2Popis") & "")
                txtPriplatek3.Text = Trim(Dr1("Priplatek3Popis") & "")

                nm_Vaha.Value = Core.NETCore.Database.cSysnum(Dr1("DINFO_Vaha") & "")

                txtCelniSazebnik.Text = Trim(Dr1("CelniKod") & "")

                txtZemePuvodu.Text = Trim(Dr1("ITS_OriginCountry") & "")

                chkVyprodej.Checked = IIf(Val(Dr1("Vyprodej") & "") = 1, True, False)
                DTVyprodej.Value = Dr1("VyprodejDatum")

            Else
                Ixleza.Controls.UI.MsgboxTranslated(1131, MsgBoxStyle.Information)
                ' This early exit resets both cursors itself because Exit Sub skips the reset at
                ' the end of the method; the Finally block still runs.
                Core.NETCore.Database.Close(Dr1, Com1)
                Me.DialogResult = Windows.Forms.DialogResult.None
                Me.Close()
                Me.Cursor = Cursors.Default
                MainForm.GetNew.SetCursor(Cursors.Default)
                Exit Sub
            End If

            ' The reader must be closed before the command executes again, because a connection
            ' allows only one open reader unless multiple active result sets are enabled.
            Dr1.Close()

            ' The ID is switched to iIDSkupina, so the group's row is read from the same table.
            ' Its values become placeholders that show when the product's own field is empty. For
            ' example, a group weight of 2.5 is shown as "2.000"-style text, here "2.500".
            Com1.Parameters("@ID").Value = iIDSkupina
            Dr1 = Com1.ExecuteReader
            If Dr1.Read Then
                nm_Vaha.NullText = Format(Core.NETCore.Database.cSysnum(Dr1("DINFO_Vaha") & ""), "#0.000")
                txtCelniSazebnik.NullText = Trim(Dr1("CelniKod") & "")
                txtZemePuvodu.NullText = Trim(Dr1("ITS_OriginCountry") & "")
            End If
            Dr1.Close()

            FilesDokumenty.Nacist(iID, Files.Enums.AttachDocType.Produkt)

            ChkVyrobniCisla.Checked = Produkt.EvidovatSerioveCisla(iID)
            ' The serial-number checkbox stays editable only while Produkt.JeNulovyStav returns
            ' True for this product.
            If Produkt.JeNulovyStav(iID) = False Then ChkVyrobniCisla.Enabled = False Else ChkVyrobniCisla.Enabled = True

            lblDefaultStitekTiskopis.Text = Printing.UI.GetTiskopisNazev(Core.NETCore.Produkty.Print.GetDefaultNastaveniSkladovyStitek.IDLabel)
            CtlVazaneProdukty1.Nacist(iID)

            chkIndivBodovaHodnota.Checked = Produkt.BonusovySystem_IndividualniHodnota(iID)
            nmBodovaHodnotaFaktura.Value = Produkt.BonusovySystem_BodovaHodnotaFaktura(iID)
            nmBodovaHodnotaDobropis.Value = Produkt.BonusovySystem_BodovaHodnotaDobropis(iID)

            Set_Tlacitka()

            ' An archived group takes precedence over the product's own state. In every branch,
            ' "Editors_Admin" controls stay enabled only for supervisors.
            If Skupina.Archived(iIDSkupina) = False Then


                If Produkt.IsArchived(iID) = False Then
                    IxlezaInfoPanel1.CloseInfoPanel()
                    Me.SetAvailability(Me, True, Core.CurrentConnection.mdCurrent.User.IsSupervisor)
                Else
                    IxlezaInfoPanel1.InitInfoPanel("Archivace", "Karta je archivována.", Core.IxlezaInfoPanel.LabelTypes.Warning, CurrentConnection.mdCurrent.User.IsSupervisor)
                    Me.SetAvailability(Me, False, Core.CurrentConnection.mdCurrent.User.IsSupervisor)
                End If
            Else
                IxlezaInfoPanel1.InitInfoPanel("Archivace", "Nadřízená karta skupiny je archivována.", Core.IxlezaInfoPanel.LabelTypes.Warning, CurrentConnection.mdCurrent.User.IsSupervisor)
                Me.SetAvailability(Me, False, Core.CurrentConnection.mdCurrent.User.IsSupervisor)
            End If
        Catch ex As Exception
            ' After the error is handled, the Finally block closes the reader and command, and
            ' execution continues to the cursor reset below.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(Dr1, Com1)
        End Try

        Application.DoEvents()
        Me.Cursor = Cursors.Default
        MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Goes depth-first, so a container's children are set before the container itself. Only
    ''' controls whose AccessibleName is exactly "Editors" or "Editors_Admin" change; every other
    ''' control keeps its current Enabled state.
    ''' </summary>
    Private Sub SetAvailability(Control As Control, EditorsEnabled As Boolean, EditorsAdminEnabled As Boolean)
        For Each Ctrl As System.Windows.Forms.Control In Control.Controls
            If Ctrl.Controls.Count > 0 Then
                SetAvailability(Ctrl, EditorsEnabled, EditorsAdminEnabled)
            End If
            If Ctrl.AccessibleName = "Editors" Then Ctrl.Enabled = EditorsEnabled
            If Ctrl.AccessibleName = "Editors_Admin" Then Ctrl.Enabled = EditorsAdminEnabled
        Next
    End Sub

End Class
