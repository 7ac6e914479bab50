' Form logic that loads one DOKLADY row, chosen by iID, into the header controls and the child
' controls, and writes the header back with a single UPDATE. Nacist fills the customer and
' recipient controls first, because Polozky.Nacist then reads their IDs. Ulozit reports its errors
' itself instead of throwing, so the closing, printing and stock-receipt handlers check the
' bUlozeno flag straight after calling it. Events keep the item grid and the VAT breakdown in
' step. Leaving in add-new mode without OK deletes the concept record.
Imports Core
Imports Core.NETCore.Database
Imports IxleZa.Vydej.Sklad
Imports Ixleza

Partial Public Class Doklad_FakturaZalohova
    Inherits Ixleza.Controls.IForm

#Region "Deklarace"
    ''' <summary>
    ''' Ulozit sets this to False on entry and to True only after every save step has returned, so
    ''' it always describes the most recent call to Ulozit.
    ''' </summary>
    Private bUlozeno As Boolean
#End Region

#Region "Nacist"

    ''' <summary>
    ''' Order matters here. CtlOdberatel1 and CtlPrijemce1 are loaded before the row is read because
    ''' Polozky.Nacist takes their IDOdberatel and IDPrijemce. If no row matches iID, the header
    ''' controls keep their current values, but the VAT breakdown, notes and advance VAT documents
    ''' still load.
    ''' </summary>
    Private Sub Nacist()

        Application.DoEvents()
        ' The DoEvents calls around the cursor change let the wait cursor appear before the
        ' blocking database work begins.
        Me.Cursor = Cursors.WaitCursor
        NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()

        Dim sqlConn As New SqlClient.SqlCommand
        Dim sqlDR As SqlClient.SqlDataReader = Nothing

        Try

            CtlOdberatel1.Nacist(iID, ctlOdberatel.TableEnum.DOKLADY)
            CtlPrijemce1.Nacist(iID, ctlPrijemce.TableEnum.DOKLADY)

            sqlConn.CommandText = "SELECT * from DOKLADY where ID=" & iID
            sqlConn.Connection = NETCore.Database.Connection

            sqlDR = sqlConn.ExecuteReader

            If sqlDR.Read Then
                ' Appending "" turns a DBNull into an empty string before Trim. Val does the same
                ' job for numeric columns, so a NULL ID_Stredisko becomes Val("") = 0.
                LblCislo.Text = Trim(sqlDR("Cislo_Dokladu") & "")
                Me.IFormMainBar1.CustomMenus("DocNumber").Text = Trim(sqlDR("Cislo_Dokladu") & "")
                TextDescription = LblCislo.Text
                lblStredisko.Text = NETCore.Strediska.Stredisko.Nazev(Val(sqlDR("ID_Stredisko") & ""), True)
                lblVystavil.Text = NETCore.Users.User.JmenoUzivatele(Val(sqlDR("ID_Uzivatel") & ""), "")

                DT_Splatnost.Value = sqlDR("Datum_Splatnost")
                DT_Vystaveni.Value = sqlDR("Datum")

                Periody.UI.SeznamMesicu(CboMesic, Val(sqlDR("UCT_Mesic") & ""), False, True)
                nm_Rok.Value = Val(sqlDR("UCT_Rok") & "")
                ' In add-new mode the stored payment method is ignored and the list is preselected
                ' with 1 instead.
                If (AddNewMode = False) Then
                    NETCore.Partneri.UI.FillListOfPaymentOptions(Me.CboFormaUhrady, Val(sqlDR("ID_FormaUhrady") & ""), NETCore.Payments.Enums.PaymentTypes.FaktureZalohova, -1, "")
                Else
                    NETCore.Partneri.UI.FillListOfPaymentOptions(Me.CboFormaUhrady, 1, NETCore.Payments.Enums.PaymentTypes.FaktureZalohova, -1, "")
                End If
                TxtPoznamka.Text = Trim(sqlDR("Poznamka") & "")

                ' The currency comes from UniversalController.Castka(iID), not from this row,
                ' while the rate comes from Kurz2 through cSysnum and the foreign currency from
                ' ID_Mena_Cizi.
                Polozky.Nacist(iID, -1, CtlOdberatel1.IDOdberatel, CtlPrijemce1.IDPrijemce, cSysnum(sqlDR("Kurz2") & ""), NETCore.Doklady.UniversalController.Castka(iID).IDMena, Val(sqlDR("ID_Mena_Cizi") & ""), 0, 0, 0, False, False, True)

            End If

            ' This runs outside the If, so it executes even when the SELECT returned no row.
            Me.Rozpis_DPH1.Nacist(iID)

            Doklady_Poznamky1.Nacist(iID, Core.IO.Files.Enums.AttachDocType.IssuedInvoice)

            Zaloha_DPHDoklady1.Nacist(iID, CtlOdberatel1.IDOdberatel)

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            ' Finally closes the reader and command and restores both cursors, even when an
            ' exception was handled above.
            NETCore.Database.Close(sqlDR, sqlConn)
            Application.DoEvents()
            Me.Cursor = Cursors.Default
            NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
            Application.DoEvents()
        End Try

    End Sub

#End Region

#Region "Ulozit"

    ''' <summary>
    ''' Datum_ZdanPlneni is always written as NULL and ID_Doprava as -1. CorrectSQLString caps the
    ''' note at 500 characters and the supplier document fields at 30; nText1 and nText2 get no
    ''' length. The vbTab characters are only whitespace inside the SQL text.
    ''' </summary>
    Public Sub Ulozit()

        Dim sqlConn As New SqlClient.SqlCommand
        sqlConn.Connection = NETCore.Database.Connection

        Try

            ' Clearing the flag first keeps a True from an earlier save from being read after this
            ' call fails.
            bUlozeno = False

            sqlConn.CommandText = _
         ("UPDATE" & vbTab & vbTab & "DOKLADY SET" & vbTab & vbTab & vbTab & vbTab & _
         "Datum=" & Core.NETCore.Database.cSQLDat(DT_Vystaveni.Value) & ", " & vbTab & vbTab & vbTab & vbTab & vbTab & _
         "Datum_Splatnost=" & Core.NETCore.Database.cSQLDat(DT_Splatnost.Value) & ", " & vbTab & vbTab & vbTab & vbTab & vbTab & _
         "Datum_ZdanPlneni=" & "NULL" & ", " & vbTab & vbTab & vbTab & vbTab & vbTab & _
         "UCT_Mesic=" & CboMesic.SelectedItem.DataValue & ", " & vbTab & vbTab & vbTab & vbTab & vbTab & _
         "UCT_Rok=" & nm_Rok.Value & ", " & vbTab & vbTab & vbTab & vbTab & vbTab & _
         "ID_FormaUhrady=" & CboFormaUhrady.Value & ", " & vbTab & vbTab & vbTab & vbTab & vbTab & _
         "ID_Doprava=" & -1 & ", " & vbTab & vbTab & vbTab & vbTab & vbTab & _
         "Poznamka='" & Core.NETCore.Database.CorrectSQLString(TxtPoznamka.Text, 500) & "', " & vbTab & vbTab & vbTab & vbTab & vbTab & _
         "DokladDod_1_Typ='" & Core.NETCore.Database.CorrectSQLString(CboDokladDodavatele_1.Text, 30) & "', " & vbTab & vbTab & vbTab & vbTab & vbTab & _
         "DokladDod_2_Typ='" & Core.NETCore.Database.CorrectSQLString(CboDokladDodavatele_2.Text, 30) & "', " & vbTab & vbTab & vbTab & vbTab & vbTab & _
         "DokladDod_3_Typ='" & Core.NETCore.Database.CorrectSQLString(CboDokladDodavatele_3.Text, 30) & "', " & vbTab & vbTab & vbTab & vbTab & vbTab & _
         "DokladDod_1='" & Core.NETCore.Database.CorrectSQLString(TxtDokladDodavatele_1.Text, 30) & "', " & vbTab & vbTab & vbTab & vbTab & vbTab & _
         "DokladDod_2='" & Core.NETCore.Database.CorrectSQLString(TxtDokladDodavatele_2.Text, 30) & "', " & vbTab & vbTab & vbTab & vbTab & vbTab & _
         "DokladDod_3='" & Core.NETCore.Database.CorrectSQLString(TxtDokladDodavatele_3.Text, 30) & "', " & vbTab & vbTab & vbTab & vbTab & vbTab & _
         "nText1='" & Core.NETCore.Database.CorrectSQLString(nText1.Text) & "', " & vbTab & vbTab & vbTab & vbTab & vbTab & _
         "nText2='" & Core.NETCore.Database.CorrectSQLString(nText2.Text) & "' " & _
         "WHERE" & vbTab & vbTab & "ID=" & iID)

            ' If a later step throws, this UPDATE has already run, yet bUlozeno stays False.
            sqlConn.ExecuteNonQuery()

            'Ulozit souvisejici tabulky
            CtlPrijemce1.UlozitPrijemce()


            CtlOdberatel1.UlozitOdberatele()

            Dim bUzamceno = Periody.Overovani.Uzamceno(iID)

            ' This line is reached only when the UPDATE and both partner saves returned without an
            ' exception.
            bUlozeno = True

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            NETCore.Database.Close(sqlConn)
        End Try

    End Sub

#End Region

#Region "Prepocteni dokladu"

    ''' <summary>
    ''' Polozky raises this when items are edited. The Loaded check skips the VAT refresh until
    ''' Loaded is True.
    ''' </summary>
    Private Sub PrepocetDokladu(ByVal ItemsCount As Integer) Handles Polozky.event_OnEdit


        If Loaded = True Then
            'Prepocitani DPH
            Rozpis_DPH1.RefreshDPHList()
        End If


    End Sub

#End Region

#Region "Ověřit formulář"

    ''' <summary>
    ''' Only an empty item grid fails validation. Zero rows shows the localized message and returns
    ''' False; any other count returns True.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        Dim response As Boolean = True

        'Zobrazim chybu pokud doklad neobsahuje polozky
        If Me.Polozky.Grd.Rows.Count < 1 Then
            MsgBox(Translator.LocalizedString(1096), MsgBoxStyle.Information)
            Return False
        End If

        Return response
    End Function
#End Region

#Region "Tlacitko OK"
    ''' <summary>
    ''' OK only sets DialogResult and closes. Validation and saving happen in the Closing handler,
    ''' which can still cancel the close.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        'Ulozit
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
#End Region

#Region "Tlacitko Storno"
    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        'Zavřít
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
#End Region

#Region "Uzavření formuláře"
    ''' <summary>
    ''' Cancelling here keeps the form open on its current data when validation or the save fails.
    ''' </summary>
    Private Sub Frm_VydanyDoklad_Faktura_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Me.DialogResult = System.Windows.Forms.DialogResult.OK Then
            If ValidateForm() Then
                ' Ulozit reports its own errors through HandleErr and does not rethrow, so a
                ' failed save cancels the close here.
                Ulozit()
                If Not bUlozeno Then e.Cancel = True
            Else
                e.Cancel = True
            End If
        Else
            ' Any close that is not OK (Storno or the window's close box) deletes the concept
            ' record while the form is still in add-new mode.
            If AddNewMode = True Then
                NETCore.Doklady.Vydane.Doklad.DeleteConcept(iID)
            End If
        End If

    End Sub
#End Region

#Region "Nastaveni Tlacitek"
    Private Sub Set_Tlacitka()
    End Sub
#End Region

    ''' <summary>
    ''' Printing needs the saved record, so the form is saved first. In add-new mode the user
    ''' confirms before the save, and AddNewMode is cleared afterwards. A later non-OK close
    ''' therefore no longer calls DeleteConcept on the now saved record.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        'Tisk zaloh. faktury

        'Kvuli tisku je potreba doklad ulozit
        If AddNewMode = True Then

            If MsgBox(Translator.LocalizedString(828), MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
            Me.Ulozit()
            If Not bUlozeno Then Exit Sub
            AddNewMode = False
        Else
            Me.Ulozit()
            If Not bUlozeno Then Exit Sub
        End If

        'Ted vytisknu
        Dim frm_tisk As New Tisk_FakturaZalohova(iID)
        frm_tisk.ShowDialog()

    End Sub
    ''' <summary>
    ''' When Rozpis_DPH1 raises event_OnChange after loading, the item grid reloads with no
    ''' arguments.
    ''' </summary>
    Private Sub Rozpis_DPH1_event_OnRoundChange() Handles Rozpis_DPH1.event_OnChange
        If Loaded = False Then Exit Sub
        Polozky.Nacist()
    End Sub

    Private Sub BtnUhrady_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUhrady.Click
        Uhrady.Uhrada.UHRADY_Show(iID)
    End Sub
    ''' <summary>
    ''' The note tab's caption and colour show whether a note is present: crimson when the text is
    ''' not empty, black otherwise.
    ''' </summary>
    Private Sub TxtPoznamka_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPoznamka.ValueChanged
        If TxtPoznamka.Text <> "" Then
            tbDefault.Tabs("POZ").Text = Translator.LocalizedString(1097)
            tbDefault.Tabs("POZ").Appearance.ForeColor = Color.Crimson
        Else
            tbDefault.Tabs("POZ").Text = Translator.LocalizedString(1098)
            tbDefault.Tabs("POZ").Appearance.ForeColor = Color.Black
        End If

    End Sub

    Private Sub BtnDenikDokladu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDenikDokladu.Click
        NETCore.Accounting.UI.ViewLikvidace(iID, NETCore.Accounting.Enums.TypVazbyDeniku.Doklady, True)
    End Sub

    ''' <summary>
    ''' Only the "Storno_Detail" key opens a form; any other key is ignored.
    ''' </summary>
    Private Sub InfoLabel1_InfoClick(ByVal Key As String) Handles InfoLabel1.InfoClick
        Select Case Key
            Case "Storno_Detail"
                Dim frmTemp As New Doklad_Storno(iID, False)
                NETCore.UserInterface.FormManager.Show(frmTemp, Me)
        End Select
    End Sub

    ''' <summary>
    ''' Setting the ByRef Cancel to True stops the receipt in Polozky. In add-new mode the receipt
    ''' continues only after the user confirms and the save succeeds. Clearing AddNewMode afterwards
    ''' keeps DeleteConcept from running on close. Outside add-new mode, Cancel is left untouched.
    ''' </summary>
    Private Sub Synaptic_Vydej_Polozky1_Naskladneni(ByRef Cancel As Boolean) Handles Polozky.Naskladneni
        If AddNewMode = True Then
            'Jdu naskladnovat, Moznost Ulozeni dokladu

            If MsgBox(Translator.LocalizedString(829), MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then

                'Nechce ulozit - > Zrusim naskladneni
                Cancel = True
            Else
                'Uloz
                Me.Ulozit()
                If Not bUlozeno Then
                    Cancel = True
                    Exit Sub
                End If
                AddNewMode = False
                'pokracuj
            End If

        End If
    End Sub

    ''' <summary>
    ''' This only copies the new currency and rate into Polozky so later item work uses them. It
    ''' neither reloads the items nor saves anything.
    ''' </summary>
    Private Sub Rozpis_DPH1_OnCurrencyChange(ByVal IDMena As Integer, ByVal IDMenaCizi As Integer, ByVal Kurz As Double) Handles Rozpis_DPH1.OnCurrencyChange
        'Zmena meny
        'v polozkach ulozim novou menu a kurz
        Me.Polozky.IDMena = IDMena
        Me.Polozky.IDMenaCizi = IDMenaCizi
        Me.Polozky.Kurz = Kurz
    End Sub

    Private Sub btnsPrilohy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsPrilohy.Click
        ' Attachments are opened under the IssuedInvoice type, the same one Nacist uses for the
        ' notes control.
        NETCore.DMS.UI.ShowFiles(iID, Core.IO.Files.Enums.AttachDocType.IssuedInvoice)
    End Sub
    Private Sub btnsCRM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsCRM.Click
        ' The CRM view opens for the customer currently held in CtlOdberatel1, with iID passed
        ' alongside.
        NETCore.Partneri.Partner.GetNew.ShowCRM(CtlOdberatel1.IDOdberatel, iID)
    End Sub

    Private Sub Zaloha_DPHDoklady1_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles Zaloha_DPHDoklady1.Scroll

    End Sub

    Private Sub btnZmeny_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZmeny.Click
        ' The change log is opened with the StornoDokladyVydane record type and this form as the
        ' owner.
        NETCore.ChangeLog.UI.ShowChangeLog(NETCore.ChangeLog.Enums.RecordTypes.StornoDokladyVydane, iID, Me)
    End Sub

End Class
