' Loads one DOKLADY row, chosen by iID, into the header controls, keeps the embedded item grid,
' the check control, the level-lock control and the tab contents in step with it, and writes the
' edited header back. Nacist reads the header first and fills the form fields (currency ids,
' rates, foreign and VAT flags). It then fills the currency labels and totals and passes those
' fields to the child controls. Only then does it set Loaded, so item edits begin recounting
' totals through PrepocetCastek and NacistCastky. Closing with OK runs ValidateForm and then
' Ulozit, and a failed validation keeps the form open. Level-lock events check an access right for
' each level.
Partial Public Class DodaciList
    Inherits Ixleza.Controls.IForm

#Region "Properties"


#End Region

#Region "Methods"

    Private Sub Nacist()
        ' DoEvents runs on both sides of the cursor change so that pending messages are handled
        ' and the wait cursor shows before the blocking queries start.
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        Core.NETCore.UserInterface.MainForm.GetNew().SetCursor(Cursors.WaitCursor)
        Application.DoEvents()

        Dim mdCommand As New SqlClient.SqlCommand
        Dim mdDataReader As SqlClient.SqlDataReader = Nothing

        ' Every command in this form uses the shared Core.NETCore.Database.Connection, and each
        ' reader is closed in Finally through Database.Close.
        mdCommand.Connection = Core.NETCore.Database.Connection

        Try
            'Hlavicka
            mdCommand.CommandText = "SELECT * from DOKLADY WITH (NOLOCK) WHERE ID=" & CStr(iID)
            mdDataReader = mdCommand.ExecuteReader()

            ' When no row has this ID, the Else branch below reports it and closes the form with
            ' Cancel, so the Closing handler does not save.
            If mdDataReader.Read = True Then

                'PokudNacteny doklad je dobropis F8 a jiz obsahuje polozky, aktivuje operace POPIS, JEDN.CENA a SAZBA DPH
                If Val(mdDataReader.Item("ID_DruhDokladu") & "") = 8 Then iJeDobropis = True Else iJeDobropis = False

                ' Concatenating a field with "" turns DBNull into an empty string, so Trim returns
                ' "" and Val returns 0 instead of throwing; for example, a NULL ID_Kontakt gives
                ' contact 0.
                LblIntCislo.Text = Trim(mdDataReader.Item("Cislo_Interni") & "")

                'Druh u Nového Dokladu v navìstí
                Me.ICaptionEditForm1.Description = LblIntCislo.Text

                ' The pattern gives a two-digit day and month and a four-digit year, separated by
                ' dots.
                lblDatumZavedeni.Text = Format(mdDataReader.Item("Datum_Vytvoreni"), "dd.MM.yyyy")
                lblZavedl.Text = Core.NETCore.Users.User.JmenoUzivatele(Val(mdDataReader.Item("ID_Uzivatel") & ""), "")

                TxtCisloDokladu.Text = Trim(mdDataReader.Item("Cislo_Dokladu") & "")
                ' IDKontakt must be set before the child loads below, because they read
                ' AX_Zakaznik1.IDKontakt as their contact argument.
                AX_Zakaznik1.IDKontakt = Val(mdDataReader.Item("ID_Kontakt") & "") 'Naplni vsiechny vazby na kontakt v zalozkách Kontakty

                DT_Vystaveni.Value = mdDataReader.Item("Datum")

                ' The currency ids and rates are kept in form fields, not only in controls,
                ' because Set_Meny, the item grid and Ulozit all read them later.
                iID_Mena = Val(mdDataReader.Item("ID_Mena") & "")
                iID_Mena_Cizi = Val(mdDataReader.Item("ID_Mena_Cizi") & "")

                iKurz = Core.NETCore.Database.cSysnum(mdDataReader.Item("Kurz") & "")
                iKurzDPH = Core.NETCore.Database.cSysnum(mdDataReader.Item("Kurz_DPH") & "")

                CboVyrizuje.Text = Trim(mdDataReader.Item("Vyrizuje") & "")
                TxtPoznamka.Text = Trim(mdDataReader.Item("Poznamka") & "")

                ' Only the value 1 counts as delivered; NULL or any other value unchecks the box
                ' and clears the delivery date.
                If Val(mdDataReader.Item("Je_Dodano") & "") = 1 Then
                    'IF Doklad dodán...
                    ChkDoruceno.Checked = True
                    DT_Dodano.Value = mdDataReader.Item("Je_Dodano_Datum")
                Else
                    'ELSE
                    ChkDoruceno.Checked = False
                    DT_Dodano.Value = Nothing
                End If

                ' iJeBezDPH can be True only when both flags are 1; for example, Je_Zahranicni=0
                ' with Je_Zahranicni_BezDPH=1 leaves both fields False.
                If Val(mdDataReader.Item("Je_Zahranicni") & "") = 1 Then
                    iJeZahranicni = True
                    If Val(mdDataReader.Item("Je_Zahranicni_BezDPH") & "") = 1 Then
                        iJeBezDPH = True
                    Else
                        iJeBezDPH = False
                    End If
                Else
                    iJeZahranicni = False
                    iJeBezDPH = False
                End If

                lblStredisko.Text = Core.NETCore.Strediska.Stredisko.Nazev(Val(mdDataReader.Item("ID_Stredisko") & ""), True)

            Else
                Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(916), MsgBoxStyle.Information)
                DialogResult = System.Windows.Forms.DialogResult.Cancel
                Close()
            End If

            'NaplnÌ MÏny a Kurzy...
            Set_Meny()

            'Naplní Èástky
            NacistCastky()

            'Naplní položky v Pøíjmové Pøejímce
            Prijem_Prejimka1.Nacist(iID, Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.PouzeSkladove, AX_Zakaznik1.IDKontakt, True)

            'Doklad Level lock pøidán
            'kvùli tomu aby se nacetl po Otevøení dokladu
            CtlLevelLock21.Init(iID)

            'Zaplní grid s položkami dokladu...
            AX_Prijem_Polozky1.Nacist(iID, iKurz, iID_Mena, iID_Mena_Cizi, AX_Zakaznik1.IDKontakt, iJeZahranicni, iJeBezDPH, iJeDobropis, Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.PouzeSkladove, False, True)


            ' Loaded becomes True only after every child control has loaded, so OnEdit events
            ' raised during loading leave totals alone; if an exception is thrown above, Loaded
            ' stays False.
            Loaded = True

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Finally closes the reader and command, and it refreshes the title and the DT_Dodano
            ' enabled state even when loading failed.
            Core.NETCore.Database.Close(mdDataReader, mdCommand)

            Set_Tlacitka()

        End Try

        Application.DoEvents()
        Me.Cursor = Cursors.Default
        Core.NETCore.UserInterface.MainForm.GetNew().SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Reads the same row again for its totals, and it also refreshes the currency ids, rates and
    ''' foreign flags, so they match the database after a server-side recount; if the row is
    ''' missing, the controls keep their previous values.
    ''' </summary>
    Private Sub NacistCastky()

        Dim mdCommand As New SqlClient.SqlCommand
        Dim mdDataReader As SqlClient.SqlDataReader = Nothing

        Try

            mdCommand.CommandText = "SELECT * from DOKLADY WITH (NOLOCK) WHERE ID=" & CStr(iID)
            mdCommand.Connection = Core.NETCore.Database.Connection
            mdDataReader = mdCommand.ExecuteReader

            If mdDataReader.Read = True Then

                iID_Mena = Val(mdDataReader.Item("ID_Mena") & "")
                iID_Mena_Cizi = Val(mdDataReader.Item("ID_Mena_Cizi") & "")

                iKurz = Core.NETCore.Database.cSysnum(mdDataReader.Item("Kurz") & "")
                iKurzDPH = Core.NETCore.Database.cSysnum(mdDataReader.Item("Kurz_DPH") & "")

                ' The four amount controls are filled through cSysnum, the same conversion used
                ' for the rates, so NULL columns pass through it as "".
                nm_sDPH.Value = Core.NETCore.Database.cSysnum(mdDataReader.Item("Castka_Celkem") & "") 'jen DPH
                nm_Celkem.Value = Core.NETCore.Database.cSysnum(mdDataReader.Item("Castka") & "") 'Bez DPH
                nm_sDPH_Cizi.Value = Core.NETCore.Database.cSysnum(mdDataReader.Item("Castka_Celkem_Cizi") & "") ' DPH Cizi Je Poèítána ze základu a nikoliv ze zaloktu

                nm_Celkem_Cizi.Value = Core.NETCore.Database.cSysnum(mdDataReader.Item("Castka_Cizi") & "") 'Bez DPH Cizi

                If Val(mdDataReader.Item("Je_Zahranicni") & "") = 1 Then
                    iJeZahranicni = True
                    If Val(mdDataReader.Item("Je_Zahranicni_BezDPH") & "") = 1 Then
                        iJeBezDPH = True
                    Else
                        iJeBezDPH = False
                    End If
                Else
                    iJeZahranicni = False
                    iJeBezDPH = False
                End If

            End If

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(mdDataReader, mdCommand)
        End Try

    End Sub

    ''' <summary>
    ''' Writes the header controls and form fields back to the DOKLADY row for iID in a single
    ''' UPDATE; exceptions go to HandleErr, so callers do not see a failure.
    ''' </summary>
    Private Sub Ulozit()

        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        Core.NETCore.UserInterface.MainForm.GetNew().SetCursor(Cursors.WaitCursor)
        Application.DoEvents()

        'ULOŽÍ HLAVIÈKU DOKLADU...
        Dim mdCommand As New SqlClient.SqlCommand
        mdCommand.Connection = Core.NETCore.Database.Connection

        Try
            Dim edUPD As String

            ' Each SET item ends with ", " except the last one, UCT_Rok, which is followed by
            ' WHERE; keep that pattern when adding a column.
            edUPD = "UPDATE DOKLADY SET  "
            ' The text fields pass through CorrectSQLString with a length argument for each
            ' column: 40, 50 and 500.
            edUPD = edUPD & "Cislo_Dokladu='" & Core.NETCore.Database.CorrectSQLString(TxtCisloDokladu.Text, 40) & "', "
            edUPD = edUPD & "Kurz=" & Core.NETCore.Database.cSQLnum(iKurz) & ", "
            edUPD = edUPD & "ID_Mena=" & iID_Mena & ", "
            edUPD = edUPD & "ID_Mena_Cizi=" & iID_Mena_Cizi & ", "
            ' Every save writes ID_TypDokladu=1, which is the same value TestDruhyDoklad filters
            ' on, and -1 for ID_TypDanovy, ID_FormaUhrady, UCT_Mesic and UCT_Rok.
            edUPD = edUPD & "ID_TypDokladu=" & 1 & ", "
            edUPD = edUPD & "ID_TypDanovy=" & -1 & ", "
            edUPD = edUPD & "Vyrizuje='" & Core.NETCore.Database.CorrectSQLString(CboVyrizuje.Text, 50) & "', "
            edUPD = edUPD & "Poznamka='" & Core.NETCore.Database.CorrectSQLString(TxtPoznamka.Text, 500) & "', "
            edUPD = edUPD & "Datum=" & Core.NETCore.Database.cSQLDat(DT_Vystaveni.Value) & ", "
            edUPD = edUPD & "ID_FormaUhrady=-1, "
            ' Je_Dodano follows the checkbox, but Je_Dodano_Datum below is written from DT_Dodano
            ' whether or not the box is checked.
            If ChkDoruceno.Checked = True Then
                edUPD = edUPD & "Je_Dodano=1, "
            Else
                edUPD = edUPD & "Je_Dodano=0, "
            End If
            edUPD = edUPD & "Je_Dodano_Datum=" & Core.NETCore.Database.cSQLDat(DT_Dodano.Value) & ", "
            edUPD = edUPD & "UCT_Mesic=-1, "
            edUPD = edUPD & "UCT_Rok=-1 " & "WHERE ID=" & CStr(iID)
            mdCommand.CommandText = edUPD
            mdCommand.ExecuteNonQuery()

            'Uprava Obsahu pro tisky PDF
            Core.NETCore.Doklady.UniversalController.Obsah(iID, True) = Core.NETCore.Doklady.UniversalController.Obsah(iID, True)
            ' Reading StavObsahu and assigning the value back calls its setter for iID with True,
            ' as the line above does for Obsah; dropping either assignment would skip that setter
            ' call.
            Core.NETCore.Doklady.UniversalController.StavObsahu(iID, True) = Core.NETCore.Doklady.UniversalController.StavObsahu(iID, True)

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(mdCommand)
        End Try

        Application.DoEvents()
        Me.Cursor = Cursors.Default
        Core.NETCore.UserInterface.MainForm.GetNew().SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub

    'Control...
    Private Sub Set_Tlacitka()
        ' Rebuilds the window title from the caption text and description, and enables DT_Dodano
        ' only while ChkDoruceno is checked; errors here appear in a message box instead of going
        ' to HandleErr.
        Try

            Me.Text = ICaptionEditForm1.Text & " " & ICaptionEditForm1.Description

            If ChkDoruceno.Checked = True Then
                DT_Dodano.Enabled = True
            Else
                DT_Dodano.Enabled = False
            End If

        Catch ex As Exception
            Ixleza.Controls.UI.MsgboxTranslated("Chyba v: " & Reflection.MethodBase.GetCurrentMethod.ToString & vbCrLf & ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Until Loaded is True, edits are ignored. After that, PrepocetCastek recounts the totals for
    ''' iID on the server, and only then does NacistCastky read them back; reading first would show
    ''' stale amounts.
    ''' </summary>
    Private Sub AX_Prijem_Polozky1_event_OnEdit(ByVal ItemsCount As Integer) Handles AX_Prijem_Polozky1.OnEdit
        Try
            If Loaded = False Then Exit Sub

            Core.NETCore.Doklady.Prijate.Doklad.PrepocetCastek(iID)

            NacistCastky()

            'Uprava Obsahu pro tisky PDF
            Core.NETCore.Doklady.UniversalController.Obsah(iID, True) = Core.NETCore.Doklady.UniversalController.Obsah(iID, True)
            Core.NETCore.Doklady.UniversalController.StavObsahu(iID, True) = Core.NETCore.Doklady.UniversalController.StavObsahu(iID, True)

        Catch ex As Exception
            Ixleza.Controls.UI.MsgboxTranslated("Chyba v: " & Reflection.MethodBase.GetCurrentMethod.ToString & vbCrLf & ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Needs iID_Mena and iID_Mena_Cizi to be set first, which Nacist does before calling here;
    ''' each symbol is fetched once and copied to its twin label, and any error is swallowed,
    ''' leaving the labels as they were.
    ''' </summary>
    Public Sub Set_Meny()
        'NaplnÌ symboly mìn
        Try
            LblMena_Cizi_4.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(iID_Mena_Cizi, 2)
            LblMena_Cizi_7.Text = LblMena_Cizi_4.Text

            LblMena_Nase_2.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(iID_Mena, 2)
            LblMena_Nase_5.Text = LblMena_Nase_2.Text

        Catch
        End Try

    End Sub

    ''' <summary>
    ''' The header is saved before the grid's receipt step continues; errors inside Ulozit go to
    ''' HandleErr, and the empty Catch swallows anything else.
    ''' </summary>
    Private Sub AX_Prijem_Polozky1_OnPrijemNaSklad() Handles AX_Prijem_Polozky1.OnPrijemNaSklad
        Try
            Ulozit()

        Catch
        End Try
    End Sub

    Private Sub BtnDoprava_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Opens the transport dialog modally for the current row ID.
        Dim frm As New Doklad_Preprava(iID)
        frm.ShowDialog()
    End Sub

    Private Sub Prepocet()
    End Sub

    Private Sub nm_BezDPH_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Prepocet()
    End Sub

    Private Sub ChkCiziMena_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Set_Tlacitka()
    End Sub


    ''' <summary>
    ''' Checking or unchecking the delivery box enables or disables DT_Dodano through Set_Tlacitka.
    ''' </summary>
    Private Sub ChkDoruceno_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkDoruceno.CheckedChanged
        Set_Tlacitka()
    End Sub

    Private Sub ChkJednotnaZaruka_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Set_Tlacitka()
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Set_Tlacitka()
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Set_Tlacitka()
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Set_Tlacitka()
    End Sub

    Private Sub nm_ZarukaDny_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Set_Tlacitka()
    End Sub

    Private Sub nm_ZarukaMesice_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Set_Tlacitka()
    End Sub

    Private Sub nm_ZarukaRoky_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Returns True when another DOKLADY row (ID &lt;&gt; iID) has ID_TypDokladu=1, the same
    ''' trimmed document number and the same contact. The same number under a different contact
    ''' returns False. If the query throws, HandleErr runs and the function returns the Boolean
    ''' default, False.
    ''' </summary>
    Private Function TestDruhyDoklad() As Boolean
        Dim mdCommand As New SqlClient.SqlCommand
        mdCommand.Connection = Core.NETCore.Database.Connection

        Dim mdDataReader As SqlClient.SqlDataReader = Nothing

        Try
            'Jedna z podmínek SELECT pøes všechny doklady
            mdCommand.CommandText = "SELECT * from DOKLADY WITH (NOLOCK) WHERE " &
                "     ID_TypDokladu=1 AND " &
                "           Cislo_Dokladu=@CisloDokladu AND " &
                "           ID_Kontakt=" & AX_Zakaznik1.IDKontakt &
                " AND ID <> " & iID
            ' Only the document number is passed as a parameter; the contact and iID are
            ' concatenated into the SQL text.
            mdCommand.Parameters.AddWithValue("@CisloDokladu", Trim(TxtCisloDokladu.Text))
            mdDataReader = mdCommand.ExecuteReader

            'Pokud existuje tak vrací TRUE...
            If mdDataReader.Read = True Then Return True
            Return False

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(mdDataReader, mdCommand)
        End Try

    End Function

    ''' <summary>
    ''' The checks run in a fixed order: duplicate, empty number, then issue date. With an empty
    ''' number, the duplicate query still runs first, so another empty-numbered row for the same
    ''' contact shows message 1300 instead of 1301.
    ''' </summary>
    Private Function ValidateForm() As Boolean

        If TestDruhyDoklad() Then
            '1300=Doklad se stejnými atributy již existuje.
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1300), MsgBoxStyle.Information)
            Return False
        End If

        If Trim(TxtCisloDokladu.Text) = "" Then
            '1301=Zadejte prosím èíslo dokladu.
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1301), MsgBoxStyle.Information)
            TxtCisloDokladu.Focus()
            Return False
        End If

        If DT_Vystaveni.Value Is Nothing Then
            '1302=Zadejte prosím datum vystavení.
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1302), MsgBoxStyle.Information)
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Only a close with DialogResult OK validates and saves; e.Cancel keeps the form open so the
    ''' user can correct the data, and a Cancel close saves nothing.
    ''' </summary>
    Private Sub Frm_PrijatyDoklad_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Me.DialogResult = System.Windows.Forms.DialogResult.OK Then
            If ValidateForm() Then
                Ulozit()
            Else
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' Saving happens in the Closing handler, not here, so any close that carries DialogResult
        ' OK goes through ValidateForm and Ulozit.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Private Sub BtnZmenitKurz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Without access right 274, the dialog never opens.
        If Core.NETCore.Users.AccessRightManager.OveritOpravneni(274) = False Then Exit Sub 'Pokud nemá právo 


        Dim frmZmenaKurzu As New Tools_ZmenaKurzu(iID, Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.PouzeSkladove)

        If frmZmenaKurzu.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            ' Nacist reads Kurz from the row again, so after the reload iKurz holds the stored
            ' value; Loaded is False during the reload so grid edits raised by it do not trigger
            ' recounts.
            iKurz = frmZmenaKurzu.nmKurzNovy.Value

            Loaded = False

            Nacist()

            Loaded = True
        End If

    End Sub

    Private Sub btnZmenitKurzDPH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Uses the same access right, 274, and the same reload sequence as BtnZmenitKurz_Click,
        ' but for the VAT rate field iKurzDPH.
        If Core.NETCore.Users.AccessRightManager.OveritOpravneni(274) = False Then Exit Sub 'Pokud nemá právo 

        Dim frmZmenaKurzuDph As New Tools_ZmenaKurzuDPH(iID)

        If frmZmenaKurzuDph.ShowDialog = System.Windows.Forms.DialogResult.OK Then

            iKurzDPH = frmZmenaKurzuDph.nmKurzNovy.Value

            Loaded = False

            Nacist()

            Loaded = True
        End If

    End Sub

    Private Sub CboMesic_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Loaded = False Then Exit Sub

    End Sub

    Private Sub nm_Rok_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Loaded = False Then Exit Sub
    End Sub

    ''' <summary>
    ''' Loads the contents of the tab being selected, chosen by its key; "Vazby" and any unknown key
    ''' load nothing, but the cursor is still reset.
    ''' </summary>
    Private Sub TbcMain_SelectedTabChanging(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangingEventArgs) Handles TbcMain.SelectedTabChanging
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        Core.NETCore.UserInterface.MainForm.GetNew().SetCursor(Cursors.WaitCursor)
        Application.DoEvents()
        Dim tab As String = e.Tab.Key

        Select Case tab
            Case "Items"
                ' The same calls as in Nacist, with False as the last argument where Nacist passes
                ' True.
                AX_Prijem_Polozky1.Nacist(iID, iKurz, iID_Mena, iID_Mena_Cizi, AX_Zakaznik1.IDKontakt, iJeZahranicni, iJeBezDPH, iJeDobropis, Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.PouzeSkladove, False, False)
            Case "ItemCheck"
                Prijem_Prejimka1.Nacist(iID, Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.PouzeSkladove, AX_Zakaznik1.IDKontakt, False)
            Case "Errors"
                ' iIDDoklad must be set before Nacist, because Prijem_Chyby1.Nacist takes no
                ' arguments.
                Prijem_Chyby1.iIDDoklad = iID
                Prijem_Chyby1.Nacist()
            Case "Vazby"
            Case "CRM"
                Core.NETCore.Partneri.Partner.GetNew.ShowCRM(AX_Zakaznik1.IDKontakt, iID)

            Case "Files"
                Core.NETCore.DMS.UI.ShowFiles(iID, Core.IO.Files.Enums.AttachDocType.Doklady)

        End Select

        Application.DoEvents()
        Me.Cursor = Cursors.Default
        Core.NETCore.UserInterface.MainForm.GetNew().SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Only Level01 changes this form: both branches assign Locked, so the issue date, delivery
    ''' date, document number and Vyrizuje fields are read-only exactly when that level is locked.
    ''' </summary>
    Private Sub CtlLevelLock1_OnLoadLockStates(ByVal Level As Core.NETCore.Doklady.LevelLock.LevelLockLevels, ByVal Locked As Boolean) Handles CtlLevelLock21.OnLoadLockStates
        Select Case Level

            Case Core.NETCore.Doklady.LevelLock.LevelLockLevels.Level01
                If Locked = True Then
                    DT_Vystaveni.ReadOnly = Locked
                    DT_Dodano.ReadOnly = Locked
                    TxtCisloDokladu.ReadOnly = Locked
                    CboVyrizuje.ReadOnly = Locked
                Else
                    DT_Vystaveni.ReadOnly = Locked
                    DT_Dodano.ReadOnly = Locked
                    TxtCisloDokladu.ReadOnly = Locked
                    CboVyrizuje.ReadOnly = Locked
                End If

            Case Core.NETCore.Doklady.LevelLock.LevelLockLevels.Level02
            Case Core.NETCore.Doklady.LevelLock.LevelLockLevels.Level03
            Case Core.NETCore.Doklady.LevelLock.LevelLockLevels.Level04
            Case Core.NETCore.Doklady.LevelLock.LevelLockLevels.Level05
            Case Core.NETCore.Doklady.LevelLock.LevelLockLevels.Level06
            Case Core.NETCore.Doklady.LevelLock.LevelLockLevels.Level07
            Case Core.NETCore.Doklady.LevelLock.LevelLockLevels.Level08
        End Select

    End Sub

    ''' <summary>
    ''' Setting the ByRef Cancel to True stops the lock; each level first checks its own access
    ''' right.
    ''' </summary>
    Private Sub CtlLevelLock1_OnLock(ByVal Level As Core.NETCore.Doklady.LevelLock.LevelLockLevels, ByRef Cancel As Boolean) Handles CtlLevelLock21.OnLock
        Select Case Level

            Case Core.NETCore.Doklady.LevelLock.LevelLockLevels.Level01
                If Core.NETCore.Users.AccessRightManager.OveritOpravneni(237) = False Then Cancel = True

            Case Core.NETCore.Doklady.LevelLock.LevelLockLevels.Level02
                If Core.NETCore.Users.AccessRightManager.OveritOpravneni(238) = False Then Cancel = True
            Case Core.NETCore.Doklady.LevelLock.LevelLockLevels.Level03
                If Core.NETCore.Users.AccessRightManager.OveritOpravneni(240) = False Then Cancel = True
            Case Core.NETCore.Doklady.LevelLock.LevelLockLevels.Level04
                If Core.NETCore.Users.AccessRightManager.OveritOpravneni(241) = False Then Cancel = True 'Pøíjem zboží
            ' For Level05, the right must pass first; then NaskladnitDoklad must return True for
            ' this session and iID, and only if nothing was cancelled and the
            ' NabizetPrevodChybvDodavce setting is on is PrevodChybvDodavkach called.
            Case Core.NETCore.Doklady.LevelLock.LevelLockLevels.Level05
                If Core.NETCore.Users.AccessRightManager.OveritOpravneni(242) = False Then Cancel = True 'Úèetní zauètování
                'PØEVEDENO NA MASTER DOKLAD...
                If Cancel = False AndAlso Core.NETCore.Doklady.Prijate.Doklad.NaskladnitDoklad(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, iID, Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.PouzeSkladove) = False Then Cancel = True
                If Cancel = False Then
                    If Core.Setting.SettingForProvozovnyStrediskaSklady.NabizetPrevodChybvDodavce Then
                        AX_Prijem_Polozky1.PrevodChybvDodavkach()
                    End If
                End If
            Case Core.NETCore.Doklady.LevelLock.LevelLockLevels.Level06
                If Core.NETCore.Users.AccessRightManager.OveritOpravneni(243) = False Then Cancel = True 'Úèetní zauètování
            Case Core.NETCore.Doklady.LevelLock.LevelLockLevels.Level07
                If Core.NETCore.Users.AccessRightManager.OveritOpravneni(244) = False Then Cancel = True 'Úèetní zauètování
            Case Core.NETCore.Doklady.LevelLock.LevelLockLevels.Level08
                ' Level08 checks access right -1.
                If Core.NETCore.Users.AccessRightManager.OveritOpravneni(-1) = False Then Cancel = True

        End Select
    End Sub

#End Region

End Class
