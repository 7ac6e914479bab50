' Search and selection logic of the partner picker control. The search box feeds text to Hledej,
' opens the vehicle search dialog, or moves through PartnerHistory with its Prev and Next buttons,
' and each path ends in Nacist_Firmu. SetTlacitka then enables the history buttons and toolbar
' tools and shows the ID fields based on iIDKontakt and its region. The combo ValueChanged
' handlers copy the selected DataValue into the shared iID fields and raise the matching eZmena
' event. On any failure they fall back to -1, so listeners always receive a value.
Imports Core
Imports Core.NETCore
Imports Core.NETCore.Partneri
Imports Core.Shared
Imports Ixleza.Controls
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win
Imports Infragistics.Shared
Imports Infragistics.Win.UltraWinToolbars

Partial Public Class ctlPartner
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Raised with the vehicle id only after the vehicle dialog returns OK, from the SPZ button and
    ''' from Shift+Enter, right after the partner from that dialog has been loaded.
    ''' </summary>
    Public Event eZmenaSPZ As eZmenaSPZEventHandler
    Public Event eZmenaProvozovny As eZmenaProvozovnyEventHandler
    Public Event eZmenaPrijemce As eZmenaPrijemceEventHandler
    Public Event eZmenaDopravy As eZmenaDopravyEventHandler
    Public Event eZmenaBankUctu As eZmenaBankUctuEventHandler
    ''' <summary>
    ''' Raised by the find button just before Hledej runs. Pressing Enter searches without raising
    ''' it.
    ''' </summary>
    Public Event eClickFind As eClickFindEventHandler

#Region "Funkce"


#Region "Tlačítka"

    ''' <summary>
    ''' Exits in design mode because the lookups below read data that is not there in the designer.
    ''' </summary>
    Private Sub SetTlacitka()
        If Me.DesignMode Then Exit Sub

        'seda pokud jsou zpet tlacitka
        If PartnerHistory.Count < 2 Then
            ' With fewer than two history entries there is nowhere to move. The later branches
            ' treat PartnerHistoryIndex as running from 1 to PartnerHistory.Count. For example,
            ' Count 3 and index 3 enables Prev and disables Next, and index 2 enables both. An
            ' index outside 1..Count with Count >= 2 matches no branch and leaves the buttons
            ' unchanged.
            Me.TxtHledatFirmu.ButtonsRight("Prev").Enabled = False
            Me.TxtHledatFirmu.ButtonsRight("Next").Enabled = False
        ElseIf (PartnerHistoryIndex > 1 And PartnerHistoryIndex < PartnerHistory.Count) Then
            Me.TxtHledatFirmu.ButtonsRight("Prev").Enabled = True
            Me.TxtHledatFirmu.ButtonsRight("Next").Enabled = True
        ElseIf PartnerHistoryIndex = PartnerHistory.Count Then
            Me.TxtHledatFirmu.ButtonsRight("Prev").Enabled = True
            Me.TxtHledatFirmu.ButtonsRight("Next").Enabled = False
        ElseIf PartnerHistoryIndex = 1 Then
            Me.TxtHledatFirmu.ButtonsRight("Prev").Enabled = False
            Me.TxtHledatFirmu.ButtonsRight("Next").Enabled = True
        End If

        'zobrazit ICO/DIC/ICZ
        If Me.ViewIcoDic Then
            ' Only a loaded contact (id above 0) is checked by region. CZSK shows the panel and
            ' the ICO field. SK shows the panel without ICO. CZ hides the panel and shows
            ' pb_RegistrCisla. Any other region leaves visibility as it was. With no contact the
            ' CZSK layout is used.
            If Me.iIDKontakt > 0 Then
                Select Case Partner.Region(Me.iIDKontakt).IDRegion
                    Case WorldRegions.Region.Regions.CZSK
                        Me.pn_Ico_Dic.Visible = True
                        Me.capt_ICO.Visible = True
                        Me.TxtICO.Visible = True
                        Me.pb_RegistrCisla.Visible = False
                    Case WorldRegions.Region.Regions.SK
                        Me.pn_Ico_Dic.Visible = True
                        Me.capt_ICO.Visible = False
                        Me.TxtICO.Visible = False
                        Me.pb_RegistrCisla.Visible = False
                    Case WorldRegions.Region.Regions.CZ
                        Me.pn_Ico_Dic.Visible = False
                        Me.capt_ICO.Visible = False
                        Me.TxtICO.Visible = False
                        Me.pb_RegistrCisla.Visible = True
                End Select
            Else
                Me.pn_Ico_Dic.Visible = True
                Me.capt_ICO.Visible = True
                Me.TxtICO.Visible = True
                Me.pb_RegistrCisla.Visible = False
            End If
        End If
        'tohle disabluje tlacitka pokud neni vybran kontakt
        If Me.iIDKontakt = -1 Then
            'Toolbars
            Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            ' Only exactly -1 disables the tools and the clear button. Any other id, including 0,
            ' enables all of them.
            Me.UltraToolbarsManager1.Tools("Remove").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("Stat_Obrat").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("DodSlevy").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("Zavazky").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("CenAkce_Odber").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("CenAkce_Dodav").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("SetDodavatel").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("SetEshopAccess").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("SetOdberatel").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("Minicross").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("BonusPoints").SharedProps.Enabled = False
            Me.TxtHledatFirmu.ButtonsRight("clear").Enabled = False
            Me.UltraToolbarsManager1.Tools("ZobrazitProdej").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("Realizace").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("Rezervace").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("Fakturace").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("SetCeny").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("Tools").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("SendSMS").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("Print").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("Vozidla").SharedProps.Enabled = False

        Else
            'Toolbars
            Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("Remove").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("Stat_Obrat").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("DodSlevy").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("Zavazky").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("CenAkce_Odber").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("CenAkce_Dodav").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("SetDodavatel").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("SetEshopAccess").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("SetOdberatel").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("Minicross").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("BonusPoints").SharedProps.Enabled = True
            Me.TxtHledatFirmu.ButtonsRight("clear").Enabled = True
            Me.UltraToolbarsManager1.Tools("ZobrazitProdej").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("Realizace").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("Rezervace").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("Fakturace").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("SetCeny").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("Tools").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("SendSMS").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("Print").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("Vozidla").SharedProps.Enabled = True

        End If
    End Sub

#End Region

#Region "Hledání"

    ''' <summary>
    ''' Every button path runs inside one Try, so an exception from a dialog, a load or a history
    ''' lookup ends the click without reaching the caller.
    ''' </summary>
    Private Sub TxtHledatFirmu_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtHledatFirmu.EditorButtonClick
        Try
            Select Case e.Button.Key
                Case "find"
                    RaiseEvent eClickFind()
                    Me.Hledej(Me.TxtHledatFirmu.Text)
                Case "clear"
                    ' Passes -1, the id SetTlacitka treats as no contact selected, then returns
                    ' focus to the search box if it is shown.
                    Me.Nacist_Firmu(-1)
                    If Me.TxtHledatFirmu.Visible Then Me.TxtHledatFirmu.Focus()
                Case "SPZ"
                    ' The dialog starts from the current search text. It is disposed whether or
                    ' not the user confirms.
                    Dim frm As New frmVozidlaHledani(TxtHledatFirmu.Text)
                    If frm.ShowDialog = DialogResult.OK Then
                        Me.Nacist_Firmu(frm.IDPartner)
                        RaiseEvent eZmenaSPZ(frm.IDVozidlo)
                    End If
                    frm.Dispose()
                Case "Prev"
                    ' Moves the index before loading. These branches do no bounds check and depend
                    ' on SetTlacitka having disabled Prev at the first entry and Next at the last.
                    PartnerHistoryIndex -= 1
                    Nacist_Firmu(PartnerHistory.Item(PartnerHistoryIndex))
                Case "Next"
                    PartnerHistoryIndex += 1
                    Nacist_Firmu(PartnerHistory.Item(PartnerHistoryIndex))
            End Select
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TxtHledatFirmu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtHledatFirmu.KeyDown
        ' Shift+Enter goes to the vehicle search with the same steps as the SPZ button. Plain
        ' Enter searches and remembers the text in the dropdown.
        If e.KeyCode = Keys.Enter And e.Shift = True Then
            Dim frm As New frmVozidlaHledani(TxtHledatFirmu.Text)
            If frm.ShowDialog = DialogResult.OK Then
                Me.Nacist_Firmu(frm.IDPartner)
                RaiseEvent eZmenaSPZ(frm.IDVozidlo)
            End If
            frm.Dispose()
        ElseIf e.KeyCode = Keys.Enter And Not e.Shift Then
            Me.Hledej(Me.TxtHledatFirmu.Text)
            Me.AddHledanyText(Me.TxtHledatFirmu.Text)
        ElseIf e.KeyCode = Keys.Escape Then
            ' The two checks run in order, so one press does only one thing. With "abc" typed, the
            ' first Escape clears the text. A second Escape on the now-empty box resets to no
            ' contact via Nacist_Firmu(-1).
            If Trim(Me.TxtHledatFirmu.Text) = "" Then Me.Nacist_Firmu(-1)
            If Trim(Me.TxtHledatFirmu.Text) <> "" Then Me.TxtHledatFirmu.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Adds the text as both data value and display text, skipping it if an item with the same
    ''' DataValue is already listed, so repeated searches do not pile up duplicates.
    ''' </summary>
    Public Sub AddHledanyText(ByVal Text As String)
        Try

            For i As Integer = 0 To TxtHledatFirmu.Items.Count - 1
                If TxtHledatFirmu.Items(i).DataValue = Text Then Exit Sub
            Next

            TxtHledatFirmu.Items.Add(Text, Text)

        Catch ex As Exception

        End Try
    End Sub

    Public Property HoldSearchHistory() As Boolean
        Get
            Return _HoldSearchHistory
        End Get
        Set(ByVal value As Boolean)
            _HoldSearchHistory = value
        End Set
    End Property

    Public Property IDKontakt() As Integer
        Get
            Return iIDKontakt
        End Get
        Set(ByVal value As Integer)
            ' The setter does not store the value itself. It loads the partner, which is expected
            ' to set iIDKontakt. It is skipped in design mode so the designer setting the property
            ' does not trigger a load.
            If Not Me.DesignMode Then
                Me.Nacist_Firmu(value)
            End If
        End Set
    End Property

    Public ReadOnly Property IDProvozovna() As Integer
        Get
            Return iIDProvozovna
        End Get
    End Property
    Public ReadOnly Property IDPrijemce() As Integer
        Get
            Return iIDPrijemce
        End Get
    End Property
    Public ReadOnly Property IDDoprava() As Integer
        Get
            Return Me.iIDDoprava
        End Get
    End Property
    Public Property HledanyText() As String
        Get
            Return TxtHledatFirmu.Text
        End Get
        Set(ByVal value As String)
            TxtHledatFirmu.Text = value
        End Set
    End Property

    Private _HoldSearchHistory As Boolean

#End Region

    Private Sub CboProvozovna_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboProvozovna.ValueChanged
        Try
            ' Throws when nothing is selected (SelectedItem is Nothing). The Catch then resets the
            ' id to -1 and raises eZmenaProvozovny with -1.
            iIDProvozovna = CboProvozovna.SelectedItem.DataValue
            ' Before Loaded, only the id is stored and the event raised. Recipient and transport
            ' are left alone.
            If Loaded Then
                ' A branch other than the contact itself becomes its own recipient and uses its
                ' own transport service, and listeners are told about the new recipient here.
                ' Choosing the contact itself restores the contact's stored recipient and
                ' transport instead.
                If iIDProvozovna <> iIDKontakt Then
                    iIDDoprava = Partner.IDDopravniSluzba(iIDProvozovna, Now)
                    iIDPrijemce = iIDProvozovna
                    RaiseEvent eZmenaPrijemce(Me.iIDPrijemce)
                Else
                    iIDDoprava = Partner.IDDopravniSluzba(iIDKontakt, Now)
                    iIDPrijemce = Partner.IDPrijemce(iIDKontakt, Now)
                End If
                Dim i As Integer
                ' The loop does not stop early, so if several items carry the recipient id, the
                ' last match is selected. If none match, the selection stays as it was.
                For i = 0 To CboPrijemce.Items.Count - 1
                    If CboPrijemce.Items(i).DataValue = iIDPrijemce Then CboPrijemce.SelectedIndex = i
                Next
                ' The payment type is read from the contact, not the selected branch, while the
                ' preselected transport comes from whichever branch was used above.
                Me.Nacist_Dopravy(Partner.PaymentType(iIDKontakt), Me.iIDDoprava)
            End If
            RaiseEvent eZmenaProvozovny(CInt(CboProvozovna.SelectedItem.DataValue))
        Catch ex As Exception
            iIDProvozovna = -1
            RaiseEvent eZmenaProvozovny(-1)
        End Try

    End Sub

    Private Sub CboPrijemce_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboPrijemce.ValueChanged
        Try
            ' An empty selection throws here and is reported as recipient -1.
            iIDPrijemce = CboPrijemce.SelectedItem.DataValue
            RaiseEvent eZmenaPrijemce(CboPrijemce.SelectedItem.DataValue)
        Catch ex As Exception
            iIDPrijemce = -1
            RaiseEvent eZmenaPrijemce(-1)
        End Try
    End Sub
    Private Sub CboUcty_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboUcty.ValueChanged
        Try
            ' On failure, listeners get -1 and an empty display text.
            iIDBankUcet = CboUcty.SelectedItem.DataValue
            RaiseEvent eZmenaBankUctu(CboUcty.SelectedItem.DataValue, CboUcty.SelectedItem.DisplayText)

        Catch ex As Exception
            iIDBankUcet = -1
            RaiseEvent eZmenaBankUctu(-1, "")
        End Try
    End Sub

    Private Sub CboDoprava_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboDoprava.ValueChanged
        Try
            ' Same pattern as the other combos: the selected DataValue becomes iIDDoprava, and any
            ' failure is reported as -1.
            iIDDoprava = CboDoprava.SelectedItem.DataValue
            RaiseEvent eZmenaDopravy(CboDoprava.SelectedItem.DataValue)
        Catch ex As Exception
            iIDDoprava = -1
            RaiseEvent eZmenaDopravy(-1)
        End Try
    End Sub


    Private Sub Nacist_Ucty(ByVal IDKontakt As Integer)
        Dim Sql As String
        Dim Rd As SqlClient.SqlDataReader
        Dim Cmd As SqlClient.SqlCommand
        Dim Overeni As String
        Dim Hlavni As String
        Dim Podepsany As String
        Try
            Me.CboUcty.Items.Clear()
            ' With no contact, the combo holds one translated placeholder with value -1, is
            ' disabled, and has that placeholder selected.
            If IDKontakt = -1 Then
                Me.CboUcty.Items.Add(-1, TSaver.TranslateObject("(není)"))
                Me.CboUcty.Enabled = False
                Me.CboUcty.SelectedIndex = 0
                Exit Sub
            Else
                Me.CboUcty.Enabled = True
            End If

            ' Sorting by Je_Hlavni descending, with NULL treated as 0, puts the main account
            ' first, so the SelectedIndex = 0 below picks it by default.
            Sql = "SELECT     ID,UCET,Mena,Poznamka,Overeny,Hlavni,Podepsany   " & _
                        "FROM       v_KONTAKTY_Bankucet " & _
                        "Where      ID_Kontakt = @IDKontakt ORDER BY isnull(Je_Hlavni,0) DESC"

            ' Runs on the shared NETCore.Database.Connection and closes the reader and command
            ' through NETCore.Database.Close after reading.
            Cmd = New SqlClient.SqlCommand(Sql, NETCore.Database.Connection)
            Cmd.Parameters.AddWithValue("@IDKontakt", IDKontakt)
            Rd = Cmd.ExecuteReader
            While Rd.Read
                ' The markers are reset on each row so flags do not carry over from the previous
                ' account.
                Overeni = ""
                Hlavni = ""
                Podepsany = ""
                If Trim(CStr(Rd.Item("Overeny") & "")) = "ANO" Then Overeni = "[O]"
                If Trim(CStr(Rd.Item("Hlavni") & "")) = "ANO" Then Hlavni = "[H]"
                If Trim(CStr(Rd.Item("Podepsany") & "")) = "ANO" Then Podepsany = "[P]"
                ' The display text is account, currency in parentheses, note, then markers. For
                ' example, Ucet "A1", Mena "EUR", Poznamka "x", with Overeny and Podepsany both
                ' "ANO", gives "A1 (EUR) x [O][P]".
                Me.CboUcty.Items.Add(Rd.Item("ID"), Trim(CStr(Rd.Item("Ucet") & "")) & " (" & Trim(CStr(Rd.Item("Mena") & "")) & ") " & Rd.Item("Poznamka") & " " & Overeni & Hlavni & Podepsany)
            End While
            NETCore.Database.Close(Rd, Cmd)
            ' A contact with no accounts gets the same disabled -1 placeholder as the no-contact
            ' case.
            If Me.CboUcty.Items.Count = 0 Then
                Me.CboUcty.Items.Add(-1, TSaver.TranslateObject("(není)"))
                Me.CboUcty.Enabled = False
            Else
                Me.CboUcty.Enabled = True
            End If
            If Me.CboUcty.Items.Count > 0 Then
                Me.CboUcty.SelectedIndex = 0
            End If
        Catch ex As Exception
            ' Any database or reading error is shown to the user as a translated message box and
            ' is not passed to the caller.
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

#End Region


End Class
