''' <summary>
''' Edits one offset document: the form reads its header row from DOKLADY by ID, shows its linked
''' documents in two Synaptic_Zapocty_Doklady controls, and writes the header back on save. Whenever
''' either linked-document control raises ChangeState after loading, Prepocet sums the foreign
''' amounts in DOKLADY_Zapocty, converts them by the document's rate and stores both totals in
''' DOKLADY. NacistCastky then shows the stored total on one of two sides according to its sign.
''' Saving rebuilds that signed total from the side labels and, in add mode, first draws a document
''' number from the series. The Loaded flag, set only after the constructor's load, keeps change
''' events raised during loading from recalculating, while CtlLevelLock1 and the locked-period check
''' restrict editing and saving.
''' </summary>
Public Class FrmZapocet

    ''' <summary>
    ''' ID of the DOKLADY row this form edits; every query, update and delete on the form filters on
    ''' it, so the constructor sets it before the first load.
    ''' </summary>
    Dim iID As Integer = -1
    ''' <summary>
    ''' True while the row exists but has no document number yet; OnSaveForm uses it to choose
    ''' between keeping the current number and drawing a new one, then clears it.
    ''' </summary>
    Dim AddNewMode As Boolean = False

    ''' <summary>
    ''' Stays False until Nacist has returned, so ChangeState events raised while the
    ''' linked-document controls load do not call Prepocet and rewrite the stored amounts.
    ''' </summary>
    Dim Loaded As Boolean = False

    ''' <summary>
    ''' The order of steps matters: the mode and iID must be set before Nacist queries by iID, and
    ''' Loaded is set last so that recalculation is enabled only for changes made after the initial
    ''' load.
    ''' </summary>
    Public Sub New(ByVal ID As Integer, ByVal AddNewMode As Boolean)
        Me.InitializeComponent()

        Me.AddNewMode = AddNewMode
        ' OpenMode mirrors AddNewMode; OnSaveForm later sets it to Updating once the number has
        ' been assigned.
        If AddNewMode = True Then Me.OpenMode = Ixleza.Controls.Enums.OpenModeList.Adding Else Me.OpenMode = Ixleza.Controls.Enums.OpenModeList.Updating

        '== načtení uložených dat ==
        Me.iID = ID
        Nacist()
        Me.Loaded = True

    End Sub

#Region "Metody"

    ''' <summary>
    ''' Fills the controls from the header row; if no row matches iID the controls keep their
    ''' current values, yet the amounts, the level lock and the locked-period check still run.
    ''' </summary>
    Private Sub Nacist()
        Dim cmd As New SqlClient.SqlCommand
        Dim rd As SqlClient.SqlDataReader = Nothing

        cmd.Connection = Core.NETCore.Database.Connection
        Try
            cmd.CommandText = "SELECT * from DOKLADY WHERE ID=" & Me.iID
            rd = cmd.ExecuteReader

            If rd.Read Then

                ' Appending an empty string turns a DBNull column into "", which Val reads as 0,
                ' so missing IDs load as 0 instead of throwing; the same pattern recurs throughout
                ' the form.
                Me.AX_Zakaznik1.IDKontakt = Val(rd("ID_Kontakt") & "")
                Me.LblCislo.Text = Trim(rd("Cislo_Dokladu") & "")

                Me.IxlezaCaptionForm1.Description = Me.LblCislo.Text
                Me.DT_Vystaveni.Value = rd("Datum")
                Me.nm_Rok.Value = Val(rd("UCT_Rok") & "")
                ' UCT_Mesic is written back on save from CboMesic.SelectedItem.DataValue, so the
                ' combo's items carry the month numbers.
                Core.Periody.UI.SeznamMesicu(Me.CboMesic, Val(rd("UCT_Mesic") & ""), True, True)
                Me.LblStredisko.Text = Core.NETCore.Strediska.Stredisko.Nazev(Val(rd("ID_Sklad") & ""), True)

                Me.DT_Splatnost.Value = rd("Datum_Splatnost")
                ' ID_TypZapoctu 1 checks the box; any other value, including a null read as 0,
                ' leaves it clear. Save writes back 1 or 0, and printing picks its document type
                ' from the same box.
                Me.chkInterniZapocet.Checked = IIf(Val(rd("ID_TypZapoctu") & "") = 1, True, False)
                Core.NETCore.Partneri.UI.FillListOfPaymentOptions(Me.CboFormaUhrady, Val(rd("ID_FormaUhrady") & ""), Core.NETCore.Payments.Enums.PaymentTypes.Prevodem, -1, "")
                Me.LblUzivatel.Text = Core.NETCore.Users.User.JmenoUzivatele(Val(rd("ID_Uzivatel") & ""), "")
                Me.TxtPoznamka.Text = Trim(rd("Poznamka") & "")

                Me.DT_OdeslaniZapoctu.Value = rd("Datum_Odeslani")
                Me.DT_PrijetiZapoctu.Value = rd("Datum_Prijeti")

                ' Both controls receive the same document ID and contact; mn_Navrhar_Click reloads
                ' them the same way after the proposal dialog.
                Me.Synaptic_Zapocty_Doklady1.Nacist(iID, Val(rd("ID_Kontakt") & ""))
                Me.Synaptic_Zapocty_Doklady2.Nacist(iID, Val(rd("ID_Kontakt") & ""))

                Me.lblMena1.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(Val(rd("ID_Mena") & ""), 2)
                ' The main-currency code is read once and copied to the second label; the
                ' foreign-currency code below is copied to three labels in the same way.
                Me.lblMena2.Text = Me.lblMena1.Text

                Me.lblMenaCizi1.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(Val(rd("ID_Mena_Cizi") & ""), 2)
                Me.lblMenaCizi2.Text = Me.lblMenaCizi1.Text
                Me.LblMenaCizi.Text = Me.lblMenaCizi1.Text

                ' Shows the rate with four decimals, so a stored rate of 25.3 appears as 25.3000.
                Me.lblKurz.Text = Format(Core.NETCore.Database.cSysnum(rd("Kurz") & ""), "#0.0000")

            End If
            ' The reader is closed before NacistCastky runs its own query on the shared
            ' connection.
            rd.Close()
            NacistCastky()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Runs whether or not the load failed, so the level lock is always initialised for
            ' this document ID.
            Core.NETCore.Database.Close(rd, cmd)
            SetTlacitka()

            Me.CtlLevelLock1.Init(iID)
        End Try

        ' Checked outside the Try block, so a failed load still disables saving for a locked
        ' period. IxlezaInfoPanel1_OnUnlockClick turns saving back on.
        If Core.Periody.Overovani.Uzamceno(iID) Then
            Me.IxlezaInfoPanel1.InitInfoPanel("Uzamčeno", "Doklad se nachází v uzamčené účetní periodě. V dokladu nelze provádět a ukládat změny.", Core.IxlezaInfoPanel.LabelTypes.Warning, Core.CurrentConnection.mdCurrent.User.IsSupervisor)
            Me.AcceptButtonEnabled = False
        End If
    End Sub

    ''' <summary>
    ''' Přepočet dle kurzu - zapíše částky do tabulky Doklady
    ''' </summary>
    Private Sub Prepocet()
        ' Example: if the linked rows hold 60 and 40 in foreign currency and the rate is 25,
        ' CastkaCizi is 100 and Castka is 2500; with RateDivide set, Castka is 4. The totals are
        ' stored first and NacistCastky then reads them back for display.
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection
        Dim rd As SqlClient.SqlDataReader = Nothing

        Try
            Dim CastkaCizi As Double = 0
            Dim Castka As Double = 0
            Dim inkurz As Double

            Dim CastkaDokladu As Core.NETCore.Doklady.UniversalController.CastkaDokladu
            CastkaDokladu = Core.NETCore.Doklady.UniversalController.Castka(Me.iID)
            ' The rate comes from UniversalController.Castka for this ID, so a rate changed
            ' through frmZmenaKurzu is used on the next recalculation.
            inkurz = CastkaDokladu.Kurz

            'ZJISTI CIZI CASTKU ZAPOCTU
            cmd.CommandText = "SELECT" & vbTab & _
                              "SUM(Castka_Pouzita_Cizi) as Castka " & _
                              "from DOKLADY_Zapocty with (nolock) " & _
                              "GROUP BY ID_Zapocet having ID_Zapocet=" & Val(Me.iID)
            ' GROUP BY with HAVING on ID_Zapocet returns at most one row; with no linked rows no
            ' row comes back, CastkaCizi stays 0 and both amounts are written as 0.
            rd = cmd.ExecuteReader
            If rd.Read Then
                CastkaCizi = Core.NETCore.Database.cSysnum(rd("Castka") & "")
            End If
            rd.Close()

            'prepocet dle kurzu
            If Core.Setting.SettingForMenaKurz.RateDivide = False Then
                Castka = CastkaCizi * inkurz
            Else
                Castka = CastkaCizi / inkurz
            End If

            'zapis castek
            cmd.CommandText = "UPDATE" & vbTab & vbTab & vbTab & _
                              vbTab & "DOKLADY SET" & vbTab & vbTab & vbTab & vbTab & vbTab & _
                              vbTab & "Castka=" & Core.NETCore.Database.cSQLnum(Castka) & ", " & _
                              vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Castka_Cizi=" & Core.NETCore.Database.cSQLnum(CastkaCizi) & " " & _
                              "WHERE" & vbTab & vbTab & vbTab & _
                              vbTab & "ID=" & iID
            ' Only Prepocet writes Castka_Cizi; OnSaveForm later overwrites Castka but leaves
            ' Castka_Cizi as stored here.
            cmd.ExecuteNonQuery()
            Core.NETCore.Database.Close(cmd)

            NacistCastky()

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(rd, cmd)
        End Try
    End Sub

    ''' <summary>
    ''' Načte stav e labelů - části částky
    ''' </summary>
    Private Sub NacistCastky()

        ' Reads the stored totals and places the amount on one side: a positive Castka goes to the
        ' second pair of labels, and zero or a negative Castka goes to the first pair as its
        ' absolute value. Example: Castka -1500 shows 1500 in LblCastka1 and 0 in LblCastka2.
        Dim cmd As New SqlClient.SqlCommand
        Dim rd As SqlClient.SqlDataReader = Nothing
        cmd.Connection = Core.NETCore.Database.Connection

        Try
            Dim Castka, CastkaCizi As Double
            Castka = 0
            CastkaCizi = 0

            cmd.CommandText = "SELECT Castka, Castka_Cizi from DOKLADY where ID=" & Val(Me.iID)
            rd = cmd.ExecuteReader

            If rd.Read() Then
                Castka = Core.NETCore.Database.cSysnum(rd("Castka") & "")
                CastkaCizi = Core.NETCore.Database.cSysnum(rd("Castka_Cizi") & "")
            End If
            rd.Close()

            'vystavili jsme zákazníkovi zápočet - vůči němu máme zápis na straně MÁ DÁTI
            If Castka > 0 Then

                Me.LblCastka2.Text = Format(Castka, "# ### ##0.00")
                Me.LblCastka1.Text = Format(0, "# ### ##0.00")
                Me.LblCastkaCizi2.Text = Format(CastkaCizi, "# ### ##0.00")
                Me.LblCastkaCizi1.Text = Format(0, "# ### ##0.00")

                Me.LblCastka1.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
                Me.LblCastkaCizi1.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False

                Me.LblCastka2.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                Me.LblCastkaCizi2.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

                Me.LblCelkemCizi.Appearance.ForeColor = Drawing.Color.Black

            End If

            'zakaznik nam vystavil zapocet = máme vůči němu záznam na straně DÁ Dá
            If Castka <= 0 Then

                Me.LblCastka1.Text = Format(Castka * -1, "# ### ##0.00")
                Me.LblCastka2.Text = Format(0, "# ### ##0.00")
                Me.LblCastkaCizi1.Text = Format(CastkaCizi * -1, "# ### ##0.00")
                Me.LblCastkaCizi2.Text = Format(0, "# ### ##0.00")

                Me.LblCastka1.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                Me.LblCastkaCizi1.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

                Me.LblCastka2.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
                Me.LblCastkaCizi2.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False

                Me.LblCelkemCizi.Appearance.ForeColor = Drawing.Color.Crimson

            End If

            ' Unlike the side labels, the foreign total keeps its sign; only its colour shows the
            ' side.
            Me.LblCelkemCizi.Text = Format(CastkaCizi, "# ### ##0.00")

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(rd, cmd)

        End Try

    End Sub

    Private Sub SetTlacitka()
    End Sub

#End Region

#Region "ctlSynaptic_Zapocty_Dokl"

    ''' <summary>
    ''' Both linked-document controls trigger the same recalculation, which is skipped until the
    ''' constructor has finished loading.
    ''' </summary>
    Private Sub Synaptic_Zapocty_Doklady1_ChangeState() Handles Synaptic_Zapocty_Doklady1.ChangeState
        Me.SetTlacitka()
        If Not Loaded Then Exit Sub
        Prepocet()
    End Sub

    Private Sub Synaptic_Zapocty_Doklady2_ChangeState() Handles Synaptic_Zapocty_Doklady2.ChangeState
        Me.SetTlacitka()
        If Not Loaded Then Exit Sub
        Prepocet()
    End Sub
    ''' <summary>
    ''' After the proposal dialog returns OK, both lists are reloaded from the database before
    ''' Prepocet sums the rows that the dialog may have added.
    ''' </summary>
    Private Sub mn_Navrhar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As New FrmNavrhar
        frm.i_ID_Zakaznik = Me.AX_Zakaznik1.IDKontakt
        frm.i_ID_Zapocet = Val(Me.iID)
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.Synaptic_Zapocty_Doklady1.Nacist(Me.iID, Me.AX_Zakaznik1.IDKontakt)
            Me.Synaptic_Zapocty_Doklady2.Nacist(Me.iID, Me.AX_Zakaznik1.IDKontakt)
            Me.Prepocet()
            Me.NacistCastky()
        End If
    End Sub

#End Region

#Region "CtlLevelLock"

    Private Sub EnableCtrl()
        Me.DT_Splatnost.Enabled = True
        Me.DT_Vystaveni.Enabled = True
        Me.CboFormaUhrady.Enabled = True
        Me.AX_Zakaznik1.Enabled = True
        Me.Synaptic_Zapocty_Doklady1.iLocked = False
        Me.Synaptic_Zapocty_Doklady2.iLocked = False

    End Sub

    Private Sub DisableCtrl()
        Me.DT_Splatnost.Enabled = False
        Me.DT_Vystaveni.Enabled = False
        Me.CboFormaUhrady.Enabled = False
        Me.AX_Zakaznik1.Enabled = False
        Me.Synaptic_Zapocty_Doklady1.iLocked = True
        Me.Synaptic_Zapocty_Doklady2.iLocked = True

    End Sub

    Private Sub BtnDenikDokladu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Core.NETCore.Accounting.UI.ViewLikvidace(iID, Core.NETCore.Accounting.Enums.TypVazbyDeniku.Zapocty, False)
    End Sub

    ''' <summary>
    ''' Each level controls its own group of inputs: level 1 makes the header dates and payment form
    ''' read-only, level 2 locks both linked-document lists through iLocked, and level 4 disables
    ''' the rate button; any other level changes nothing.
    ''' </summary>
    Private Sub CtlLevelLock1_OnLoadLockStates(ByVal Level As Core.NETCore.Doklady.LevelLock.LevelLockLevels, ByVal Locked As Boolean) Handles CtlLevelLock1.OnLoadLockStates
        Select Case Level
            Case 1
                Select Case Locked
                    Case False
                        Me.DT_Vystaveni.ReadOnly = False
                        Me.DT_Splatnost.ReadOnly = False
                        Me.CboFormaUhrady.ReadOnly = False
                    Case True
                        Me.DT_Vystaveni.ReadOnly = True
                        Me.DT_Splatnost.ReadOnly = True
                        Me.CboFormaUhrady.ReadOnly = True

                End Select
            Case 2
                Select Case Locked
                    Case False
                        Me.Synaptic_Zapocty_Doklady1.iLocked = False
                        Me.Synaptic_Zapocty_Doklady2.iLocked = False
                    Case True
                        Me.Synaptic_Zapocty_Doklady1.iLocked = True
                        Me.Synaptic_Zapocty_Doklady2.iLocked = True

                End Select
            Case 4
                Select Case Locked
                    Case False
                        Me.btnKurz.Enabled = True

                    Case True
                        Me.btnKurz.Enabled = False
                End Select

        End Select
    End Sub

    ''' <summary>
    ''' Locking a level sets Cancel when the user lacks that level's permission; only levels 1, 2, 4
    ''' and 7 are checked, and any other level locks without a check.
    ''' </summary>
    Private Sub CtlLevelLock1_OnLock(ByVal Level As Core.NETCore.Doklady.LevelLock.LevelLockLevels, ByRef Cancel As Boolean) Handles CtlLevelLock1.OnLock
        Select Case Level
            Case 1
                If Core.NETCore.Users.AccessRightManager.OveritOpravneni(237) = False Then Cancel = True
            Case 2
                If Core.NETCore.Users.AccessRightManager.OveritOpravneni(238) = False Then Cancel = True
            Case 4
                If Core.NETCore.Users.AccessRightManager.OveritOpravneni(241) = False Then Cancel = True
            Case 7
                If Core.NETCore.Users.AccessRightManager.OveritOpravneni(244) = False Then Cancel = True
        End Select

    End Sub

    ''' <summary>
    ''' Every level is unlocked under a single permission, whichever level is asked for.
    ''' </summary>
    Private Sub CtlLevelLock1_OnUnlock(ByVal Level As Core.NETCore.Doklady.LevelLock.LevelLockLevels, ByRef Cancel As Boolean) Handles CtlLevelLock1.OnUnlock
        If Core.NETCore.Users.AccessRightManager.OveritOpravneni(206) = False Then Cancel = True

    End Sub

#End Region

    Private Sub LblCislo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblCislo.Click
        Me.SetTlacitka()
    End Sub

    Private Sub DT_Vystaveni_BeforeDropDown(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles DT_Vystaveni.BeforeDropDown
        Me.SetTlacitka()
    End Sub

    ''' <summary>
    ''' Removes the header row and then every link row of this offset, so a new document abandoned
    ''' before its first save leaves no rows behind.
    ''' </summary>
    Private Sub FrmZapocet_OnDeleteNewCanceled() Handles Me.OnDeleteNewCanceled
        Dim cmdSQL As New SqlClient.SqlCommand("DELETE DOKLADY where ID=" & Val(iID), Core.NETCore.Database.Connection)
        cmdSQL.ExecuteNonQuery()
        Core.NETCore.Database.Close(cmdSQL)

        cmdSQL = New SqlClient.SqlCommand("DELETE DOKLADY_ZAPOCTY where ID_Zapocet=" & Val(iID), Core.NETCore.Database.Connection)
        cmdSQL.ExecuteNonQuery()
        Core.NETCore.Database.Close(cmdSQL)
    End Sub

    Private Sub FrmZapocet_OnPrintForm() Handles Me.OnPrintForm
        ' Saves first, when saving is allowed and the form is valid, so that the printout matches
        ' what the form shows. The print type follows the same checkbox that is saved as ID_TypZapoctu.
        If Me.AcceptButtonEnabled Then
            Dim bValid As Boolean = True
            Me.FrmZapocet_OnValidateForm(bValid)
            ' A validation failure stops the print as well as the save.
            If Not bValid Then Exit Sub
            Me.FrmZapocet_OnSaveForm()
        End If
        Dim iDokl As Integer = 0
        If chkInterniZapocet.Checked = True Then iDokl = 22 Else iDokl = 23
        Core.Printing.UI.PrintDialog(iDokl, iID, "Zápočet", Me, Me.AX_Zakaznik1.IDKontakt)
    End Sub

    Private Sub FrmZapocet_OnSaveForm() Handles Me.OnSaveForm
        ' One of the two side labels is always zero, so their sum is the magnitude of the amount.
        ' It is negated when the first side holds it. Example: LblCastka1 1500 and LblCastka2 0
        ' give -1500, which restores the sign that NacistCastky read.
        Dim dCastkaMinus As Double = Core.NETCore.Database.cSysnum(Me.LblCastka2.Text) + Core.NETCore.Database.cSysnum(Me.LblCastka1.Text)
        If Core.NETCore.Database.cSysnum(Me.LblCastka1.Text) > 0 Then dCastkaMinus *= -1

        Dim sCislo As String
        Dim cmdSQL As SqlClient.SqlCommand

        Select Case AddNewMode
            ' An existing document keeps its number; the variable symbol is rebuilt from the
            ' digits of the stored Cislo_Dokladu.
            Case False
                Dim sVariabilniSymbol As String
                Dim cmdCislo As New SqlClient.SqlCommand("SELECT Cislo_Dokladu FROM DOKLADY WHERE ID=" & iID, Core.NETCore.Database.Connection)
                sVariabilniSymbol = Core.Utils.UtilsString.ExtractNumbers(Trim(cmdCislo.ExecuteScalar) & "", False)
                Core.NETCore.Database.Close(cmdCislo)

                Dim cmdUpdate As New SqlClient.SqlCommand("UPDATE DOKLADY  SET VariabilniSymbol=@VariabilniSymbol, " & _
                                                        "ID_Kontakt=" & Me.AX_Zakaznik1.IDKontakt & ", " & _
                                                        "Datum=" & Core.NETCore.Database.cSQLDat(Me.DT_Vystaveni.Value) & ", " & _
                                                        "Datum_Splatnost=" & Core.NETCore.Database.cSQLDat(Me.DT_Splatnost.Value) & ", " & _
                                                        "ID_FormaUhrady=" & Me.CboFormaUhrady.Value & ", " & _
                                                        "Poznamka=@Poznamka, " & _
                                                        "ID_Mena=" & Core.Setting.SettingForMenaKurz.HlavniObchodniMena & ", " & _
                                                        "UCT_Rok=" & Me.nm_Rok.Value & ", " & _
                                                        "UCT_Mesic=" & Me.CboMesic.SelectedItem.DataValue & ", " & _
                                                        "Datum_Odeslani=" & Core.NETCore.Database.cSQLDat(Me.DT_OdeslaniZapoctu.Value) & ", " & _
                                                        "Datum_Prijeti=" & Core.NETCore.Database.cSQLDat(Me.DT_PrijetiZapoctu.Value) & ", " & _
                                                        "Castka=" & Core.NETCore.Database.cSQLnum(dCastkaMinus) & ", " & _
                                                        "ID_TypZapoctu=" & IIf(chkInterniZapocet.Checked, 1, 0) & " " & _
                                                  "WHERE ID=" & Val(iID), Core.NETCore.Database.Connection)
                cmdUpdate.Parameters.AddWithValue("@VariabilniSymbol", sVariabilniSymbol & "")
                cmdUpdate.Parameters.AddWithValue("@Poznamka", Trim(Me.TxtPoznamka.Text))
                cmdUpdate.ExecuteNonQuery()
                Core.NETCore.Database.Close(cmdUpdate)
            Case True
                ' A new document takes its number from the offset document series, and its
                ' variable symbol is formed from the digits of that number.
                sCislo = Core.NETCore.DocumentSeries.Series.GetFinalSeries(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Core.NETCore.DocumentSeries.Enums.DocumentType.Zapocet).Number

                cmdSQL = New SqlClient.SqlCommand("UPDATE DOKLADY SET Cislo_Dokladu=@Cislo_Dokladu, " & _
                                                                      "VariabilniSymbol=@VariabilniSymbol, " & _
                                                                      "ID_Kontakt=@ID_Kontakt, " & _
                                                                      "Datum=" & Core.NETCore.Database.cSQLDat(Me.DT_Vystaveni.Value) & ", " & _
                                                                      "Datum_Splatnost=" & Core.NETCore.Database.cSQLDat(Me.DT_Splatnost.Value) & ", " & _
                                                                      "ID_FormaUhrady=" & Me.CboFormaUhrady.Value & ", " & _
                                                                      "Poznamka=@Poznamka, " & _
                                                                      "ID_Mena=" & Core.Setting.SettingForMenaKurz.HlavniObchodniMena & ", " & _
                                                                      "UCT_Rok=" & Me.nm_Rok.Value & ", " & _
                                                                      "UCT_Mesic=" & Me.CboMesic.SelectedItem.DataValue & ", " & _
                                                                      "Datum_Odeslani=" & Core.NETCore.Database.cSQLDat(Me.DT_OdeslaniZapoctu.Value) & ", " & _
                                                                      "Datum_Prijeti=" & Core.NETCore.Database.cSQLDat(Me.DT_PrijetiZapoctu.Value) & ", " & _
                                                                      "Castka=" & Core.NETCore.Database.cSQLnum(dCastkaMinus) & ", " & _
                                                                      "ID_TypZapoctu=" & IIf(chkInterniZapocet.Checked, 1, 0) & " " & _
                                                       " WHERE" & vbTab & vbTab & vbTab & _
                                                       vbTab & "ID = " & iID, Core.NETCore.Database.Connection)
                cmdSQL.Parameters.AddWithValue("@Cislo_Dokladu", sCislo & "")
                cmdSQL.Parameters.AddWithValue("@VariabilniSymbol", Core.Utils.UtilsString.ExtractNumbers(Trim(sCislo & ""), False) & "")
                cmdSQL.Parameters.AddWithValue("@Poznamka", Trim(Me.TxtPoznamka.Text))
                cmdSQL.Parameters.AddWithValue("@ID_Kontakt", Me.AX_Zakaznik1.IDKontakt)
                cmdSQL.ExecuteNonQuery()
                Core.NETCore.Database.Close(cmdSQL)
                AddNewMode = False

        End Select

        Dim bUzamceno As Boolean = Core.Periody.Overovani.Uzamceno(Me.iID)

        ' Both calls receive the same contact and HlavniObchodniMena that the update has just
        ' written to ID_Kontakt and ID_Mena.
        Core.NETCore.Doklady.Vydane.Doklad.ImportInfoOdberatel(Val(iID), Me.AX_Zakaznik1.IDKontakt, Core.Setting.SettingForMenaKurz.HlavniObchodniMena)
        Core.NETCore.Doklady.Vydane.Doklad.ImportInfoPrijemce(Val(iID), Me.AX_Zakaznik1.IDKontakt, Core.Setting.SettingForMenaKurz.HlavniObchodniMena)

        AddNewMode = False
        ' Switching to Updating together with clearing AddNewMode makes a later save take the
        ' existing-document branch and keep the number just assigned.
        Me.OpenMode = Ixleza.Controls.Enums.OpenModeList.Updating
    End Sub

    Private Sub FrmZapocet_OnSouboryClick() Handles Me.OnSouboryClick
        Core.NETCore.DMS.UI.ShowFiles(iID, Core.IO.Files.Enums.AttachDocType.Zapocet)
    End Sub

    Private Sub FrmZapocet_OnUctovaniClick() Handles Me.OnUctovaniClick
        Core.NETCore.Accounting.UI.ViewLikvidace(iID, Core.NETCore.Accounting.Enums.TypVazbyDeniku.Zapocty, False)
    End Sub

    Private Sub FrmZapocet_OnUhradyClick() Handles Me.OnUhradyClick
        Core.Uhrady.Uhrada.UHRADY_Show(Val(iID))
    End Sub

    ''' <summary>
    ''' Checks stop at the first failure. Valid is only ever set to False, so the caller must pass
    ''' it in as True, as the print handler does. An IDKontakt of -1 means no customer is chosen.
    ''' </summary>
    Private Sub FrmZapocet_OnValidateForm(ByRef Valid As Boolean) Handles Me.OnValidateForm
        If Me.AX_Zakaznik1.IDKontakt = -1 Then
            Ixleza.Controls.UI.MsgboxTranslated("Zákazník musí být určen.", MsgBoxStyle.Information, Nothing, "")
            Me.AX_Zakaznik1.TxtHledatFirmu.Focus()
            Valid = False
            Exit Sub
        End If

        If Core.DateTime.mdDateTime.IsDateTime(Me.DT_Vystaveni.Value) = False Then
            Ixleza.Controls.UI.MsgboxTranslated("Datum vystavení je povinný údaj.", MsgBoxStyle.Information, Nothing, "")
            Valid = False
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Restores the save button that Nacist disabled for a locked accounting period.
    ''' </summary>
    Private Sub IxlezaInfoPanel1_OnUnlockClick() Handles IxlezaInfoPanel1.OnUnlockClick
        Me.AcceptButtonEnabled = True
    End Sub

    ''' <summary>
    ''' When UniversalController reports the offset as not paid, the user must confirm before the
    ''' related documents are settled; a paid offset is settled without asking. Both paths end with
    ''' the same message.
    ''' </summary>
    Private Sub NButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NButton2.Click
        If Core.NETCore.Doklady.UniversalController.Castka(Me.iID).Uhrada <> Core.NETCore.Doklady.UniversalController.StavDokladu.Uhrazen Then
            If Ixleza.Controls.UI.MsgboxTranslated("Zápočet není uhrazen. Přejete si přesto uhradit související doklady?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, Nothing, "") = MsgBoxResult.Yes Then
                Core.Uhrady.Uhrada.DorovnatSouvisejici(Me.iID)
                Ixleza.Controls.UI.MsgboxTranslated("Hotovo", MsgBoxStyle.OkOnly, Nothing, "")
            End If
        Else
            Core.Uhrady.Uhrada.DorovnatSouvisejici(Me.iID)
            Ixleza.Controls.UI.MsgboxTranslated("Hotovo", MsgBoxStyle.OkOnly, Nothing, "")
        End If

    End Sub

    ''' <summary>
    ''' The new rate is stored by the dialog's own code; on OK, Prepocet converts the foreign total
    ''' with the rate it reads afresh and stores the result.
    ''' </summary>
    Private Sub btnKurz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKurz.Click
        Dim frm As New frmZmenaKurzu(Me.iID)
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Prepocet()
            NacistCastky()
        End If
    End Sub

    Private Sub FrmZapocet_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

End Class
