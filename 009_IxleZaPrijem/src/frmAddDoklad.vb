''' <summary>
''' Dialog that collects the header of a received document (an invoice, an advance invoice or a
''' delivery note) and, when closed with OK, creates it through Doklad.Create and opens it for
''' editing. The constructor fills the lists and dates and takes the currency, VAT and exchange-rate
''' defaults from the supplier. SetTlacitka then enables the controls that suit the chosen document
''' type and runs the optional EDI path. On that path ChooseEDIFile parses a file into ediFaktura or
''' ediDodaciList and copies its dates and number into the form; once the record exists,
''' StartEDIImport turns the parsed lines into items before the amounts are recalculated. The Loaded
''' flag keeps the change handlers idle while the constructor sets values, and EDIFileLoaded stops
''' the automatic file picker from reopening while it stays set.
''' </summary>
Public Class frmAddDoklad

    ''' <summary>
    ''' Key of the created document. It stays -1 until FormClosing creates a record, and FormClosing
    ''' treats only a value above 0 as success.
    ''' </summary>
    Private iID As Integer = -1

    ''' <summary>
    ''' Read by the caller after the dialog closes; it is still -1 when the dialog ended with
    ''' anything other than OK.
    ''' </summary>
    Public ReadOnly Property ID As Integer
        Get
            Return iID
        End Get
    End Property

    ''' <summary>
    ''' False while the constructor sets controls, so SetTlacitka and the value-changed handlers do
    ''' nothing. NacistDruhyDokladu sets it to True at its end, and the constructor turns it off
    ''' around currency list fills so CboMena_ValueChanged does not fetch rates midway.
    ''' </summary>
    Private Loaded As Boolean = False
    ''' <summary>
    ''' Set when SetTlacitka opens the EDI file picker automatically for an invoice. It stops the
    ''' nested SetTlacitka call caused by checking chkUseEDI, and later calls, from opening the
    ''' picker again. It is cleared when chkUseEDI ends up unchecked.
    ''' </summary>
    Private EDIFileLoaded As Boolean = False

    ''' <summary>
    ''' Parsed invoice written by ChooseEDIFile and read later by StartEDIImport; it keeps its
    ''' previous value when the chosen import type has no parser case.
    ''' </summary>
    Private ediFaktura As IxleZa.EDI.Doklady.Faktura.Faktura.FakturaData
    ''' <summary>
    ''' Parsed delivery note, filled only for the single import type ChooseEDIFile handles for
    ''' delivery notes, and consumed by StartEDIImport.
    ''' </summary>
    Private ediDodaciList As IxleZa.EDI.Doklady.DodaciList.DodaciList.DodaciListData

    ''' <summary>
    ''' TypPrijatehoDokladu picks the initial radio button and IDPartner preselects the supplier.
    ''' With IDPartner of 0 or less, the currency list fill, the VAT default and the rate lookup are
    ''' all skipped.
    ''' </summary>
    Public Sub New(ByVal TypPrijatehoDokladu As Core.NETCore.Doklady.Vydane.Enums.TypyPrijatychFaktur, ByVal IDPartner As Integer)
        ' Tento volání je vyžadováno návrhářem.
        Me.InitializeComponent()

        ' Checking a radio button raises its CheckedChanged, but SetTlacitka returns at once
        ' because Loaded is still False at this point.
        Select Case TypPrijatehoDokladu
            Case Core.NETCore.Doklady.Vydane.Enums.TypyPrijatychFaktur.Fakura
                Me.OptFaktura.Checked = True
            Case Core.NETCore.Doklady.Vydane.Enums.TypyPrijatychFaktur.DodaciList
                Me.OptDodaciList.Checked = True
            Case Core.NETCore.Doklady.Vydane.Enums.TypyPrijatychFaktur.Zaloha
                Me.OptZaloha.Checked = True
        End Select


        'Naplní měsíc
        Core.Periody.UI.SeznamMesicu(Me.Cbo_Mesic, Now.Month, False, True)

        'Naplní rok
        Me.nm_Rok_Mesic.Value = Now.Year

        Me.DT_Vystaveni.Value = Now
        ' Values set before Loaded becomes True do not run DT_Vystaveni_ValueChanged's copy to
        ' DUZP, so DUZP is copied here by hand.
        Me.DT_DUZP.Value = Me.DT_Vystaveni.Value
        Me.DT_Splatnost.Value = Now
        Me.DT_DPH.Value = Now

        '----
        'Na pouzit stredisko pro aktualniho nebo prirazeneho uzivatele
        Core.NETCore.Strediska.UI.FillListOfStrediska(Me.CboStredisko, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)

        'Teď naplníme seznam druhů dokladu
        Call NacistDruhyDokladu(1, False)

        ' From here on Loaded is True, because NacistDruhyDokladu sets it; only the explicit
        ' False/True pairs below hold the handlers back.
        Me.ctlDodavatel.IDKontakt = IDPartner

        If IDPartner > 0 Then

            Me.CboDruhDokladu.Enabled = True

            ' Currency of the supplier, preselected in CboMena1 by both branches below.
            Dim iCurrency As Integer = Core.NETCore.Partneri.Partner.IDCurrency(Me.ctlDodavatel.IDKontakt)

            ' A supplier outside the domestic region gets foreign currency switched on, and
            ' ChkBezDPH follows PlatceDPH but stays enabled. Domestic suppliers get ChkBezDPH
            ' cleared and disabled.
            If Core.NETCore.Partneri.Partner.Region(Me.ctlDodavatel.IDKontakt).IDRegion <> Core.NETCore.WorldRegions.Region.Regions.Domestic Then
                Me.ChkCiziMena.Checked = True

                ' Loaded is dropped around FillList because filling raises CboMena1.ValueChanged,
                ' whose handler would call GetKurzy before the list is complete; GetKurzy then
                ' runs once after the fill.
                Me.Loaded = False
                Core.NETCore.Ciselniky.Ciselnik.FillList(19, Me.CboMena1, 2, iCurrency, True)
                Me.Loaded = True

                If Core.NETCore.Partneri.Partner.PlatceDPH(Me.ctlDodavatel.IDKontakt) Then
                    Me.ChkBezDPH.Checked = True
                    Me.ChkBezDPH.Enabled = True
                Else
                    Me.ChkBezDPH.Checked = False
                    Me.ChkBezDPH.Enabled = True
                End If

                GetKurzy()
            Else
                Me.ChkCiziMena.Checked = False
                Me.Loaded = False
                Core.NETCore.Ciselniky.Ciselnik.FillList(19, Me.CboMena1, 2, iCurrency, True)
                Me.Loaded = True

                Me.ChkBezDPH.Enabled = False
                Me.ChkBezDPH.Checked = False
                GetKurzy()
            End If
        End If

        ' Manual item entry is the default way FormClosing opens the new document. SetTlacitka
        ' then runs with Loaded True; for a supplier with a default EDI import type it may check
        ' chkUseEDI and, for an invoice, open the file picker while the constructor is still
        ' running.
        Me.OptPolozkyRucne.Checked = True
        SetTlacitka()

    End Sub

    ''' <summary>
    ''' Reloads CboDruhDokladu from DOKLADY_CIS_Druhy rows with Zobrazit=1, limited to Je_Danovy=1
    ''' when JenDanove is True, and selects the item whose value equals ID. The first item is a
    ''' placeholder with value -1, so an unknown ID leaves that placeholder selected, and
    ''' OnValidateForm rejects it for invoices. The method also sets Loaded to True, which the
    ''' constructor depends on.
    ''' </summary>
    Public Sub NacistDruhyDokladu(ByVal ID As Integer, ByVal JenDanove As Boolean)

        Me.CboDruhDokladu.Items.Clear()

        ' Placeholder with value -1; OnValidateForm treats any value below 1 as no kind chosen.
        Me.CboDruhDokladu.Items.Add(-1, "<---<" & Translator.LocalizedString(1130) & ">--->")
        Me.CboDruhDokladu.Items(0).Appearance.ForeColor = Color.Red 'novy

        Dim MyQuery As New SqlClient.SqlCommand

        Dim rsMy As SqlClient.SqlDataReader = Nothing
        MyQuery.Connection = Core.NETCore.Database.Connection
        Dim iCyk As Integer

        Try

            If JenDanove Then
                MyQuery.CommandText = "SELECT * from DOKLADY_CIS_Druhy WHERE Je_Danovy=1 AND Zobrazit=1 order by Nazev "
            Else
                MyQuery.CommandText = "SELECT * from DOKLADY_CIS_Druhy WHERE Zobrazit=1 order by Nazev "
            End If

            rsMy = MyQuery.ExecuteReader()

            Do While rsMy.Read

                ' Each row becomes value ID with the text "[Zkratka]-Nazev". Appending an empty
                ' string turns DBNull columns into empty text before Trim and Val run.
                Me.CboDruhDokladu.Items.Add(Val(rsMy("ID") & ""), "[" & Trim(rsMy("Zkratka") & "") & "]-" & Trim(rsMy("Nazev") & ""))

            Loop

            rsMy.Close()

        Catch ex As Exception
            ' A query error is reported but not rethrown, so the selection loop below still runs
            ' over the placeholder and any rows already added.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        Finally
            ' Runs whether or not the query failed.
            Core.NETCore.Database.Close(rsMy, MyQuery)
        End Try

        'Vyberu zvoleny nebo se poslani obratim a vyberu tu první
        For iCyk = 0 To Me.CboDruhDokladu.Items.Count - 1

            ' Example: with ID 1 and a row whose ID is 1, that row is selected and the loop jumps
            ' past the fallback; otherwise the loop ends and index 0, the placeholder, is chosen.
            If Me.CboDruhDokladu.Items(iCyk).DataValue = ID Then
                Me.CboDruhDokladu.SelectedIndex = iCyk

                GoTo NalezenoPokracuj
            End If

        Next iCyk

        Me.CboDruhDokladu.SelectedIndex = 0

NalezenoPokracuj:

        ' Reached on every path, so the first call from the constructor is what turns the change
        ' handlers on.
        Me.Loaded = True

    End Sub

    ''' <summary>
    ''' Creates the document only when the dialog closes with OK; any other result leaves iID at -1.
    ''' The radio button decides the kind: invoices pass the selected kind and the chkZavazekMimoIS
    ''' flag, while advance invoices and delivery notes pass fixed kinds and False.
    ''' </summary>
    Private Sub Get_DruhDokladu_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.DialogResult <> Windows.Forms.DialogResult.OK Then Exit Sub

        If Me.OptFaktura.Checked = True Then
            '--------------------------------------------------------------------------------------------------
            Me.iID = Core.NETCore.Doklady.Prijate.Doklad.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, CInt(Me.CboDruhDokladu.SelectedItem.DataValue), Me.ctlDodavatel.IDKontakt, Me.ctlDodavatel.IDKontakt, CInt(Me.CboStredisko.SelectedItem.DataValue), Me.TxtCisloDokladu.Text, Me.DT_Vystaveni.Value, Me.DT_Splatnost.Value, Me.DT_DUZP.Value, Me.DT_DPH.Value, Me.ChkCiziMena.Checked, Me.ChkBezDPH.Checked, Me.chkZavazekMimoIS.Checked, Me.nm_Rok_Mesic.Value, CInt(Me.Cbo_Mesic.SelectedItem.DataValue), CInt(Me.CboMena1.SelectedItem.DataValue), Me.nm_Kurz.Value, Me.nm_KurzDPH.Value)
            ' Create signals success with a key above 0; if it returns anything else, no further
            ' step runs.
            If Me.iID > 0 Then
                'Ulozime variabilni symbol
                Core.NETCore.Doklady.Prijate.Doklad.VariableSymbol(Me.iID) = Val(Me.TxtVarSymbol.Text)

                ' EDI items are imported before PrepocetCastek, so the recalculated totals include
                ' them, and both steps happen before the document opens.
                If Me.chkUseEDI.Checked Then
                    Call StartEDIImport()
                End If

                Call Core.NETCore.Doklady.Prijate.Doklad.PrepocetCastek(Me.iID)

                ' The item-source radio button chooses how the document opens: plain, with item
                ' import, or with import from orders.
                If Me.OptPolozkyRucne.Checked Then
                    Core.NETCore.Doklady.Prijate.Doklad.GetNew.Open(Me.iID)
                ElseIf Me.OptPolozkySoubor.Checked Then
                    Core.NETCore.Doklady.Prijate.Doklad.GetNew.Open(Me.iID, Core.NETCore.Doklady.Prijate.Enums.OpenType.ItemsImport)
                ElseIf Me.OptPolozkyObjednavky.Checked Then
                    Core.NETCore.Doklady.Prijate.Doklad.GetNew.Open(Me.iID, Core.NETCore.Doklady.Prijate.Enums.OpenType.ItemsFromOrdersImport)
                End If
            End If
            '--------------------------------------------------------------------------------------------------
        ElseIf Me.OptZaloha.Checked Then
            '--------------------------------------------------------------------------------------------------
            Me.iID = Core.NETCore.Doklady.Prijate.Doklad.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Core.NETCore.Doklady.Vydane.Enums.Druhy.ZalohovaFaktura, Me.ctlDodavatel.IDKontakt, Me.ctlDodavatel.IDKontakt, CInt(Me.CboStredisko.SelectedItem.DataValue), Me.TxtCisloDokladu.Text, Me.DT_Vystaveni.Value, Me.DT_Splatnost.Value, Me.DT_DUZP.Value, Me.DT_DPH.Value, Me.ChkCiziMena.Checked, Me.ChkBezDPH.Checked, False, Me.nm_Rok_Mesic.Value, CInt(Me.Cbo_Mesic.SelectedItem.DataValue), CInt(Me.CboMena1.SelectedItem.DataValue), Me.nm_Kurz.Value, Me.nm_KurzDPH.Value)

            ' Advance invoices skip EDI import and recalculation and always open in the plain
            ' mode.
            If Me.iID > 0 Then
                Core.NETCore.Doklady.Prijate.Doklad.VariableSymbol(Me.iID) = Val(Me.TxtVarSymbol.Text)
                Core.NETCore.Doklady.Prijate.Doklad.GetNew.Open(Me.iID)
            End If
            '--------------------------------------------------------------------------------------------------
        ElseIf Me.OptDodaciList.Checked Then
            '--------------------------------------------------------------------------------------------------
            Me.iID = Core.NETCore.Doklady.Prijate.Doklad.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Core.NETCore.Doklady.Vydane.Enums.Druhy.DodaciList, Me.ctlDodavatel.IDKontakt, Me.ctlDodavatel.IDKontakt, CInt(Me.CboStredisko.SelectedItem.DataValue), Me.TxtCisloDokladu.Text, Me.DT_Vystaveni.Value, Me.DT_Splatnost.Value, Me.DT_DUZP.Value, Me.DT_DPH.Value, Me.ChkCiziMena.Checked, Me.ChkBezDPH.Checked, False, Me.nm_Rok_Mesic.Value, CInt(Me.Cbo_Mesic.SelectedItem.DataValue), CInt(Me.CboMena1.SelectedItem.DataValue), Me.nm_Kurz.Value, Me.nm_KurzDPH.Value)
            ' Delivery notes follow the invoice path but store no variable symbol.
            If Me.iID > 0 Then

                If Me.chkUseEDI.Checked Then
                    Call StartEDIImport()
                End If

                Call Core.NETCore.Doklady.Prijate.Doklad.PrepocetCastek(Me.iID)

                If Me.OptPolozkyRucne.Checked Then
                    Core.NETCore.Doklady.Prijate.Doklad.GetNew.Open(Me.iID)
                ElseIf Me.OptPolozkySoubor.Checked Then
                    Core.NETCore.Doklady.Prijate.Doklad.GetNew.Open(Me.iID, Core.NETCore.Doklady.Prijate.Enums.OpenType.ItemsImport)
                ElseIf Me.OptPolozkyObjednavky.Checked Then
                    Core.NETCore.Doklady.Prijate.Doklad.GetNew.Open(Me.iID, Core.NETCore.Doklady.Prijate.Enums.OpenType.ItemsFromOrdersImport)
                End If
            End If
            '--------------------------------------------------------------------------------------------------
        End If

    End Sub
    ''' <summary>
    ''' Toggling foreign currency only changes which currency and rate controls are enabled.
    ''' </summary>
    Private Sub ChkCiziMena_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkCiziMena.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub btnCisMena_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim crResult As Core.CoreOld.structure_CntrResponse

        crResult = Core.Ciselniky.Ciselnik.GetCiselnik(19, Val(Me.CboMena1.SelectedItem.DataValue), Me)

        If crResult.cn_ID <> -1 Then
            Core.NETCore.Ciselniky.Ciselnik.FillList(19, Me.CboMena1, 2, crResult.cn_ID, True)
        End If

    End Sub

    ''' <summary>
    ''' CheckedChanged fires both for the button being unchecked and for the one being checked, so
    ''' SetTlacitka runs twice per switch.
    ''' </summary>
    Private Sub OptFaktura_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptFaktura.CheckedChanged

        SetTlacitka()
    End Sub

    Private Sub OptZaloha_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptZaloha.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub OptDodaciList_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptDodaciList.CheckedChanged
        SetTlacitka()
    End Sub


    ''' <summary>
    ''' Enables or disables controls after any change of type, currency or EDI choice, and does
    ''' nothing until Loaded is True. Invoices unlock all header fields; advance invoices lock DUZP
    ''' and the kind and clear chkZavazekMimoIS; delivery notes leave only the issue date editable.
    ''' Any exception inside is caught and ignored.
    ''' </summary>
    Private Sub SetTlacitka()
        Try
            If Me.Loaded Then
                If Me.OptFaktura.Checked Then
                    Me.DT_Vystaveni.Enabled = True
                    Me.DT_DUZP.Enabled = True
                    Me.DT_Splatnost.Enabled = True
                    Me.CboDruhDokladu.Enabled = True
                    Me.Cbo_Mesic.Enabled = True
                    Me.nm_Rok_Mesic.Enabled = True
                    Me.chkZavazekMimoIS.Enabled = True
                    Me.TxtVarSymbol.Enabled = True
                ElseIf Me.OptZaloha.Checked Then
                    Me.DT_Vystaveni.Enabled = True
                    Me.DT_DUZP.Enabled = False
                    Me.DT_Splatnost.Enabled = True
                    Me.CboDruhDokladu.Enabled = False
                    Me.Cbo_Mesic.Enabled = True
                    Me.nm_Rok_Mesic.Enabled = True
                    Me.chkZavazekMimoIS.Checked = False
                    Me.chkZavazekMimoIS.Enabled = False
                    Me.TxtVarSymbol.Enabled = True
                Else
                    Me.DT_Vystaveni.Enabled = True
                    Me.DT_DUZP.Enabled = False
                    Me.DT_Splatnost.Enabled = False
                    Me.CboDruhDokladu.Enabled = False
                    Me.Cbo_Mesic.Enabled = False
                    Me.nm_Rok_Mesic.Enabled = False
                    Me.chkZavazekMimoIS.Checked = False
                    Me.chkZavazekMimoIS.Enabled = False
                    Me.TxtVarSymbol.Enabled = False
                End If

                ' Rates are editable only when foreign currency is on, and the separate VAT rate
                ' only for invoices. OnValidateForm's rate check likewise applies only outside
                ' delivery notes and advance invoices.
                If Me.ChkCiziMena.Checked Then
                    Me.CboMena1.Enabled = True
                    Me.nm_Kurz.Enabled = True

                    If Me.OptFaktura.Checked Then
                        Me.nm_KurzDPH.Enabled = True
                    Else
                        Me.nm_KurzDPH.Enabled = False
                    End If
                Else
                    Me.CboMena1.Enabled = False
                    Me.nm_Kurz.Enabled = False
                    Me.nm_KurzDPH.Enabled = False
                End If

                ' True when the supplier has a default EDI import type other than None.
                Dim EDIFile As Boolean = Not (Core.NETCore.Partneri.Dodavatel.Dodavatel.EDIDefaultImportType(Me.ctlDodavatel.IDKontakt) = IxleZa.EDI.Import.ImportType.None)


                ' Checking chkUseEDI here raises chkUseEDI_CheckedChanged, which runs SetTlacitka
                ' again before this call continues. Trace for an invoice: the inner call fills
                ' cboEDIType, selects the default, sets EDIFileLoaded and opens the picker; back
                ' in this call, the next test sees EDIFileLoaded True and only enables the EDI
                ' controls.
                If EDIFile And Not Me.EDIFileLoaded Then
                    Me.chkUseEDI.Checked = True
                End If

                If Me.chkUseEDI.Checked And Not Me.EDIFileLoaded Then
                    Me.cboEDIType.Enabled = True

                    ' The list of types depends on the document kind: invoice, dispatch list or
                    ' order types. Only invoices get the supplier default preselected and the file
                    ' picker opened automatically.
                    If Me.OptFaktura.Checked Then
                        EDI.Import.Uni.FillImportType(cboEDIType, IxleZa.EDI.Import.DocumentType.Invoice)

                        If Not Core.NETCore.Partneri.Dodavatel.Dodavatel.EDIDefaultImportType(Me.ctlDodavatel.IDKontakt) = IxleZa.EDI.Import.ImportType.None Then

                            Dim iCyk As Integer

                            Dim ImportType As Core.NETCore.Partneri.Dodavatel.Dodavatel.ImportType = Core.NETCore.Partneri.Dodavatel.Dodavatel.EDIDefaultImportType(Me.ctlDodavatel.IDKontakt)

                            iCyk = 0

                            For iCyk = 0 To Me.cboEDIType.Items.Count - 1

                                ' The supplier default is compared by numeric value with each
                                ' item's value; if nothing matches, the selection stays as
                                ' FillImportType left it.
                                If Me.cboEDIType.Items(iCyk).DataValue = Val(ImportType) Then
                                    Me.cboEDIType.SelectedIndex = iCyk
                                    Exit For
                                End If

                            Next iCyk

                        End If

                        If EDIFile Then
                            ' Set before ChooseEDIFile so that the SetTlacitka call raised when a
                            ' failed parse unchecks chkUseEDI goes to the disabling branch instead
                            ' of checking the box again and reopening the picker.
                            Me.EDIFileLoaded = True
                            Call ChooseEDIFile()
                        End If

                    ElseIf Me.OptDodaciList.Checked Then
                        EDI.Import.Uni.FillImportType(cboEDIType, IxleZa.EDI.Import.DocumentType.DispatchList)
                    Else
                        EDI.Import.Uni.FillImportType(cboEDIType, IxleZa.EDI.Import.DocumentType.Order)
                    End If
                ElseIf Me.chkUseEDI.Checked Then
                    Me.cboEDIType.Enabled = True
                    Me.txtEDIFile.Enabled = True
                Else
                    ' Unchecking EDI disables its controls and clears EDIFileLoaded, so for a
                    ' supplier with a default type the next SetTlacitka call checks chkUseEDI
                    ' again.
                    Me.cboEDIType.Enabled = False
                    Me.txtEDIFile.Enabled = False
                    Me.EDIFileLoaded = False
                End If

            End If
        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Returns False when DOKLADY already holds a type-1 document from the same supplier whose
    ''' Cislo_Dokladu matches the trimmed number through LIKE. Delivery notes are compared only with
    ''' delivery notes and every other kind only with non-delivery-notes, so an invoice and a
    ''' delivery note may share a number.
    ''' </summary>
    Private Function ValidateInvNumber() As Boolean

        Dim Q As String = ""
        Dim MyQuery As SqlClient.SqlCommand
        Dim rsMy As SqlClient.SqlDataReader

        If Me.OptDodaciList.Checked Then
            Q = "SELECT * " & _
                        "FROM DOKLADY " & _
                        "WHERE      ID_Kontakt=" & Me.ctlDodavatel.IDKontakt & " AND " & _
                        "           ID_TypDokladu=" & 1 & " AND " & _
                        "           ID_DruhDokladu=" & Core.NETCore.Doklady.Vydane.Enums.Druhy.DodaciList & " AND " & _
                        "           Cislo_Dokladu Like @CisloDokladu " 'Zde je vyznamny text poradi
        Else
            Q = "SELECT * " & _
                        "FROM DOKLADY " & _
                        "WHERE      ID_Kontakt=" & Me.ctlDodavatel.IDKontakt & " AND " & _
                        "           ID_TypDokladu=" & 1 & " AND " & _
                        "           ID_DruhDokladu<>" & Core.NETCore.Doklady.Vydane.Enums.Druhy.DodaciList & " AND " & _
                        "           Cislo_Dokladu Like @CisloDokladu " 'Zde je vyznamny text poradi 
        End If

        MyQuery = New SqlClient.SqlCommand(Q, Core.NETCore.Database.Connection)
        ' The number is sent as a parameter; the supplier key is an Integer joined into the query
        ' text.
        MyQuery.Parameters.AddWithValue("@CisloDokladu", Trim(Me.TxtCisloDokladu.Text))

        rsMy = MyQuery.ExecuteReader()

        ' A single matching row is enough to reject the number.
        If rsMy.Read Then
            ValidateInvNumber = False
        Else
            ValidateInvNumber = True
        End If


        Core.NETCore.Database.Close(rsMy, MyQuery)

    End Function

    ''' <summary>
    ''' A change of kind refreshes the control states once loading is done.
    ''' </summary>
    Private Sub CboDruhDokladu_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboDruhDokladu.ValueChanged
        If Not Me.Loaded Then Exit Sub

        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Any real import type, meaning a value other than -1, unlocks the file box.
    ''' </summary>
    Private Sub cboEDIType_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboEDIType.ValueChanged
        If Not Me.Loaded Then Exit Sub

        If Not Me.cboEDIType.SelectedItem.DataValue = -1 Then
            Me.txtEDIFile.Enabled = True
        Else
            Me.txtEDIFile.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' A change of currency fetches new rates, except during the constructor's guarded list fills.
    ''' </summary>
    Private Sub CboMena_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboMena1.ValueChanged
        If Not Me.Loaded Then Exit Sub
        GetKurzy()
    End Sub

    ''' <summary>
    ''' Changing the issue date overwrites DUZP with it and refreshes the rates, since GetKurzy
    ''' looks up the rate for the issue date. ChooseEDIFile depends on this order by setting DUZP
    ''' after the issue date.
    ''' </summary>
    Private Sub DT_Vystaveni_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DT_Vystaveni.ValueChanged
        If Not Me.Loaded Then Exit Sub

        Try
            DT_DUZP.Value = DT_Vystaveni.Value
        Catch
        End Try

        GetKurzy()
    End Sub

    ''' <summary>
    ''' Fills nm_Kurz with the buy rate for the selected currency, issue date and supplier, then
    ''' copies it into nm_KurzDPH, so any VAT rate typed earlier is overwritten. It returns early
    ''' when there is no issue date, and a missing currency selection ends in the error handler.
    ''' </summary>
    Private Sub GetKurzy()
        Try
            If Me.DT_Vystaveni.Value Is Nothing Then Exit Sub

            Me.nm_Kurz.Value = Core.[Shared].WorldRegions.ExchangeRates.GetExchnageRate2(Core.[Shared].WorldRegions.ExchangeRates.UsingTypes.Documents, CInt(Me.CboMena1.SelectedItem.DataValue), CDate(Me.DT_Vystaveni.Value), Me.ctlDodavatel.IDKontakt).exRateBuy
            Me.nm_KurzDPH.Value = Me.nm_Kurz.Value

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        End Try

    End Sub

    ''' <summary>
    ''' Rates are also refreshed as the calendar opens.
    ''' </summary>
    Private Sub DT_Vystaveni_BeforeDropDown(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles DT_Vystaveni.BeforeDropDown
        If Not Me.Loaded Then Exit Sub
        GetKurzy()
    End Sub

    ''' <summary>
    ''' The "Get" button on the file box opens the picker by hand.
    ''' </summary>
    Private Sub txtEDIFile_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtEDIFile.EditorButtonClick
        If e.Button.Key = "Get" Then
            Call ChooseEDIFile()
        End If
    End Sub

    ''' <summary>
    ''' Asks for an EDI file, parses it by the selected import type and, on success, copies its
    ''' header into the form; on failure it warns, clears the path and unchecks chkUseEDI. The
    ''' selected type is read before the dialog opens, so cboEDIType must already have a selection.
    ''' </summary>
    Private Sub ChooseEDIFile()
        Using OFD As New OpenFileDialog

        Dim itype As IxleZa.EDI.Import.ImportType = CInt(Me.cboEDIType.SelectedItem.DataValue)


        ' Only the ObviTecCSVInvoice type gets a CSV filter; every other type offers XML.
        If itype = IxleZa.EDI.Import.ImportType.ObviTecCSVInvoice Then
            OFD.Filter = "CSV (*.csv)|*.csv|" & Translator.LocalizedString(1131) & " (*.*)|*.*"
        Else
            OFD.Filter = "XML (*.xml)|*.xml|" & Translator.LocalizedString(1131) & " (*.*)|*.*"
        End If

        OFD.Multiselect = False

        ' Cancelling the dialog leaves the form untouched.
        If OFD.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.txtEDIFile.Text = OFD.FileName

            ' Every branch below hides this panel again before any message box can appear.
            Core.NETCore.UserInterface.UI.TaskShow(Me, "Probíhá zpracování EDI souboru.", , "Aplikace načítá data z vámi vybraného datového souboru.")

            If Me.OptFaktura.Checked Then
                ' The DoEvents calls let the task panel and wait cursor paint before the parse
                ' blocks the UI thread.
                Application.DoEvents()

                Me.Cursor = Windows.Forms.Cursors.WaitCursor

                Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Windows.Forms.Cursors.WaitCursor)

                Application.DoEvents()

                ' Import types 1, 2 and 4 have parsers; any other value leaves ediFaktura as it
                ' was before.
                Select Case CInt(Me.cboEDIType.SelectedItem.DataValue)
                    Case 1 'BOSCH web
                        ediFaktura = IxleZa.EDI.Import.Doklady.Faktura.Bosch.ImportXML(Me.txtEDIFile.Text)
                    Case 2 'BOSCH TEC
                        ediFaktura = IxleZa.EDI.Import.Doklady.Faktura.Bosch.ImportXMLTecLocal(Me.txtEDIFile.Text)
                    Case 4 'Auto Partner
                        ediFaktura = EDI.Import.Doklady.Faktura.ObviTec.ImportCsv(Me.txtEDIFile.Text)
                End Select

                Application.DoEvents()

                Me.Cursor = Windows.Forms.Cursors.Default

                Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Windows.Forms.Cursors.Default)

                Application.DoEvents()

                Core.NETCore.UserInterface.UI.TaskHide()

                If ediFaktura.Readed Then
                    ' Setting the issue date runs DT_Vystaveni_ValueChanged, which copies it into
                    ' DUZP and refreshes the rates, so DUZP must be assigned afterwards to keep
                    ' the file's value. The due date is the issue date plus 2 days; for example,
                    ' an issue date on the 10th gives the 12th.
                    Me.DT_Vystaveni.Value = ediFaktura.Faktura.DatumVystaveni
                    Me.DT_Splatnost.Value = ediFaktura.Faktura.DatumVystaveni.AddDays(2)
                    Me.DT_DUZP.Value = ediFaktura.Faktura.DUZP
                    Me.TxtCisloDokladu.Text = ediFaktura.Faktura.CisloFaktury
                Else
                    ' Unchecking chkUseEDI reruns SetTlacitka, which disables the EDI controls;
                    ' Exit Sub inside Using still disposes the dialog.
                    Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1132), MsgBoxStyle.Exclamation)
                    Me.txtEDIFile.Text = ""
                    Me.chkUseEDI.Checked = False
                    Exit Sub
                End If
            ElseIf Me.OptDodaciList.Checked Then
                Application.DoEvents()

                Me.Cursor = Windows.Forms.Cursors.WaitCursor

                Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Windows.Forms.Cursors.WaitCursor)

                Application.DoEvents()

                Dim TypImportu As IxleZa.EDI.Import.ImportType = CInt(Me.cboEDIType.SelectedItem.DataValue)

                ' Only this import type has a delivery-note parser; any other type leaves
                ' ediDodaciList unchanged.
                If TypImportu = IxleZa.EDI.Import.ImportType.Bosch Then
                    ediDodaciList = IxleZa.EDI.Import.Doklady.DodaciList.Bosch.ImportXML(Me.txtEDIFile.Text)
                End If

                Application.DoEvents()

                Me.Cursor = Windows.Forms.Cursors.Default

                Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Windows.Forms.Cursors.Default)

                Application.DoEvents()

                Core.NETCore.UserInterface.UI.TaskHide()

                If ediDodaciList.Readed Then
                    ' Only the sending date and the number are taken, and the issue-date handler
                    ' copies the date into DUZP.
                    Me.DT_Vystaveni.Value = ediDodaciList.DodaciList.DatumOdeslani
                    Me.TxtCisloDokladu.Text = ediDodaciList.DodaciList.CisloDL
                Else
                    Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1132), MsgBoxStyle.Exclamation)
                    Me.txtEDIFile.Text = ""
                    Me.chkUseEDI.Checked = False
                    Exit Sub
                End If
            Else
                ' Other document kinds parse nothing and only close the task panel.
                Core.NETCore.UserInterface.UI.TaskHide()
            End If
        End If
        End Using
    End Sub

    ''' <summary>
    ''' Toggling EDI reruns SetTlacitka, which drives the automatic check and the file picker.
    ''' </summary>
    Private Sub chkUseEDI_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUseEDI.CheckedChanged
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Turns the parsed EDI data into items of document iID, so it must run after Create and after
    ''' ChooseEDIFile has filled ediFaktura or ediDodaciList; with an empty path it does nothing.
    ''' Errors are reported through HandleErr, and the cursor is restored afterwards either way.
    ''' </summary>
    Private Sub StartEDIImport()
        'Import EDI
        Application.DoEvents()

        Me.Cursor = Windows.Forms.Cursors.WaitCursor

        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Windows.Forms.Cursors.WaitCursor)

        Application.DoEvents()

        Try
            If Not Trim(Me.txtEDIFile.Text & "") = "" Then
                'Budeme načítat z EDI

                Dim sItemCiziKod As String = ""
                Dim dblMnozstvi As Double = 0
                Dim dCena As Double = 0
                Dim dCelkem As Double = 0
                Dim dSleva As Double = 0
                Dim dCenaSleva As Double = 0
                Dim dCelkemSleva As Double = 0
                Dim iItem As Integer = 0

                If Me.OptFaktura.Checked Then
                    Dim iCyk As Integer

                    ' Delivery notes listed in the invoice are looked up by number for this
                    ' supplier and linked to the new invoice; numbers whose key is 0 or less are
                    ' skipped. The collections here are walked from index 1.
                    If Me.ediFaktura.Faktura.DodaciListy.Count > 0 Then
                        For iCyk = 1 To Me.ediFaktura.Faktura.DodaciListy.Count
                            Dim IDDodaciList As Integer = Core.NETCore.Doklady.Prijate.DodaciList.GetIDbyNumber(Me.ediFaktura.Faktura.DodaciList(iCyk).CisloDL, Me.ctlDodavatel.IDKontakt)

                            If IDDodaciList > 0 Then
                                Core.NETCore.Doklady.Prijate.DodaciList.ConnectToInvoice(IDDodaciList, Me.iID)
                            End If
                        Next iCyk
                    End If

                    For iItem = 1 To Me.ediFaktura.Faktura.Polozky.Count
                        Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(ediFaktura.Faktura.Polozky.Count, iItem, Translator.LocalizedString(1133))

                        sItemCiziKod = Me.ediFaktura.Faktura.Polozka(iItem).CiziKod

                        dblMnozstvi = Me.ediFaktura.Faktura.Polozka(iItem).Mnozstvi

                        ' The supplier's foreign code is mapped through Minicross to the group,
                        ' name and brand given to the new item.
                        Dim FindItem As Core.NETCore.Prevodniky.Minicross.MinicrossItem = Core.NETCore.Prevodniky.Minicross.FindItem(sItemCiziKod, Me.ctlDodavatel.IDKontakt)

                        dCena = Core.NETCore.Database.cSysnum(Me.ediFaktura.Faktura.Polozka(iItem).CenaMJBezDPHbezSlevy)

                        ' The line total is unit price times quantity; for example, 120 × 3 = 360.
                        dCelkem = dCena * dblMnozstvi
                        'Spočítáme slevu
                        dSleva = Me.ediFaktura.Faktura.Polozka(iItem).SlevaProcenta
                        dCenaSleva = 0
                        dCelkemSleva = 0
                        If dSleva > 0 Then
                            ' The expression reduces to the per-unit discount amount
                            ' dCena/100*dSleva. A price of 200 at 15 % gives 200 - (200 - 30) =
                            ' 30, and with quantity 4 the line discount is 120. Without a positive
                            ' percentage both discount amounts stay 0.
                            dCenaSleva = dCena - (dCena - dCena / 100 * dSleva)
                            dCelkemSleva = dCenaSleva * dblMnozstvi
                        End If

                        ' A negative quantity forces every amount and the discount percentage
                        ' negative. Example: quantity -2 at price 50 already gives a total of
                        ' -100, and the unit price itself becomes -50.
                        If dblMnozstvi < 0 Then
                            dCena = (Math.Abs(dCena) * -1)
                            dCelkem = (Math.Abs(dCelkem) * -1)
                            dSleva = (Math.Abs(dSleva) * -1)
                            dCenaSleva = (Math.Abs(dCenaSleva) * -1)
                            dCelkemSleva = (Math.Abs(dCelkemSleva) * -1)
                        End If

                        ' Goods use the overload with group display, the Minicross group and the
                        ' discount fields; services use the shorter overload, without group or
                        ' discount.
                        If Not Me.ediFaktura.Faktura.Polozka(iItem).JeSluzba Then
                            Call Core.NETCore.Doklady.Prijate.Doklad.CreateItem(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Me.iID, Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.Skupiny, Me.ChkBezDPH.Checked, Me.nm_Kurz.Value, dblMnozstvi, FindItem.IDSkupina, sItemCiziKod, FindItem.NazevPolozkyDodavatele, FindItem.Znacka, dCena, dCelkem, dSleva, dCenaSleva, dCelkemSleva, , True)
                        Else
                            Call Core.NETCore.Doklady.Prijate.Doklad.CreateItem(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Me.iID, Me.ChkBezDPH.Checked, Me.nm_Kurz.Value, dblMnozstvi, sItemCiziKod, FindItem.NazevPolozkyDodavatele, FindItem.Znacka, dCena, dCelkem)
                        End If
                    Next

                ElseIf Me.OptDodaciList.Checked Then
                    ' Delivery-note lines carry no discount: dSleva keeps the 0 it was declared
                    ' with, and both discount amounts are reset for each line.
                    For iItem = 1 To Me.ediDodaciList.DodaciList.Polozky.Count
                        Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(ediDodaciList.DodaciList.Polozky.Count, iItem, Translator.LocalizedString(1133))

                        sItemCiziKod = Me.ediDodaciList.DodaciList.Polozka(iItem).CiziKod

                        dblMnozstvi = Me.ediDodaciList.DodaciList.Polozka(iItem).Mnozstvi

                        Dim FindItem As Core.NETCore.Prevodniky.Minicross.MinicrossItem = Core.NETCore.Prevodniky.Minicross.FindItem(sItemCiziKod, Me.ctlDodavatel.IDKontakt)

                        dCena = Core.NETCore.Database.cSysnum(Me.ediDodaciList.DodaciList.Polozka(iItem).CenaMJ)

                        dCelkem = dCena * dblMnozstvi
                        'Spočítáme slevu
                        dCenaSleva = 0
                        dCelkemSleva = 0

                        If dblMnozstvi < 0 Then
                            dCena = (Math.Abs(dCena) * -1)
                            dCelkem = (Math.Abs(dCelkem) * -1)
                            dSleva = (Math.Abs(dSleva) * -1)
                            dCenaSleva = (Math.Abs(dCenaSleva) * -1)
                            dCelkemSleva = (Math.Abs(dCelkemSleva) * -1)
                        End If

                        ' Created with the Prijemky display type instead of the invoice's group
                        ' display.
                        Call Core.NETCore.Doklady.Prijate.Doklad.CreateItem(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Me.iID, Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.Prijemky, Me.ChkBezDPH.Checked, Me.nm_Kurz.Value, dblMnozstvi, FindItem.IDSkupina, sItemCiziKod, FindItem.NazevPolozkyDodavatele, FindItem.Znacka, dCena, dCelkem, dSleva, dCenaSleva, dCelkemSleva, , True)
                    Next
                End If

                Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress()

                ' Control states are refreshed once the import has finished.
                SetTlacitka()

            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        End Try

        ' This sits outside the Try, so the wait cursor is cleared even after an import error.
        Application.DoEvents()

        Me.Cursor = Windows.Forms.Cursors.Default

        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Windows.Forms.Cursors.Default)

        Application.DoEvents()

    End Sub


    ''' <summary>
    ''' The checks run in a fixed order and stop at the first failure. Each failure shows one
    ''' message, sets Valid to False and, for most checks, focuses the control at fault; Valid is
    ''' never set to True here.
    ''' </summary>
    Private Sub frmAddDoklad_OnValidateForm(ByRef Valid As Boolean) Handles Me.OnValidateForm
        If Me.ctlDodavatel.IDKontakt < 1 Then

            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(840), MsgBoxStyle.Information)
            Valid = False

            Exit Sub
        End If

        ' The kind matters only for invoices, and the placeholder value -1 fails this test.
        If Me.CboDruhDokladu.SelectedItem.DataValue < 1 And Me.OptFaktura.Checked Then

            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(841), MsgBoxStyle.Information)

            Me.CboDruhDokladu.Focus()

            Valid = False

            Exit Sub
        End If

        If Not Core.DateTime.mdDateTime.IsDateTime(Me.DT_Vystaveni.Value) Then

            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(842), MsgBoxStyle.Information)

            Me.DT_Vystaveni.Focus()

            Valid = False

            Exit Sub
        End If

        If Len(Trim(Me.TxtCisloDokladu.Text)) = 0 Then

            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(843), MsgBoxStyle.Information)

            Me.TxtCisloDokladu.Focus()

            Valid = False

            Exit Sub
        End If

        ' For invoices, a foreign rate with the VAT rate left at 1 is rejected: a rate of 25.5
        ' with VAT rate 1 fails, while 1 and 1 pass.
        If Me.nm_Kurz.Value <> 1 And Me.nm_KurzDPH.Value = 1 And Not Me.OptDodaciList.Checked And Not Me.OptZaloha.Checked Then

            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(844), MsgBoxStyle.Information)

            Me.nm_KurzDPH.Focus()

            Valid = False

            Exit Sub
        End If

        ' Rejects a number this supplier has already used within the same group of kinds, as
        ' ValidateInvNumber decides.
        If Not ValidateInvNumber() Then

            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(845), MsgBoxStyle.Information)

            Valid = False

            Exit Sub
        End If


        ' Configuration may make the variable symbol mandatory; the length limit below is checked
        ' only when it is both mandatory and limited.
        If Core.Config.[Global].Documents.Input.O.VariableSymbolRequire And Me.TxtVarSymbol.Text.Length = 0 Then

            Ixleza.Controls.UI.MsgboxTranslated("Variabilní symbol je povinná informace.", MsgBoxStyle.Information)

            Valid = False
            Exit Sub
        End If

        If Core.Config.[Global].Documents.Input.O.VariableSymbolRequire And Me.TxtVarSymbol.Text.Length > 0 Then

            ' Example: with a limit of 10, an 11-character symbol is rejected.
            If Core.Config.[Global].Documents.Input.O.VariableSymbolLimited And Me.TxtVarSymbol.Text.Length > Core.Config.[Global].Documents.Input.O.VariableSymbolLenghtLimit Then

                Ixleza.Controls.UI.MsgboxTranslated("Variabilní symbol je limitován na délku " & Core.Config.[Global].Documents.Input.O.VariableSymbolLenghtLimit & " znaků.", MsgBoxStyle.Information)

                Valid = False
                Exit Sub
            End If
        End If

        '--------------------------------------------------------------------------------------------------------
        '17.5.2007
        'Zkontrolujeme podminku zadanych DuZP a Vystaveni, aby DuZP nebylo vetsi nez vystaveni
        If Not Me.DT_DUZP.Value <= Me.DT_Vystaveni.Value Then

            Ixleza.Controls.UI.MsgboxTranslated("Datum DUZP musí být menší nebo rovno datu vystavení.", MsgBoxStyle.Information)

            Valid = False

            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' The "Copy" button fills the variable symbol from the document number through ExtractNumbers,
    ''' unless the box is read-only.
    ''' </summary>
    Private Sub ITextEditor1_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtVarSymbol.EditorButtonClick

        If e.Button.Key = "Copy" And Not Me.TxtVarSymbol.ReadOnly Then

            Me.TxtVarSymbol.Text = Core.Utils.UtilsString.ExtractNumbers(Me.TxtCisloDokladu.Text)

        End If

    End Sub

    Private Sub frmAddDoklad_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub
End Class
