' Sets up and drives the product search area of the contact center form: the constructor fills the
' "where" and "how" search combos, prepares the partner info and basket controls, and shows the
' phone tabs only when the licence allows them. Keystrokes on the form and in the search box lead
' to the search routines. Enter runs HledatZbozi or the fulltext search depending on a user
' setting, and the function keys run the fulltext, cross, minicross, TecDoc number and OE
' searches; most of these first write the text to the search history table. SetFindButtons runs
' after each text or combo change so the buttons match the typed text and the chosen field. The
' Loaded flag keeps the form's key handling inactive until the constructor has finished.
Imports Core
Imports Core.Enums
Imports IxleZa.Partneri
Imports Ixleza.CRM
Imports Ixleza.Controls
Imports Ixleza.Scheduler
Imports Ixleza.ZakazkovyRezim
Imports Ixleza.Dodavatele
Imports Core.NETCore.Catalogs
Imports UI = Ixleza.Controls.UI
Imports Core.Shared
Imports Core.Shared.NETCore.Produkty.Enums
Imports Infragistics.Win.UltraWinTabControl

Imports Ixleza

Partial Public Class frmContactCenter
    Inherits IForm

    ''' <summary>
    ''' Set to True only as the last step of the constructor outside design mode;
    ''' frmContactCenter_KeyDown ignores all keys until then.
    ''' </summary>
    Public Loaded As Boolean = False
    ''' <summary>
    ''' Read from the user's welcome page setting in the constructor; when True, Enter in the search
    ''' box runs HledatFulltext instead of HledatZbozi.
    ''' </summary>
    Public OnEnterSearchFullText As Boolean = False

#Region "Form render a vykresleni"

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        If Not Me.DesignMode Then
            NETCore.SystemResources.ResourceManager.RegisterForm(Me)

            ' The order of these items matters: KeyDown, SetFindButtons and HledatZbozi work with
            ' SelectedIndex, so index 0 is product number, 1 name, 2 manufacturer and so on; for
            ' example F10 selects index 3, the internal note.
            CboHledatKde.Items.Clear()
            CboHledatKde.Items.Add(FindOptions.ProductNumber, "Číslo produktu")
            CboHledatKde.Items.Add(FindOptions.ProductName, "Název")
            CboHledatKde.Items.Add(FindOptions.Manufacturer, "Výrobce/značka")
            CboHledatKde.Items.Add(FindOptions.Note, "Poznámka (interní)")
            CboHledatKde.Items.Add(FindOptions.WebContentShort, "Popis pro eshop")
            CboHledatKde.Items.Add(FindOptions.OE_Number, "OE číslo")
            CboHledatKde.Items.Add(FindOptions.All, "Libovolné pole")
            CboHledatKde.SelectedIndex = 0

            ' Each entry carries a MetodaHledani value, which HledatZbozi passes to List_Skupiny
            ' as the item's DataValue.
            cboHledatJak.Items.Clear()
            cboHledatJak.Items.Add(MetodaHledani.Begin, Translator.LocalizedStringByKey("<LS:408#>"))
            cboHledatJak.Items.Add(MetodaHledani.Exact, Translator.LocalizedStringByKey("<LS:409#>"))
            cboHledatJak.Items.Add(MetodaHledani.Any, Translator.LocalizedStringByKey("<LS:410#>"))
            cboHledatJak.Items.Add(MetodaHledani.Includes, Translator.LocalizedStringByKey("<LS:411#>"))
            cboHledatJak.SelectedIndex = 0
            txtHledat.Text = ""

            txtHledat.Focus()
            CtlPartnerCreditInfo1.InitControl(-1)
            CtlPartnerSellInfo1.InitControl(-1)
            ' The basket properties are assigned before IsInitialized is set and Nacist is called,
            ' so the first load already uses the user's all-centres setting and partner id -1.
            AX_Manager_Kosik1.ZobrazitVsechnaStrediska = Core.Settings.User.ConatactCenter.ZobrazovatVsechnaStrediska(CurrentConnection.mdCurrent.User.ID)
            AX_Manager_Kosik1.IDPartner = -1
            AX_Manager_Kosik1.IsInitialized = True
            AX_Manager_Kosik1.Nacist(0, "", False)
            OnEnterSearchFullText = Core.Settings.User.WelcomePage.OnEnterSearchFullText(CurrentConnection.mdCurrent.User.ID)

            ' Both branches set all three phone tabs, so their visibility always follows the phone
            ' server licence and never the designer defaults.
            If CurrentConnection.mdCurrent.Licence.ServerSide.PhoneServer.Allowed Then
                tbPhones_Customer.Tabs.Item("LineState").Visible = True
                tbPhones_Customer.Tabs.Item("LineLastCalls").Visible = True
                tbPhones_Customer.Tabs.Item("LineMissedCalls").Visible = True
            Else
                tbPhones_Customer.Tabs.Item("LineState").Visible = False
                tbPhones_Customer.Tabs.Item("LineLastCalls").Visible = False
                tbPhones_Customer.Tabs.Item("LineMissedCalls").Visible = False
            End If
            ' When the user keeps warnings as a tab, the customer control's own warnings view is
            ' switched off.
            If Core.Settings.User.ConatactCenter.VystrahyJakoZalozka(CurrentConnection.mdCurrent.User.ID) = True Then
                AX_Zakaznik1.ViewVystrahy = False
            End If

            ShowMinimizedInfo()

            Loaded = True


        End If
    End Sub

    Private Sub btnHide_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHide.Click
        ' Layout is suspended so that swapping the full partner panel for the minimized panel, or
        ' back, causes a single layout pass.
        Me.SuspendLayout()
        If pnMinimized.Visible Then
            pnPartner_OtherInfo.Visible = True

            pnMinimized.Visible = False
        Else
            pnPartner_OtherInfo.Visible = False
            pnMinimized.Visible = True
        End If
        Me.ResumeLayout()
    End Sub


    Private Sub frmContactCenter_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub



    Private Sub frmContactCenter_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If Not Loaded Then
            Exit Sub
        End If
        ' Ctrl+F1 to Ctrl+F3 select indices 0 to 2 and plain F10 to F12 select indices 3 to 5; the
        ' "any field" entry at index 6 has no shortcut.
        Select Case e.KeyCode

            Case Keys.F1
                If e.Control Then
                    CboHledatKde.SelectedIndex = 0
                End If
            Case Keys.F2
                If e.Control Then
                    CboHledatKde.SelectedIndex = 1
                End If
            Case Keys.F3
                If e.Control Then
                    CboHledatKde.SelectedIndex = 2
                End If

            Case Keys.F10
                CboHledatKde.SelectedIndex = 3
            Case Keys.F11
                CboHledatKde.SelectedIndex = 4
            Case Keys.F12
                CboHledatKde.SelectedIndex = 5
            ' Escape works in steps: in a filled search box it clears the text, in an empty one it
            ' jumps to the customer company search, and from anywhere else it returns to the
            ' search box with its text selected.
            Case Keys.Escape
                If txtHledat.Focused Then
                    If txtHledat.Text.Length > 0 Then
                        txtHledat.Text = ""
                        SetFindButtons()
                    Else
                        AX_Zakaznik1.TxtHledatFirmu.Focus()
                        AX_Zakaznik1.TxtHledatFirmu.SelectAll()
                    End If
                Else
                    txtHledat.Focus()
                    txtHledat.TextField.SelectAll()
                End If
            Case Keys.H
                ' The comparison binds first, so this is Ctrl+H without Alt.
                If (e.Control And e.Alt = False) Then
                    ShowSearchHistory()
                End If
        End Select
    End Sub

    Private Sub txtHledat_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtHledat.EditorButtonClick
        Select Case e.Button.Key
            Case "FindClear"
                txtHledat.Text = ""

            Case "History"
                ShowSearchHistory()
        End Select
    End Sub

    Private Sub tbSearch_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles tbSearch.SelectedTabChanged
        Select Case e.Tab.Key
            Case "TecDoc"

        End Select

    End Sub

    Private Sub tbSearch_SelectedTabChanging(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangingEventArgs) Handles tbSearch.SelectedTabChanging
        ' Switching to the Katalog or Vlastnosti tab is cancelled and a message is shown instead,
        ' so the current tab stays selected.
        Select Case e.Tab.Key
            Case "Katalog"
                e.Cancel = True
                UI.MsgboxTranslated(Translator.LocalizedString(372), MsgBoxStyle.Information, Nothing, "")
            Case "Vlastnosti"
                e.Cancel = True
                UI.MsgboxTranslated(Translator.LocalizedString(373), MsgBoxStyle.Information, Nothing, "")
        End Select
    End Sub

    ''' <summary>
    ''' The history dialog hands back the chosen text through its Tag on OK; it is disposed in every
    ''' case because a form shown with ShowDialog is not disposed when it closes.
    ''' </summary>
    Private Sub ShowSearchHistory()
        Dim sh As New frmSearchHistory
        If sh.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtHledat.Text = sh.Tag
            txtHledat.Focus()
            txtHledat.TextField.SelectAll()

        End If
        sh.Dispose()
    End Sub

    ''' <summary>
    ''' Stores the untrimmed search text for the current user as a parameter value; any database
    ''' exception is not caught here and reaches the key handler that called it.
    ''' </summary>
    Private Sub SaveSearchHistoryItem()

        Dim Cmd As New SqlClient.SqlCommand("INSERT INTO GLOBAL_ManagerSearchHistory (Text,ID_Uzivatel) SELECT @Text, @ID_Uzivatel ", Database.Connection)
        Cmd.Parameters.AddWithValue("@Text", Me.txtHledat.Text)
        Cmd.Parameters.AddWithValue("@ID_Uzivatel", CurrentConnection.mdCurrent.User.ID)
        Cmd.ExecuteNonQuery()
        Database.Close(Cmd)
    End Sub

    Private Sub txtHledat_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHledat.KeyDown

        If e.KeyCode = Keys.Enter Then
            ' Only Enter checks the length, after trimming; for example " a " trims to one
            ' character, so the message is shown and neither history nor search runs.
            If Trim(txtHledat.Text).Length >= 2 Then
                SaveSearchHistoryItem()
                If Not OnEnterSearchFullText Then
                    HledatZbozi()
                Else
                    HledatFulltext()
                End If
            Else
                UI.MsgboxTranslated("Pro hledání musí být zadány nejméně 3 znaky.", MsgBoxStyle.Information, Nothing, "")
            End If
        End If

        ' F5 to F9 run without a length check; F7 (minicross) is the only one that does not write
        ' history.
        If e.KeyCode = Keys.F5 Then
            SaveSearchHistoryItem()
            HledatFulltext()
        End If
        If e.KeyCode = Keys.F6 Then
            SaveSearchHistoryItem()
            HledatvCrossu()
        End If
        If e.KeyCode = Keys.F7 Then
            HledatMinicross()
        End If
        If e.KeyCode = Keys.F8 Then
            SaveSearchHistoryItem()
            Core.NETCore.Catalogs.Tecdoc.TecDocInterface.GetInterface.SearchNumber(Me.txtHledat.Text)
        End If
        If e.KeyCode = Keys.F9 Then
            SaveSearchHistoryItem()
            HledatOE()
        End If
    End Sub


    Private Sub txtHledat_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHledat.KeyUp
        ' Plain Insert with no modifier creates a group from the typed text in fast mode; a
        ' positive id is then loaded through DoplnZbozi, and 0 or a negative id does nothing.
        If e.KeyCode = Keys.Insert And e.Shift = False And e.Control = False And e.Alt = False Then
            Dim idSkupina As Integer
            idSkupina = Core.NETCore.Produkty.Skupina.GetNew.AddGroupFastMode(Me.txtHledat.Text, "", "", -1, "", 0, True, False, False)
            If idSkupina > 0 Then
                DoplnZbozi(idSkupina)
            End If

        End If
    End Sub

    Private Sub txtHledat_OnCarSelect(ByVal ManuID As Integer, ByVal ModelID As Integer, ByVal EngineID As Integer) Handles txtHledat.OnCarSelect
        Core.NETCore.Catalogs.Tecdoc.TecDocInterface.GetInterface.SearchCar(ManuID, ModelID, EngineID)
    End Sub


    Private Sub txtHledat_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHledat.ValueChanged
        SetFindButtons()
    End Sub

    Private Sub CboHledatKde_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboHledatKde.ValueChanged
        SetFindButtons()
        txtHledat.Focus()
        txtHledat.TextField.SelectAll()
    End Sub

    Private Sub cboHledatJak_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboHledatJak.ValueChanged
        SetFindButtons()
        txtHledat.Focus()
        txtHledat.TextField.SelectAll()
    End Sub
    ''' <summary>
    ''' There are three states: empty text disables every find button; text containing "&gt;"
    ''' enables only the catalog button and locks the criteria panel; otherwise catalog and fulltext
    ''' are on, cross needs index 0 or 1, and minicross and TecDoc need index 0. For example,
    ''' manufacturer (index 2) turns off cross, minicross and TecDoc.
    ''' </summary>
    Private Sub SetFindButtons()
        If Trim(txtHledat.Text).Length = 0 Then
            pnSearchCriteria.Enabled = True
            btnKatalog.Enabled = False
            btnMinicross.Enabled = False
            btnTecDoc.Enabled = False
            btnCross.Enabled = False
            btnFullText.Enabled = False
        ElseIf txtHledat.Text.Contains(">") Then
            pnSearchCriteria.Enabled = False
            btnKatalog.Enabled = True
            btnMinicross.Enabled = False
            btnTecDoc.Enabled = False
            btnCross.Enabled = False
            btnFullText.Enabled = False
        Else
            pnSearchCriteria.Enabled = True
            btnKatalog.Enabled = True
            btnFullText.Enabled = True
            If CboHledatKde.SelectedIndex > 1 Then
                btnCross.Enabled = False
            Else
                btnCross.Enabled = True
            End If
            If CboHledatKde.SelectedIndex > 0 Then
                btnMinicross.Enabled = False
                btnTecDoc.Enabled = False
            Else
                btnMinicross.Enabled = True
                btnTecDoc.Enabled = True
            End If
        End If
        ' This licence check runs last and overrides the states above, so with a TecDoc licence
        ' the button is enabled even when the text is empty.
        If CurrentConnection.mdCurrent.Licence.ClientSide.TecDoc.Allowed Then
            btnTecDoc.Enabled = True
        Else
            btnTecDoc.Enabled = False
        End If
    End Sub

    Public Sub HledatZbozi()
        Try


            ' The trimmed text is written back, so the box and every later search in this method
            ' use the same value.
            Me.txtHledat.Text = Trim(Me.txtHledat.Text)

            ' The result is one of three cases: -2 leads to the alternative search offer, -1 does
            ' nothing, and any other value is a group id to load.
            Dim idskupina As Integer = Core.NETCore.Produkty.UI.List_Skupiny(Me.txtHledat.Text, Me.cboHledatJak.SelectedItem.DataValue, Me.CboHledatKde.SelectedItem.DataValue, True, False, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, False)

            If idskupina = -2 Then
                ' Fields beyond name only get a message; for product number or name the
                ' SecondFindOptions dialog offers the same alternatives SetFindButtons would
                ' allow. Its flags are cross (always True here), minicross and TecDoc (index 0
                ' only), so name gives (True, False, False).
                If Me.CboHledatKde.SelectedIndex > 1 Then
                    UI.MsgboxTranslated(Translator.LocalizedString(375), MsgBoxStyle.Information, Nothing, "")
                Else
                    Dim tb As New SecondFindOptions(CBool(IIf(Me.CboHledatKde.SelectedIndex > 1, False, True)), CBool(IIf(Me.CboHledatKde.SelectedIndex > 0, False, True)), CBool(IIf(Me.CboHledatKde.SelectedIndex > 0, False, True)), Me.txtHledat.Text)
                    If tb.ShowDialog = Windows.Forms.DialogResult.OK Then
                        ' Val of Tag & "" turns a missing Tag into 0, so no search runs; 1, 2 and
                        ' 3 choose minicross, cross and the TecDoc number search.
                        Select Case Val(tb.Tag & "")
                            Case 1
                                HledatMinicross()
                            Case 2
                                HledatvCrossu()
                            Case 3
                                Core.NETCore.Catalogs.Tecdoc.TecDocInterface.GetInterface.SearchNumber(Me.txtHledat.Text)
                        End Select
                    End If
                End If
                ' Leaving here keeps -2 from reaching DoplnZbozi.
                Exit Sub
            End If

            If idskupina <> -1 Then
                DoplnZbozi(idskupina)
            End If

        Catch ex As Exception
            ' Any exception from the lookup or the follow-up searches ends up here, and its
            ' description is appended to the localized message.
            UI.MsgboxTranslated(Translator.LocalizedString(376) & Err.Description, MsgBoxStyle.Exclamation, Nothing, "")
        End Try
    End Sub

#End Region

End Class
