' Edits one expense cash voucher stored as a row of DOKLADY_PrijmoveDoklady, selected by iID. The
' constructor loads the row through Nacist and then locks the controls when the voucher's date
' falls in a locked period or the voucher was printed through the fiscal module. Saving happens on
' the form's Closing event: an OK result runs ValidateForm and then Ulozit, while any other result
' deletes the row if it was opened in add-new mode. Both modes write with an UPDATE on iID, so the
' row must already exist; add-new mode additionally takes the final series number. The
' base-currency amount is recomputed from the amount and the rate, by multiplying or dividing
' according to Divide, but only once Loaded is True.
Imports Core
Imports Core.NETCore.Ciselniky.Ciselnik
Imports Core.NETCore.Database
Imports Core.NETCore.Users
Imports System.Data.SqlClient

Public Class Add_VydajovyDoklad

    ''' <summary>
    ''' Key of the edited row; every query, update and delete in this form uses it. BtnOKKopie
    ''' replaces it with a fresh ID.
    ''' </summary>
    Dim iID As Integer = -1
    ''' <summary>
    ''' True while the row has no final number yet. It decides whether Ulozit assigns the final
    ''' series number and whether a non-OK close deletes the row.
    ''' </summary>
    Dim AddNewMode As Boolean = False
    ''' <summary>
    ''' Stays False while the constructor fills the controls, so the ValueChanged handlers skip
    ''' recomputing the base amount from half-loaded values.
    ''' </summary>
    Dim Loaded As Boolean = False
    ''' <summary>
    ''' When True, the base amount is amount divided by rate; otherwise it is amount times rate.
    ''' </summary>
    Dim Divide As Boolean = False

#Region " Code "

    Public Sub New(ByVal ID As Integer, ByVal AddNewMode As Boolean)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        AxCaption1.Caption = Translator.LocalizedString(236)
        AxCaption1.Description = Translator.LocalizedString(237)
        Divide = Core.Setting.SettingForMenaKurz.RateDivide

        iID = ID
        Me.AddNewMode = AddNewMode
        ' Nacist must run before the period check, because that check reads DT_Zavedeni, which
        ' Nacist fills (in add-new mode with the server date).
        Nacist()
        If Core.Periody.Overovani.Uzamceno(DT_Zavedeni.Value) Then
            InfoLabel1.SetInfoText("Pokladní doklad se nachází v uzamčené účetní periodě a nelze ho již měnit.", Me.Height)
            DisableCtrl()
        Else
            InfoLabel1.ResetInfoText()
            EnableCtrl()

        End If


        ' This check runs after the closed-period check; a voucher in a closed period stays
        ' locked whichever way it was printed.
        If NETCore.Pokladna.PokladniDoklad.TisknutoFM(iID) Then
            ' The unlock button raises OnUlock, which InfoLabel1_OnUlock handles by re-enabling
            ' all controls.
            InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.EditData
            InfoLabel1.UnlockButton = True

            InfoLabel1.SetInfoText("Doklad je tisknut přes fiskální modul. Nelze provádět změny", Me.Height)
            DisableCtrl()

        ElseIf Not Core.Periody.Overovani.Uzamceno(DT_Zavedeni.Value) Then
            InfoLabel1.ResetInfoText()
            EnableCtrl()


        End If

        ' Only supervisors may edit the entry date. This runs after EnableCtrl/DisableCtrl, which
        ' set Enabled rather than ReadOnly, so both settings apply together.
        If CurrentConnection.mdCurrent.User.IsSupervisor Then
            DT_Zavedeni.ReadOnly = False
        Else
            DT_Zavedeni.ReadOnly = True
        End If


        ' Set last, so that value changes made during loading do not trigger recalculation.
        Loaded = True

    End Sub

    ''' <summary>
    ''' Locks all editable inputs and save buttons. nmCastkaZakladni is left alone because its value
    ''' is always derived from nm_Castka and nmKurz.
    ''' </summary>
    Private Sub DisableCtrl()

        OptVazbaAdrKarta.Enabled = False
        OptVazbaZamKarta.Enabled = False
        AX_Zakaznik1.Enabled = False
        ChkPrijmDoklad.Enabled = False

        CtlUzivatel1.isReadOnly = True
        Cbo_Ucel.ReadOnly = True
        DT_Zavedeni.Enabled = False
        DT_VystaveniPDoklad.Enabled = False
        TxtDokladDodavatel.ReadOnly = True
        TxtPoznamka.ReadOnly = True
        TxtPrijmDoklad.ReadOnly = True
        nm_Castka.ReadOnly = True
        tbPhones_Customer.Enabled = False
        BtnOK.Enabled = False
        BtnOKNew.Enabled = False
        BtnOKKopie.Enabled = False
        nmKurz.Enabled = False

        ' Runs last so TxtPrijmDoklad and DT_VystaveniPDoklad follow ChkPrijmDoklad rather than
        ' the state set above.
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Mirror of DisableCtrl; it unlocks exactly the same controls.
    ''' </summary>
    Private Sub EnableCtrl()

        OptVazbaAdrKarta.Enabled = True
        OptVazbaZamKarta.Enabled = True
        AX_Zakaznik1.Enabled = True
        ChkPrijmDoklad.Enabled = True
        tbPhones_Customer.Enabled = True

        CtlUzivatel1.isReadOnly = False
        Cbo_Ucel.ReadOnly = False
        DT_Zavedeni.Enabled = True
        DT_VystaveniPDoklad.Enabled = True
        TxtDokladDodavatel.ReadOnly = False
        TxtPoznamka.ReadOnly = False
        TxtPrijmDoklad.ReadOnly = False
        nm_Castka.ReadOnly = False
        BtnOK.Enabled = True
        BtnOKNew.Enabled = True
        BtnOKKopie.Enabled = True
        nmKurz.Enabled = True

        SetTlacitka()
    End Sub

#End Region

#Region " Functions,Subs "

    ''' <summary>
    ''' Fills every control from the row with ID iID. If no row matches, the controls keep their
    ''' designer values and only SetTlacitka runs.
    ''' </summary>
    Private Sub Nacist()
        Dim Cmd As New SqlCommand("SELECT * from DOKLADY_PrijmoveDoklady where ID=" & iID, Core.NETCore.Database.Connection)
        Dim dr As SqlDataReader = Cmd.ExecuteReader

        If dr.Read = True Then
            If AddNewMode = True Then
                ' A new voucher shows a temporary series number; Ulozit replaces it with
                ' GetFinalSeries when it saves.
                LblCislo.Text = Core.NETCore.DocumentSeries.Series.GetTemporarySeries(CurrentConnection.mdCurrent.GetCurrentSessionInfo, Core.NETCore.DocumentSeries.Enums.DocumentType.D11_9)
            Else
                LblCislo.Text = Trim(dr.Item("Cislo") & "")
            End If

            ' Appending "" before Val turns a DBNull column into 0. The value 0 means the voucher
            ' is linked to a contact, anything else to an employee, matching what Ulozit writes (0
            ' or 1).
            If Val(dr.Item("ID_TypOdberatele") & "") = 0 Then
                ' The option is set before the ID, because toggling the option pair fires
                ' OptVazbaZamKarta_CheckedChanged, which can reset a link ID to -1. Setting the ID
                ' afterwards keeps the loaded value.
                OptVazbaAdrKarta.Checked = True
                AX_Zakaznik1.IDKontakt = (Val(dr.Item("ID_Kontakt") & ""))
            Else
                OptVazbaZamKarta.Checked = True
                CtlUzivatel1.IDOsoba = Val(dr.Item("ID_Zamestnanec") & "")
            End If

            lblMena.Text = NETCore.WorldRegions.Currency.Currency(Val(dr.Item("ID_Mena") & "")).Zkratka
            lblMenaZakladni.Text = NETCore.WorldRegions.Currency.Currency(Val(dr.Item("ID_MenaZakladni") & "")).Zkratka

            nmKurz.Value = NETCore.Database.cSysnum(dr.Item("Kurz") & "")
            ' When the voucher currency equals the base currency the rate is locked, so the two
            ' amounts stay consistent.
            If Val(dr.Item("ID_MenaZakladni") & "") = Val(dr.Item("ID_Mena") & "") Then
                nmKurz.ReadOnly = True
            Else
                nmKurz.ReadOnly = False
            End If

            If AddNewMode = True Then
                DT_Zavedeni.Value = Now
            Else
                DT_Zavedeni.Value = Trim(dr.Item("Datum") & "")
            End If

            TxtPoznamka.Text = Trim(dr.Item("Poznamka") & "")

            nm_Castka.Value = NETCore.Database.cSysnum(dr.Item("Castka") & "")
            nmCastkaZakladni.Value = NETCore.Database.cSysnum(dr.Item("Castka_Zakladni") & "")

            LblCastkaSlovy.Text = Trim(dr.Item("Castka_Slovy") & "")

            LblUzivatel.Text = NETCore.Users.User.JmenoUzivatele(Val(dr.Item("ID_Uzivatel") & ""), "")
            TxtDokladDodavatel.Text = Trim(dr.Item("DokladDodav") & "")

            TxtPrijmDoklad.Text = Trim(dr.Item("PrijmDokladDodavText") & "")
            If Val(dr.Item("PrijmDokladDodav") & "") = 1 Then
                ChkPrijmDoklad.Checked = True
            Else
                ChkPrijmDoklad.Checked = False
            End If

            ' The purpose list (9902) is filled before Cbo_Ucel.Text is assigned, so the stored
            ' text can match a list entry.
            NETCore.Ciselniky.Ciselnik.FillList(9902, Cbo_Ucel, 1, -1, True, " ", CType(-1, Core.CoreOld.enums_CntrSortType), CType(1, Core.CoreOld.enums_CntrSortOrder))

            If AddNewMode = True Then
                ' Replaces the local time set above with the server's date for new vouchers.
                DT_Zavedeni.Value = Core.DateTime.ServerDateTime.ServerDate
                Cbo_Ucel.Text = ""
            End If

            Cbo_Ucel.Text = Trim(dr.Item("Ucel") & "")
            DT_VystaveniPDoklad.Value = dr.Item("Datum2")

            ' The payments and attachments controls are bound to the same ID. Payments also get
            ' the voucher currency and are treated as an expense document.
            Synaptic_Doklady_Uhrady1.Nacist(iID, NETCore.Payments.Enums.PaymentDocTypes.Vydajovy, Val(dr.Item("ID_Mena") & ""))
            Files_Attached1.Nacist(iID, Core.IO.Files.Enums.AttachDocType.VydajovyPokladni_doklad)

        End If
        ' The reader is closed whether or not a row was found, before any other command uses the
        ' shared connection.
        NETCore.Database.Close(dr, Cmd)

        SetTlacitka()

    End Sub

    ''' <summary>
    ''' Writes the controls back to row iID with an UPDATE in both modes. Text fields typed by the
    ''' user go through parameters; numbers and dates are formatted by cSQLnum and cSQLdat.
    ''' </summary>
    Public Sub Ulozit()
        Select Case AddNewMode
            Case False
                ' Edit mode keeps the existing number. Castka_Cela repeats Castka, Castka_Hal is
                ' 0, and Castka_Slovy is regenerated from the amount.
                Dim SQLUPDATE As New SqlCommand("UPDATE DOKLADY_PrijmoveDoklady SET " _
                                                          & "Datum=" & NETCore.Database.cSQLDat(DT_Zavedeni.Value) & ", " _
                                                          & "ID_Druh=2, " _
                                                          & "Castka=" & NETCore.Database.cSQLnum(nm_Castka.Value) & ", " _
                                                          & "Castka_Cela=" & NETCore.Database.cSQLnum(nm_Castka.Value) & ", " _
                                                          & "Castka_Hal=0, " _
                                                          & "Castka_Slovy='" & Utils.UtilsString.NumberToWord(Val(nm_Castka.Value)) & "', " _
                                                           & "Kurz=" & NETCore.Database.cSQLnum(nmKurz.Value) & ", " _
                                                          & "Castka_Zakladni=" & NETCore.Database.cSQLnum(nmCastkaZakladni.Value) & ", " _
                                                          & "Poznamka=@Poznamka, " _
                                                          & "Ucel=@Ucel, " _
                                                          & "DokladDodav=@DokladDodav, " _
                                                          & "PrijmDokladDodavText=@PrijmDokladDodavText, " _
                                                          & "PrijmDokladDodav=" & IIf(ChkPrijmDoklad.Checked = True, 1, 0) & ", " _
                                                            & "Datum2=" & NETCore.Database.cSQLDat(DT_VystaveniPDoklad.Value) & ", " _
                                                            & "ID_TypOdberatele=" & IIf(OptVazbaAdrKarta.Checked = True, 0, 1) & ", " _
                                                            & "ID_Zamestnanec=" & IIf(OptVazbaAdrKarta.Checked = True, -1, CtlUzivatel1.IDOsoba) & ", " _
                                                            & "ID_Kontakt=" & IIf(OptVazbaAdrKarta.Checked = True, AX_Zakaznik1.IDKontakt, -1) & " where ID=" & iID, Core.NETCore.Database.Connection)
                SQLUPDATE.Parameters.AddWithValue("@Poznamka", Trim(TxtPoznamka.Text))
                SQLUPDATE.Parameters.AddWithValue("@Ucel", Cbo_Ucel.Text & "")
                SQLUPDATE.Parameters.AddWithValue("@DokladDodav", TxtDokladDodavatel.Text & "")
                SQLUPDATE.Parameters.AddWithValue("@PrijmDokladDodavText", TxtPrijmDoklad.Text & "")
                SQLUPDATE.ExecuteNonQuery()
                NETCore.Database.Close(SQLUPDATE)

            Case True
                ' Same UPDATE as edit mode, plus the final series number and a cleared storno flag
                ' and reason. GetFinalSeries is called on every save made in add-new mode.
                Dim SQLINSERT As New SqlCommand("UPDATE DOKLADY_PrijmoveDoklady SET " _
                                                          & "Cislo='" & NETCore.DocumentSeries.Series.GetFinalSeries(CurrentConnection.mdCurrent.GetCurrentSessionInfo, Core.NETCore.DocumentSeries.Enums.DocumentType.D11_9).Number & "', " _
                                                           & "Je_Storno=0, " _
                                                           & "Je_Storno_Duvod='', " _
                                                           & "Datum=" & NETCore.Database.cSQLDat(DT_Zavedeni.Value) & ", " _
                                                           & "ID_Druh=2, " _
                                                           & "Castka=" & NETCore.Database.cSQLnum(nm_Castka.Value) & ", " _
                                                           & "Castka_Cela=" & NETCore.Database.cSQLnum(nm_Castka.Value) & ", " _
                                                           & "Castka_Hal=0, " _
                                                           & "Castka_Slovy='" & Utils.UtilsString.NumberToWord(Val(nm_Castka.Value)) & "', " _
                                                             & "Kurz=" & NETCore.Database.cSQLnum(nmKurz.Value) & ", " _
                                                            & "Castka_Zakladni=" & NETCore.Database.cSQLnum(nmCastkaZakladni.Value) & ", " _
                                                           & "Poznamka=@Poznamka, " _
                                                           & "Ucel=@Ucel, " _
                                                           & "DokladDodav=@DokladDodav, " _
                                                           & "PrijmDokladDodavText=@PrijmDokladDodavText, " _
                                                           & "PrijmDokladDodav=" & IIf(ChkPrijmDoklad.Checked = True, 1, 0) & ", " _
                                                            & "Datum2=" & NETCore.Database.cSQLDat(DT_VystaveniPDoklad.Value) & ", " _
                                                            & "ID_TypOdberatele=" & IIf(OptVazbaAdrKarta.Checked = True, 0, 1) & ", " _
                                                            & "ID_Zamestnanec=" & IIf(OptVazbaAdrKarta.Checked = True, -1, CtlUzivatel1.IDOsoba) & ", " _
                                                            & "ID_Kontakt=" & IIf(OptVazbaAdrKarta.Checked = True, AX_Zakaznik1.IDKontakt, -1) & " where ID=" & iID, Core.NETCore.Database.Connection)
                SQLINSERT.Parameters.AddWithValue("@Poznamka", Trim(TxtPoznamka.Text))
                SQLINSERT.Parameters.AddWithValue("@Ucel", Cbo_Ucel.Text & "")
                SQLINSERT.Parameters.AddWithValue("@DokladDodav", TxtDokladDodavatel.Text & "")
                SQLINSERT.Parameters.AddWithValue("@PrijmDokladDodavText", TxtPrijmDoklad.Text & "")
                SQLINSERT.ExecuteNonQuery()
                NETCore.Database.Close(SQLINSERT)

                ' Later saves of the same voucher (for example, printing and then OK) take the
                ' edit branch and do not draw another final number.
                AddNewMode = False
        End Select

    End Sub

    ''' <summary>
    ''' Only closes the form. Validation and saving happen in the Closing handler, which can cancel
    ''' the close.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Requires a link ID of at least 1 for whichever option is selected, and a receipt number when
    ''' ChkPrijmDoklad is checked. On failure it shows a message, focuses the field and returns
    ''' False.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        '---------------------------------------------
        ' Zda jsou některé hodnoty OK
        '----------------------------------------------
        Try
            If OptVazbaZamKarta.Checked = True Then
                If CtlUzivatel1.IDOsoba < 1 Then
                    Ixleza.Controls.UI.MsgboxTranslated("Zaměstnanec musí být určen.", MsgBoxStyle.Information, Nothing, "")
                    CtlUzivatel1.Focus()
                    Return False
                End If

            ElseIf OptVazbaAdrKarta.Checked = True Then
                If AX_Zakaznik1.IDKontakt < 1 Then
                    Ixleza.Controls.UI.MsgboxTranslated("Firma musí být určena.", MsgBoxStyle.Information, Nothing, "")
                    AX_Zakaznik1.TxtHledatFirmu.Focus()
                    Return False
                End If
            End If

            If Trim(TxtPrijmDoklad.Text) = "" And ChkPrijmDoklad.Checked = True Then
                Ixleza.Controls.UI.MsgboxTranslated("Pokud existuje příjmový doklad dodavatele, musí být uvedeno jeho číslo.", MsgBoxStyle.Information, Nothing, "")
                TxtPrijmDoklad.Focus()
                Return False
            End If

        Catch
        End Try
        ' Also reached if any check throws, since the Catch block is empty.
        Return True
    End Function

    ''' <summary>
    ''' An OK result that fails validation cancels the close, so the user can correct the form.
    ''' Cancel, or any other close, removes the pre-created row of an unsaved new voucher.
    ''' </summary>
    Private Sub Add_PrijmovyDoklad_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Select Case Me.DialogResult
            Case Windows.Forms.DialogResult.OK
                If ValidateForm() = True Then
                    Ulozit()
                Else
                    e.Cancel = True
                End If
            Case Else
                If AddNewMode = True Then
                    NETCore.Database.DeleteRecord("DOKLADY_PrijmoveDoklady", iID, False, "")
                End If
        End Select
    End Sub

    ''' <summary>
    ''' The amount in words updates even while loading. The base amount recomputes only after
    ''' loading: for example, amount 100 and rate 25 give 2500 when Divide is False and 4 when
    ''' Divide is True.
    ''' </summary>
    Private Sub nm_Castka_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nm_Castka.ValueChanged

        Try
            LblCastkaSlovy.Text = Utils.UtilsString.NumberToWord(nm_Castka.Value)
            If Loaded = False Then Exit Sub
            If Divide = False Then
                nmCastkaZakladni.Value = nm_Castka.Value * nmKurz.Value
            Else
                nmCastkaZakladni.Value = nm_Castka.Value / nmKurz.Value
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The Cancel result makes the Closing handler delete the row if it is still in add-new mode.
    ''' </summary>
    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub BtnCis_MJednotka_Zakladni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Validates first so the close below is not cancelled. The Closing handler then saves, after
    ''' which a new expense voucher is opened in this voucher's currency, read back by IDMena from
    ''' the saved row.
    ''' </summary>
    Private Sub BtnOKNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOKNew.Click
        If ValidateForm() = False Then Exit Sub
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
        NETCore.Pokladna.PokladniDoklad.GetInterface.Add(NETCore.Pokladna.Enums.TypPohybu.Vydaj, NETCore.Pokladna.PokladniDoklad.IDMena(iID))
    End Sub

    ''' <summary>
    ''' Saves the current voucher and keeps the form open. The filled-in values stay, and the next
    ''' save writes them under a new ID with a fresh temporary number, which makes a copy.
    ''' </summary>
    Private Sub BtnOKKopie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOKKopie.Click
        If ValidateForm() = False Then Exit Sub
        Ulozit()
        AddNewMode = True
        iID = NETCore.Database.NewID("DOKLADY_PrijmoveDoklady")
        LblCislo.Text = Core.NETCore.DocumentSeries.Series.GetTemporarySeries(CurrentConnection.mdCurrent.GetCurrentSessionInfo, Core.NETCore.DocumentSeries.Enums.DocumentType.D11_9)
    End Sub

    ''' <summary>
    ''' Saves before printing so Tisk_VydajovyDoklad reads the current data for iID.
    ''' </summary>
    Private Sub btnTisk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTisk.Click
        If ValidateForm() = False Then Exit Sub
        Ulozit()
        AddNewMode = False
        Dim Tisk As New Tisk_VydajovyDoklad(iID)
        Tisk.ShowDialog()
        Tisk.Dispose()
    End Sub

#End Region

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click

    End Sub


    ''' <summary>
    ''' Enables the receipt number and issue date only when ChkPrijmDoklad is checked. Unchecking
    ''' clears both, so the next save stores an empty receipt number.
    ''' </summary>
    Sub SetTlacitka()
        If ChkPrijmDoklad.Checked Then
            TxtPrijmDoklad.Enabled = True
            DT_VystaveniPDoklad.Enabled = True
        Else
            TxtPrijmDoklad.Enabled = False
            TxtPrijmDoklad.Text = ""
            DT_VystaveniPDoklad.Enabled = False
            DT_VystaveniPDoklad.Value = Nothing
        End If

    End Sub


    Private Sub ChkPrijmDoklad_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkPrijmDoklad.CheckedChanged
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Shows tab 0 for a contact link and tab 1 for an employee link.
    ''' </summary>
    Private Sub OptVazbaAdrKarta_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptVazbaAdrKarta.CheckedChanged
        If OptVazbaAdrKarta.Checked = True Then
            utb_Vazba.Tabs(0).Selected = True
        Else
            utb_Vazba.Tabs(1).Selected = True
        End If
    End Sub

    ''' <summary>
    ''' Runs alongside OptVazbaAdrKarta_CheckedChanged whenever the option pair toggles. Besides
    ''' switching the tab, it resets one of the two link IDs to -1.
    ''' </summary>
    Private Sub OptVazbaZamKarta_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptVazbaZamKarta.CheckedChanged
        If OptVazbaAdrKarta.Checked = True Then
            utb_Vazba.Tabs(0).Selected = True
            AX_Zakaznik1.IDKontakt = -1
        Else
            utb_Vazba.Tabs(1).Selected = True
            CtlUzivatel1.IDOsoba = -1
        End If

    End Sub

    ''' <summary>
    ''' The "Get" editor button opens the list 9902 editor. The combo is refilled only when that
    ''' call returns a cn_ID other than -1.
    ''' </summary>
    Private Sub Cbo_Ucel_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles Cbo_Ucel.EditorButtonClick
        'Chování tlačítka v comboboxu
        If e.Button.Key = "Get" Then
            Dim Form As New Core.Ciselniky.Ciselnik
            If Core.Ciselniky.Ciselnik.GetCiselnik(9902, 1, Nothing, "").cn_ID <> -1 Then
                NETCore.Ciselniky.Ciselnik.FillList(9902, Cbo_Ucel, 1, -1, True, " ", CType(-1, Core.CoreOld.enums_CntrSortType), CType(1, Core.CoreOld.enums_CntrSortOrder))
            End If
        End If
    End Sub

    ''' <summary>
    ''' A payment can only be attached to a saved voucher. For a new voucher the user must agree to
    ''' save it now, and failed validation or a "No" answer sets Cancel to stop the add.
    ''' </summary>
    Private Sub Synaptic_Doklady_Uhrady1_OnAdd(ByRef Cancel As Boolean) Handles Synaptic_Doklady_Uhrady1.OnAdd
        If AddNewMode = True Then
            If Ixleza.Controls.UI.MsgboxTranslated("Pokladní doklad není uložen. Uložit doklad nyní?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                If ValidateForm() = True Then
                    Ulozit()
                    AddNewMode = False
                Else
                    Cancel = True
                End If
            Else
                Cancel = True
            End If

        End If
    End Sub

    ''' <summary>
    ''' Same recalculation as nm_Castka_ValueChanged, except that a zero rate in divide mode leaves
    ''' the base amount unchanged.
    ''' </summary>
    Private Sub nmKurz_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nmKurz.ValueChanged
        If Loaded = False Then Exit Sub
        If Divide = False Then
            nmCastkaZakladni.Value = nm_Castka.Value * nmKurz.Value
        ElseIf nmKurz.Value <> 0 Then
            nmCastkaZakladni.Value = nm_Castka.Value / nmKurz.Value
        End If
    End Sub

    ''' <summary>
    ''' Overwrites any value typed into the base amount with the one derived from amount and rate,
    ''' so that field cannot be set independently.
    ''' </summary>
    Private Sub nmCastkaZakladni_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nmCastkaZakladni.ValueChanged
        If Loaded = False Then Exit Sub
        If Divide = False Then
            nmCastkaZakladni.Value = nm_Castka.Value * nmKurz.Value
        Else
            nmCastkaZakladni.Value = nm_Castka.Value / nmKurz.Value
        End If
    End Sub

    Private Sub Synaptic_Doklady_Uhrady1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Synaptic_Doklady_Uhrady1.Load

    End Sub


    ''' <summary>
    ''' Raised by the unlock button that the constructor enables for fiscal-module printed vouchers;
    ''' it re-enables all editable controls.
    ''' </summary>
    Private Sub InfoLabel1_OnUlock() Handles InfoLabel1.OnUlock
        InfoLabel1.ResetInfoText()
        EnableCtrl()
    End Sub
End Class
