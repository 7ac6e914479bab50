' Edits one row of the SMLOUVY table, chosen by the ID passed to the constructor. The constructor
' calls Nacist, which fills the controls from that row and hands the same ID to the child controls
' for items, attachments and notes. When the dialog closes with OK, the Closing handler runs
' ValidateForm and then Ulozit, and keeps the form open if either one fails. In add-new mode the
' row already exists when the form opens. Saving gives it the final series number, the creating
' user and the centre, while any other close deletes it and its dependent rows.
Imports Core.IO.Files.Enums
Imports Core.NETCore.DocumentSeries
Imports Core.CoreOld

Public Class FrmSmlouva
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' ID of the edited SMLOUVY row, -1 until the constructor sets it; it is concatenated into
    ''' every SELECT, UPDATE and DELETE in the form.
    ''' </summary>
    Dim iID As Integer = -1

    Public Sub New(ByVal ID As Integer, ByVal AddNewMode As Boolean)

        ' Volání požadované pro Návrháře Windows Form.
        InitializeComponent()

        ' Přidat případný kód inicializace po volání InitializeComponent().
        iID = ID
        ' Must be set before Nacist runs, because Nacist replaces the number and date only when
        ' AddNewMode is already True.
        Me.AddNewMode = AddNewMode
        Nacist()

    End Sub

    'Element je editován v režimu přidat
    Dim AddNewMode As Boolean = False

    ''' <summary>
    ''' Set to True only when Ulozit finishes without an exception; the Closing handler reads it to
    ''' decide whether to cancel the close.
    ''' </summary>
    Dim bUlozeno As Boolean = False


    ''' <summary>
    ''' Reads the row once with a data reader and copies it into the controls. If no row matches,
    ''' the controls keep their designer values, but the attachment, item, appendix and note
    ''' controls still load for iID.
    ''' </summary>
    Private Sub Nacist()
        Dim dr As SqlClient.SqlDataReader = Nothing
        Try
            Dim cmd As New SqlClient.SqlCommand("SELECT * from SMLOUVY where ID=" & iID, Core.NETCore.Database.Connection)
            dr = cmd.ExecuteReader
            If dr.Read Then
                LblCislo.Text = Trim(dr.Item("Cislo") & "")
                TxtCislo.Text = Trim(dr.Item("Cislo_2") & "")
                AX_Sidlo1.Nacist()
                ' Set before the item control loads further down, because that load receives
                ' AX_Zakaznik2.IDKontakt; Val turns a NULL column, which becomes "" here, into 0.
                AX_Zakaznik2.IDKontakt = Val(dr.Item("ID_Kontakt") & "")
                ' Each list is refilled with the stored ID preselected, so a NULL ID arrives as 0
                ' through Val.
                Core.NETCore.Ciselniky.Ciselnik.FillList(enums_Ciselniky.SmlouvyTypy, ContractTypeCombo, 1, Val(dr.Item("ID_Typ") & ""), True, "<---<není>--->", CType(-1, enums_CntrSortType), enums_CntrSortOrder.Ascending)
                Core.NETCore.Ciselniky.Ciselnik.FillList(enums_Ciselniky.SmlouvyPozice, CboPozice1, 1, Val(dr.Item("ID_Pozice_1") & ""), True, "<---<není>--->", CType(-1, enums_CntrSortType), enums_CntrSortOrder.Ascending)
                Core.NETCore.Ciselniky.Ciselnik.FillList(enums_Ciselniky.SmlouvyPozice, CboPozice2, 1, Val(dr.Item("ID_Pozice_2") & ""), True, "<---<není>--->", CType(-1, enums_CntrSortType), enums_CntrSortOrder.Ascending)
                ' Date columns are assigned as read, without the & "" coercion used for the text
                ' columns.
                DT_Datum.Value = dr.Item("Datum")
                DT_PlatnostOd.Value = dr.Item("Platnost_Od")
                DT_PlatnostDo.Value = dr.Item("Platnost_Do")

                ' The internal user list is filled before the stored signer name is put into the
                ' same control's text below.
                Core.NETCore.Users.UI.FillListOfUsers(TxtPodepsal_1, -1, Core.NETCore.Users.Enums.UserTypes.InternalUser, False, False, False)


                TxtPredmet.Text = Trim(dr.Item("Predmet") & "")
                DT_Podpis_1.Value = dr.Item("Datum_Podpis_1")
                DT_Podpis_2.Value = dr.Item("Datum_Podpis_2")
                TxtPodpisMisto_1.Text = Trim(dr.Item("Misto_Podpis_1") & "")
                TxtPodpisMisto_2.Text = Trim(dr.Item("Misto_Podpis_2") & "")
                TxtPodepsal_1.Text = Trim(dr.Item("Osoba_Podepsal_1") & "")
                TxtPodepsal_2.Text = Trim(dr.Item("Osoba_Podepsal_2") & "")
                ' Only a stored value of exactly 1 checks the box; NULL, 0 or any other number
                ' leaves it unchecked, which matches the 1/0 that Ulozit writes.
                If Val(dr.Item("Platnost_Do_Neurcito") & "") = 1 Then
                    ChkNeurcito.Checked = True
                Else
                    ChkNeurcito.Checked = False
                End If

                ' For a new contract the stored number and date are overridden: a temporary series
                ' number is shown and the date becomes the server's current date. The final number
                ' is taken only in Ulozit.
                If AddNewMode = True Then
                    LblCislo.Text = Series.GetTemporarySeries(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Core.NETCore.DocumentSeries.Enums.DocumentType.Smlouvy)
                    DT_Datum.Value = Core.DateTime.ServerDateTime.ServerDate
                End If

                If Val(dr.Item("AutomatPlatba") & "") = 1 Then
                    ChkAutoPlatba.Checked = True
                Else
                    ChkAutoPlatba.Checked = False
                End If
                ' Total amount followed by the code of the main trading currency; the item
                ' control's OnValueChange handler uses the same format.
                LblCelkem.Text = Format(Core.NETCore.Database.cSysnum(dr.Item("Castka") & ""), "# ### ##0.00,-") & " " & Core.NETCore.Ciselniky.Ciselnik.GetItem(Core.Setting.SettingForMenaKurz.HlavniObchodniMena, enums_ciselnikyMeny.enmKod)

                AX_ObchodniPripad1.IDPripad = Val(dr.Item("ID_Pripad") & "")

            End If
            ' SqlClient allows one open reader per connection unless MARS is on, so the reader is
            ' closed before anything else uses the shared connection.
            Core.NETCore.Database.Close(dr, cmd)

            Files_Attached1.Nacist(iID, AttachDocType.Smlouva)

        Catch
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.Exclamation, Nothing, "")
            ' On failure the message is shown and the reader is closed only if it is still open;
            ' loading then continues after the Try block.
            If dr IsNot Nothing AndAlso Not dr.IsClosed Then dr.Close()
        End Try

        ' Runs even when the read failed, in which case the contact ID is whatever AX_Zakaznik2
        ' holds at this point.
        Synaptic_Smlouvy_Polozky1.Nacist(iID, AX_Zakaznik2.IDKontakt)
        Synaptic_Smlouvy_Prilohy1.Nacist(iID)
        Smlouvy_Poznamky.Nacist(iID, AttachDocType.Smlouva)


        ' Called last so the caption shows the final number and the selected type, and the
        ' end-date picker matches the indefinite flag.
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Writes the form back to the existing row. Text fields go in as parameters, while IDs, flags
    ''' and dates are built into the SQL text. Exceptions go to HandleErr and are not rethrown; the
    ''' Closing handler keeps the dialog open when the save did not complete.
    ''' </summary>
    Public Sub Ulozit()
        Dim Prazdne As Boolean = True
        bUlozeno = False
        Try
            ' Both branches write the same columns. Add mode also writes Cislo, ID_Zavedl and
            ' ID_Stredisko. Combo box IDs, checkbox flags (1 or 0) and cSQLDat dates are built
            ' into the text, and the free-text fields are passed as parameters.
            Select Case AddNewMode
                Case Is = False
                    Dim cmd As New SqlClient.SqlCommand("UPDATE SMLOUVY SET " & _
                    "Cislo_2=@Cislo_2, " & _
                    "ID_Kontakt=" & AX_Zakaznik2.IDKontakt & ", " & _
                    "ID_Typ=" & ContractTypeCombo.SelectedItem.DataValue & ", " & _
                    "ID_Pozice_1=" & CboPozice1.SelectedItem.DataValue & ", " & _
                    "ID_Pozice_2=" & CboPozice2.SelectedItem.DataValue & ", " & _
                    "Datum=" & Core.NETCore.Database.cSQLDat(DT_Datum.Value) & ", " & _
                    "Platnost_Od=" & Core.NETCore.Database.cSQLDat(DT_PlatnostOd.Value) & ", " & _
                    "Platnost_Do=" & Core.NETCore.Database.cSQLDat(DT_PlatnostDo.Value) & ", " & _
                    "Predmet=@Predmet, " & _
                    "Datum_Podpis_1=" & Core.NETCore.Database.cSQLDat(DT_Podpis_1.Value) & ", " & _
                    "Datum_Podpis_2=" & Core.NETCore.Database.cSQLDat(DT_Podpis_2.Value) & ", " & _
                    "Misto_Podpis_1=@Misto_Podpis_1, " & _
                    "Misto_Podpis_2=@Misto_Podpis_2, " & _
                    "Osoba_Podepsal_1=@Osoba_Podepsal_1, " & _
                    "Osoba_Podepsal_2=@Osoba_Podepsal_2, " & _
                    "Platnost_Do_Neurcito=" & IIf(ChkNeurcito.Checked = True, 1, 0) & ", " & _
                    "AutomatPlatba=" & IIf(ChkAutoPlatba.Checked = True, 1, 0) & ", " & _
                    "ID_Pripad=" & AX_ObchodniPripad1.IDPripad & _
                    " where ID=" & iID, Core.NETCore.Database.Connection)
                    ' Parameter names match the @ placeholders in the command text above.
                    cmd.Parameters.AddWithValue("@Cislo_2", TxtCislo.Text)
                    cmd.Parameters.AddWithValue("@Predmet", TxtPredmet.Text)
                    cmd.Parameters.AddWithValue("@Misto_Podpis_1", TxtPodpisMisto_1.Text)
                    cmd.Parameters.AddWithValue("@Misto_Podpis_2", TxtPodpisMisto_2.Text)
                    cmd.Parameters.AddWithValue("@Osoba_Podepsal_1", TxtPodepsal_1.Text)
                    cmd.Parameters.AddWithValue("@Osoba_Podepsal_2", TxtPodepsal_2.Text)
                    cmd.ExecuteNonQuery()
                    Core.NETCore.Database.Close(cmd)


                Case Is = True
                    ' The final series number is requested while the SQL text is built, so it is
                    ' fetched before the UPDATE executes.
                    Dim cmd As New SqlClient.SqlCommand("UPDATE SMLOUVY SET " & _
                 "Cislo='" & Series.GetFinalSeries(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Core.NETCore.DocumentSeries.Enums.DocumentType.Smlouvy).Number & "', " & _
                    "ID_Zavedl=" & Core.CurrentConnection.mdCurrent.User.ID & ", " & _
                    "ID_Stredisko=" & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo().IDStredisko & ", " & _
                    "Cislo_2=@Cislo_2, " & _
                    "ID_Kontakt=" & AX_Zakaznik2.IDKontakt & ", " & _
                    "ID_Typ=" & ContractTypeCombo.SelectedItem.DataValue & ", " & _
                    "ID_Pozice_1=" & CboPozice1.SelectedItem.DataValue & ", " & _
                    "ID_Pozice_2=" & CboPozice2.SelectedItem.DataValue & ", " & _
                    "Datum=" & Core.NETCore.Database.cSQLDat(DT_Datum.Value) & ", " & _
                    "Platnost_Od=" & Core.NETCore.Database.cSQLDat(DT_PlatnostOd.Value) & ", " & _
                    "Platnost_Do=" & Core.NETCore.Database.cSQLDat(DT_PlatnostDo.Value) & ", " & _
                    "Predmet=@Predmet, " & _
                    "Datum_Podpis_1=" & Core.NETCore.Database.cSQLDat(DT_Podpis_1.Value) & ", " & _
                    "Datum_Podpis_2=" & Core.NETCore.Database.cSQLDat(DT_Podpis_2.Value) & ", " & _
                    "Misto_Podpis_1=@Misto_Podpis_1, " & _
                    "Misto_Podpis_2=@Misto_Podpis_2, " & _
                    "Osoba_Podepsal_1=@Osoba_Podepsal_1, " & _
                    "Osoba_Podepsal_2=@Osoba_Podepsal_2, " & _
                    "Platnost_Do_Neurcito=" & IIf(ChkNeurcito.Checked = True, 1, 0) & ", " & _
                     "AutomatPlatba=" & IIf(ChkAutoPlatba.Checked = True, 1, 0) & ", " & _
                    "ID_Pripad=" & AX_ObchodniPripad1.IDPripad & _
                    " where ID=" & iID, Core.NETCore.Database.Connection)
                    cmd.Parameters.AddWithValue("@Cislo_2", TxtCislo.Text)
                    cmd.Parameters.AddWithValue("@Predmet", TxtPredmet.Text)
                    cmd.Parameters.AddWithValue("@Misto_Podpis_1", TxtPodpisMisto_1.Text)
                    cmd.Parameters.AddWithValue("@Misto_Podpis_2", TxtPodpisMisto_2.Text)
                    cmd.Parameters.AddWithValue("@Osoba_Podepsal_1", TxtPodepsal_1.Text)
                    cmd.Parameters.AddWithValue("@Osoba_Podepsal_2", TxtPodepsal_2.Text)
                    cmd.ExecuteNonQuery()
                    Core.NETCore.Database.Close(cmd)
            End Select
            ' Reached only when the selected UPDATE ran without throwing.
            bUlozeno = True

        Catch ex As Exception
            ' The error is reported here and not rethrown; bUlozeno stays False, so the Closing
            ' handler cancels the close.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Requires a contact ID of at least 1 and a contract type whose DataValue is not -1, and
    ''' focuses the offending control. Any exception, such as a missing SelectedItem, returns False
    ''' without a message.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        Try
            'kontrola vyplneni stran
            If AX_Zakaznik2.IDKontakt < 1 Then
                Ixleza.Controls.UI.MsgboxTranslated("Strany smlouvy musí být vyplněny.", MsgBoxStyle.Information, Nothing, "")
                AX_Zakaznik2.TxtHledatFirmu.Focus()
                Return False
            End If

            'kontrola vyplnění obecných údajů
            If ContractTypeCombo.SelectedItem.DataValue = -1 Then
                Ixleza.Controls.UI.MsgboxTranslated("Typ smlouvy musí být určen.", MsgBoxStyle.Information, Nothing, "")
                ContractTypeCombo.Focus()
                Return False
            End If


            Return True
        Catch
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Only sets the result and starts closing; validation and saving happen in the Closing
    ''' handler, which may still cancel.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Removes the contract row and then the rows keyed by ID_Smlouva in SMLOUVY_Polozky,
    ''' SMLOUVY_Dodatky and DOKLADY, closing each command before the next one is created.
    ''' </summary>
    Private Sub DeleteOnCancelNew()
        Dim cmd As New SqlClient.SqlCommand("DELETE SMLOUVY WHERE ID=" & iID, Core.NETCore.Database.Connection)
        cmd.ExecuteNonQuery()
        Core.NETCore.Database.Close(cmd)

        cmd = New SqlClient.SqlCommand("DELETE SMLOUVY_Polozky WHERE ID_Smlouva=" & iID, Core.NETCore.Database.Connection)
        cmd.ExecuteNonQuery()
        Core.NETCore.Database.Close(cmd)
        cmd = New SqlClient.SqlCommand("DELETE SMLOUVY_Dodatky WHERE ID_Smlouva=" & iID, Core.NETCore.Database.Connection)
        cmd.ExecuteNonQuery()
        Core.NETCore.Database.Close(cmd)
        cmd = New SqlClient.SqlCommand("DELETE DOKLADY WHERE ID_Smlouva=" & iID, Core.NETCore.Database.Connection)
        cmd.ExecuteNonQuery()
        Core.NETCore.Database.Close(cmd)

    End Sub

    ''' <summary>
    ''' With OK the form validates and saves, and stays open on either failure. Any other close
    ''' (Storno, the window's close box) in add mode deletes the row. For example, a new contract
    ''' closed with Storno has DialogResult Cancel, so DeleteOnCancelNew runs. In edit mode a non-OK
    ''' close writes nothing.
    ''' </summary>
    Private Sub Frm_VydanyDoklad_Faktura_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Me.DialogResult = System.Windows.Forms.DialogResult.OK Then

            'kontrola vyplneni vsech potrebnych udaju
            If ValidateForm() = False Then
                e.Cancel = True
            Else

                Ulozit()
                If Not bUlozeno Then e.Cancel = True
            End If

        ElseIf AddNewMode = True Then
            DeleteOnCancelNew()
        End If
    End Sub


    ''' <summary>
    ''' Opens the position code list. Unless it returns cn_ID -1, the combo box is refilled with the
    ''' picked item selected.
    ''' </summary>
    Private Sub BtnCisPozice1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCisPozice1.Click

        Dim ciselnikDialog As New Core.Ciselniky.Ciselnik
        Dim response As structure_CntrResponse
        response = Core.Ciselniky.Ciselnik.GetCiselnik(enums_Ciselniky.SmlouvyPozice, enumSearchParamType.searchType_Equals, Me, "")
        If response.cn_ID <> -1 Then
            Core.NETCore.Ciselniky.Ciselnik.FillList(enums_Ciselniky.SmlouvyPozice, CboPozice1, 1, response.cn_ID, True, "<---<není>--->", CType(-1, enums_CntrSortType), enums_CntrSortOrder.Ascending)
        End If

    End Sub
    ''' <summary>
    ''' Same as the first position button, but refills the second position combo box.
    ''' </summary>
    Private Sub BtnCisPozice2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCisPozice2.Click

        Dim ciselnikDialog As New Core.Ciselniky.Ciselnik
        Dim response As structure_CntrResponse
        response = Core.Ciselniky.Ciselnik.GetCiselnik(enums_Ciselniky.SmlouvyPozice, enumSearchParamType.searchType_Equals, Me, "")
        If response.cn_ID <> -1 Then
            Core.NETCore.Ciselniky.Ciselnik.FillList(enums_Ciselniky.SmlouvyPozice, CboPozice2, 1, response.cn_ID, True, "<---<není>--->", CType(-1, enums_CntrSortType), enums_CntrSortOrder.Ascending)
        End If

    End Sub
    ''' <summary>
    ''' Same pattern for the contract type list; the type change then refreshes the caption through
    ''' ContractTypeCombo.ValueChanged.
    ''' </summary>
    Private Sub BtnCis1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCis1.Click

        Dim ciselnikDialog As New Core.Ciselniky.Ciselnik
        Dim response As structure_CntrResponse
        response = Core.Ciselniky.Ciselnik.GetCiselnik(enums_Ciselniky.SmlouvyTypy, enumSearchParamType.searchType_Equals, Me, "")
        If response.cn_ID <> -1 Then
            Core.NETCore.Ciselniky.Ciselnik.FillList(enums_Ciselniky.SmlouvyTypy, ContractTypeCombo, 1, response.cn_ID, True, "<---<není>--->", CType(-1, enums_CntrSortType), enums_CntrSortOrder.Ascending)
        End If

    End Sub

    Private Sub ChkNeurcito_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkNeurcito.CheckedChanged
        SetTlacitka()
    End Sub
    ''' <summary>
    ''' When the contract is indefinite, the end date is cleared and locked. The caption is the
    ''' number followed by the type's display text in parentheses, for example number N with type T
    ''' gives "N (T)".
    ''' </summary>
    Private Sub SetTlacitka()

        If ChkNeurcito.Checked = True Then
            DT_PlatnostDo.Value = Nothing
            DT_PlatnostDo.Enabled = False
        Else
            DT_PlatnostDo.Enabled = True
        End If
        ICaptionEditForm1.Description = LblCislo.Text & " (" & ContractTypeCombo.SelectedItem.DisplayText & ")"
    End Sub

    ''' <summary>
    ''' Passes the newly chosen contact to the item control and the business case control.
    ''' </summary>
    Private Sub AX_Zakaznik2_eZmenaKontaktu(ByVal IDKontakt As Integer) Handles AX_Zakaznik2.eZmenaKontaktu
        Synaptic_Smlouvy_Polozky1.iIDKontakt = IDKontakt
        AX_ObchodniPripad1.IDKontakt = IDKontakt
    End Sub

    Private Sub FrmSmlouva_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    ''' <summary>
    ''' Receives the new total from the item control and formats it like Nacist does; a formatting
    ''' or lookup error is shown as a message.
    ''' </summary>
    Private Sub Synaptic_Smlouvy_Polozky1_OnValueChange(ByVal Value As Double) Handles Synaptic_Smlouvy_Polozky1.OnValueChange
        Try
            LblCelkem.Text = Format(Value, "# ### ##0.00,-") & " " & Core.NETCore.Ciselniky.Ciselnik.GetItem(Core.Setting.SettingForMenaKurz.HlavniObchodniMena, enums_ciselnikyMeny.enmKod)

        Catch
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    Private Sub CboPozice2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboPozice2.ValueChanged

    End Sub

    Private Sub CboPozice1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboPozice1.ValueChanged

    End Sub


    ''' <summary>
    ''' Clicking the number label only refreshes the caption and the end-date state.
    ''' </summary>
    Private Sub LblCislo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblCislo.Click
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Keeps the caption's type text in step with the selected contract type.
    ''' </summary>
    Private Sub CboTypSmlouvy_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContractTypeCombo.ValueChanged
        SetTlacitka()
    End Sub

    Private Sub Smlouvy_Poznamky_PadColorsChange(ByVal color As System.Drawing.Color) Handles Smlouvy_Poznamky.PadColorsChange

    End Sub

End Class
