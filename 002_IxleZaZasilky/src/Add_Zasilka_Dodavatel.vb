' A dialog for viewing and editing one ZASILKY_DODAVATEL record, chosen by the ID passed to the
' constructor. Both loading and saving work by that ID, so the row must already exist even in new
' mode, where saving updates the row rather than inserting one. Construction loads the header
' fields and the item sub-control. Closing with OK validates and then saves. Closing any other way
' while still in new mode deletes the row and its items. After a save, NacistZamek reads the lock
' state and enables or disables the editable controls to match.
Imports Core
Imports Ixleza.Controls
Public Class Add_Zasilka_Dodavatel

    ''' <summary>
    ''' Stays -1 until the constructor sets it. Every query here and the item sub-control filter on
    ''' this ID.
    ''' </summary>
    Dim iIDZasilka As Integer = -1 'akt.vybrana zasilka z datagridu
    ''' <summary>
    ''' True means the row was pre-created and not yet confirmed. Ulozit sets it back to False, so a
    ''' later cancel keeps the row instead of deleting it.
    ''' </summary>
    Dim AddNewMode As Boolean = False
    Public Sub New(ByVal IDZasilka As Integer, ByVal AddNewMode As Boolean)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' The ID must be assigned before Nacist runs, because Nacist queries by it.
        iIDZasilka = IDZasilka
        Me.AddNewMode = AddNewMode
        ' Add any initialization after the InitializeComponent() call.
        Nacist()
    End Sub

    Private Sub Nacist()

        ' If no row matches, the header fields stay empty, but the item control is still pointed
        ' at the ID and loaded.
        Dim SelectCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand(("SELECT  *  FROM ZASILKY_DODAVATEL with (nolock) where ID=" & iIDZasilka), NETCore.Database.Connection)
        Dim SelectReader As SqlClient.SqlDataReader = SelectCommand.ExecuteReader()
        If SelectReader.Read = True Then
            ' In new mode the header labels come from the current session and the server date, not
            ' from the row. The number shown is only a temporary series number; the final one is
            ' taken on save.
            If AddNewMode Then
                LblStredisko.Text = NETCore.Strediska.Stredisko.Nazev(CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko, True)
                LblUzivatel.Text = NETCore.Users.User.JmenoUzivatele(CurrentConnection.mdCurrent.User.ID, "")
                LblCislo.Text = NETCore.DocumentSeries.Series.GetTemporarySeries(CurrentConnection.mdCurrent.GetCurrentSessionInfo, NETCore.DocumentSeries.Enums.DocumentType.Complaint_Supplier)
                LblDatum.Text = Format(Core.DateTime.ServerDateTime.ServerDate, "dd.MM.yyyy")
                nm_Baliky.Value = 1
            Else
                LblStredisko.Text = NETCore.Strediska.Stredisko.Nazev(Val(SelectReader("ID_Stredisko") & ""), True)
                LblUzivatel.Text = NETCore.Users.User.JmenoUzivatele(Val(SelectReader("ID_Uzivatel") & ""), "")
                LblCislo.Text = Trim(SelectReader("Cislo") & "")
                LblDatum.Text = Trim(SelectReader("Datum") & "")
                nm_Baliky.Value = NETCore.Database.cSysnum(SelectReader("Baliky") & "")
            End If
            'Klient na 1/4
            AX_Zakaznik1.IDKontakt = Val(SelectReader("ID_Kontakt") & "")
            TxtCisloDodavatele.Text = Trim(SelectReader("Cislo_Dod") & "")
            'Poznámka
            TytPoznamka.Text = Trim(SelectReader("Poznamka") & "")
        End If

        NETCore.Database.Close(SelectReader, SelectCommand)
        ' The item control needs the same ID set before its own Nacist call.
        Zasilky_Dodavatel_Polozky_Zbozi1.iIDZasilka = iIDZasilka
        Zasilky_Dodavatel_Polozky_Zbozi1.Nacist()
        SetTlacitka()
    End Sub

    Private Sub Ulozit()
        Dim isValid As Boolean = True


        ' Both branches update the existing row and mark it Valid=1. New mode also writes the
        ' centre, the user, the server's getdate() and the final document number.
        Select Case AddNewMode
            Case False

                'UPDATE
                Dim commandSql As SqlClient.SqlCommand
                commandSql = New SqlClient.SqlCommand("UPDATE ZASILKY_DODAVATEL SET Baliky=" & NETCore.Database.cSQLnum(nm_Baliky.Value) & ", ID_Kontakt=" & AX_Zakaznik1.IDKontakt & ", Cislo_Dod=@CisloDod, Poznamka=@Poznamka, Valid=1 where ID=" & iIDZasilka, NETCore.Database.Connection)
                commandSql.Parameters.AddWithValue("@CisloDod", TxtCisloDodavatele.Text & "")
                commandSql.Parameters.AddWithValue("@Poznamka", Trim(TytPoznamka.Text))
                commandSql.ExecuteNonQuery()
                NETCore.Database.Close(commandSql)
            Case True

                'novy zaznam
                Dim Cislo As String = NETCore.DocumentSeries.Series.GetFinalSeries(CurrentConnection.mdCurrent.GetCurrentSessionInfo, NETCore.DocumentSeries.Enums.DocumentType.Complaint_Supplier).Number

                'Ulozit
                Dim commandSql As SqlClient.SqlCommand
                ' The final series number is fetched just before this statement and written into
                ' the record together with the session's centre and user.
                commandSql = New SqlClient.SqlCommand("UPDATE ZASILKY_DODAVATEL SET ID_Stredisko=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & ", ID_Uzivatel=" & CurrentConnection.mdCurrent.User.ID & ", Datum=getdate(), Cislo='" & Cislo & "', Baliky=" & NETCore.Database.cSQLnum(nm_Baliky.Value) & ", ID_Kontakt=" & AX_Zakaznik1.IDKontakt & ", Cislo_Dod=@CisloDod, Poznamka=@Poznamka, Valid=1 where ID=" & iIDZasilka, NETCore.Database.Connection)
                commandSql.Parameters.AddWithValue("@CisloDod", TxtCisloDodavatele.Text & "")
                commandSql.Parameters.AddWithValue("@Poznamka", Trim(TytPoznamka.Text))
                commandSql.ExecuteNonQuery()
                NETCore.Database.Close(commandSql)
                ' Clearing the flag stops a later cancel from deleting the saved row. It also
                ' makes a repeat save, for example Print followed by OK, take the update branch,
                ' so no second final number is requested.
                AddNewMode = False
        End Select

        ' Reloads the lock state, which also overwrites LblDatum with either the signing date or
        ' the record date.
        NacistZamek()
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        DialogResult = System.Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    ''' <summary>
    ''' On OK, a failed validation cancels the close and resets DialogResult to None so the user
    ''' stays in the form. Any other result, including the window's close box, deletes the
    ''' pre-created row if the record is still in new mode.
    ''' </summary>
    Private Sub Add_ZASILKY_DODAVATEL_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Select Case DialogResult
            Case System.Windows.Forms.DialogResult.OK
                If ValidateForm() Then
                    Ulozit()
                Else
                    e.Cancel = True
                    DialogResult = System.Windows.Forms.DialogResult.None
                End If

            Case Else

                If AddNewMode Then
                    DeleteOnCancelNew()
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Removes the header row, then any items whose ID_Reklamace equals the same ID.
    ''' </summary>
    Private Sub DeleteOnCancelNew()

        Dim SelectCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand("DELETE ZASILKY_DODAVATEL WHERE ID=" & iIDZasilka, NETCore.Database.Connection)
        SelectCommand.ExecuteNonQuery()
        NETCore.Database.Close(SelectCommand)


        'smazat pripadne polozky vazane k reklamaci
        SelectCommand = New SqlClient.SqlCommand("DELETE ZASILKY_DODAVATEL_Polozky WHERE ID_Reklamace=" & iIDZasilka, NETCore.Database.Connection)
        SelectCommand.ExecuteNonQuery()
        NETCore.Database.Close(SelectCommand)


    End Sub

    ''' <summary>
    ''' The only check is that a contact has been chosen; an IDKontakt of -1 means none is selected.
    ''' </summary>
    Private Function ValidateForm() As Boolean


        If AX_Zakaznik1.IDKontakt = -1 Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(97), MsgBoxStyle.Information, Nothing, "")

            Return False
        Else
            Return True
        End If

    End Function

    Private Sub ChkOdeslano_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub SetTlacitka()

    End Sub

    ''' <summary>
    ''' Saves before printing so the print form reads the stored data. In new mode this assigns the
    ''' final number and leaves new mode, so a later Storno no longer deletes the record.
    ''' </summary>
    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        If Not ValidateForm() Then Exit Sub
        Ulozit()

        Dim PrintForm As New TiskZasilkaDodavatel
        PrintForm.Tag = iIDZasilka
        PrintForm.Nacist()
        PrintForm.ShowDialog()


    End Sub

    ''' <summary>
    ''' Opens the lock dialog for this record and reloads the lock state unless that dialog returns
    ''' Cancel.
    ''' </summary>
    Private Sub BtnLock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnZamek.Click

        Dim frmZam As New FrmZamek
        frmZam.Tag = iIDZasilka
        frmZam.Nacist()
        Dim Vysledek As DialogResult = frmZam.ShowDialog
        If Vysledek <> Windows.Forms.DialogResult.Cancel Then
            NacistZamek()
        End If

    End Sub

    Private Sub NacistZamek()
        Dim SelectCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand("SELECT Podepsano,Podepsano_IDUzivatel,Podepsano_Datum,Datum  from ZASILKY_DODAVATEL where ID=" & iIDZasilka, NETCore.Database.Connection)
        Dim SelectReader As SqlClient.SqlDataReader = SelectCommand.ExecuteReader()
        If SelectReader.Read = True Then

            ' A Podepsano value of 1 means locked: the signer and signing date are shown and
            ' editing is turned off. Any other value shows a placeholder and the record date.
            If Val(SelectReader("Podepsano") & "") = 1 Then
                'zadani zamceno
                LblOdeslal.Text = NETCore.Users.User.JmenoUzivatele(Val(SelectReader("Podepsano_IDUzivatel") & ""), "")
                LblDatum.Text = Trim(SelectReader("Podepsano_Datum") & "")
                DisableCtrl()
            Else
                'zadani je odemceno
                LblOdeslal.Text = "<---<není>--->"
                LblDatum.Text = Trim(SelectReader("Datum") & "")
                EnableCtrl()
            End If

        End If

        NETCore.Database.Close(SelectReader, SelectCommand)

    End Sub

    Private Sub EnableCtrl()

        TxtCisloDodavatele.Enabled = True


        AX_Zakaznik1.ViewClearButton = True
        AX_Zakaznik1.ViewAddButton = True
        AX_Zakaznik1.ViewHledani = True
        nm_Baliky.Enabled = True

    End Sub

    ''' <summary>
    ''' Turns off the supplier number, the package count and the contact picker's clear, add and
    ''' search buttons.
    ''' </summary>
    Private Sub DisableCtrl()
        TxtCisloDodavatele.Enabled = False

        AX_Zakaznik1.ViewClearButton = False
        AX_Zakaznik1.ViewAddButton = False
        AX_Zakaznik1.ViewHledani = False
        nm_Baliky.Enabled = False

    End Sub

    ''' <summary>
    ''' Passes the newly chosen contact to the item control as its supplier.
    ''' </summary>
    Private Sub AX_Zakaznik1_eZmenaKontaktu(ByVal IDKontakt As Integer) Handles AX_Zakaznik1.eZmenaKontaktu
        Zasilky_Dodavatel_Polozky_Zbozi1.iIDDodavatel = IDKontakt
    End Sub
End Class
