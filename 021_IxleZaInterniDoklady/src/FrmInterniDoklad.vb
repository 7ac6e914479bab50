' Loads one internal document row from the DOKLADY table by iID into the form's controls, lets the
' user edit it, and writes it back with a single UPDATE on that same ID. Nacist fills the controls
' and then loads attachments, journal entries and processing state, while SetTlacitka, called from
' every radio button and check box change, enables fields to match the chosen partner link,
' liability type and currency mode. Closing with OK runs ValidateForm and then Ulozit, and keeps
' the form open if either fails. Because both Nacist and Ulozit work on an existing row, a new
' document is already stored when the form opens, and cancelling it in AddNewMode deletes that
' row.
Imports Core.NETCore.Users
Imports Core.NETCore
Imports System.Linq
Imports Core.CoreOld
Imports Core.NETCore.Doklady.Ostatni
Imports Core.NETCore.Accounting.Enums
Imports Core.NETCore.Ciselniky
Imports Core.NETCore.Partneri
Imports Core.NETCore.Payments.Enums
Imports Core.NETCore.WorldRegions
Imports Core.NETCore.Accounting
Imports Core.NETCore.Doklady.Enums
Imports Core.NETCore.UI
Imports Ixleza.Controls
Imports Core.DateTime
Imports Core
Imports Core.IO.Files.Enums
Partial Public Class FrmInterniDoklad
    Inherits IForm

#Region "Form"
    ''' <summary>
    ''' Naplnění prvků formuláře.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Nacist()
        Dim objcmd As New SqlClient.SqlCommand
        Dim objrs As SqlClient.SqlDataReader = Nothing

        objcmd.Connection = NETCore.Database.Connection

        Try
            ' If no row matches iID, Read returns False and the controls keep their current
            ' values, but attachments, journal and processing state still load below.
            objcmd.CommandText = "SELECT * from DOKLADY where ID=" & iID
            objrs = objcmd.ExecuteReader

            If objrs.Read Then
                ' The repeated & "" turns NULL columns into text before Val or Trim reads them.
                InterniDokladUI.FillListOfInternalDocType(Me.Cbo_Zarazeni, Val(objrs("ID_TypIntDokladu") & ""))

                Me.AX_Zakaznik1.IDKontakt = Val(objrs("ID_Kontakt") & "")
                Me.CtlUzivatel1.IDOsoba = Val(objrs("ID_Zamestnanec") & "")

                ' Uses the same codes Ulozit writes: 0 address card, 1 employee card; Ulozit
                ' writes 2 for no link, and any other value also ends up there.
                Select Case Val(objrs("ID_TypOdberatele") & "")
                    Case 0 : Me.OptVazbaAdrKarta.Checked = True
                    Case 1 : Me.OptVazbaZamKarta.Checked = True
                    Case Else : Me.OptVazbaZadna.Checked = True
                End Select

                ' A new document ignores the stored dates and starts with the current time for
                ' both issue and due date.
                If AddNewMode = False Then
                    Me.DT_Vystaveni.Value = objrs("Datum")
                    Me.DT_Splatnost.Value = objrs("Datum_Splatnost")
                Else
                    Me.DT_Vystaveni.Value = Now()
                    Me.DT_Splatnost.Value = Now()
                End If

                ' Ulozit writes 0 for a liability, 1 for a receivable and -1 for neutral, which
                ' falls into the Else branch here.
                If Val(objrs("ID_TypZavazku") & "") = 0 Then
                    Me.OptZavazek.Checked = True
                ElseIf Val(objrs("ID_TypZavazku") & "") = 1 Then
                    Me.OptPohledavka.Checked = True
                Else
                    Me.OptNeutralni.Checked = True
                End If

                ' Ulozit stores liabilities with a negated amount, so Math.Abs shows the entered
                ' value again: a liability of 1200 is stored as -1200 and shown as 1200.
                Me.nm_Castka.Value = Math.Abs(Database.cSysnum(objrs("Castka") & ""))
                Me.nm_Castka_Cizi.Value = Math.Abs(Database.cSysnum(objrs("Castka_Cizi") & ""))

                ' ID_Mena is overwritten with Currency.Currency.ID on every save, so this label
                ' reflects the currency current at the last save.
                Me.LblMena.Text = Ciselnik.GetItem(Val(objrs("ID_Mena") & ""), 2)

                Ciselnik.FillList(19, Me.CboMena, 1, Val(objrs("ID_Mena_Cizi") & ""), False, " ", enums_CntrSortType.None, enums_CntrSortOrder.Ascending)

                ' Checking the box raises CheckedChanged, so SetTlacitka runs here with the
                ' amounts already filled; Kurz is read only afterwards.
                If Val(objrs("Je_Zahranicni") & "") = 1 Then
                    Me.ChkCiziMena.Checked = True
                    Me.nm_Castka.ReadOnly = True
                Else
                    Me.ChkCiziMena.Checked = False
                End If

                Me.nm_Kurz.Value = Database.cSysnum(objrs("Kurz") & "")

                Me.TxtVarSymbol.Text = Trim(objrs("VariabilniSymbol") & "")
                Me.TxtKonstSymbol.Text = Trim(objrs("KonstantniSymbol") & "")
                Me.TxtSpecSymbol.Text = Trim(objrs("SpecifickySymbol") & "")

                Core.NETCore.Partneri.UI.FillListOfPaymentOptions(Me.CboFormaUhrady, Val(objrs("ID_FormaUhrady") & ""), PaymentTypes.All, -1, "")

                Me.ICaptionEditForm1.Description = objrs("Cislo_Dokladu")
                Me.LblDatumZavedeni.Text = Format(mdDateTime.DateTimeFromString(objrs("Datum_Vytvoreni") & ""), "dd.MM.yyyy")
                Me.LblUzivatel.Text = User.JmenoUzivatele(Val(objrs("ID_Uzivatel") & ""), "")

                Me.TxtPoznamka.Text = Trim(objrs("Poznamka") & "")

            End If

            ' Closed here before the child controls load, and again through Database.Close in
            ' Finally so the reader is released when a step above throws.
            objrs.Close()

            Me.Files_Attached1.Nacist(iID, AttachDocType.InterniDoklad)
            Me.Ucto_Denik_Likvidace1.Nacist(iID, TypVazbyDeniku.InterniDoklad)
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(objrs, objcmd)
            ' Runs in Finally, so the processing state is shown even when loading the row failed.
            Me.NacistStavZpracovani()
        End Try
    End Sub
    ''' <summary>
    ''' Set False at the start of Ulozit and True only after the UPDATE returns; the Closing handler
    ''' and the three buttons read it to decide whether to continue.
    ''' </summary>
    Private mbUlozeno As Boolean
    ''' <summary>
    ''' Ulášení záznmau.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Ulozit()
        Dim objcmd As New SqlClient.SqlCommand
        Dim IDMenaCizi As Integer
        mbUlozeno = False

        objcmd.Connection = NETCore.Database.Connection

        Try

            ' Every save rewrites the document type and kind to fixed values. Each clause ends
            ' with a comma and only Poznamka has none, so new columns must go before it.
            objcmd.CommandText = "UPDATE" _
                    & vbTab & vbTab & "DOKLADY SET" _
                    & vbTab & vbTab & "ID_TypDokladu=" & 8 & ", " _
                    & vbTab & vbTab & vbTab & "ID_DruhDokladu=" & 19901 & ", "

            ' The unused link column is written as -1, so at most one of ID_Kontakt and
            ' ID_Zamestnanec holds an id; for an employee link, ID_Kontakt becomes -1 and
            ' ID_Zamestnanec gets IDOsoba.
            If Me.OptVazbaAdrKarta.Checked Then
                objcmd.CommandText += vbTab & "ID_TypOdberatele= " & 0 & ", "
                objcmd.CommandText += vbTab & "ID_Kontakt=" & Me.AX_Zakaznik1.IDKontakt & ", "
                objcmd.CommandText += vbTab & "ID_Zamestnanec=" & -1 & ", "
            ElseIf Me.OptVazbaZamKarta.Checked Then
                objcmd.CommandText += vbTab & "ID_TypOdberatele= " & 1 & ", "
                objcmd.CommandText += vbTab & "ID_Kontakt=" & -1 & ", "
                objcmd.CommandText += vbTab & "ID_Zamestnanec=" & Me.CtlUzivatel1.IDOsoba & ", "
            Else
                objcmd.CommandText += vbTab & "ID_TypOdberatele= " & 2 & ", "
                objcmd.CommandText += vbTab & "ID_Kontakt=" & -1 & ", "
                objcmd.CommandText += vbTab & "ID_Zamestnanec=" & -1 & ", "
            End If


            objcmd.CommandText += vbTab & "Datum=" & Database.cSQLDat(Me.DT_Vystaveni.Value) & ", "
            objcmd.CommandText += vbTab & "Datum_Splatnost=" & Database.cSQLDat(Me.DT_Splatnost.Value) & ", "

            ' Val keeps only the leading number, so "123/45" is stored as 123 and text with no
            ' leading digits as 0. The constant and specific symbols below are stored as typed.
            objcmd.CommandText += vbTab & "VariabilniSymbol=" & Val(Me.TxtVarSymbol.Text) & ", "
            ' Any exception while building the command, including from a missing selection here or
            ' in the other combo boxes, goes to the Catch and leaves mbUlozeno False.
            objcmd.CommandText += vbTab & "ID_FormaUhrady=" & Me.CboFormaUhrady.SelectedItem.DataValue & ", "
            ' These two symbols are passed as parameters, so their text is stored exactly as
            ' typed, unlike the variable symbol.
            objcmd.CommandText += vbTab & "KonstantniSymbol=@KonstantniSymbol, "
            objcmd.CommandText += vbTab & "SpecifickySymbol=@SpecifickySymbol, "
            objcmd.Parameters.AddWithValue("@KonstantniSymbol", Me.TxtKonstSymbol.Text)
            objcmd.Parameters.AddWithValue("@SpecifickySymbol", Me.TxtSpecSymbol.Text)

            ' ID_Mena always gets the current currency id; a domestic document also writes it to
            ' ID_Mena_Cizi with rate 1.0, so both amounts stay in one currency.
            IDMenaCizi = Currency.Currency.ID

            If Me.ChkCiziMena.Checked Then
                objcmd.CommandText += "" _
                & vbTab & vbTab & "ID_Mena= " & IDMenaCizi & ", " _
                & vbTab & vbTab & "Je_Zahranicni = 1, " _
                & vbTab & vbTab & "ID_Mena_Cizi=" & Me.CboMena.SelectedItem.DataValue & ", " _
                & vbTab & vbTab & "Kurz=" & Database.cSQLnum(Me.nm_Kurz.Value) & ", "
            Else
                objcmd.CommandText += "" _
                & vbTab & vbTab & "ID_Mena= " & IDMenaCizi & ", " _
                & vbTab & vbTab & "Je_Zahranicni = 0, " _
                & vbTab & vbTab & "ID_Mena_Cizi=" & IDMenaCizi & ", " _
                & vbTab & vbTab & "Kurz=1.0, "
            End If

            ' Sign convention: liability negative, receivable positive, neutral zero whatever the
            ' boxes hold. If none of the three is checked, these columns are left unchanged and
            ' the SQL stays valid because the previous clause already ends with a comma.
            If Me.OptZavazek.Checked Then
                objcmd.CommandText += "" _
                & vbTab & vbTab & "ID_TypZavazku= " & 0 & ", " _
                & vbTab & vbTab & "Castka=" & Database.cSQLnum(Me.nm_Castka.Value * -1) & ", " _
                & vbTab & vbTab & "Castka_Cizi=" & Database.cSQLnum(Me.nm_Castka_Cizi.Value * -1) & ", "
            ElseIf Me.OptPohledavka.Checked Then
                objcmd.CommandText += "" _
                & vbTab & vbTab & "ID_TypZavazku= " & 1 & ", " _
                & vbTab & vbTab & "Castka=" & Database.cSQLnum(Me.nm_Castka.Value) & ", " _
                & vbTab & vbTab & "Castka_Cizi=" & Database.cSQLnum(Me.nm_Castka_Cizi.Value) & ", "
            ElseIf Me.OptNeutralni.Checked Then
                objcmd.CommandText += "" _
                & vbTab & vbTab & "ID_TypZavazku= " & -1 & ", " _
                & vbTab & vbTab & "Castka=" & Database.cSQLnum(0) & ", " _
                & vbTab & vbTab & "Castka_Cizi=" & Database.cSQLnum(0) & ", "
            End If

            ' Poznamka goes through Database.CorrectSQLString with a limit argument of 500 and
            ' must stay the last SET clause before WHERE.
            objcmd.CommandText += vbTab & vbTab & "ID_TypIntDokladu= " & Me.Cbo_Zarazeni.SelectedItem.DataValue & ", " _
            & vbTab & vbTab & "Poznamka='" & Database.CorrectSQLString(Me.TxtPoznamka.Text, 500) & "'  " _
            & "WHERE" _
            & vbTab & "ID=" & iID

            ' Exceptions are handled below and not rethrown; callers check mbUlozeno to learn
            ' whether the UPDATE ran.
            objcmd.ExecuteNonQuery()
            mbUlozeno = True

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(objcmd)
        End Try
    End Sub
    ''' <summary>
    ''' Kontrola formu před uložením.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ValidateForm() As Boolean
        ' Checks run in order and stop at the first failure with a message; True is returned only
        ' when every check passes, and an exception counts as a failure.
        Try

            If Me.OptVazbaAdrKarta.Checked Then
                ' Any id below 1, including the -1 Ulozit writes for no link, counts as not
                ' selected.
                If Me.AX_Zakaznik1.IDKontakt < 1 Then
                    MsgboxTranslated("Vazba na adresní kartu musí být nastavena.", MsgBoxStyle.Information, Nothing, "")
                    Me.AX_Zakaznik1.TxtHledatFirmu.Focus()
                    Return False
                End If
            ElseIf Me.OptVazbaZamKarta.Checked Then
                If Me.CtlUzivatel1.IDOsoba < 1 Then
                    MsgboxTranslated("Vazba na adresní kartu zaměstnance být nastavena.", MsgBoxStyle.Information, Nothing, "")
                    Me.CtlUzivatel1.Focus()
                    Return False
                End If
            End If

            If Not mdDateTime.IsDateTime(Me.DT_Vystaveni.Value) Then
                MsgboxTranslated("Datum vystavení musí být vyplněno.", MsgBoxStyle.Information, Nothing, "")
                Return False
            End If

            ' A neutral document skips this check because Ulozit stores zero for it anyway.
            If Me.OptZavazek.Checked Or Me.OptPohledavka.Checked Then
                If Me.nm_Castka.Value = 0 Then
                    MsgboxTranslated("V případě závazku nebo pohledávky musí být částka vyplněna.", MsgBoxStyle.Information, Nothing, "")
                    Return False
                End If
            End If


            ' Only a liability needs a non-blank variable symbol; a receivable passes with an
            ' empty one.
            If Me.OptZavazek.Checked And Trim(Me.TxtVarSymbol.Text) = "" Then
                MsgboxTranslated("V případě závazku nebo pohledávky musí být zadán variabilní symbol.", MsgBoxStyle.Information, Nothing, "")
                Return False
            End If

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
            Return False
        End Try

        Return True
    End Function
    ''' <summary>
    ''' Při nestornování při vkládání nového záznamu nastane odstranění záznamu.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DeleteOnCancelNew()
        ' Removes the row created for a new document so a cancelled entry leaves nothing behind.
        InterniDoklad.Delete(Me.iID)
    End Sub
#End Region

#Region "Button"
    ''' <summary>
    ''' OK means validate and save, cancelling the close on failure so the user can correct the
    ''' input. Any other result deletes the row only while still in AddNewMode, so a document
    ''' already saved through one of the buttons below survives a cancel.
    ''' </summary>
    Private Sub AddSmlouvaPolozka_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            If ValidateForm() Then ' kontrola a uložení dat
                Ulozit()
                If Not mbUlozeno Then e.Cancel = True
            Else
                e.Cancel = True
            End If
        Else
            If AddNewMode Then
                DeleteOnCancelNew()
            End If
        End If
    End Sub
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' DialogResult is set before Close so the Closing handler can see which button closed the
        ' form.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
#End Region

    ''' <summary>
    ''' Recomputes the whole layout from the current state of every option: the partner link enables
    ''' its picker and selects tab 0, 1 or 2, and a neutral document disables all payment and amount
    ''' fields.
    ''' </summary>
    Private Sub SetTlacitka()
        If Me.OptVazbaAdrKarta.Checked Then
            Me.AX_Zakaznik1.Enabled = True
            Me.CtlUzivatel1.Enabled = False
            Me.UltraTabControl10.Tabs(0).Selected = True
        ElseIf Me.OptVazbaZamKarta.Checked Then
            Me.AX_Zakaznik1.Enabled = False
            Me.CtlUzivatel1.Enabled = True
            Me.UltraTabControl10.Tabs(1).Selected = True
        Else
            Me.AX_Zakaznik1.Enabled = False
            Me.CtlUzivatel1.Enabled = False
            Me.UltraTabControl10.Tabs(2).Selected = True
        End If

        If Me.OptNeutralni.Checked Then
            Me.TxtKonstSymbol.Enabled = False
            Me.TxtVarSymbol.Enabled = False
            Me.TxtSpecSymbol.Enabled = False
            Me.CboFormaUhrady.Enabled = False
            Me.nm_Castka.Enabled = False
            Me.nm_Castka_Cizi.Enabled = False
            Me.nm_Kurz.Enabled = False
            Me.ChkCiziMena.Enabled = False
            Me.CboMena.Enabled = False
        Else
            Me.TxtKonstSymbol.Enabled = True
            Me.TxtVarSymbol.Enabled = True
            Me.TxtSpecSymbol.Enabled = True
            Me.CboFormaUhrady.Enabled = True
            Me.nm_Castka.Enabled = True
            Me.ChkCiziMena.Enabled = True

            ' Pokud je zaškrtnuto cizí pak nastavuju pole jako
            If Me.ChkCiziMena.Checked = True Then
                ' Nastavuju pole částka v cizí měně
                Me.nm_Castka.ReadOnly = True
                Me.nm_Castka_Cizi.ReadOnly = False
                Me.nm_Castka_Cizi.Enabled = True
                Me.nm_Kurz.Enabled = True
                Me.CboMena.Enabled = True
            Else
                ' pole částka v cizí měně je vypnuto
                Me.nm_Castka.ReadOnly = False
                Me.nm_Castka_Cizi.Enabled = False
                Me.nm_Kurz.Enabled = False
                Me.CboMena.Enabled = False

                ' Turning foreign currency off discards earlier foreign input: the list returns to
                ' the main trading currency, the rate to 1.0, and the foreign amount copies the
                ' base amount, so a base amount of 1500 becomes a foreign amount of 1500.
                Ciselnik.FillList(19, Me.CboMena, 1, Setting.SettingForMenaKurz.HlavniObchodniMena, False, " ", enums_CntrSortType.None, enums_CntrSortOrder.Ascending)
                Me.nm_Kurz.Value = 1.0
                Me.nm_Castka_Cizi.Value = Me.nm_Castka.Value
            End If
        End If

    End Sub
    ''' <summary>
    ''' All seven change handlers call SetTlacitka, so the result depends on the combined state
    ''' rather than on the control that changed.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OptVazbaAdrKarta.CheckedChanged
        SetTlacitka()
    End Sub
    Private Sub OptVazbaZamKarta_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptVazbaZamKarta.CheckedChanged
        SetTlacitka()
    End Sub
    Private Sub OptZavazek_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles OptZavazek.CheckedChanged
        SetTlacitka()
    End Sub
    Private Sub OptPohledavka_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles OptPohledavka.CheckedChanged
        SetTlacitka()
    End Sub
    Private Sub OptNeutralni_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles OptNeutralni.CheckedChanged
        SetTlacitka()
    End Sub
    Private Sub OptVazbaZadna_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles OptVazbaZadna.CheckedChanged
        SetTlacitka()
    End Sub
    Private Sub ChkCiziMena_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkCiziMena.CheckedChanged
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Payments work on the stored row, so a new document must be saved first. Clearing AddNewMode
    ''' after a successful save stops a later Cancel from deleting it.
    ''' </summary>
    Private Sub BtnUhrady_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnUhrady.Click
        If AddNewMode = True Then
            If MsgboxTranslated("Doklad není uložen. Před prohlížením nebo editací úhrad je doklad potřeba uložit. Přejete si doklad uložit nyní?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then
                Exit Sub
            End If
            Ulozit()
            If Not mbUlozeno Then Exit Sub
            AddNewMode = False
        End If
        Uhrady.Uhrada.UHRADY_Show(Me.iID)
    End Sub
    ''' <summary>
    ''' An existing document is saved without asking, so the journal view sees the current form
    ''' values.
    ''' </summary>
    Private Sub BtnDenikDokladu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnDenikDokladu.Click
        If AddNewMode = True Then
            If MsgboxTranslated("Doklad není uložen. Před prohlížením nebo editací zaúčtování je doklad potřeba uložit. Přejete si doklad uložit nyní?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then
                Exit Sub
            End If
            Ulozit()
            If Not mbUlozeno Then Exit Sub
            AddNewMode = False
        Else
            Ulozit()
        End If
        Core.NETCore.Accounting.UI.ViewLikvidace(Me.iID, Core.NETCore.Accounting.Enums.TypVazbyDeniku.InterniDoklad, True)
    End Sub
    ''' <summary>
    ''' An existing document is printed as stored, because no save happens here for it.
    ''' </summary>
    Private Sub BtnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        If AddNewMode Then
            If MsgboxTranslated("Doklad není uložen. Před tiskem je doklad potřeba uložit. Přejete si doklad uložit nyní?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then
                Exit Sub
            End If
            Ulozit()
            If Not mbUlozeno Then Exit Sub
            AddNewMode = False
        End If
        ' The print dialog gets only iID and reads the document itself.
        Dim dialog As New Tisk_InterniDoklad(Me.iID)
        dialog.ShowDialog()
    End Sub
End Class
