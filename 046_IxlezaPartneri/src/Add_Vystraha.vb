' Edits one warning row of SYSTEM_Kontakty_Vystrahy for a contact, shown as a modal dialog. The
' constructor fills the importance combo and stores the row ID, the contact ID and the mode. It
' then loads the row. Closing with OK validates the text and writes it back with an UPDATE. Any
' other close in add-new mode deletes the row instead. Because saving only updates, the row with
' that ID must already exist when the dialog opens, in add-new mode as well.
Imports Core
Imports Ixleza.Controls
Public Class Add_Vystraha
    Private iIDKontakt As Integer = -1
    Private AddNewMode As Boolean = False

    Sub New(ID As Integer, IDKontakt As Integer, AddNewMode As Boolean)

        ' This call is required by the designer.
        InitializeComponent()

        ' Item keys 0–2 match the Dulezitost values stored in the table, and Ulozit writes the
        ' selected key back as the new value.
        CboDulezitost.Items.Add(0, Ixleza.Controls.TSaver.TranslateObject("UNIVERSAL", "WARNINGS_BASE", "Nízká důležitost"))
        CboDulezitost.Items.Add(1, Ixleza.Controls.TSaver.TranslateObject("UNIVERSAL", "WARNINGS_MIDDLE", "Úkol ke splnění"))
        CboDulezitost.Items.Add(2, Ixleza.Controls.TSaver.TranslateObject("UNIVERSAL", "WARNINGS_HIGH", "Vysoká důležitost"))
        ' Default selection, which stays in place when the loaded row holds an importance other
        ' than 0, 1 or 2.
        CboDulezitost.SelectedIndex = 0

        Me.ID = ID
        iIDKontakt = IDKontakt
        Me.AddNewMode = AddNewMode

        Nacist()
    End Sub

    Sub Nacist()
        Dim SQL As New SqlClient.SqlCommand("SELECT * from SYSTEM_Kontakty_Vystrahy WHERE ID=" & ID, NETCore.Database.Connection)
        Dim DR As SqlClient.SqlDataReader = SQL.ExecuteReader

        If DR.Read Then
            ' In add-new mode both audit labels show a new-record text instead of the row's dates,
            ' because the creation date is stamped only when the row is saved.
            If Not AddNewMode Then
                If Not IsDBNull(DR("Datum")) Then
                    lblZavedeno.Text = Format(DR("Datum"), "dd.MM.yyyy HH:mm") & " " & NETCore.Users.User.JmenoUzivatele(CInt(DR("IDUzivatel")), "")
                Else
                    lblZavedeno.Text = TSaver.TranslateObject("UNIVERSAL", "NOINFORMATION", "(není informace)")
                End If

                If Not IsDBNull(DR("DeletedDate")) Then
                    lblUzavreno.Text = Format(DR("DeletedDate"), "dd.MM.yyyy HH:mm") & " " & NETCore.Users.User.JmenoUzivatele(CInt(DR("DeletedIDUzivatel")), "")
                Else
                    lblUzavreno.Text = TSaver.TranslateObject("UNIVERSAL", "NOINFORMATION", "(není informace)")
                End If

            Else
                lblZavedeno.Text = TSaver.TranslateObject("UNIVERSAL", "NEWRECORD", "(nový zápis)")
                lblUzavreno.Text = TSaver.TranslateObject("UNIVERSAL", "NEWRECORD", "(nový zápis)")
            End If

            ' Appending "" turns a DBNull into an empty string, which Val reads as 0, so a missing
            ' importance selects the first item. For example, "2" gives 2 and selects index 2.
            Dim TempInt As Double = Val(DR("Dulezitost") & "")

            If TempInt = 0 Then
                CboDulezitost.SelectedIndex = 0
            ElseIf TempInt = 1 Then
                CboDulezitost.SelectedIndex = 1
            ElseIf TempInt = 2 Then
                CboDulezitost.SelectedIndex = 2
            End If

            TxtVystraha.Text = Trim(DR("Vystraha") & "")
        End If

        NETCore.Database.Close(DR, SQL)

        SetTlacitka()
    End Sub

    Private Sub Ulozit()
        Dim SQL As New SqlClient.SqlCommand("" & _
           "UPDATE" & vbTab & vbTab & _
           "SYSTEM_Kontakty_Vystrahy " & " " & _
           "SET" & vbTab & vbTab & _
           "ID_Kontakt=" & iIDKontakt & ", " & _
           vbTab & vbTab & vbTab & "Dulezitost=" & CboDulezitost.SelectedItem.DataValue & ", " & _
           vbTab & vbTab & vbTab & "Vystraha=@Vystraha" & " " & _
           vbTab & vbTab & vbTab & IIf(AddNewMode, ", Datum= GetDate() ", "") & " " & _
           vbTab & vbTab & vbTab & IIf(AddNewMode, ", IDUzivatel=" & CurrentConnection.mdCurrent.User.ID & " ", "") & " " & _
           "WHERE" & vbTab & vbTab & _
           "ID = " & ID, NETCore.Database.Connection)
        ' Only the first 300 characters of the text are saved.
        SQL.Parameters.AddWithValue("@Vystraha", Strings.Left(TxtVystraha.Text, 300))

        SQL.ExecuteNonQuery()
        NETCore.Database.Close(SQL)
    End Sub

    Private Function ValidateForm() As Boolean
        If Trim(TxtVystraha.Text & "") = "" Then
            UI.MsgboxTranslated(Translator.LocalizedString(678), MsgBoxStyle.Critical, , "")
            TxtVystraha.Focus()
            Return False
        End If

        Return True
    End Function

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub FrmPrideleni_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' An OK result comes from BtnOK. Closing through the window's own button arrives with a
        ' non-OK result and takes the Case Else branch.
        Select Case Me.DialogResult
            Case Windows.Forms.DialogResult.OK
                If ValidateForm() Then
                    Ulozit()
                Else
                    ' Cancelling the close and clearing the result keeps the dialog open, so the
                    ' user can correct the empty text.
                    Me.DialogResult = Windows.Forms.DialogResult.None
                    e.Cancel = True
                End If
            Case Else
                If AddNewMode Then
                    ' Removes the row prepared for the new warning, because the user discarded it
                    ' without saving.
                    DeleteOnCancelNew()
                End If
        End Select
    End Sub

    Private Sub DeleteOnCancelNew()
        Dim DeleteSQL As New SqlClient.SqlCommand("DELETE FROM SYSTEM_Kontakty_Vystrahy " & _
                                        "WHERE ID=" & ID, NETCore.Database.Connection)
        DeleteSQL.ExecuteNonQuery()
        NETCore.Database.Close(DeleteSQL)
    End Sub

    Private Sub ChkVraceno_CheckedChanged(sender As Object, e As EventArgs)
        SetTlacitka()
    End Sub

    Private Sub SetTlacitka()
    End Sub
End Class
