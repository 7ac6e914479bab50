' Edits one cash receipt row in DOKLADY_PrijmoveDoklady, chosen by the ID passed to the
' constructor. Add mode expects that row to exist already, because saving issues an UPDATE and a
' cancelled close deletes it. The constructor loads the row through Nacist and then decides
' whether editing is allowed, based on the accounting-period lock, fiscal-module printing and
' supervisor rights. Closing with OK runs ValidateForm and then Ulozit. Handlers on the amount and
' exchange-rate controls keep the base-currency amount derived from them once Loaded is set. The
' copy, print and payment actions save first and then carry on with the same record or a new one.
Imports System.Data.SqlClient
Imports Core.Setting
Imports Core.NETCore.Pokladna
Imports Core.NETCore.DocumentSeries

Partial Public Class Add_PrijmovyDoklad

    ''' <summary>
    ''' ID of the receipt row being edited. Every SQL statement, the payments control and the
    ''' attachments control key on it. BtnOKKopie replaces it with a fresh ID from NewID.
    ''' </summary>
    Private iID As Integer = -1
    ''' <summary>
    ''' True until the row has received its final series number. It decides whether Nacist shows a
    ''' temporary or a stored number, whether Ulozit draws a final number, and whether a non-OK
    ''' close deletes the row.
    ''' </summary>
    Private AddNewMode As Boolean = False
    ''' <summary>
    ''' Stays False until the end of the constructor. Until then the value-change handlers skip
    ''' recalculating the base amount, so the stored Castka_Zakladni loaded by Nacist is kept.
    ''' </summary>
    Private Loaded As Boolean = False
    ''' <summary>
    ''' Read once from SettingForMenaKurz.RateDivide. When True the base amount is amount / rate,
    ''' otherwise amount * rate. For example, amount 100 and rate 25 give 2500 when False and 4 when
    ''' True.
    ''' </summary>
    Private Divide As Boolean = False

    Public Sub New(ByVal ID As Integer, ByVal AddNewMode As Boolean)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Me.AxCaption1.Caption = Translator.LocalizedString(221)
        Me.AxCaption1.Description = Translator.LocalizedString(222)

        Me.Divide = SettingForMenaKurz.RateDivide

        iID = ID
        Me.AddNewMode = AddNewMode

        Nacist()

        ' Runs after Nacist because DT_Zavedeni only holds the receipt's date once the record is
        ' read. The fiscal check below may set the info label and control state again, but it
        ' leaves a receipt in a locked period disabled.
        If Core.Periody.Overovani.Uzamceno(Me.DT_Zavedeni.Value) Then
            Me.InfoLabel1.SetInfoText("Pokladní doklad se nachází v uzamčené účetní periodě a nelze ho již měnit.", Me.Height)
            Me.DisableCtrl()
        Else
            Me.InfoLabel1.ResetInfoText()
            Me.EnableCtrl()
        End If

        If PokladniDoklad.TisknutoFM(iID) Then
            Me.InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.Alert
            ' The unlock button raises OnUlock, which InfoLabel1_OnUlock handles by clearing the
            ' message and re-enabling the controls.
            Me.InfoLabel1.UnlockButton = True
            Me.InfoLabel1.SetInfoText("Doklad je tisknut přes fiskální modul. Nelze provádět změny", Me.Height)
            Me.DisableCtrl()
        ElseIf Not Core.Periody.Overovani.Uzamceno(Me.DT_Zavedeni.Value) Then
            Me.InfoLabel1.ResetInfoText()
            Me.EnableCtrl()
        End If

        ' Set after the enable/disable calls and independent of them. A non-supervisor sees an
        ' enabled date control that is still read-only.
        If Core.CurrentConnection.mdCurrent.User.IsSupervisor Then
            Me.DT_Zavedeni.ReadOnly = False
        Else
            Me.DT_Zavedeni.ReadOnly = True
        End If

        ' Set last, so ValueChanged events fired while the constructor runs only update the
        ' amount-in-words label.
        Loaded = True

    End Sub

    ''' <summary>
    ''' Makes the form read-only by disabling inputs and all three OK buttons. BtnStorno is left as
    ''' it is, so the form can still be closed.
    ''' </summary>
    Private Sub DisableCtrl()
        Me.OptVazbaAdrKarta.Enabled = False
        Me.OptVazbaZamKarta.Enabled = False
        Me.AX_Zakaznik1.Enabled = False
        Me.CtlUzivatel1.isReadOnly = True
        Me.Cbo_Ucel.ReadOnly = True
        Me.DT_Zavedeni.Enabled = False
        Me.TxtPoznamka.ReadOnly = True
        Me.nm_Castka.ReadOnly = True
        Me.tbPhones_Customer.Enabled = False
        Me.BtnOK.Enabled = False
        Me.BtnOKNew.Enabled = False
        Me.BtnOKKopie.Enabled = False
        Me.nmKurz.Enabled = False
        Me.SetTlacitka()
    End Sub

    ''' <summary>
    ''' Mirrors DisableCtrl. It sets only nmKurz.Enabled, so the ReadOnly state Nacist chose from
    ''' the currencies still applies.
    ''' </summary>
    Private Sub EnableCtrl()
        Me.OptVazbaAdrKarta.Enabled = True
        Me.OptVazbaZamKarta.Enabled = True
        Me.AX_Zakaznik1.Enabled = True
        Me.tbPhones_Customer.Enabled = True
        Me.CtlUzivatel1.isReadOnly = False
        Me.Cbo_Ucel.ReadOnly = False
        Me.DT_Zavedeni.Enabled = True
        Me.TxtPoznamka.ReadOnly = False
        Me.nm_Castka.ReadOnly = False
        Me.BtnOK.Enabled = True
        Me.BtnOKNew.Enabled = True
        Me.BtnOKKopie.Enabled = True
        Me.nmKurz.Enabled = True
        Me.SetTlacitka()
    End Sub

#Region " Funkce "

    ''' <summary>
    ''' Reads the row for iID. If no row is found, the fields keep their defaults, but attachments
    ''' still load. In add mode the number, date and purpose come from the series, the server date
    ''' and an empty text; every other field comes from the row in both modes. Errors are shown in a
    ''' message box.
    ''' </summary>
    Private Sub Nacist()
        Dim SelectMyData As SqlClient.SqlCommand = Nothing
        Dim MyData As SqlClient.SqlDataReader = Nothing
        Try
            SelectMyData = New SqlClient.SqlCommand("SELECT * from DOKLADY_PrijmoveDoklady where ID=" & iID, Core.NETCore.Database.Connection)
            MyData = SelectMyData.ExecuteReader

            If MyData.Read Then

                Core.NETCore.Ciselniky.Ciselnik.FillList(9902, Me.Cbo_Ucel, 1, -1, True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)

                If AddNewMode Then

                    ' Only a temporary number is shown here; Ulozit draws the final one in add
                    ' mode.
                    Me.LblCislo.Text = Series.GetTemporarySeries(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Core.NETCore.DocumentSeries.Enums.DocumentType.IncomeSaleDoc)

                    Me.DT_Zavedeni.Value = Core.DateTime.ServerDateTime.ServerDate
                    Me.Cbo_Ucel.Text = ""
                Else
                    Me.LblCislo.Text = Trim(MyData("Cislo") & "")
                    Me.DT_Zavedeni.Value = MyData("Datum")
                    Me.Cbo_Ucel.Text = Trim(MyData("Ucel") & "")
                End If

                ' Concatenating with "" turns a DBNull into an empty string, and Val of that is 0,
                ' so a null currency ID is looked up as 0.
                Me.lblMena.Text = Core.NETCore.WorldRegions.Currency.Currency(CInt(Val(MyData("ID_Mena") & ""))).Zkratka
                Me.lblMenaZakladni.Text = Core.NETCore.WorldRegions.Currency.Currency(CInt(Val(MyData("ID_MenaZakladni") & ""))).Zkratka

                Me.nmKurz.Value = Core.NETCore.Database.cSysnum(MyData("Kurz") & "")

                ' The rate is editable only when the document currency differs from the base
                ' currency. For example, ID_Mena 2 and ID_MenaZakladni 1 make it editable, while 1
                ' and 1 lock it.
                If Val(MyData("ID_MenaZakladni") & "") <> Val(MyData("ID_Mena") & "") Then
                    Me.nmKurz.ReadOnly = False
                Else
                    Me.nmKurz.ReadOnly = True
                End If

                ' A value of 0 or less, including null, means an address-card contact; anything
                ' else means an employee. Ulozit writes 0 or 1 to match.
                If Val(MyData("ID_TypOdberatele") & "") <= 0 Then

                    OptVazbaAdrKarta.Checked = True
                    utb_Vazba.Tabs("ADR").Selected = True
                    AX_Zakaznik1.IDKontakt = CInt(Val(MyData("ID_Kontakt") & ""))
                Else
                    OptVazbaZamKarta.Checked = True
                    utb_Vazba.Tabs("ZAM").Selected = True
                    CtlUzivatel1.IDOsoba = CInt(Val(MyData("ID_Zamestnanec") & ""))
                End If

                ' This raises nm_Castka_ValueChanged. Because Loaded is False, that handler only
                ' writes the amount in words, and the label is then overwritten by the stored
                ' Castka_Slovy below.
                Me.nm_Castka.Value = Core.NETCore.Database.cSysnum(MyData("Castka") & "")

                Me.nmCastkaZakladni.Value = Core.NETCore.Database.cSysnum(MyData("Castka_Zakladni") & "")

                Me.LblCastkaSlovy.Text = Trim(MyData("Castka_Slovy") & "")

                Me.LblUzivatel.Text = Core.NETCore.Users.User.JmenoUzivatele(CInt(Val(MyData("ID_Uzivatel") & "")), "")

                Me.TxtPoznamka.Text = Trim(MyData("Poznamka") & "")

                Me.Synaptic_Doklady_Uhrady1.Nacist(iID, Core.NETCore.Payments.Enums.PaymentDocTypes.Receipt, CInt(Val(MyData("ID_Mena") & "")))

            End If

            ' Sits outside the If, so the reader is closed whether or not a row was found. This
            ' happens before the attachments control loads.
            Core.NETCore.Database.Close(MyData, SelectMyData)

            Me.Files_Attached1.Nacist(iID, Core.IO.Files.Enums.AttachDocType.PrijmovyDoklad)

            Me.SetTlacitka()

        Catch
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
            ' Closes the reader only if it was opened and is still open, because the exception may
            ' have come before ExecuteReader or after the normal close.
            If MyData IsNot Nothing AndAlso Not MyData.IsClosed Then Core.NETCore.Database.Close(MyData, SelectMyData)
        End Try
    End Sub

    ''' <summary>
    ''' Both branches write the same date, amounts, words, rate, base amount and customer link.
    ''' Purpose and note are passed as parameters; the other values are concatenated through
    ''' cSQLnum/cSQLDat.
    ''' </summary>
    Public Sub Ulozit()
        Select Case AddNewMode

            Case True

                ' In add mode the final series number is drawn and the storno fields are reset.
                ' For the link, the address option writes TypOdberatele 0, Zamestnanec -1 and
                ' Kontakt from the picker; the employee option writes 1, the person ID and -1.
                Dim CreateMyData As New SqlClient.SqlCommand("UPDATE DOKLADY_PrijmoveDoklady SET Cislo='" & Series.GetFinalSeries(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Core.NETCore.DocumentSeries.Enums.DocumentType.IncomeSaleDoc).Number & "', " _
                & "Je_Storno=0, " _
                & "Je_Storno_Duvod='', " _
                & "Datum=" & Core.NETCore.Database.cSQLDat(Me.DT_Zavedeni.Value) & ", " _
                & "ID_Druh=1, " _
                & "Castka=" & Core.NETCore.Database.cSQLnum(nm_Castka.Value) & ", " _
                & "Castka_Cela=" & Core.NETCore.Database.cSQLnum(Val(Me.nm_Castka.Value) & "") & ", " _
                & "Castka_Hal=0, " _
                & "Castka_Slovy='" & Core.Utils.UtilsString.NumberToWord(Val(Me.nm_Castka.Value)) & "', " _
                & "Kurz=" & Core.NETCore.Database.cSQLnum(Me.nmKurz.Value) & ", " _
                & "Castka_Zakladni=" & Core.NETCore.Database.cSQLnum(Me.nmCastkaZakladni.Value) & ", " _
                & "Ucel=@Ucel, " _
                & "Poznamka=@Poznamka, " _
                & "ID_TypOdberatele=" & IIf(OptVazbaAdrKarta.Checked, 0, 1) & ", " _
                & "ID_Zamestnanec=" & IIf(OptVazbaAdrKarta.Checked, -1, CtlUzivatel1.IDOsoba) & ", " _
                & "ID_Kontakt=" & IIf(OptVazbaAdrKarta.Checked, AX_Zakaznik1.IDKontakt, -1) & " where ID=" & iID, Core.NETCore.Database.Connection)
                CreateMyData.Parameters.AddWithValue("@Ucel", Me.Cbo_Ucel.Text & "")
                CreateMyData.Parameters.AddWithValue("@Poznamka", Trim(Me.TxtPoznamka.Text))

                CreateMyData.ExecuteNonQuery()
                Core.NETCore.Database.Close(CreateMyData)

                ' Cleared so that later saves from print, payments or OK update the row without
                ' drawing another series number.
                AddNewMode = False

            Case Else

                ' Edit mode leaves Cislo and the storno fields untouched and otherwise writes the
                ' same values as the add-mode statement.
                Dim CreateMyData As New SqlClient.SqlCommand("UPDATE DOKLADY_PrijmoveDoklady SET Datum=" & Core.NETCore.Database.cSQLDat(Me.DT_Zavedeni.Value) & ", " _
                & "ID_Druh=1, " _
                & "Castka=" & Core.NETCore.Database.cSQLnum(nm_Castka.Value) & ", " _
                & "Castka_Cela=" & Core.NETCore.Database.cSQLnum(Val(Me.nm_Castka.Value) & "") & ", " _
                & "Castka_Hal=0, " _
                & "Castka_Slovy='" & Core.Utils.UtilsString.NumberToWord(Val(Me.nm_Castka.Value)) & "', " _
                & "Kurz=" & Core.NETCore.Database.cSQLnum(Me.nmKurz.Value) & ", " _
                & "Castka_Zakladni=" & Core.NETCore.Database.cSQLnum(Me.nmCastkaZakladni.Value) & ", " _
                & "Ucel=@Ucel, " _
                & "Poznamka=@Poznamka, " _
                & "ID_TypOdberatele=" & IIf(OptVazbaAdrKarta.Checked, 0, 1) & ", " _
                & "ID_Zamestnanec=" & IIf(OptVazbaAdrKarta.Checked, -1, CtlUzivatel1.IDOsoba) & ", " _
                & "ID_Kontakt=" & IIf(OptVazbaAdrKarta.Checked, AX_Zakaznik1.IDKontakt, -1) & " where ID=" & iID, Core.NETCore.Database.Connection)
                CreateMyData.Parameters.AddWithValue("@Ucel", Me.Cbo_Ucel.Text & "")
                CreateMyData.Parameters.AddWithValue("@Poznamka", Trim(Me.TxtPoznamka.Text))

                CreateMyData.ExecuteNonQuery()
                Core.NETCore.Database.Close(CreateMyData)

        End Select

    End Sub

    ''' <summary>
    ''' Only sets the result and closes. Validation and saving happen in the Closing handler, which
    ''' can cancel the close.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOK.Click

        MyBase.DialogResult = System.Windows.Forms.DialogResult.OK

        MyBase.Close()

    End Sub

    ''' <summary>
    ''' In add mode it rejects a date before MinDate and resets the control to MinDate. It then
    ''' requires an employee or a contact ID of 1 or more, depending on the selected link. An
    ''' exception inside is swallowed and the result is True.
    ''' </summary>
    Private Function ValidateForm() As Boolean

        Try

            If Me.AddNewMode Then
                If Me.DT_Zavedeni.Value < Core.Periody.Overovani.MinDate Then
                    Ixleza.Controls.UI.MsgboxTranslated("Nejnižší datum zavedení pokladního dokladu je : " & Core.Periody.Overovani.MinDate, MsgBoxStyle.OkOnly, Nothing, "")
                    Me.DT_Zavedeni.Value = Core.Periody.Overovani.MinDate
                    Return False
                End If
            End If

            If Me.OptVazbaZamKarta.Checked = True Then

                If Me.CtlUzivatel1.IDOsoba < 1 Then
                    Ixleza.Controls.UI.MsgboxTranslated("Zaměstnanec musí být určen.", MsgBoxStyle.Information, Nothing, "")
                    Me.CtlUzivatel1.Focus()
                    Return False
                End If

            ElseIf Me.OptVazbaAdrKarta.Checked = True Then

                If Me.AX_Zakaznik1.IDKontakt < 1 Then
                    Ixleza.Controls.UI.MsgboxTranslated("Firma musí být určena.", MsgBoxStyle.Information, Nothing, "")
                    Me.AX_Zakaznik1.TxtHledatFirmu.Focus()
                    Return False
                End If

            End If

        Catch
        End Try

        Return True

    End Function

    ''' <summary>
    ''' With OK, a failed validation cancels the close so the user can correct the form. Any other
    ''' result, including closing with the window button, deletes the row in add mode.
    ''' </summary>
    Private Sub Add_PrijmovyDoklad_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        Select Case Me.DialogResult
            Case Windows.Forms.DialogResult.OK

                If Me.ValidateForm() Then
                    Me.Ulozit()
                Else
                    e.Cancel = True
                End If

            Case Else
                If AddNewMode Then
                    Core.NETCore.Database.DeleteRecord("DOKLADY_PrijmoveDoklady", iID, False, "")
                End If
        End Select

    End Sub

    ''' <summary>
    ''' The in-words label updates even while loading. Any exception from the calculation is
    ''' swallowed, leaving the base amount unchanged. For example, amount 200 and rate 25 give 5000
    ''' when multiplying and 8 when dividing.
    ''' </summary>
    Private Sub nm_Castka_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Castka.ValueChanged
        Try
            Me.LblCastkaSlovy.Text = Core.Utils.UtilsString.NumberToWord(Me.nm_Castka.Value)

            If Loaded = False Then Exit Sub

            If Divide = False Then
                Me.nmCastkaZakladni.Value = Me.nm_Castka.Value * Me.nmKurz.Value
            Else
                Me.nmCastkaZakladni.Value = Me.nm_Castka.Value / Me.nmKurz.Value
            End If
        Catch
        End Try

    End Sub

    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        MyBase.DialogResult = System.Windows.Forms.DialogResult.Cancel
        MyBase.Close()
    End Sub

    Private Sub BtnCis_MJednotka_Zakladni_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Ciselnik1 As New Core.Ciselniky.Ciselnik()
        If Core.Ciselniky.Ciselnik.GetCiselnik(9902, CInt(Val(Me.Cbo_Ucel.SelectedItem.DataValue)), Nothing, "").cn_ID <> -1 Then
            Core.NETCore.Ciselniky.Ciselnik.FillList(9902, Me.Cbo_Ucel, 1, -1, True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
        End If
    End Sub

    ''' <summary>
    ''' Validates before closing, so an invalid form stays open without going through the Closing
    ''' cancel. Close then saves through the Closing handler. Afterwards a new receipt is started in
    ''' the currency read for this record's ID.
    ''' </summary>
    Private Sub BtnOKNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOKNew.Click

        If Not Me.ValidateForm() Then Exit Sub

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

        PokladniDoklad.GetInterface.Add(Core.NETCore.Pokladna.Enums.TypPohybu.Prijem, PokladniDoklad.IDMena(iID))

    End Sub

    ''' <summary>
    ''' Saves the current receipt, then switches the form to a new ID in add mode while keeping
    ''' every entered value. The next save therefore writes a copy under a new final number.
    ''' </summary>
    Private Sub BtnOKKopie_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOKKopie.Click

        If Not Me.ValidateForm() Then Exit Sub
        Me.Ulozit()

        AddNewMode = True
        iID = Core.NETCore.Database.NewID("DOKLADY_PrijmoveDoklady")

        Me.LblCislo.Text = Series.GetTemporarySeries(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Core.NETCore.DocumentSeries.Enums.DocumentType.IncomeSaleDoc)
    End Sub

    ''' <summary>
    ''' Saves first so the print form reads the current values for iID.
    ''' </summary>
    Private Sub btnTisk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTisk.Click

        Me.Ulozit()

        AddNewMode = False
        Dim Tisk_PrijmovyDoklad1 As New Tisk_PrijmovyDoklad(iID)

        Tisk_PrijmovyDoklad1.ShowDialog()
        Tisk_PrijmovyDoklad1.Dispose()

    End Sub

    Public Sub SetTlacitka()
    End Sub

    ''' <summary>
    ''' For the "Get" button, calls GetCiselnik for list 9902 and refills the purpose combo unless
    ''' the result has cn_ID -1.
    ''' </summary>
    Private Sub Cbo_Ucel_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles Cbo_Ucel.EditorButtonClick

        If e.Button.Key = "Get" Then
            Dim Ciselnik1 As New Core.Ciselniky.Ciselnik()
            If Core.Ciselniky.Ciselnik.GetCiselnik(9902, 1, Nothing, "").cn_ID <> -1 Then
                Core.NETCore.Ciselniky.Ciselnik.FillList(9902, Me.Cbo_Ucel, 1, -1, True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Both option handlers test only the address option, so the selected tab always follows it,
    ''' whichever option raised the event.
    ''' </summary>
    Private Sub OptVazbaAdrKarta_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OptVazbaAdrKarta.CheckedChanged
        If OptVazbaAdrKarta.Checked Then
            utb_Vazba.Tabs("ADR").Selected = True
        Else
            utb_Vazba.Tabs("ZAM").Selected = True
        End If
    End Sub

    Private Sub OptVazbaZamKarta_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OptVazbaZamKarta.CheckedChanged
        If OptVazbaAdrKarta.Checked Then
            utb_Vazba.Tabs("ADR").Selected = True
        Else
            utb_Vazba.Tabs("ZAM").Selected = True
        End If
    End Sub

    ''' <summary>
    ''' A payment needs a saved receipt. In add mode the user is asked to save. Answering No or
    ''' failing validation sets Cancel, so the payment is not added.
    ''' </summary>
    Private Sub Synaptic_Doklady_Uhrady1_OnAdd(ByRef Cancel As Boolean) Handles Synaptic_Doklady_Uhrady1.OnAdd
        If AddNewMode Then
            If Ixleza.Controls.UI.MsgboxTranslated("Pokladní doklad není uložen. Uložit doklad nyní?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                If ValidateForm() Then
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

#End Region

    ''' <summary>
    ''' In divide mode a zero rate skips the recalculation and keeps the previous base amount.
    ''' </summary>
    Private Sub nmKurz_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmKurz.ValueChanged
        If Loaded = False Then Exit Sub

        If Divide = False Then
            nmCastkaZakladni.Value = nm_Castka.Value * nmKurz.Value
        ElseIf nmKurz.Value <> 0 Then
            nmCastkaZakladni.Value = nm_Castka.Value / nmKurz.Value
        End If
    End Sub

    ''' <summary>
    ''' Recomputes the base amount from amount and rate, so a base amount typed by the user is
    ''' replaced by the derived one.
    ''' </summary>
    Private Sub nmCastkaZakladni_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmCastkaZakladni.ValueChanged
        If Loaded = False Then Exit Sub

        If Divide = False Then
            nmCastkaZakladni.Value = nm_Castka.Value * nmKurz.Value
        Else
            nmCastkaZakladni.Value = nm_Castka.Value / nmKurz.Value
        End If
    End Sub

    ''' <summary>
    ''' Clears the message and re-enables every input, leaving the form editable for the rest of
    ''' this session.
    ''' </summary>
    Private Sub InfoLabel1_OnUlock() Handles InfoLabel1.OnUlock
        InfoLabel1.ResetInfoText()
        EnableCtrl()
    End Sub
End Class
