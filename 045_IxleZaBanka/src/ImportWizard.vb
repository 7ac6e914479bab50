' Runs a four-step tab wizard that imports a list of bank statement files one at a time. The
' Forward button selects the next tab and then runs that tab's step. Tab 1 parses the current file
' into a Vypis, using the filter chosen on tab 0, and shows its header and transactions. Tab 2
' saves the statement to the database, and tab 3 moves the file into an archive folder. Item holds
' the zero-based position of the current file and is shared by the steps, the End button and the
' tab-change handler. End either moves on to the next file back at tab 0 or closes the form with
' OK.
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolBars
Imports System.IO
Imports Core.ERP.Banka.DB
Imports System.threading


Public Class ImportWizard
    Private File As String = "" 'uchovani cesty k vypisu
    Private FileExact As String = "" 'uchováni přesné cesty
    ''' <summary>
    ''' Zero-based index into lst_Vypisy of the statement being imported; Step2 reads it, and
    ''' BtnEnd_Click and Step2's licence check advance it.
    ''' </summary>
    Public Item As Integer = 0
    Public Shared IsVUB As Boolean = False
    Public Shared IsKB As Boolean = False
    ''' <summary>
    ''' Column captions of ListView2 as designed, indexed by column position, so Step2 can restore
    ''' them after relabelling columns for IBAN-style rows.
    ''' </summary>
    Private PuvodniHlavicky() As String

    Public Delegate Sub SetLabelText_CallBack(ByVal Label As Ixleza.Controls.ITextEditor, ByVal Text As String)

    ''' <summary>
    ''' SeznamVypisu is a 1-based VB Collection of file names; Adresar is prefixed to each as is, so
    ''' it must already end with a path separator.
    ''' </summary>
    Public Sub New(SeznamVypisu As Collection, Adresar As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ReDim PuvodniHlavicky(Me.ListView2.Columns.Count - 1)
        For Each ch As System.Windows.Forms.ColumnHeader In Me.ListView2.Columns
            PuvodniHlavicky(ch.Index) = ch.Text
        Next
        ' Fills the file list before Load, so the tab-change handler can already show the file at
        ' position Item.
        Me.NacistSeznamSouboru(SeznamVypisu, Adresar)

    End Sub


    Private Sub NacistSeznamSouboru(SeznamVypisu As Collection, Adresar As String)
        Dim i As Integer = 0
        Dim lvi As ListViewItem

        Me.lst_Vypisy.FullRowSelect = True
        Me.lst_Vypisy.Items.Clear()

        ' Collection indices start at 1, hence 1 To Count; the ListView items are 0-based, so file
        ' i lands at Items(i - 1).
        For i = 1 To SeznamVypisu.Count
            ' The displayed text is the full path, and Step2 later opens the file from exactly
            ' this text.
            lvi = Me.lst_Vypisy.Items.Add(Adresar & SeznamVypisu.Item(i).ToString)
            lvi.Tag = lvi.Text
            lvi.ImageIndex = 0
        Next

        ' Shows the number of files queued, e.g. 3 for three names passed in.
        Me.lbl_pocet.Text = Me.lst_Vypisy.Items.Count
    End Sub

#Region " Readadata Handler "

    ''' <summary>
    ''' Vypis can raise ErrorText from another thread; in that case the call is re-posted to the
    ''' form's thread through Invoke, and the text is then appended as one line to TxtErr.
    ''' </summary>
    Private Sub SetLabelText(ByVal Label As Ixleza.Controls.ITextEditor, ByVal Text As String)
        If Label.InvokeRequired Then
            Dim d As New SetLabelText_CallBack(AddressOf SetLabelText)
            Me.Invoke(d, New Object() {Label, Text})
        Else
            Me.TxtErr.AppendText(Text & vbNewLine)
            Me.TxtErr.Focus()
        End If
    End Sub

#End Region

    Private Sub BtnBack_Click(sender As System.Object, e As System.EventArgs) Handles BtnBack.Click
        Me.UltraTabControl1.Tabs(Me.UltraTabControl1.SelectedTab.Index - 1).Selected = True
        'Tlačítka
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' SetTlacitka runs before the step so that a step can still disable Forward afterwards, for
    ''' example on a validation error or a failed save.
    ''' </summary>
    Private Sub BtnFwd_Click(sender As System.Object, e As System.EventArgs) Handles BtnFwd.Click
        Me.UltraTabControl1.Tabs(Me.UltraTabControl1.SelectedTab.Index + 1).Selected = True
        SetTlacitka()
        Select Case Me.UltraTabControl1.SelectedTab.Index
            Case 0
                Me.Step1()
            Case 1
                Me.Step2(Item)
            Case 2
                Me.Step3()
            Case 3
                Me.Step4()
        End Select
    End Sub

    ''' <summary>
    ''' Fills the filter combo that Step2 reads through CboFiltr.SelectedItem, so a filter must be
    ''' selected before leaving tab 0.
    ''' </summary>
    Private Sub ImportWizard_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Vypis.LoadFilters(CboFiltr, e_Banky.None)
        'Tlačítka
        SetTlacitka()
    End Sub

#Region " Pomocné rutiny "

    ''' <summary>
    ''' First tab allows only Forward, last tab only Back and End, and any middle tab Back and
    ''' Forward.
    ''' </summary>
    Private Sub SetTlacitka()
        If Me.UltraTabControl1.SelectedTab.Index = 0 Then
            Me.BtnBack.Enabled = False
            Me.BtnFwd.Enabled = True
            Me.BtnEnd.Enabled = False
        ElseIf Me.UltraTabControl1.SelectedTab.Index = Me.UltraTabControl1.Tabs.Count - 1 Then
            Me.BtnBack.Enabled = True
            Me.BtnFwd.Enabled = False
            Me.BtnEnd.Enabled = True
        Else
            Me.BtnEnd.Enabled = False
            Me.BtnBack.Enabled = True
            Me.BtnFwd.Enabled = True
        End If
    End Sub

#End Region

    ''' <summary>
    ''' WithEvents lets VP_ErrorText stay attached to whichever Vypis Step2 most recently assigned.
    ''' </summary>
    Dim WithEvents VP As Vypis

#Region " Step 1 "

    Private Sub Step1()
    End Sub

#End Region

#Region " Step 2 "

    ''' <summary>
    ''' Does nothing when pozice is past the end of the list, leaving both lists and VP as they
    ''' were.
    ''' </summary>
    Private Sub Step2(pozice As Integer)
        If pozice < Me.lst_Vypisy.Items.Count Then

            'Vytvoreni bankovniho vypisu
            Me.VP = New Vypis(Me.lst_Vypisy.Items(pozice).Text, CboFiltr.SelectedItem.DataValue)
            ' Both lists are cleared so that rows from a previously shown statement do not remain.
            Me.ListView1.Items.Clear()
            Me.ListView2.Items.Clear()
            Dim lvi As ListViewItem
            Dim i As Integer
            'Vypis hlavicky
            If Me.VP.UcetCislo.Length <> 0 Then
                lvi = Me.ListView1.Items.Add("Účet číslo")
                lvi.SubItems.Add("1")
                lvi.SubItems.Item(1).Text = Me.VP.UcetCislo
            Else
                lvi = Me.ListView1.Items.Add("IBAN")
                lvi.SubItems.Add("1")
                lvi.SubItems.Item(1).Text = Me.VP.IBAN

                lvi = Me.ListView1.Items.Add("Swift")
                lvi.SubItems.Add("1")
                lvi.SubItems.Item(1).Text = Me.VP.Swift

            End If

            ' Each header row gets a placeholder subitem that is then overwritten with the value,
            ' because a ListViewItem starts with no second column.
            lvi = Me.ListView1.Items.Add("Účet - název")
            lvi.SubItems.Add("1")
            lvi.SubItems.Item(1).Text = Me.VP.UcetNazev

            lvi = Me.ListView1.Items.Add("Datum od")
            lvi.SubItems.Add("1")
            lvi.SubItems.Item(1).Text = Me.VP.iDatumPocatek

            lvi = Me.ListView1.Items.Add("Datum do")
            lvi.SubItems.Add("1")
            lvi.SubItems.Item(1).Text = Me.VP.iDatumKonec

            lvi = Me.ListView1.Items.Add("Měna")
            lvi.SubItems.Add("1")
            lvi.SubItems.Item(1).Text = Me.VP.Mena.Nazev

            lvi = Me.ListView1.Items.Add("Obrat-debet")
            lvi.SubItems.Add("1")
            lvi.SubItems.Item(1).Text = Me.VP.ObratDebet

            lvi = Me.ListView1.Items.Add("Obrat-kredit")
            lvi.SubItems.Add("1")
            lvi.SubItems.Item(1).Text = Me.VP.ObratKredit

            lvi = Me.ListView1.Items.Add("Obrat debet - položky")
            lvi.SubItems.Add("1")
            lvi.SubItems.Item(1).Text = Me.VP.ObratDebetPocetPolozek

            lvi = Me.ListView1.Items.Add("Obrat kredit - položky")
            lvi.SubItems.Add("1")
            lvi.SubItems.Item(1).Text = Me.VP.ObratKreditPocetPolozek

            lvi = Me.ListView1.Items.Add("Zůstatek - počáteční")
            lvi.SubItems.Add("1")
            lvi.SubItems.Item(1).Text = Me.VP.ZustatekPocatek

            lvi = Me.ListView1.Items.Add("Zůstatek - konečný")
            lvi.SubItems.Add("1")
            lvi.SubItems.Item(1).Text = Me.VP.ZustatekKonec

            lvi = Me.ListView1.Items.Add("Spočteno položek")
            lvi.SubItems.Add("1")
            lvi.SubItems.Item(1).Text = Me.VP.Polozky.Pocet

            lvi = Me.ListView1.Items.Add("Chyby")
            lvi.SubItems.Add("1")
            lvi.SubItems.Item(1).Text = Me.VP.Validate.ToString

            ' OK colours the Chyby row green; any other result except the licence case colours it
            ' crimson and blocks Forward, so the statement cannot be saved.
            Select Case Me.VP.Validate
                Case Vypis.e_Validate.OK
                    lvi.ForeColor = Color.DarkGreen
                Case Vypis.e_Validate.Cislo_Uctu_Neni_Evidovano_v_Licenci
                    MsgBox("Číslo účtu, pro který je určen tento bankovní výpis, není zaveden v globální licenci. Import nemůže pokračovat !", MsgBoxStyle.Critical)
                    ' Skips this file. Selecting the previous tab (tab 0) makes the tab-change
                    ' handler show the new position. If this was the last file, reading
                    ' Items(Item) there throws, and the exception message ends up in lbl_pozice.
                    Item = Item + 1
                    Me.UltraTabControl1.Tabs(Me.UltraTabControl1.SelectedTab.Index - 1).Selected = True
                    Exit Sub
                Case Else
                    lvi.ForeColor = Color.Crimson
                    Me.BtnFwd.Enabled = False
            End Select

            'Vypis transakci
            With Me.VP
                Dim i2 As Integer
                ' Rows are numbered from 0; a row with an error shows, for example, "2. " followed
                ' by its error text, while a clean row is later relabelled "OK".
                For i2 = 0 To .Polozky.Pocet - 1
                    lvi = Me.ListView2.Items.Add(i2 & ". " & .Polozky.Item(i2).ErrDescription)
                    ' Twelve placeholder subitems are created so that indices 1 to 11 can be
                    ' written below.
                    lvi.SubItems.Add("1")
                    lvi.SubItems.Add("2")
                    lvi.SubItems.Add("3")
                    lvi.SubItems.Add("4")
                    lvi.SubItems.Add("5")
                    lvi.SubItems.Add("6")
                    lvi.SubItems.Add("7")
                    lvi.SubItems.Add("8")
                    lvi.SubItems.Add("9")
                    lvi.SubItems.Add("10")
                    lvi.SubItems.Add("11")
                    lvi.SubItems.Add("12")
                    ' Rows with an account number use the designed captions. Rows without one
                    ' relabel columns 1, 2, 3, 6 and 10 for IBAN data. The captions are rewritten
                    ' for every row, so after the loop they match the layout of the last row.
                    If VP.Polozky.Item(i2).UcetCislo.Length <> 0 Then
                        For Each j As Integer In New Integer() {1, 2, 3, 6, 10}
                            Me.ListView2.Columns.Item(j).Text = PuvodniHlavicky(j)
                        Next
                        lvi.SubItems.Item(1).Text = .Polozky.Item(i2).UcetCislo
                        lvi.SubItems.Item(2).Text = .Polozky.Item(i2).ReferencePrikazu

                        lvi.SubItems.Item(3).Text = .Polozky.Item(i2).ReferenceBanky
                        lvi.SubItems.Item(4).Text = .Polozky.Item(i2).DatumSplatnost

                        lvi.SubItems.Item(5).Text = .Polozky.Item(i2).Castka
                        lvi.SubItems.Item(6).Text = .Polozky.Item(i2).UcetProtistranaCislo

                        lvi.SubItems.Item(7).Text = .Polozky.Item(i2).SymbolVariabilni
                        lvi.SubItems.Item(8).Text = .Polozky.Item(i2).SymbolSpecificky

                        lvi.SubItems.Item(9).Text = .Polozky.Item(i2).SymbolKonstantni
                        lvi.SubItems.Item(10).Text = .Polozky.Item(i2).NazevPlatce

                        lvi.SubItems.Item(11).Text = .Polozky.Item(i2).ZpravaPrijemci_1
                    Else
                        Me.ListView2.Columns.Item(1).Text = "IBAN protistrany"
                        Me.ListView2.Columns.Item(2).Text = "Swift protistrany"
                        Me.ListView2.Columns.Item(3).Text = "Nazev platce"
                        Me.ListView2.Columns.Item(10).Text = "Reference platby"

                        Me.ListView2.Columns.Item(6).Text = "IBAN"

                        lvi.SubItems.Item(1).Text = .Polozky.Item(i2).IBANProtistrana
                        lvi.SubItems.Item(2).Text = .Polozky.Item(i2).SwiftProtistrana

                        lvi.SubItems.Item(10).Text = .Polozky.Item(i2).ReferenceBanky

                        lvi.SubItems.Item(4).Text = .Polozky.Item(i2).DatumSplatnost

                        lvi.SubItems.Item(5).Text = .Polozky.Item(i2).Castka
                        lvi.SubItems.Item(6).Text = .Polozky.Item(i2).IBAN

                        lvi.SubItems.Item(7).Text = .Polozky.Item(i2).SymbolVariabilni
                        lvi.SubItems.Item(8).Text = .Polozky.Item(i2).SymbolSpecificky

                        lvi.SubItems.Item(9).Text = .Polozky.Item(i2).SymbolKonstantni
                        lvi.SubItems.Item(3).Text = .Polozky.Item(i2).NazevPlatce

                        lvi.SubItems.Item(11).Text = .Polozky.Item(i2).ZpravaPrijemci_1
                    End If


                    If .Polozky.Item(i2).ErrDescription <> "" Then
                        lvi.ForeColor = Color.Crimson
                    Else
                        lvi.Text = "OK"
                    End If
                Next i2
            End With
        End If
    End Sub

#End Region

#Region " Step 3 "

    Private Sub Step3()
        ' A result of -1 from SaveToDB leaves Forward disabled, so the archive step, which moves
        ' the file away, cannot be reached.
        If Me.VP.SaveToDB() = -1 Then Me.BtnFwd.Enabled = False
    End Sub

#End Region

#Region " Step 4 "

    Private Sub Step4()
        'Presun souboru vypisu do archivniho adresare
        Try
            ' The folder may already exist, so any error from MkDir is swallowed separately and
            ' the move is still tried.
            Try
                ' The folder name is the account number, an underscore and the filter, appended
                ' directly to the archive setting, so that setting must end with a separator. An
                ' empty account number gives a name starting with "_".
                MkDir(Core.Setting.SettingForBankaPokladnaUhrady.AdresarProBankovniVypisy & VP.UcetCislo & "_" & VP.iFiltr.ToString)
            Catch ex As Exception

            End Try

            ' FileInfo.MoveTo throws if a file with the same name already exists in the archive
            ' folder, and that error is reported below.
            Dim fi As New IO.FileInfo(Me.VP.iSouborVypisu.ToString)
            fi.MoveTo(Core.Setting.SettingForBankaPokladnaUhrady.AdresarProBankovniVypisy & VP.UcetCislo & "_" & VP.iFiltr.ToString & "\" & fi.Name)

        Catch ex As Exception
            ' Reports the failure in txt_Err2 without blocking the End button, so the wizard still
            ' continues to the next file.
            Me.txt_Err2.AppendText("Chyba při archivaci souboru výpisu : " & Err.Description & Me.VP.iSouborVypisu.ToString & vbNewLine)
        End Try
    End Sub


#End Region

    Private Sub BtnEnd_Click(sender As System.Object, e As System.EventArgs) Handles BtnEnd.Click
        ' For example, with three files and Item = 1 there is still a file left, so Item becomes 2
        ' and the wizard restarts at tab 0.
        If Item < Me.lst_Vypisy.Items.Count - 1 Then
            Item = Item + 1
            ' Subtracting 3 from the last tab (index 3) selects tab 0, the filter page.
            Me.UltraTabControl1.Tabs(Me.UltraTabControl1.SelectedTab.Index - 3).Selected = True
        Else
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub UltraTabControl1_SelectedTabChanged(sender As Object, e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles UltraTabControl1.SelectedTabChanged
        Try
            ' Only tab 0 and tab 3 need updates. Tab 0 resets the error box and shows the position
            ' as Item + 1 of the count (e.g. "1/3"). Tab 3 labels the End button according to
            ' whether another file follows.
            Select Case e.Tab.Index
                Case 0 'Vyber filtru
                    Me.TxtErr.Clear()
                    Me.BtnEnd.Text = "Dokončit"
                    SetTlacitka()
                    Me.lbl_pozice.Text = "Aktuální soubor pro import : " & Me.lst_Vypisy.Items(Item).Text & " - " & Item + 1 & "/" & Me.lst_Vypisy.Items.Count

                Case 3 'Ulozeni
                    If Item < Me.lst_Vypisy.Items.Count - 1 Then
                        Me.BtnEnd.Text = "Další výpis"
                    Else
                        Me.BtnEnd.Text = "Dokončit"
                    End If
            End Select
        Catch ex As Exception
            Me.lbl_pozice.Text = ex.Message
        End Try

    End Sub

    Private Sub UltraTabPageControl1_TabIndexChanged(sender As Object, e As EventArgs) Handles UltraTabPageControl1.TabIndexChanged

    End Sub

    ''' <summary>
    ''' Routes every error message raised by the current Vypis through SetLabelText into TxtErr.
    ''' </summary>
    Private Sub VP_ErrorText(text As String) Handles VP.ErrorText
        SetLabelText(Me.TxtErr, text)
    End Sub
End Class
