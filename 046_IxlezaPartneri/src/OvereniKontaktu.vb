' Verifies a business subject identified by one text value against either the ARES or the VIES
' lookup, chosen at construction, and shows what comes back in a list for the user to accept or
' dismiss. The constructor creates only the matching lookup object and starts the background
' process bg, whose DoWork runs the blocking ProcessData call. While it runs, the lookup raises
' progress, cancel-check, error and completion events on the worker thread, and the form marshals
' progress and completion back to the UI thread. Completion toggles btnClose's Enabled state, and
' btnClose_EnabledChanged fills the list and copies the result into OutputVIES or OutputARES. The
' caller reads those results, together with AktualizaceBanka, after the dialog closes with OK.
Imports System.ComponentModel
Imports Core.NETCore.WorldRegions
Imports Core.NETCore.ThreadProcessing
Imports Core.NETCore.UI

Public Class OvereniKontaktu

    ''' <summary>
    ''' Used by WorkCompleted and SetProgress to call themselves again on the UI thread when an
    ''' event arrives from the worker thread.
    ''' </summary>
    Delegate Sub WorkCompleted_CallBack()
    Delegate Sub SetProgress_CallBack(ByVal TotalSteps As Integer, ByVal TotalStepsIndex As Integer, ByVal TotalStepsText As String, ByVal StepMax As Integer, ByVal StepValue As Integer, ByVal StepText As String)

    ''' <summary>
    ''' Selects which lookup runs. Only the field of the matching type (OvereniVIES or OvereniARES)
    ''' is ever created, so every branch on iTypOvereni must touch only that one.
    ''' </summary>
    Public Enum TYP_OVERENI
        ARES
        VIES
    End Enum

#Region "Properties"

    ''' <summary>
    ''' The value to verify, passed unchanged to ProcessData.
    ''' </summary>
    Private iHodnota As String
    Private iTypOvereni As TYP_OVERENI
    ''' <summary>
    ''' Only the ARES call uses this; the VIES call gets just the value.
    ''' </summary>
    Private iCountryID As Integer
    ''' <summary>
    ''' Becomes True only at the end of the constructor. SetTlacitkaRun can change btnClose.Enabled
    ''' during construction, and this flag keeps that change from filling the list too early.
    ''' </summary>
    Private bLoaded As Boolean = False

    ''' <summary>
    ''' Declared WithEvents so that bg_DoWork is attached to its DoWork event.
    ''' </summary>
    Private WithEvents bg As LocalProcess 'pro nezamrznuti v nahledu

    ''' <summary>
    ''' Only one of these two is instantiated. The other stays Nothing, so its WithEvents handlers
    ''' are never attached.
    ''' </summary>
    Private WithEvents OvereniVIES As Core.Ares.IVIES = Nothing
    Private WithEvents OvereniARES As Core.Ares.IARES = Nothing

    ''' <summary>
    ''' Filled only on a lookup without error text, and read by the caller after the dialog returns
    ''' OK.
    ''' </summary>
    Private iOutputVIES As Core.Ares.ViesInfoStruct
    Private iOutputARES As Core.Ares.AresInfoStruct
    ''' <summary>
    ''' Holds the chkBankUcty state captured when the transfer button is clicked.
    ''' </summary>
    Private iAktualizaceBanka As Boolean = False

    Public Property OutputVIES As Core.Ares.ViesInfoStruct
        Get
            Return iOutputVIES
        End Get
        Set(value As Core.Ares.ViesInfoStruct)
            iOutputVIES = value
        End Set
    End Property

    Public Property OutputARES As Core.Ares.AresInfoStruct
        Get
            Return iOutputARES
        End Get
        Set(value As Core.Ares.AresInfoStruct)
            iOutputARES = value
        End Set
    End Property

    Public Property AktualizaceBanka As Boolean
        Get
            Return iAktualizaceBanka
        End Get
        Set(value As Boolean)
            iAktualizaceBanka = value
        End Set
    End Property


    ''' <summary>
    ''' Konstruktor
    ''' </summary>
    Public Sub New(ByVal Hodnota As String, ByVal CountryID As Integer, Optional ByVal TypOvereni As TYP_OVERENI = TYP_OVERENI.ARES)

        ' The lookup object is created before bg starts, so bg_DoWork always finds the field it
        ' needs set.
        iHodnota = Hodnota
        iTypOvereni = TypOvereni
        Select Case iTypOvereni
            Case TYP_OVERENI.VIES
                OvereniVIES = New Core.Ares.VIESInfo
            Case TYP_OVERENI.ARES
                OvereniARES = New Core.Ares.ARESInfo
        End Select

        iCountryID = CountryID

        ' Toto volání je vyžadováno Návrhářem.
        InitializeComponent()

        ' Zde přidejte libovolný inicializační kód po volání InitializeComponent().
        btnPrenos.Enabled = False
        chkBankUcty.Enabled = False

        ' Shows the loading message. It stays visible if the lookup later reports a
        ' ValidationColor other than 1, 2 or 3.
        LblText.InitInfoPanel("", Ixleza.Controls.TSaver.TranslateObject("Probíhá načtení dat a ověření subjektu"), Core.IxlezaInfoPanel.LabelTypes.INFO, False)
        ' Resets both bars: the total bar gets maximum 2 and value 0, and the current bar gets
        ' maximum 0 and value 0. The total label then reads " (Úloha: 0 z 2)".
        SetProgress(2, 0, "", 0, 0, "")

        ' Created and started only after InitializeComponent, so progress callbacks raised from
        ' DoWork find the progress bars already built.
        bg = New LocalProcess("", 1000, LocalProcess.ResultTypes.Any, True, True, Core.NETCore.ThreadProcessing.Enums.ProcessExpensiveLevels.Expensive, "Náhled exportu ceníků a stavů zásob")
        bg.AllowCancel = True
        bg.Start()
        ' Called right after Start. bg normally reports IsWorking here, so the form opens in the
        ' tall layout with the progress panel and a disabled Close button.
        SetTlacitkaRun()
        ' Set last, so the btnClose_EnabledChanged handler can fill the list only from here on.
        bLoaded = True

    End Sub


    ''' <summary>
    ''' Nastaveni tlacitek On/Off
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetTlacitkaRun()
        ' Switches between two layouts. While working, the form is 550x580, Panel2 is shown and
        ' Close is disabled. When idle, cancelling or without bg, the form is 550x443, Panel2 is
        ' hidden, and Close, btnPrenos and chkBankUcty are usable.
        Try
            If Not bg Is Nothing Then
                If bg.IsWorking Then

                    btnClose.Enabled = False
                    btnPrenos.Visible = False
                    chkBankUcty.Visible = False
                    Me.Size = New Size(550, 580)
                    Panel2.Visible = True

                    ' A pending cancel counts as idle, so the user can close the form at once
                    ' instead of waiting for the worker to stop.
                    If bg.CancelPending Then
                        Me.Size = New Size(550, 443)
                        Panel2.Visible = False
                        btnClose.Enabled = True
                        btnPrenos.Visible = True
                        chkBankUcty.Visible = True
                        Exit Sub
                    End If

                    Me.Size = New Size(550, 580)
                    btnClose.Enabled = False
                    btnPrenos.Visible = False
                    chkBankUcty.Visible = False

                Else
                    Me.Size = New Size(550, 443)
                    btnClose.Enabled = True
                    btnPrenos.Visible = True
                    chkBankUcty.Visible = True
                    Panel2.Visible = False
                End If
            Else
                Me.Size = New Size(550, 443)
                btnClose.Enabled = True
                btnPrenos.Visible = True
                chkBankUcty.Visible = True
                Panel2.Visible = False
            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

#End Region

#Region "Events"


    ''' <summary>
    ''' Runs on the worker thread. ProcessData blocks until the lookup ends, and the lookup's events
    ''' fire on this thread during that time.
    ''' </summary>
    Private Sub bg_DoWork(sender As Object, e As DoWorkEventArgs) Handles bg.DoWork
        Select Case iTypOvereni
            Case TYP_OVERENI.ARES
                OvereniARES.ProcessData(iHodnota, iCountryID)
            Case TYP_OVERENI.VIES
                OvereniVIES.ProcessData(iHodnota)
        End Select
    End Sub
    ''' <summary>
    ''' Both lookup types share this handler. Only one of the two objects exists, so it fires once
    ''' per run.
    ''' </summary>
    Private Sub Export_WorkCompleted() Handles OvereniVIES.WorkCompleted, OvereniARES.WorkCompleted
        WorkCompleted()
    End Sub
    ''' <summary>
    ''' A lookup error only requests cancellation of bg. The error text itself is shown later from
    ''' ErrorText in btnClose_EnabledChanged.
    ''' </summary>
    Private Sub Error_Raised(ByVal szError As String) Handles OvereniVIES.OnError, OvereniARES.OnError
        Try
            bg.Cancel()
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' When called from the worker, Invoke re-enters this method on the UI thread, where
    ''' InvokeRequired is False and the else branch runs.
    ''' </summary>
    Private Sub WorkCompleted()
        If Me.InvokeRequired Then
            Dim d As New WorkCompleted_CallBack(AddressOf WorkCompleted)
            Me.Invoke(d, New Object() {})
        Else
            Panel2.Visible = False
            ' Setting Enabled to False and then True forces EnabledChanged to fire even if the
            ' button was already enabled, because assigning the same value raises no event. The
            ' handler ignores the False step and fills the list on the True step.
            Me.btnClose.Enabled = False
            Me.btnClose.Enabled = True
            ' Made visible here, but the button stays disabled unless the lookup allows a
            ' transfer.
            btnPrenos.Visible = True
        End If
    End Sub


    Private Sub Overeni_OnProgress(ByVal TotalSteps As Integer, ByVal TotalStepsIndex As Integer, ByVal TotalStepsText As String, ByVal StepMax As Integer, ByVal StepValue As Integer, ByVal StepText As String) Handles OvereniVIES.OnProgress, OvereniARES.OnProgress
        SetProgress(TotalSteps, TotalStepsIndex, TotalStepsText, StepMax, StepValue, StepText)
    End Sub

    ''' <summary>
    ''' Updates both progress bars and labels, and clamps each value to its maximum. For example,
    ''' TotalSteps 3 with TotalStepsIndex 5 sets the total bar to 3, while the label shows the raw
    ''' "(Úloha: 5 z 3)". Only the upper bound is clamped.
    ''' </summary>
    Private Sub SetProgress(ByVal TotalSteps As Integer, ByVal TotalStepsIndex As Integer, ByVal TotalStepsText As String, ByVal StepMax As Integer, ByVal StepValue As Integer, ByVal StepText As String)
        Try
            ' Invoke is synchronous, so the worker waits until the UI has applied this update
            ' before the lookup continues.
            If Me.UPGCurrent.InvokeRequired Then
                Dim d As New SetProgress_CallBack(AddressOf SetProgress)
                Me.UPGCurrent.Invoke(d, New Object() {TotalSteps, TotalStepsIndex, TotalStepsText, StepMax, StepValue, StepText})
            Else
                ' Maximum is set before Value, so the clamp compares against the limit that has
                ' just been applied.
                UPGTotal.Maximum = TotalSteps
                If TotalStepsIndex <= TotalSteps Then
                    UPGTotal.Value = TotalStepsIndex
                Else
                    UPGTotal.Value = TotalSteps
                End If
                Me.lblTotatlStepsText.Text = TotalStepsText & " (Úloha: " & TotalStepsIndex & " z " & TotalSteps & ")"
                Me.lblCurrentStepText.Text = StepText
                UPGCurrent.Maximum = StepMax
                If StepValue <= StepMax Then
                    UPGCurrent.Value = StepValue
                Else
                    UPGCurrent.Value = StepMax
                End If
            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' The lookup polls this to learn whether to stop. The handler only ever sets Cancel to True,
    ''' so a value the lookup already set to True is never reset.
    ''' </summary>
    Private Sub SyncMan_OnCheckCancel(ByRef Cancel As Boolean) Handles OvereniVIES.OnCheckCancel, OvereniARES.OnCheckCancel
        If bg.CancelPending Then
            Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' A Cancel result tells the caller to ignore OutputVIES and OutputARES.
    ''' </summary>
    Private Sub btnClose_OnClick(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fills lstInetData from the finished lookup. It runs on every EnabledChanged, but does work
    ''' only after construction and only when Close has just become enabled.
    ''' </summary>
    Private Sub btnClose_EnabledChanged(sender As Object, e As EventArgs) Handles btnClose.EnabledChanged
        Try
            If bLoaded And btnClose.Enabled Then
                ' Hidden first, and shown again below only when the result carries bank accounts.
                chkBankUcty.Visible = False

                Select Case iTypOvereni
                    Case TYP_OVERENI.VIES
                        ' Empty or whitespace-only ErrorText means success. Any other text goes to
                        ' the warning at the end of this case.
                        If OvereniVIES.ErrorText.Trim.Length = 0 Then

                            ' Vyhledani spolehlivosti
                            Select Case OvereniVIES.ValidationColor
                                ' ValidationColor 1 shows the validation text as info, and 2 and 3
                                ' show it as a warning.
                                Case 1
                                    LblText.InitInfoPanel("", Ixleza.Controls.TSaver.TranslateObject(OvereniVIES.ValidationText), Core.IxlezaInfoPanel.LabelTypes.INFO, False)
                                Case 2
                                    LblText.InitInfoPanel("", Ixleza.Controls.TSaver.TranslateObject(OvereniVIES.ValidationText), Core.IxlezaInfoPanel.LabelTypes.WARN, False)
                                Case 3
                                    LblText.InitInfoPanel("", Ixleza.Controls.TSaver.TranslateObject(OvereniVIES.ValidationText), Core.IxlezaInfoPanel.LabelTypes.WARN, False)
                            End Select

                            ' DIC
                            Dim Polozka_dic As New Infragistics.Win.UltraWinListView.UltraListViewItem
                            Polozka_dic.Value = Ixleza.Controls.TSaver.TranslateObject("DIČ")
                            Me.lstInetData.Items.Add(Polozka_dic)
                            ' The DIČ row is added whether or not the number proved valid, so the
                            ' user always sees what was checked.
                            Polozka_dic.SubItems.Item(0).Value = OvereniVIES.OutputData.VATNum

                            ' pokud je DIC validni vratime adresu a NP
                            If OvereniVIES.isValid Then
                                'Nazev
                                Dim Polozka_Nazev As New Infragistics.Win.UltraWinListView.UltraListViewItem
                                Polozka_Nazev.Value = Ixleza.Controls.TSaver.TranslateObject("Název")
                                Me.lstInetData.Items.Add(Polozka_Nazev)
                                Polozka_Nazev.SubItems.Item(0).Value = OvereniVIES.OutputData.Name

                                'Ulice
                                Dim Polozka_Ulice As New Infragistics.Win.UltraWinListView.UltraListViewItem
                                Polozka_Ulice.Value = Ixleza.Controls.TSaver.TranslateObject("Ulice")
                                Me.lstInetData.Items.Add(Polozka_Ulice)
                                Polozka_Ulice.SubItems.Item(0).Value = OvereniVIES.OutputData.Ulice

                                'Mesto
                                Dim Polozka_Mesto As New Infragistics.Win.UltraWinListView.UltraListViewItem
                                Polozka_Mesto.Value = Ixleza.Controls.TSaver.TranslateObject("Město")
                                Me.lstInetData.Items.Add(Polozka_Mesto)
                                Polozka_Mesto.SubItems.Item(0).Value = OvereniVIES.OutputData.Mesto

                                'PSC
                                Dim Polozka_PSC As New Infragistics.Win.UltraWinListView.UltraListViewItem
                                Polozka_PSC.Value = Ixleza.Controls.TSaver.TranslateObject("PSČ")
                                Me.lstInetData.Items.Add(Polozka_PSC)
                                Polozka_PSC.SubItems.Item(0).Value = OvereniVIES.OutputData.PSC

                                'Zeme
                                Dim Polozka_StatID As New Infragistics.Win.UltraWinListView.UltraListViewItem
                                Polozka_StatID.Value = Ixleza.Controls.TSaver.TranslateObject("Země")
                                Me.lstInetData.Items.Add(Polozka_StatID)
                                ' The country ID from the result is turned into a display name
                                ' through the Country lookup.
                                Polozka_StatID.SubItems.Item(0).Value = Country.Country(OvereniVIES.OutputData.CountryID).CountryName

                                ' Vypíšeme informace o NP
                                'mame data
                                If OvereniVIES.OutputData.overeniPlatceStatus Then
                                    Dim Polozka_PlatceNP As New Infragistics.Win.UltraWinListView.UltraListViewItem
                                    Polozka_PlatceNP.Value = Ixleza.Controls.TSaver.TranslateObject("Nespolehlivý plátce")
                                    Me.lstInetData.Items.Add(Polozka_PlatceNP)

                                    'ma NP
                                    If OvereniVIES.OutputData.NespolehlivyPlatce Then
                                        Polozka_PlatceNP.SubItems.Item(0).Value = Ixleza.Controls.TSaver.TranslateObject("ANO")
                                        Polozka_PlatceNP.Appearance.ForeColor = Color.Red
                                    Else
                                        Polozka_PlatceNP.SubItems.Item(0).Value = Ixleza.Controls.TSaver.TranslateObject("NE")
                                        Polozka_PlatceNP.Appearance.ForeColor = Color.Green
                                    End If

                                    'Bank ucty
                                    If Not IsNothing(OvereniVIES.OutputData.BankUcty) Then
                                        If OvereniVIES.OutputData.BankUcty.Count > 0 Then
                                            Dim i As Integer = 0
                                            For Each sRadek As String In OvereniVIES.OutputData.BankUcty
                                                ' Accounts are numbered from 1, so three accounts
                                                ' give the rows "Banka 1", "Banka 2" and "Banka 3",
                                                ' with the number inside the text passed to
                                                ' TranslateObject.
                                                i += 1
                                                Dim Polozka_BankUcet As New Infragistics.Win.UltraWinListView.UltraListViewItem
                                                Polozka_BankUcet.Value = Ixleza.Controls.TSaver.TranslateObject("Banka " & i)
                                                Me.lstInetData.Items.Add(Polozka_BankUcet)
                                                Polozka_BankUcet.SubItems.Item(0).Value = sRadek
                                            Next
                                        End If
                                    End If
                                End If

                                ' In the VIES case, AllowTransfer enables both the transfer button
                                ' and the bank-account checkbox.
                                If OvereniVIES.AllowTransfer Then
                                    btnPrenos.Enabled = True
                                    chkBankUcty.Enabled = True
                                End If
                            End If

                            'Copy output
                            iOutputVIES = OvereniVIES.OutputData

                            ' naplnime bank. ucty
                            chkBankUcty.Visible = False
                            ' Shown based on the copied output alone, independent of isValid and
                            ' AllowTransfer, so the checkbox can appear even when the transfer
                            ' button stays disabled.
                            If Not IsNothing(iOutputVIES.BankUcty) Then
                                If iOutputVIES.BankUcty.Count > 0 Then
                                    chkBankUcty.Visible = True
                                    chkBankUcty.Enabled = True
                                End If
                            End If

                            ' Returns so that the error warning below is not shown over the
                            ' result.
                            Return
                        End If

                        ' In the error path, the list stays empty, OutputVIES is left untouched
                        ' and btnPrenos stays disabled.
                        LblText.InitInfoPanel("", Ixleza.Controls.TSaver.TranslateObject(OvereniVIES.ErrorText), Core.IxlezaInfoPanel.LabelTypes.WARN, False)
                        Return

                    Case TYP_OVERENI.ARES
                        ' Mirrors the VIES case. The IČ row is always added, and a valid result
                        ' adds DIČ (only when non-blank), district, file number and an insolvency
                        ' row.
                        If OvereniARES.ErrorText.Trim.Length = 0 Then

                            Select Case OvereniARES.ValidationColor
                                Case 1
                                    LblText.InitInfoPanel("", Ixleza.Controls.TSaver.TranslateObject(OvereniARES.ValidationText), Core.IxlezaInfoPanel.LabelTypes.INFO, False)
                                Case 2
                                    LblText.InitInfoPanel("", Ixleza.Controls.TSaver.TranslateObject(OvereniARES.ValidationText), Core.IxlezaInfoPanel.LabelTypes.WARN, False)
                                Case 3
                                    LblText.InitInfoPanel("", Ixleza.Controls.TSaver.TranslateObject(OvereniARES.ValidationText), Core.IxlezaInfoPanel.LabelTypes.WARN, False)
                            End Select


                            Dim Polozka_ICO As New Infragistics.Win.UltraWinListView.UltraListViewItem
                            Polozka_ICO.Value = Ixleza.Controls.TSaver.TranslateObject("IČ")
                            Me.lstInetData.Items.Add(Polozka_ICO)
                            Polozka_ICO.SubItems.Item(0).Value = OvereniARES.OutputData.IC

                            If OvereniARES.isValid Then
                                ' A blank DIČ adds no row, rather than an empty one.
                                If OvereniARES.OutputData.DIC.Trim.Length > 0 Then
                                    'DIC
                                    Dim Polozka_DIC As New Infragistics.Win.UltraWinListView.UltraListViewItem
                                    Polozka_DIC.Value = Ixleza.Controls.TSaver.TranslateObject("DIČ")
                                    Me.lstInetData.Items.Add(Polozka_DIC)
                                    Polozka_DIC.SubItems.Item(0).Value = OvereniARES.OutputData.DIC
                                End If

                                'Nazev
                                Dim Polozka_Nazev As New Infragistics.Win.UltraWinListView.UltraListViewItem
                                Polozka_Nazev.Value = Ixleza.Controls.TSaver.TranslateObject("Název")
                                Me.lstInetData.Items.Add(Polozka_Nazev)
                                Polozka_Nazev.SubItems.Item(0).Value = OvereniARES.OutputData.Nazev

                                'Ulice
                                Dim Polozka_Ulice As New Infragistics.Win.UltraWinListView.UltraListViewItem
                                Polozka_Ulice.Value = Ixleza.Controls.TSaver.TranslateObject("Ulice")
                                Me.lstInetData.Items.Add(Polozka_Ulice)
                                Polozka_Ulice.SubItems.Item(0).Value = OvereniARES.OutputData.AdresaUlice

                                'Mesto
                                Dim Polozka_Mesto As New Infragistics.Win.UltraWinListView.UltraListViewItem
                                Polozka_Mesto.Value = Ixleza.Controls.TSaver.TranslateObject("Město")
                                Me.lstInetData.Items.Add(Polozka_Mesto)
                                Polozka_Mesto.SubItems.Item(0).Value = OvereniARES.OutputData.AdresaMesto

                                'Okres
                                Dim Polozka_Okres As New Infragistics.Win.UltraWinListView.UltraListViewItem
                                Polozka_Okres.Value = Ixleza.Controls.TSaver.TranslateObject("Okres")
                                Me.lstInetData.Items.Add(Polozka_Okres)
                                Polozka_Okres.SubItems.Item(0).Value = OvereniARES.OutputData.AdresaOkres

                                'PSC
                                Dim Polozka_PSC As New Infragistics.Win.UltraWinListView.UltraListViewItem
                                Polozka_PSC.Value = Ixleza.Controls.TSaver.TranslateObject("PSČ")
                                Me.lstInetData.Items.Add(Polozka_PSC)
                                Polozka_PSC.SubItems.Item(0).Value = OvereniARES.OutputData.AdresaPSC


                                'Zeme
                                Dim Polozka_StatID As New Infragistics.Win.UltraWinListView.UltraListViewItem
                                Polozka_StatID.Value = Ixleza.Controls.TSaver.TranslateObject("Země")
                                Me.lstInetData.Items.Add(Polozka_StatID)
                                Polozka_StatID.SubItems.Item(0).Value = Country.Country(OvereniARES.OutputData.AdresaStat).CountryName

                                'Spisova znacka
                                Dim Polozka_Spis As New Infragistics.Win.UltraWinListView.UltraListViewItem
                                Polozka_Spis.Value = Ixleza.Controls.TSaver.TranslateObject("Spisová značka")
                                Me.lstInetData.Items.Add(Polozka_Spis)
                                Polozka_Spis.SubItems.Item(0).Value = OvereniARES.OutputData.Spis

                                'Insolvencni rejstrik
                                Dim Polozka_Insolvence As New Infragistics.Win.UltraWinListView.UltraListViewItem
                                Polozka_Insolvence.Value = Ixleza.Controls.TSaver.TranslateObject("Insolvenční rejstřík")
                                Me.lstInetData.Items.Add(Polozka_Insolvence)
                                ' The insolvency row is always added for a valid result, shown red
                                ' when a record exists and green otherwise. Its two value texts
                                ' are not passed through TranslateObject.
                                If OvereniARES.OutputData.Insolvence Then
                                    Polozka_Insolvence.SubItems.Item(0).Value = "Nalezen záznam!"
                                    Polozka_Insolvence.Appearance.ForeColor = Color.Red
                                Else
                                    Polozka_Insolvence.SubItems.Item(0).Value = "bez záznamu"
                                    Polozka_Insolvence.Appearance.ForeColor = Color.Green
                                End If

                                If OvereniARES.OutputData.overeniPlatceStatus Then
                                    'NP
                                    'Mame NP
                                    Dim Polozka_PlatceNP As New Infragistics.Win.UltraWinListView.UltraListViewItem
                                    Polozka_PlatceNP.Value = Ixleza.Controls.TSaver.TranslateObject("Nespolehlivý plátce")
                                    Me.lstInetData.Items.Add(Polozka_PlatceNP)
                                    If OvereniARES.OutputData.NespolehlivyPlatce Then
                                        Polozka_PlatceNP.SubItems.Item(0).Value = Ixleza.Controls.TSaver.TranslateObject("ANO")
                                        Polozka_PlatceNP.Appearance.ForeColor = Color.Red
                                    Else
                                        Polozka_PlatceNP.SubItems.Item(0).Value = Ixleza.Controls.TSaver.TranslateObject("NE")
                                        Polozka_PlatceNP.Appearance.ForeColor = Color.Green
                                    End If

                                    'Bank ucty
                                    If Not IsNothing(OvereniARES.OutputData.BankUcty) Then
                                        If OvereniARES.OutputData.BankUcty.Count > 0 Then
                                            Dim i As Integer = 0
                                            For Each sRadek As String In OvereniARES.OutputData.BankUcty
                                                i += 1
                                                Dim Polozka_BankUcet As New Infragistics.Win.UltraWinListView.UltraListViewItem
                                                Polozka_BankUcet.Value = Ixleza.Controls.TSaver.TranslateObject("Banka " & i)
                                                Me.lstInetData.Items.Add(Polozka_BankUcet)
                                                Polozka_BankUcet.SubItems.Item(0).Value = sRadek
                                            Next
                                        End If
                                    End If
                                End If


                                ' Unlike the VIES case, this enables only the button. The checkbox
                                ' is enabled separately below, when bank accounts exist.
                                If OvereniARES.AllowTransfer Then
                                    btnPrenos.Enabled = True
                                End If

                            End If

                            'Copy output
                            iOutputARES = OvereniARES.OutputData

                            ' naplnime bank. ucty
                            If Not IsNothing(iOutputARES.BankUcty) Then
                                If iOutputARES.BankUcty.Count > 0 Then
                                    chkBankUcty.Visible = True
                                    chkBankUcty.Enabled = True
                                End If
                            End If
                        Else
                            ' On error, the warning replaces the loading message, the list stays
                            ' empty and OutputARES is not set.
                            LblText.InitInfoPanel("", Ixleza.Controls.TSaver.TranslateObject(OvereniARES.ErrorText), Core.IxlezaInfoPanel.LabelTypes.WARN, False)
                        End If
                End Select
            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub OvereniKontaktu_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Closing while the lookup still runs requests cancellation, which the lookup observes
            ' through OnCheckCancel. Any exception is ignored so that closing always proceeds.
            If bg.IsWorking Then
                bg.Cancel()
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region


    ''' <summary>
    ''' Captures the checkbox before closing and returns OK, which tells the caller to take the
    ''' copied output and the AktualizaceBanka flag.
    ''' </summary>
    Private Sub btnPrenos_Click(sender As Object, e As EventArgs) Handles btnPrenos.Click
        iAktualizaceBanka = chkBankUcty.Checked
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub
End Class
