' Lets the user regenerate a supplier's prices, optionally restricted to one product level and
' group, by running a background job that updates the supplier's product cards and proposes
' counter (retail) prices for one or all regional price lists. A constructor stores the supplier,
' level and group, fills the regional price-list combo and presets the exchange rate. BtnOK_Click
' checks that an action is chosen and no job is running, then creates and starts BGLoader.
' BGLoader's DoWork reads the checkboxes to pick its steps, progress 0 and 100 show and hide the
' inner progress panel, and the completion handler reads bChyba to decide on the success message.
Imports Core.NETCore
Imports Core.NETCore.Partneri
Imports Core.Shared.WorldRegions.ExchangeRates
Imports Infragistics.Win.UltraWinGrid
Imports Core.NETCore.Produkty
Imports Core.NETCore.Ceny
Imports Core.NETCore.ThreadProcessing
Imports Core.NETCore.UI
Imports Ixleza.Controls.UI
Imports Core.NETCore.UI.ErrorHandler

Public Class FrmGeneratorCenDodavatel

    ''' <summary>
    ''' These -1 values mean "no restriction"; the constructor without level and group leaves
    ''' iIDLevel and iIDSkupinaProduktu at -1, so PrepocetPultoveCeny takes its unrestricted branch.
    ''' </summary>
    Private iIDDodavatel As Integer = -1
    Private iIDLevel As Produkty.Enums.UrovenSkladu = -1
    Private iIDSkupinaProduktu As Integer = -1

#Region "Konstruktory"

    Sub New(IDDodavatel As Integer, _
            IDLevel As Produkty.Enums.UrovenSkladu, _
            IDSkupinaProduktu As Int32, _
            IDArea As Integer)

        ' Volání návrháře.
        InitializeComponent()

        Try
            iIDLevel = IDLevel
            iIDSkupinaProduktu = IDSkupinaProduktu
            iIDDodavatel = IDDodavatel
            'Načtení regionálních ceníků
            PriceAreas.UI.FillListOfPriceAreas(Me.cboRegionalniCenik, IDArea)

            'Defautní nastavení
            Me.chkJenVybranyRegionalniCenik.Checked = True


            ' The price-list currency and the main trading currency are compared by their
            ' abbreviations, so the rate field is editable only when the two texts differ.
            lblMenaCenik.Text = WorldRegions.Currency.Currency(Partner.IDCurrencyPriceList(iIDDodavatel)).Zkratka
            lblMenaHlavni.Text = WorldRegions.Currency.Currency(Core.Setting.SettingForMenaKurz.HlavniObchodniMena).Zkratka

            ' Example: if the price list is in EUR and the main currency is CZK, the rate from the
            ' settings currency relation for the current time is loaded and left editable; if both
            ' are CZK, the rate is locked at 1.0.
            If Me.lblMenaCenik.Text <> Me.lblMenaHlavni.Text Then
                Me.nmKurz.Enabled = True
                Me.nmKurz.Value = Core.Shared.WorldRegions.ExchangeRates.GetExchnageRate2(Core.Shared.WorldRegions.ExchangeRates.UsingTypes.FromSettingsCurrencyRelation, _
                                                                                                 Partner.IDCurrencyPriceList(iIDDodavatel), _
                                                                                                 Now, _
                                                                                                 IDDodavatel).exRate
            Else
                Me.nmKurz.Enabled = False
                Me.nmKurz.Value = 1.0
            End If

            ' The label shows the scope the calculation will be limited to; any level outside the
            ' four listed falls to "<bez omezení>".
            Select Case IDLevel
                Case Produkty.Enums.UrovenSkladu.Produkt
                    Me.lblOmezeni.Text = "Název: " & Nazev.Struktura(iIDSkupinaProduktu, "\")
                Case Produkty.Enums.UrovenSkladu.Sortiment
                    Me.lblOmezeni.Text = "Sortiment: " & Struktura.NazevSortimentu(iIDSkupinaProduktu)
                Case Produkty.Enums.UrovenSkladu.Podskupina
                    Me.lblOmezeni.Text = "Produktá podskupina: " & Struktura.NazevPodskupiny(iIDSkupinaProduktu)
                Case Produkty.Enums.UrovenSkladu.Skupina
                    Me.lblOmezeni.Text = "Produktá skupina: " & Struktura.NazevSkupiny(iIDSkupinaProduktu)
                Case Else
                    Me.lblOmezeni.Text = "<bez omezení>"
            End Select

        Catch ex As Exception
            ' A failure here is only reported, so the form still opens with whatever fields and
            ' controls were set before the exception.
            HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub

    ''' <summary>
    ''' Unrestricted variant: no level or group is stored, and chkJenVybranyRegionalniCenik keeps
    ''' its designer state rather than being forced on.
    ''' </summary>
    Sub New(IDDodavatel As Integer, IDArea As Integer)

        ' Volání návrháře.
        InitializeComponent()

        Try

            iIDDodavatel = IDDodavatel

            Me.lblOmezeni.Text = "<bez omezení>"

            'Načtení regionálních ceníků
            PriceAreas.UI.FillListOfPriceAreas(Me.cboRegionalniCenik, IDArea)


            lblMenaCenik.Text = WorldRegions.Currency.Currency(Partner.IDCurrencyPriceList(iIDDodavatel)).Zkratka
            lblMenaHlavni.Text = WorldRegions.Currency.Currency(Core.Setting.SettingForMenaKurz.HlavniObchodniMena).Zkratka

            If Me.lblMenaCenik.Text <> Me.lblMenaHlavni.Text Then
                Me.nmKurz.Enabled = True
                Me.nmKurz.Value = Core.Shared.WorldRegions.ExchangeRates.GetExchnageRate2(Core.Shared.WorldRegions.ExchangeRates.UsingTypes.FromSettingsCurrencyRelation, _
                                                                                                 Partner.IDCurrencyPriceList(iIDDodavatel), _
                                                                                                       Now, IDDodavatel).exRate
            Else
                Me.nmKurz.Enabled = False
                Me.nmKurz.Value = 1.0
            End If

        Catch ex As Exception
            HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub

#End Region

#Region "Soukromé"

    ''' <summary>
    ''' Přepočet maloobchodních cen.
    ''' </summary>
    ''' <param name="IDDodavatel">ID Dodavatele</param>
    ''' <param name="IDLevel">Úroveň, na které zkracujeme výpočty</param>
    ''' <param name="IDSkupinaProduktu">ID Skupiny dle úrovně, obsahuje-li číslu, pak se jedná o ID úrovně, je to taková mírní zkratka dle celkového IDProduktu</param>
    Private Sub PrepocetPultoveCeny(IDDodavatel As Integer, _
                                    IDLevel As Produkty.Enums.UrovenSkladu, _
                                    IDSkupinaProduktu As Int32, _
                                    IDArea As Integer)

        Try

            ' The branch tests the field iIDLevel and passes the fields iIDDodavatel and
            ' iIDSkupinaProduktu; from the parameters only IDArea is used, so the scope comes from
            ' the constructor.
            If iIDLevel <> -1 Then

                Prodejni.Produktove.NavrhnoutPultoveCenyProduktu(iIDDodavatel, _
                                             iIDLevel, _
                                             iIDSkupinaProduktu, _
                                             IDArea, _
                                             -1, _
                                             Me.chkPrepsatZamcene.Checked, _
                                             False)
            Else

                Prodejni.Produktove.NavrhnoutPultoveCenyProduktu(iIDDodavatel, _
                                             IDArea, _
                                             -1, _
                                             Me.chkPrepsatZamcene.Checked, _
                                             False)

            End If

        Catch ex As Exception
            HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub

#End Region

#Region "Eventy z pozadí"

    ''' <summary>
    ''' A fresh LocalProcess is assigned on each OK click; WithEvents makes the Handles clauses
    ''' below attach to each new instance.
    ''' </summary>
    Private WithEvents BGLoader As LocalProcess

    ''' <summary>
    ''' Written by DoWork and read by JustDoWorkCompleted, so an error suppresses the success
    ''' message.
    ''' </summary>
    Private bChyba As Boolean = False

    ''' <summary>
    ''' Both buttons are disabled while the job runs, which blocks a second start and closing via
    ''' BtnCancel.
    ''' </summary>
    Private Sub BGLoader_AsyncOperationBegin() Handles BGLoader.AsyncOperationBegin
        Me.BtnOK.Enabled = False
        Me.BtnCancel.Enabled = False
    End Sub

    Private Sub BGLoader_AsyncOperationEnd() Handles BGLoader.AsyncOperationEnd
        Me.BtnOK.Enabled = True
        Me.BtnCancel.Enabled = True
    End Sub

    Private Sub BGLoader_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BGLoader.DoWork
        bChyba = False
        ' Progress 0 makes BGLoader_ReportProgress show the inner progress panel.
        BGLoader.DoWorkReportProgress(0)

        Try
            ' Ordered steps: create the supplier's product cards, optionally zero fixed purchase
            ' prices, then recalculate the cards with the entered rate; cancellation is checked
            ' between steps, and an early Exit Sub still runs Finally.
            If Me.chkAktualizovatCenik.Checked = True Then

                'Vytvoření produktových karet dodavatele
                Prodejni.Produktove.VytvoritKartyProduktu(iIDDodavatel, True)

                BGLoader.DoWorkReportProgress(15)
                'Podmínka na zrušení procesu...
                If BGLoader.CancelPending Then Exit Sub

                'Vynulování nákupních cen v kartách produktů
                If Me.chkResetPrices.Checked Then Dodavatel.Cenik.VynulovatPevneNakupniCeny(iIDDodavatel)

                BGLoader.DoWorkReportProgress(20)
                'Podmínka na zrušení procesu...
                If BGLoader.CancelPending Then Exit Sub

                'Aktualizace karty produktu
                If Me.chkAktualizovatCenik.Checked Then Dodavatel.Cenik.PrepocetProduktu(iIDDodavatel, _
                                                                                         Me.nmKurz.Value, _
                                                                                         Me.chkPrepsatZamcene.Checked, _
                                                                                         False, _
                                                                                         False, _
                                                                                         0)

                BGLoader.DoWorkReportProgress(25)
                'Podmínka na zrušení procesu...
                If BGLoader.CancelPending Then Exit Sub

            End If

            If Me.chkNavrhnoutMOC.Checked = True Then

                BGLoader.DoWorkReportProgress(10)

                'Zobrazení progresu je tu divné, protože v podstatě proces přepočtu cen je vnitřní (v programu), takže sem bych ho nedával
                If Me.chkJenVybranyRegionalniCenik.Checked Then
                    'Navrhnutí maloobchodních cen
                    PrepocetPultoveCeny(iIDDodavatel, iIDLevel, iIDSkupinaProduktu, Me.cboRegionalniCenik.SelectedItem.DataValue)
                Else

                    ' A VB Collection is 1-based, hence the loop from 1 to Count; Val turns each
                    ' item into a number, giving 0 for non-numeric text.
                    Dim l As Collection = PriceAreas.UI.GetAreaList

                    Dim i As Integer
                    For i = 1 To l.Count

                        'Podmínka na zrušení procesu...
                        If BGLoader.CancelPending Then Exit Sub

                        'Navrhnutí maloobchodních cen
                        PrepocetPultoveCeny(iIDDodavatel, iIDLevel, iIDSkupinaProduktu, Val(l(i)))

                    Next
                End If
            End If

        Catch ex As Exception
            ' Marks the failure so the completion handler stays silent after HandleErr has already
            ' reported it.
            bChyba = True
            HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Reporting 100 on every path, including cancellation and errors, guarantees the
            ' progress panel is hidden.
            BGLoader.DoWorkReportProgress(100)
        End Try
    End Sub

    Private Sub BGLoader_JustDoWorkCompleted(Result As Object, Canceled As Boolean) Handles BGLoader.JustDoWorkCompleted
        ' The completion message appears only when the job finished uncancelled and without error.
        If Canceled OrElse bChyba Then Exit Sub
        MsgboxTranslated("Výpočet je dokončen.", MsgBoxStyle.Information, Nothing, "")
    End Sub

    Private Sub BGLoader_ReportProgress(e As System.ComponentModel.ProgressChangedEventArgs) Handles BGLoader.ReportProgress

        ' Only 0 and 100 are handled; intermediate values such as 15 or 25 do not change the
        ' panel. IsDisposed guards against touching a form that has already been disposed.
        If e.ProgressPercentage = 0 Then
            If IsDisposed = False Then
                UserInterface.UI.InsideProgressShow(Panel1, BGLoader, "Výpočet cen...")
            End If
        ElseIf e.ProgressPercentage = 100 Then
            If IsDisposed = False Then
                UserInterface.UI.InsideProgressHide(Panel1)
            End If
        End If

    End Sub

#End Region

#Region "Eventy"

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        Try
            'Nejdříve je potřeba otestovat, jestli je zvolena aspoň nějaká akce
            If Me.chkNavrhnoutMOC.Checked = False And _
                Me.chkAktualizovatCenik.Checked = False Then
                MsgboxTranslated("Není vybrána žádná akce k provedení.", MsgBoxStyle.Information, Nothing, "")
                Exit Sub
            End If

            'Nejddřve otestujeme, zdali už právě neprobíhá nějaký jiný proces
            If BGLoader IsNot Nothing Then
                If BGLoader.IsWorking = True Then
                    MsgboxTranslated("Právě se zpracovává jiný požadavek. Před zahájením dalšího " & _
                                     "požadavku je potřeba ukončit aktuální nebo počkat na jeho dokončení.", _
                                     MsgBoxStyle.Information, Nothing, "")
                    Exit Sub
                End If
            End If

            ' Each run gets a new process object created as a cancellable long-running job with no
            ' result, which raises the events handled above.
            BGLoader = New LocalProcess("", 0, LocalProcess.ResultTypes.NoResult, True, True, ThreadProcessing.Enums.ProcessExpensiveLevels.Dlouhy_proces_s_moznosti_zruseni, "Výpočet cen...")

            BGLoader.Start()

        Catch ex As Exception
            HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The window's own close button is blocked while a job runs; BtnCancel is already disabled
    ''' then.
    ''' </summary>
    Private Sub FrmGeneratorCen_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        If BGLoader IsNot Nothing Then
            If BGLoader.IsWorking = True Then
                MsgboxTranslated("Právě probíhá výpočet. Počkejte na jeho dokončení.", MsgBoxStyle.Information, Nothing, "")
                e.Cancel = True
            End If
        End If

    End Sub

    Private Sub chkAktualizovatCenik_CheckedChanged(sender As Object, e As EventArgs) Handles chkAktualizovatCenik.CheckedChanged
        ' chkResetPrices is enabled by chkAktualizovatCenik, since DoWork applies it only when
        ' chkAktualizovatCenik is checked.
        If Me.chkAktualizovatCenik.Checked = True Then
            Me.chkResetPrices.Enabled = True
        Else
            Me.chkResetPrices.Enabled = False
            ' Unchecking also clears the box, so a hidden reset choice cannot carry over if
            ' price-list updating is turned on again.
            Me.chkResetPrices.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' The combo is only used when a single regional price list is chosen; otherwise DoWork
    ''' iterates over all areas.
    ''' </summary>
    Private Sub chkJenVybranyRegionalniCenik_CheckedChanged(sender As Object, e As EventArgs) Handles chkJenVybranyRegionalniCenik.CheckedChanged
        If Me.chkJenVybranyRegionalniCenik.Checked = True Then
            Me.cboRegionalniCenik.Enabled = True
        Else
            Me.cboRegionalniCenik.Enabled = False
        End If
    End Sub

#End Region

End Class
