' Lets the user edit one row of a partner's competitor price list: the item code, the supplier and
' the price. The constructor fills the supplier list and loads the row by its ID. Pressing OK or
' Storno sets DialogResult and closes the form, and the FormClosing handler decides what happens.
' On OK it checks for a duplicate, saves the row and keeps the form open if either step fails. Any
' other close in new-item mode deletes the row, so an abandoned new entry does not remain in the
' table.
Option Explicit On
Imports Core
Imports Core.NETCore
Imports Ixleza.Controls
Imports Core.NETCore.Partneri

Public Class frmConcurencyPriceList_AddItem

    Private iIDPartner As Integer = -1
    Private AddNewMode As Boolean = False
    Private Loaded As Boolean = False
    Private iIDMena As Integer = -1

    ''' <summary>
    ''' The row with this ID is expected to exist already, even in new-item mode, because loading
    ''' and saving both look it up by ID. AddNewMode only changes how the date and user are shown,
    ''' and whether a cancelled close deletes the row.
    ''' </summary>
    Public Sub New(ByVal ID As Integer, ByVal IDPartner As Integer, ByVal AddNewMode As Boolean)
        InitializeComponent()
        Me.ID = ID
        Me.iIDPartner = IDPartner
        Me.AddNewMode = AddNewMode

        lblMena.Text = NETCore.WorldRegions.Currency.Currency.Zkratka
        Me.iIDMena = Partner.Currency(Me.iIDPartner).ID
        'NACTENI UDAJU
        Call Nacist()
        Me.Loaded = True
    End Sub

    '************************
    '   Nacte  Hlavicku
    '************************
    Private Sub Nacist()
        Dim cmd As SqlClient.SqlCommand = Nothing
        Dim SQLReader As SqlClient.SqlDataReader = Nothing
        Try
            ' The supplier list is filled before the row is read, so the stored supplier text is
            ' set on a combo box that already holds this partner's suppliers.
            Call Nacist_SeznamDodavatelu()
            'HLAVICKA
            cmd = New SqlClient.SqlCommand("SELECT * FROM SYSTEM_Kontakty_ConcurencyPriceList WHERE ID=" & Me.ID, NETCore.Database.Connection)
            SQLReader = cmd.ExecuteReader
            If SQLReader.Read Then
                txtKodPolozky.Text = Trim(SQLReader.Item("Kod_Polozky") & "")
                cboDodavatel.Text = Trim(SQLReader.Item("Dodavatel") & "")
                nmCena.Value = NETCore.Database.cSysnum((SQLReader.Item("Cena") & ""))

                ' A new entry shows the current time and the logged-in user, because the stored
                ' row does not hold the real author yet. An existing entry shows its stored date
                ' and the name looked up from its user ID.
                If Me.AddNewMode Then
                    lblDatum.Text = Format(Now(), "dd.MM.yyyy HH:mm")
                    lblUzivatel.Text = Core.CurrentConnection.mdCurrent.User.UserName
                Else
                    lblDatum.Text = Format(SQLReader.Item("Datum"), "dd.MM.yyyy HH:mm")
                    lblUzivatel.Text = Core.NETCore.Users.User.JmenoUzivatele(CInt(SQLReader.Item("ID_Uzivatel")), "")
                End If

            End If

            'POMOCNA TLACITKA
            Call SetTlacitka()

        Catch ex As Exception
            Call Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            ' The reader and command are closed only if the command was created. If the supplier
            ' list fails, cmd is still Nothing and nothing is closed here.
            If cmd IsNot Nothing Then Call Core.NETCore.Database.Close(SQLReader, cmd)
        End Try
    End Sub

    'NACTENI SEZNAMU DODAVATELU
    Private Sub Nacist_SeznamDodavatelu()
        cboDodavatel.Items.Clear()
        ' GROUP BY returns each supplier name once for this partner. This method has no Try, so an
        ' error rises to the caller's handler.
        Dim cmd As New SqlClient.SqlCommand("SELECT Dodavatel FROM (SELECT Dodavatel FROM SYSTEM_Kontakty_ConcurencyPriceList with (nolock) WHERE ID_Partner=" & iIDPartner & ") SYSTEM_Kontakty_ConcurencyPriceList GROUP BY Dodavatel", NETCore.Database.Connection)
        Dim SQLReader As SqlClient.SqlDataReader
        SQLReader = cmd.ExecuteReader
        While SQLReader.Read
            ' Each item is keyed by "K_" plus the name, with the name as its text.
            cboDodavatel.Items.Add("K_" & SQLReader.Item("Dodavatel"), SQLReader.Item("Dodavatel") & "")
        End While
        NETCore.Database.Close(SQLReader, cmd)
    End Sub
    Private Sub Ulozit()
        Dim scmd As New SqlClient.SqlCommand
        scmd.Connection = NETCore.Database.Connection
        Try
            ' The price from nmCena is written to both Cena and Cena_Cizi. The user and the server
            ' time GetDate() are stamped on every save.
            scmd.CommandText = "UPDATE     " & _
                                    "SYSTEM_Kontakty_ConcurencyPriceList SET" & _
                                    "				Kod_Polozky=@Kod_Polozky, " & _
                                    "					Dodavatel=@Dodavatel, " & _
                                    "					ID_Partner=" & iIDPartner & ", " & _
                                    "					Cena_Cizi=" & NETCore.Database.cSQLnum(nmCena.Value) & ", " & _
                                    "					Cena=" & NETCore.Database.cSQLnum(nmCena.Value) & ", " & _
                                    "					ID_Uzivatel=" & Core.CurrentConnection.mdCurrent.User.ID & ", " & _
                                    "					Datum=GetDate() " & _
                                    "FROM			SYSTEM_Kontakty_ConcurencyPriceList " & _
                                    "WHERE		ID=" & Me.ID
            ' Both texts are cut to 50 characters. For example, a 60-character code is saved as
            ' its first 50 characters.
            scmd.Parameters.AddWithValue("@Kod_Polozky", Strings.Left(txtKodPolozky.Text, 50))
            scmd.Parameters.AddWithValue("@Dodavatel", Strings.Left(cboDodavatel.Text, 50))
            scmd.ExecuteNonQuery()
        Catch ex As Exception
            ' A failed save is reported here and the result is reset, so the form stays open.
            Call Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
            DialogResult = Windows.Forms.DialogResult.None
        Finally
            Call Core.NETCore.Database.Close(scmd)
        End Try
    End Sub


    '************************
    '   Univerzalni nastaveni tlacitek
    '************************
    Private Sub SetTlacitka()
    End Sub

    Private Sub frmConcurencyPriceList_AddItem_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        txtKodPolozky.Focus()
        txtKodPolozky.SelectAll()
    End Sub

    Private Sub frmConcurencyPriceList_AddItem_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        If DialogResult = Windows.Forms.DialogResult.OK Then
            If ValidateForm() Then
                Call Ulozit()
                ' Ulozit sets DialogResult to None on error, and that cancels the close so the
                ' user's edits are kept.
                If DialogResult = Windows.Forms.DialogResult.None Then
                    e.Cancel = True
                End If
            Else
                DialogResult = Windows.Forms.DialogResult.None
                e.Cancel = True
            End If
        Else
            ' This branch also runs when the window is closed without a button, because
            ' DialogResult is then not OK.
            If Me.AddNewMode Then
                Call Me.DeleteConcept()
            End If
        End If
    End Sub
    Private Function ValidateForm() As Boolean
        ' The row's own ID is passed along with the partner, code and supplier. If a match is
        ' found, a localized warning is shown and the close is cancelled.
        If Core.NETCore.Partneri.Konkurence.Cenik.Exists(Me.iIDPartner, txtKodPolozky.Text, cboDodavatel.Text, Me.ID) Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(136), MsgBoxStyle.Exclamation, Nothing, "")
            Return False
        End If

        Return True
    End Function
    Private Sub DeleteConcept()
        Try
            ' Errors are reported but not rethrown, so the form still closes after a failed
            ' delete.
            Dim cmd As New SqlClient.SqlCommand("DELETE SYSTEM_Kontakty_ConcurencyPriceList WHERE ID=" & Me.ID, NETCore.Database.Connection)
            cmd.ExecuteNonQuery()
            NETCore.Database.Close(cmd)
        Catch ex As Exception
            Call Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' Close raises FormClosing, where validation and saving take place.
        Me.DialogResult = Windows.Forms.DialogResult.OK

        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel


        Me.Close()
    End Sub

    ''' <summary>
    ''' After a supplier is picked from the list, focus returns to the item code field.
    ''' </summary>
    Private Sub cboDodavatel_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDodavatel.SelectionChangeCommitted
        txtKodPolozky.Focus()
    End Sub
End Class
