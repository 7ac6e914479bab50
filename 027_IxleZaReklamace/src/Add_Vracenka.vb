' Edits one VRACENKY row, chosen by the ID passed to the constructor. The constructor calls
' Nacist, which fills the header, partner, recipient and note, then loads the item grid, notes and
' files for the same ID. Ulozit writes the header back and clears AddNewMode on success. The
' shared UlozeniSelhalo flag tells the closing handler, the item-add handler and the stock button
' whether that save failed. Closing with OK saves; a row opened in add-new mode is deleted with
' its VRACENKY_Polozky rows if the form closes any other way before a save.
Imports Ixleza.Controls
Imports Ixleza.Controls.UI
Imports System.Data.SqlClient
Imports System.Reflection

Public Class Add_Vracenka

    ''' <summary>
    ''' True while the row is not yet saved from this form: Nacist shows a temporary number and
    ''' session values, Ulozit assigns a final number, and closing without OK deletes the row.
    ''' Cleared after the first successful save.
    ''' </summary>
    Private AddNewMode As Boolean = False
    Private iID As Integer = -1
    ''' <summary>
    ''' Stays False until the constructor has finished Nacist, so cboPrijemce_ValueChanged ignores
    ''' changes raised while the recipient list is first filled.
    ''' </summary>
    Private Loaded As Boolean = False
    ''' <summary>
    ''' Reset at the start of each Ulozit call and set only in its Catch; callers read it right
    ''' after calling Ulozit.
    ''' </summary>
    Private UlozeniSelhalo As Boolean = False


    Sub New(ByVal ID As Integer, ByVal AddNewMode As Boolean)

        '
        'Toto volání aplikace Windows Form Designer je vyžadováno.
        '
        InitializeComponent()

        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)

        Me.IxlezaCaption1.Caption = Translator.LocalizedString(220)
        Me.IxlezaCaption1.Description = Translator.LocalizedString(221)

        ' Both fields must be set before Nacist, which reads them.
        iID = ID
        Me.AddNewMode = AddNewMode

        Nacist()

        Loaded = True

    End Sub

    Public ReadOnly Property ID() As Integer
        Get
            Return iID
        End Get
    End Property

    ''' <summary>
    ''' In add-new mode the number, user, date and centre come from the current session and server
    ''' date, not from the row; partner, recipient and note always come from the row. If no row
    ''' matches, the header stays empty but items, notes and files are still loaded for iID.
    ''' </summary>
    Private Sub Nacist()
        ' Lets the form repaint so the wait cursor shows before the blocking query.
        System.Windows.Forms.Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()

        Dim cmd As New SqlClient.SqlCommand
        Dim RS As SqlClient.SqlDataReader = Nothing
        cmd.Connection = Core.NETCore.Database.Connection
        Try

            cmd.CommandText = "SELECT * from VRACENKY where ID=" & iID
            RS = cmd.ExecuteReader()
            If RS.Read Then
                If AddNewMode Then
                    ' Shown only; the final number is drawn in Ulozit at the first save.
                    Me.LblCislo.Text = Core.NETCore.DocumentSeries.Series.GetTemporarySeries(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Core.NETCore.DocumentSeries.Enums.DocumentType.ZpetnyList)
                    Me.Text = "Zpětný list č." & Me.LblCislo.Text
                    Me.LblUzivatel.Text = Core.CurrentConnection.mdCurrent.User.UserName
                    Me.LblDatumZavedeni.Text = Format(Core.DateTime.ServerDateTime.ServerDate, "dd.MM.yyyy")
                    Me.LblStredisko.Text = Core.NETCore.Strediska.Stredisko.Nazev(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko, True)
                Else
                    Me.LblCislo.Text = Trim(RS.Item("Cislo") & "")
                    Me.Text = "Zpětný list č." & Me.LblCislo.Text
                    Me.LblUzivatel.Text = Core.NETCore.Users.User.JmenoUzivatele(Val(RS.Item("ID_Uzivatel") & ""), "")
                    Me.LblDatumZavedeni.Text = Trim(RS.Item("Datum") & "")
                    Me.LblStredisko.Text = Core.NETCore.Strediska.Stredisko.Nazev(Val(RS.Item("ID_Stredisko") & ""), True)
                End If
                ' The partner must be set first, because FillListOfProvozovny lists recipients for
                ' this IDKontakt and preselects the stored ID_Prijemce.
                Me.CtlPartner1.IDKontakt = Val(RS.Item("ID_Kontakt") & "")

                Core.NETCore.Partneri.UI.FillListOfProvozovny(Me.cboPrijemce, Me.CtlPartner1.IDKontakt, Val(RS.Item("ID_Prijemce") & ""), False)
                Me.TxtPoznamka.Text = Trim(RS.Item("Poznamka") & "")
            End If


            ' Items depend on partner and selected recipient; the last argument is False here and
            ' True when the recipient changes later.
            Me.Synaptic_Vracenky_Polozky1.Nacist(iID, Me.CtlPartner1.IDKontakt, Me.cboPrijemce.SelectedItem.DataValue, False)
            Me.Notes1.Nacist(iID, Core.IO.Files.Enums.AttachDocType.ZpetnyList)
            Me.FilesView1.Nacist(iID, Core.IO.Files.Enums.AttachDocType.ZpetnyList)

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, MethodInfo.GetCurrentMethod)
        Finally
            ' Runs even when loading failed, so the reader and command are closed and the stock
            ' button state is still set.
            Core.NETCore.Database.Close(RS, cmd)

            Me.NacistStavZpracovani()
        End Try
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Both branches run an UPDATE by ID and none inserts, so the row must already exist. The note
    ''' is cut to 500 characters.
    ''' </summary>
    Private Sub Ulozit()
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor

        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()

        Dim cmd As SqlCommand
        UlozeniSelhalo = False
        Try

            Select Case AddNewMode
                Case False
                    cmd = New SqlClient.SqlCommand("UPDATE VRACENKY SET " & _
                                           "ID_Kontakt=@ID_Kontakt, " & _
                                           "ID_Prijemce=@ID_Prijemce, " & _
                                           "Poznamka=@Poznamka " & _
                                           "where ID=@ID", Core.NETCore.Database.Connection)
                    cmd.Parameters.AddWithValue("@ID_Kontakt", Me.CtlPartner1.IDKontakt)
                    cmd.Parameters.AddWithValue("@ID_Prijemce", Me.cboPrijemce.SelectedItem.DataValue)
                    cmd.Parameters.AddWithValue("@Poznamka", Strings.Left(Me.TxtPoznamka.Text, 500))
                    cmd.Parameters.AddWithValue("@ID", iID)
                    cmd.ExecuteNonQuery()
                Case True
                    cmd = New SqlClient.SqlCommand("UPDATE VRACENKY SET " & _
                                           "Cislo=@Cislo, " & _
                                           "Datum=getdate(), " & _
                                           "ID_Uzivatel=@ID_Uzivatel, " & _
                                           "ID_Stredisko=@ID_Stredisko, " & _
                                           "ID_Kontakt=@ID_Kontakt, " & _
                                           "ID_Prijemce=@ID_Prijemce, " & _
                                           "Poznamka=@Poznamka " & _
                                           "where ID=@ID", Core.NETCore.Database.Connection)
                    ' Called only in the add-new branch; if the update then fails, AddNewMode
                    ' stays True and the next save calls GetFinalSeries again.
                    cmd.Parameters.AddWithValue("@Cislo", Core.NETCore.DocumentSeries.Series.GetFinalSeries(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Core.NETCore.DocumentSeries.Enums.DocumentType.ZpetnyList).Number)
                    cmd.Parameters.AddWithValue("@ID_Uzivatel", Core.CurrentConnection.mdCurrent.User.ID)
                    cmd.Parameters.AddWithValue("@ID_Stredisko", Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)
                    cmd.Parameters.AddWithValue("@ID_Kontakt", Me.CtlPartner1.IDKontakt)
                    cmd.Parameters.AddWithValue("@ID_Prijemce", Me.cboPrijemce.SelectedItem.DataValue)
                    cmd.Parameters.AddWithValue("@Poznamka", Strings.Left(Me.TxtPoznamka.Text, 500))
                    cmd.Parameters.AddWithValue("@ID", iID)
                    cmd.ExecuteNonQuery()
            End Select

            Core.NETCore.Database.Close(cmd)

            ' Reached only after the update ran, so a failed first save keeps add-new behaviour,
            ' including deletion when the form is closed without OK.
            AddNewMode = False
        Catch ex As Exception
            UlozeniSelhalo = True
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, MethodInfo.GetCurrentMethod)
        End Try
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Close()
    End Sub
    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Close()
    End Sub
    Private Function ValidateForm() As Boolean

        Return True
    End Function
    ''' <summary>
    ''' With OK, the form saves and stays open if the save fails; ValidateForm returns True, so only
    ''' a failed save blocks closing. Any other result deletes a row that was never saved.
    ''' </summary>
    Private Sub Add_Vracenka_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        Select Case Me.DialogResult
            Case Windows.Forms.DialogResult.OK
                If ValidateForm() Then
                    Ulozit()
                    If UlozeniSelhalo Then e.Cancel = True
                Else
                    e.Cancel = True
                End If
            Case Else
                If AddNewMode Then DeleteOnCancelNew()
        End Select
    End Sub
    ''' <summary>
    ''' Removes the header through DeleteRecord, then its items matched by ID_Vracenka.
    ''' </summary>
    Private Sub DeleteOnCancelNew()
        Core.NETCore.Database.DeleteRecord("VRACENKY", iID, False, "")
        Dim cmd As New SqlClient.SqlCommand("DELETE VRACENKY_Polozky where ID_Vracenka=" & iID, Core.NETCore.Database.Connection)
        cmd.ExecuteNonQuery()
        Core.NETCore.Database.Close(cmd)
    End Sub

    ''' <summary>
    ''' Items need a saved header: in add-new mode the user is asked to save first, and answering No
    ''' or a failed save cancels the add.
    ''' </summary>
    Private Sub Synaptic_Vracenky_Polozky1_OnAdd(ByRef Cancel As Boolean) Handles Synaptic_Vracenky_Polozky1.OnAdd
        If Me.AddNewMode Then
            If MsgboxTranslated("Zpětný list zatím není uložen. Přejete si zpětný list uložit?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, Nothing, "") = MsgBoxResult.Yes Then
                Ulozit()
                Cancel = UlozeniSelhalo
            Else
                Cancel = True
            End If
        Else
            Cancel = False
        End If
    End Sub

    ''' <summary>
    ''' Stops unless OveritOpravneni passes for right 831. Saves first so the stock write sees the
    ''' current header, then reloads the items and re-evaluates the button.
    ''' </summary>
    Private Sub DescButtonHorizontal1_OnButtonclick() Handles DescButtonHorizontal1.OnButtonclick
        If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(831) Then Exit Sub

        Ulozit()
        If UlozeniSelhalo Then Exit Sub

        Core.NETCore.ZpetneListy.ZapisNaSklad.WriteOnStock(iID)
        Me.Synaptic_Vracenky_Polozky1.Nacist()

        NacistStavZpracovani()

    End Sub
    ''' <summary>
    ''' Uses Or rather than OrElse, so both checks query every time; the button is enabled when
    ''' either kind of item exists for iID.
    ''' </summary>
    Private Sub NacistStavZpracovani()

        If Core.NETCore.ZpetneListy.ZpetnyList.MaPolozkyVratka(iID) Or _
            Core.NETCore.ZpetneListy.ZpetnyList.MaPolozkyOdkup(iID) Then

            Me.DescButtonHorizontal1.Enabled = True
        Else
            Me.DescButtonHorizontal1.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Keeps the stock button in step with the item list after each edit.
    ''' </summary>
    Private Sub Synaptic_Vracenky_Polozky1_OnEdit(ByVal ItemsCount As Integer) Handles Synaptic_Vracenky_Polozky1.OnEdit
        NacistStavZpracovani()
    End Sub

    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        Core.Printing.UI.PrintDialogModal(8, Me.iID, "Zpětný list", Me, Me.CtlPartner1.IDKontakt)
    End Sub

    Private Sub cboPrijemce_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPrijemce.ValueChanged

        ' Skips the reload during construction; afterwards a recipient change reloads items with
        ' the flag True.
        If Loaded Then
            Synaptic_Vracenky_Polozky1.Nacist(Me.iID, Me.CtlPartner1.IDKontakt, Me.cboPrijemce.SelectedItem.DataValue, True)
        End If

    End Sub

    Private Sub DescButtonHorizontal1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DescButtonHorizontal1.Load

    End Sub

End Class
