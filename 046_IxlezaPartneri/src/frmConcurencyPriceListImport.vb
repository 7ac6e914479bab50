' Imports a partner's competitor price list from a data source, one row at a time. Once the data
' source has its columns, they fill three combo boxes that choose the code, brand and price
' columns. Start runs the row loop directly inside the button click, on the UI thread, and writes
' each row as a competitor price entry. The Started and Stopped flags are shared by the buttons,
' the loop and SetTlacitka, which sets which controls are enabled from those flags and from the
' option buttons.
Imports System.Runtime.InteropServices
Imports Core.Shared.CItems
Imports Core.Ares

Public Class frmConcurencyPriceListImport



    Private Loaded As Boolean = False

    Private iIDPartner As Integer

    Private Started As Boolean = False

    ''' <summary>
    ''' Set by the Stop button and checked at the top of each loop pass, so an import stops between
    ''' rows, never partway through one.
    ''' </summary>
    Private Stopped As Boolean = False

    ''' <summary>
    ''' Creates a new instance of the dialog.
    ''' </summary>
    ''' <param name="IDPartner">The partner to whom the price list belongs.</param>
    Public Sub New(ByVal IDPartner As Integer)
        ' Volání vstupního bodu návrháře
        InitializeComponent()
        iIDPartner = IDPartner
        ICaptionEditForm1.Description = Core.NETCore.Partneri.Partner.Nazev(iIDPartner)
        TextDescription = Core.NETCore.Partneri.Partner.Nazev(iIDPartner)

        lblDodavatel.Text = Core.NETCore.Partneri.Partner.Nazev(iIDPartner)
        lblCenikovaMena.Text = Core.NETCore.Partneri.Partner.Currency(iIDPartner).Zkratka
        lblObchodniMena.Text = Core.NETCore.WorldRegions.Currency.Currency.Zkratka
        ' The rate field is editable only when the partner's price list currency differs from the
        ' trading currency; otherwise it is locked at 1.
        If lblCenikovaMena.Text <> lblObchodniMena.Text Then
            nm_Kurz.Enabled = True
            nm_Kurz.Value = Core.Shared.WorldRegions.ExchangeRates.GetExchnageRate2(Core.Shared.WorldRegions.ExchangeRates.UsingTypes.BasicCurrency, Core.NETCore.Partneri.Partner.Currency(iIDPartner).ID, IDPartner).exRate
        Else
            nm_Kurz.Enabled = False
            nm_Kurz.Value = 1.0
        End If

        Loaded = True


        ' Nastavení tlačítek
        SetProgress()
        SetTlacitka()

    End Sub

    ''' <summary>
    ''' Each column name is added to all three combo boxes as both key and text. Resetting
    ''' SelectedIndex on every pass leaves the first column selected. An empty collection leaves the
    ''' boxes cleared with no selection.
    ''' </summary>
    Private Sub CtlDataSource1_PopulateColumns(ByVal Cols As Collection) Handles CtlDataSource1.PopulateColumns
        Dim Col As String

        cboKonkurence_Kod.Items.Clear()
        cboKonkurence_Dodavatel.Items.Clear()
        cboCena.Items.Clear()

        For Each Col In Cols
            cboKonkurence_Kod.Items.Add(Col, Col)
            cboKonkurence_Kod.SelectedIndex = 0
            cboKonkurence_Dodavatel.Items.Add(Col, Col)
            cboKonkurence_Dodavatel.SelectedIndex = 0
            cboCena.Items.Add(Col, Col)
            cboCena.SelectedIndex = 0


        Next
    End Sub


    '
    ' Ovládání importu
    '

    Private Sub Start()
        Started = True
        SetTlacitka()
        StartTHR()

    End Sub

    Private Sub StartTHR()
        Dim sKodKonkurence As String = ""
        Dim sKodKonkurenceZnacka As String = ""
        Dim dCena As Double = 0
        Dim iRows As Integer = 0
        Dim iCisloCeniku As Integer


        ' mazani predchoziho ceniku - pokud volba Novy cenik
        If optNovyCenik.Checked Then
            Core.NETCore.Partneri.Konkurence.Cenik.Clear(iIDPartner)
        End If

        While CtlDataSource1.Data.Read()

            ' Kontrola stavu
            If Stopped Then
                ' Both flags are reset here so that the next Start begins from a clean state.
                Stopped = False
                Started = False
                Exit While
            End If


            ' Appending an empty string forces a string result before Trim.
            sKodKonkurence = Trim(CtlDataSource1.Data(cboKonkurence_Kod.SelectedItem.DisplayText) & "")

            If Not chkAutoCleneni.Checked Then
                sKodKonkurenceZnacka = Trim(CtlDataSource1.Data(cboKonkurence_Dodavatel.SelectedItem.DisplayText) & "")
            End If

            dCena = Core.NETCore.Database.cSysnum(Trim(CtlDataSource1.Data(cboCena.SelectedItem.DisplayText) & ""))

            If chkAutoCleneni.Checked Then
                iCisloCeniku = 1
                ' With auto division on, each row gets the first free brand name <AC_n> for its
                ' code. If code X already has <AC_1> and <AC_2>, the row is stored under <AC_3>.
                While Core.NETCore.Partneri.Konkurence.Cenik.Exists(iIDPartner, sKodKonkurence, "<AC_" & iCisloCeniku & ">")
                    iCisloCeniku = iCisloCeniku + 1
                End While
                Core.NETCore.Partneri.Konkurence.Cenik.Create(iIDPartner, sKodKonkurence, "<AC_" & iCisloCeniku & ">", dCena, False)
            Else
                ' The last argument is True only when the existing price list is kept.
                Core.NETCore.Partneri.Konkurence.Cenik.Create(iIDPartner, sKodKonkurence, sKodKonkurenceZnacka, dCena, IIf(optNovyCenik.Checked, False, True))
            End If


            ' Aktualizace stavu
            SetProgress(CtlDataSource1.DataRowsCount, iRows, Translator.LocalizedString(145) & iRows & " z " & CtlDataSource1.DataRowsCount & "...")
            iRows = iRows + 1

        End While

        ' Finish
        Me.txtReport.AppendText(Translator.LocalizedString(146) & vbCrLf)
        Started = False
        Stopped = False
        SetProgress()
        System.Windows.Forms.Application.DoEvents()

        ' Nastavení tlačítek
        SetTlacitka()

    End Sub

    Private Sub SetProgress()
        UltraProgressBar1.Visible = False
        lblImportInfo.Visible = False
    End Sub

    ''' <summary>
    ''' DoEvents runs for every row, and this lets a Stop click be handled while the loop is
    ''' running. It is the only point where Stopped can change in the middle of an import.
    ''' </summary>
    Private Sub SetProgress(ByVal Max As Integer, ByVal Value As Integer, ByVal Text As String)
        UltraProgressBar1.Visible = True
        lblImportInfo.Visible = True
        lblImportInfo.Text = Text
        UltraProgressBar1.Maximum = Max
        UltraProgressBar1.Value = Value
        System.Windows.Forms.Application.DoEvents()
    End Sub


    '
    ' Button events
    '

    Private Sub BtnControl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStart.Click
        If Not Started Then
            Start()
        End If
    End Sub

    Private Sub btnStop_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnStop.Click

        Stopped = True

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub chkAutoCleneni_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAutoCleneni.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub OptPonechat_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptPonechat.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub optNovyCenik_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optNovyCenik.CheckedChanged
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' While an import runs, only Stop stays enabled. Auto division is offered only for a new price
    ''' list, and it disables the brand column choice.
    ''' </summary>
    Private Sub SetTlacitka()
        If Started Then

            BtnStart.Enabled = False
            btnCancel.Enabled = False
            CtlDataSource1.Enabled = False
            Panel1.Enabled = False
            btnStop.Enabled = True

        Else

            BtnStart.Enabled = True
            btnCancel.Enabled = True
            CtlDataSource1.Enabled = True
            Panel1.Enabled = True
            btnStop.Enabled = False

        End If
        If optNovyCenik.Checked Then
            chkAutoCleneni.Enabled = True

            If chkAutoCleneni.Checked Then
                cboKonkurence_Dodavatel.Enabled = False
            Else
                cboKonkurence_Dodavatel.Enabled = True
            End If
        Else
            cboKonkurence_Dodavatel.Enabled = True
            chkAutoCleneni.Enabled = False
            ' Unchecking the box here raises chkAutoCleneni_CheckedChanged, which calls
            ' SetTlacitka once more. That inner call finds the box unchecked and does not repeat
            ' the change.
            chkAutoCleneni.Checked = False
        End If

    End Sub


End Class
