' Edits a cash transfer into another user's till, stored as one row of DOKLADY_PrijmoveDoklady
' that is identified by the ID given to the constructor. The constructor loads the row and its
' signature state, and together these decide which controls stay editable. OK only closes the
' form; the Closing handler then validates and saves, and it cancels the close if either step
' fails. Cancelling in new mode deletes the row, so new mode expects a row to exist already under
' that ID. The amount-in-words label follows the amount field as the amount changes.
Imports Infragistics.Win
Imports Ixleza.Controls.UI
Imports System.ComponentModel
Imports Core.Utils.UtilsString
Imports Core.NETCore.Database
Imports Core.NETCore.UserInterface
Imports Core.NETCore.Ciselniky
Imports Core.NETCore.Enums
Imports Ixleza.Controls


Public Class Add_Prevod_do
    Inherits Ixleza.Controls.IForm
    ''' <summary>
    ''' Key of the document row; every query in this form filters on it.
    ''' </summary>
    Private iID As Integer = -1
    ''' <summary>
    ''' True while the row was created for this dialog; the new-mode save clears it, and a cancel
    ''' while it is set deletes the row.
    ''' </summary>
    Private AddNewMode As Boolean = False
    ''' <summary>
    ''' Set by Ulozit only after its statement ran without an exception; the Closing handler reads
    ''' it to keep the form open on failure.
    ''' </summary>
    Private bUlozeno As Boolean = False

    Public Sub New(ByVal ID As Integer, ByVal AddNewMode As Boolean)
        InitializeComponent()
        iID = ID
        Me.AddNewMode = AddNewMode
        ' Loading in the constructor fills and locks the controls before the form is first shown.
        Nacist()
    End Sub


    Private Sub Nacist()
        ' DoEvents before and after the cursor change lets the wait cursor paint before the
        ' blocking query runs; the same pattern restores the cursor at the end.
        System.Windows.Forms.Application.DoEvents()
        Cursor = Cursors.WaitCursor
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        System.Windows.Forms.Application.DoEvents()
        Try
            ' Only the first returned row is read; if none matches, the controls keep their
            ' designer values, but the signature state is still loaded below.
            Dim cmdS = New SqlClient.SqlCommand("SELECT * from DOKLADY_PrijmoveDoklady where ID=" & iID, Core.NETCore.Database.Connection)
            Dim rdrSS As SqlClient.SqlDataReader = cmdS.ExecuteReader()
            If rdrSS.Read Then 'pokud polozka najita
                ' Appending "" turns a DBNull field into an empty string, so Trim and Val get text
                ' instead of throwing; every field read here uses this pattern.
                LblDatum.Text = Trim(rdrSS("Datum") & "")
                nm_Castka.Value = Core.NETCore.Database.cSysnum(rdrSS("Castka") & "")
                LblCastkaSlovy.Text = Trim(rdrSS("Castka_Slovy") & "")
                LblUzivatel.Text = Core.NETCore.Users.User.JmenoUzivatele(Val(rdrSS("ID_Uzivatel") & ""), "")
                CtlUzivatel1.IDOsoba = Val(rdrSS("ID_Uzivatel_2") & "")
                TxtUcel.Text = Trim(rdrSS("Ucel") & "")

                'kontrola uprav - pokud neni admin, tak ma pravo editovat jen rozpracovaný pohyb uživatele přihlášeného do systému
                If (Val(rdrSS("ID_Uzivatel") & "") <> Core.CurrentConnection.mdCurrent.User.ID) And Not Core.CurrentConnection.mdCurrent.User.IsSupervisor Then
                    BtnOK.Enabled = False
                    CtlUzivatel1.isReadOnly = True
                    nm_Castka.ReadOnly = True
                    TxtUcel.ReadOnly = True
                End If


                ' Fills the currency list and preselects the stored ID_Mena; disabling the combo
                ' means the user cannot change the currency that is saved back.
                Ciselnik.FillList(19, Me.CboMena, 2, Val(rdrSS("ID_Mena") & ""), False, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
                Me.CboMena.Enabled = False
                If Not AddNewMode Then
                    ' The recipient can only be chosen while the transfer is new.
                    Me.CtlUzivatel1.isReadOnly = True
                End If

            End If
            ' The reader is closed before NacistPodpis opens its own reader on the same
            ' connection, since SqlClient allows one open reader per connection unless MARS is
            ' enabled.
            Core.NETCore.Database.Close(rdrSS, cmdS)
            ' Runs after the checks above and may override them, e.g. re-enabling OK for the row's
            ' owner or locking everything once signed.
            NacistPodpis()

        Catch ex As Exception
            ' The error is reported and the constructor continues; the cursor reset below runs
            ' either way.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

        System.Windows.Forms.Application.DoEvents()
        Cursor = Cursors.Default
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        System.Windows.Forms.Application.DoEvents()
    End Sub

    Public Sub Ulozit()
        System.Windows.Forms.Application.DoEvents()
        Cursor = Cursors.WaitCursor
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        System.Windows.Forms.Application.DoEvents()

        ' Cleared first so that any exception leaves it False.
        bUlozeno = False
        Try
            Select Case AddNewMode
                Case False
                    ' An existing row gets only its amount fields, purpose and currency rewritten;
                    ' date, recipient and storno flags are kept.
                    Dim cmdU = New SqlClient.SqlCommand("UPDATE DOKLADY_PrijmoveDoklady SET " & _
                                                         "ID_Druh=4, " & _
                                                        "ID_Kontakt=-1, " & _
                                                        "Castka=" & cSQLnum(nm_Castka.Value) & ", " & _
                                                        "Castka_Cela=" & cSQLnum(Val(nm_Castka.Value)) & ", " & _
                                                         "Castka_Hal=0, " & _
                                                        "Castka_Slovy=@Castka_Slovy, " & _
                                                         "Ucel=@Ucel, " & _
                                                         "ID_Mena=@ID_Mena" & _
                                                            " where ID=" & Val(iID), Connection)
                    ' The words are generated from the amount being saved rather than taken from
                    ' the label, so the stored text matches the stored amount.
                    cmdU.Parameters.AddWithValue("@Castka_Slovy", Core.Utils.UtilsString.NumberToWord(Val(nm_Castka.Value)))
                    cmdU.Parameters.AddWithValue("@Ucel", Trim(TxtUcel.Text & ""))
                    ' If no currency item is selected this throws; the catch reports it, bUlozeno
                    ' stays False and the form stays open.
                    cmdU.Parameters.AddWithValue("@ID_Mena", CboMena.SelectedItem.DataValue)
                    cmdU.ExecuteNonQuery()
                    Core.NETCore.Database.Close(cmdU)
                Case True 'pridame novy zaznam
                    ' Completes the row created for the new transfer: server date via getdate(),
                    ' the chosen recipient, cleared storno fields, plus the same amount fields as
                    ' an update.
                    Dim cmdU As SqlClient.SqlCommand = New SqlClient.SqlCommand( _
                      "UPDATE DOKLADY_PrijmoveDoklady SET " & _
                      "ID_Doklad=-1, " & _
                      "Datum=getdate(), " & _
                      "ID_Uzivatel_2=" & CtlUzivatel1.IDOsoba & ", " & _
                      "Je_Storno=0, " & _
                      "Je_Storno_Duvod='', " & _
                      "ID_Druh=4, " & _
                      "ID_Kontakt=-1, " & _
                      "Castka=" & cSQLnum(nm_Castka.Value) & ", " & _
                      "Castka_Cela=" & cSQLnum(Val(nm_Castka.Value) & "") & ", " & _
                      "Castka_Hal=0, " & _
                      "Castka_Slovy=@Castka_Slovy, " & _
                      "Ucel=@Ucel, " & _
                      "ID_Mena=@ID_Mena" & _
                         " where ID=" & iID, Connection)
                    cmdU.Parameters.AddWithValue("@Castka_Slovy", Core.Utils.UtilsString.NumberToWord(Val(nm_Castka.Value)))
                    cmdU.Parameters.AddWithValue("@Ucel", Trim(TxtUcel.Text & ""))
                    cmdU.Parameters.AddWithValue("@ID_Mena", CboMena.SelectedItem.DataValue)
                    cmdU.ExecuteNonQuery()
                    Core.NETCore.Database.Close(cmdU)
                    ' After the first save the row counts as existing, so a later cancel will not
                    ' delete it.
                    AddNewMode = False
            End Select
            ' Reached only if no statement threw.
            bUlozeno = True
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

        System.Windows.Forms.Application.DoEvents()
        Cursor = Cursors.Default
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        System.Windows.Forms.Application.DoEvents()
    End Sub

    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnOK.Click
        ' DialogResult is set before Close so the Closing handler can tell the OK path from the
        ' cancel path.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Add_PrijmovyDoklad_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Closing
        Select Case Me.DialogResult
            Case Windows.Forms.DialogResult.OK
                If Not ValidateForm() Then
                    e.Cancel = True
                Else
                    Ulozit()
                    ' Keeps the form open so the user can retry after the error message.
                    If Not bUlozeno Then e.Cancel = True
                End If
            Case Windows.Forms.DialogResult.Cancel
                If AddNewMode Then
                    ' Removes the row created for this dialog when the new transfer is abandoned.
                    DeleteOnCancelNew()
                End If
        End Select
    End Sub

    Private Sub nm_Castka_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles nm_Castka.ValueChanged
        Try
            ' Conversion errors are swallowed so typing cannot raise an exception here; the label
            ' then keeps its previous text.
            LblCastkaSlovy.Text = NumberToWord(nm_Castka.Value)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The first failing check shows its message and returns False, in the order: recipient chosen
    ''' (-1 means none), recipient not the current user, amount above zero. For example, amount 0
    ''' with a valid recipient gives the third message.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        If CtlUzivatel1.IDOsoba = -1 Then
            MsgboxTranslated("Není vybrána osoba, které je převod určen.", MsgBoxStyle.Information, Nothing, "")
            Return False
        End If
        If CtlUzivatel1.IDOsoba = Core.CurrentConnection.mdCurrent.User.ID Then
            MsgboxTranslated("Nelze převest peníze do vlastní pokladny.", MsgBoxStyle.Information, Nothing, "")
            Return False
        End If
        If nm_Castka.Value <= 0.0 Then
            MsgboxTranslated("Není zadána částka převodu.", MsgBoxStyle.Information, Nothing, "")
            Return False
        End If
        Return True
    End Function

    Private Sub DeleteOnCancelNew()
        ' No error handling here, so an exception propagates into the Closing handler.
        Dim cmdD As SqlClient.SqlCommand = New SqlClient.SqlCommand("DELETE DOKLADY_PrijmoveDoklady WHERE ID=" & iID, Connection)
        cmdD.ExecuteNonQuery()
        Core.NETCore.Database.Close(cmdD)
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnStorno.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub BtnPodpis_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnPodpis.Click
        Dim Frm As FrmPodpisPrevodu
        Frm = New FrmPodpisPrevodu
        ' The document ID is passed through Tag and set before Frm.Nacist runs.
        Frm.Tag = iID
        Frm.Nacist()
        Dim Ret As Windows.Forms.DialogResult = Frm.ShowDialog
        If Ret = Windows.Forms.DialogResult.OK Then
            ' The signature state is reloaded only on OK, and may lock the controls.
            NacistPodpis()
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
        Frm.Dispose()
    End Sub

    Private Sub NacistPodpis()
        ' A new row cannot be signed; only the button is disabled, and the locks set by Nacist
        ' stay as they are.
        If AddNewMode Then
            BtnPodpis.Enabled = False
        Else
            Dim cmdSS As SqlClient.SqlCommand = New SqlClient.SqlCommand("SELECT Podepsano,Podepsano_Datum,ID_Uzivatel_2,ID_Uzivatel from DOKLADY_PrijmoveDoklady WHERE ID=" & iID, Core.NETCore.Database.Connection)
            Dim rdrSS As SqlClient.SqlDataReader = cmdSS.ExecuteReader()
            If rdrSS.Read Then 'pokud polozka najita
                ' A value of 1 marks the row signed; the signer shown is ID_Uzivatel_2, and all
                ' editing is locked.
                If Val(rdrSS("Podepsano") & "") = 1 Then
                    LblDatumPodpis.Text = Trim(rdrSS("Podepsano_Datum") & "")
                    LblUzivatelPodpis.Text = Core.NETCore.Users.User.JmenoUzivatele(Val(rdrSS("ID_Uzivatel_2") & ""), "")
                    BtnOK.Enabled = False
                    CtlUzivatel1.isReadOnly = True
                    nm_Castka.ReadOnly = True
                    TxtUcel.ReadOnly = True
                Else
                    LblDatumPodpis.Text = "<---<není>--->"
                    LblUzivatelPodpis.Text = "<---<není>--->"
                    ' Editing rights belong to the row's creator or a supervisor.
                    Dim bPravo As Boolean = (Val(rdrSS("ID_Uzivatel") & "") = Core.CurrentConnection.mdCurrent.User.ID) Or Core.CurrentConnection.mdCurrent.User.IsSupervisor
                    BtnOK.Enabled = bPravo
                    ' For an unsigned existing row the recipient and amount stay locked; only OK
                    ' and the purpose follow bPravo.
                    CtlUzivatel1.isReadOnly = True
                    If Not AddNewMode Then
                        nm_Castka.ReadOnly = True
                    End If
                    TxtUcel.ReadOnly = Not bPravo
                End If
            End If
            ' Closes the reader and command whether or not a row was found.
            Core.NETCore.Database.Close(rdrSS, cmdSS)
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click

    End Sub

End Class
