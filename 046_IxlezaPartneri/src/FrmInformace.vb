' Shows and edits the owner and acquirer of one SYSTEM_Kontakty row chosen by ID, and manages an
' owner lock on that row. The constructor stores the ID and calls Nacist, which fills the labels
' and person controls and then calls NacistZamek to refresh the lock state. Owner and acquirer are
' written by Ulozit, either when the form closes with OK or just before locking. Uzamknout and
' Odemknout change only the lock columns, then call NacistZamek so the buttons and read-only flags
' match the database.
Imports Core
Imports Core.NETCore.Users
Imports System.Data.SqlClient
Imports Core.NETCore
Imports Ixleza.Controls
Imports Core.NETCore.Users.Enums

Public Class FrmInformace
    Inherits IForm

    Sub New(ByVal ID As Integer)
        InitializeComponent()
        ' ID must be set before Nacist, because every query filters the row by it.
        Me.ID = ID
        Nacist()
    End Sub


#Region "Private Methods"
    ''' <summary>
    ''' Each column is concatenated with "" so that a DBNull becomes an empty string, which Val
    ''' turns into 0.
    ''' </summary>
    Private Sub Nacist()
        Me.ICaptionEditForm1.Description = Core.NETCore.Partneri.Partner.Nazev(ID)
        Dim cmd As New SqlClient.SqlCommand("SELECT * from SYSTEM_Kontakty where ID=" & ID, Database.Connection)
        Dim rdr As SqlClient.SqlDataReader = cmd.ExecuteReader
        If rdr.Read Then
            'Datum založení
            LblDatum.Text = rdr("Datum_Zavedeni") & ""
            'Zavedl
            lblZavedl.Text = User.JmenoUzivatele(Val(rdr("ID_Zavedl") & ""), "")
            'Archivoval
            lblArchivoval.Text = User.JmenoUzivatele(Val(rdr("Archivace_IDUzivatel") & ""), "")
            'Status karty
            If Val(rdr("Archivace") & "") = 0 Then
                LblStav.Text = Translator.LocalizedString(691)
            Else
                LblStav.Text = Translator.LocalizedString(692)
            End If
            ' The person controls are set only for positive IDs. For example, a NULL ID_Vlastnik
            ' gives "" and then 0, so the control keeps its default.
            If Val(rdr("ID_Vlastnik") & "") > 0 Then
                Me.ctlUzivatel_Vlastnik.IDOsoba = Val(rdr("ID_Vlastnik") & "")
            End If
            If Val(rdr("ID_Ziskal") & "") > 0 Then
                Me.CtlUzivatel_Ziskal.IDOsoba = Val(rdr("ID_Ziskal") & "")
            End If
        End If
        ' The reader is closed before NacistZamek opens its own reader on the same connection.
        Database.Close(rdr, cmd)
        NacistZamek()
    End Sub
#End Region

    ''' <summary>
    ''' Writes whatever IDs the two person controls currently hold.
    ''' </summary>
    Private Sub Ulozit()
        Dim Cmd As New SqlClient.SqlCommand("UPDATE SYSTEM_Kontakty SET " & _
                                            "ID_Vlastnik=" & ctlUzivatel_Vlastnik.IDOsoba & "," & _
                                            " ID_Ziskal=" & CtlUzivatel_Ziskal.IDOsoba & _
                                             " where ID=" & ID, Database.Connection)
        Cmd.ExecuteNonQuery()
        Database.Close(Cmd)
    End Sub

    ''' <summary>
    ''' Only an OK result saves; closing with Cancel or any other result discards the edits.
    ''' </summary>
    Private Sub FrmInformace_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            Ulozit()
        End If
    End Sub
#Region "Lock"
    ''' <summary>
    ''' Records the current user as the locker and the server time from GetDate(), then reloads so
    ''' the lock takes effect in the UI.
    ''' </summary>
    Private Sub Uzamknout()
        Dim Cmd As New SqlClient.SqlCommand("UPDATE     SYSTEM_Kontakty SET                   Vlastnik_Zamek=1,            Vlastnik_Zamek_IDOsoba=" & CurrentConnection.mdCurrent.User.ID & _
                                           ",            Vlastnik_Zamek_Datum= GetDate() WHERE      ID=" & ID, Database.Connection)
        Cmd.ExecuteNonQuery()
        Database.Close(Cmd)
        NacistZamek()
    End Sub
    ''' <summary>
    ''' Clears the flag, sets the locker to -1 and the date to NULL, then reloads.
    ''' </summary>
    Private Sub Odemknout()
        'Odemknout pokud je uzamčeno
        Dim Cmd As New SqlClient.SqlCommand("UPDATE     SYSTEM_Kontakty SET                   Vlastnik_Zamek=0,            Vlastnik_Zamek_IDOsoba=-1 ,            Vlastnik_Zamek_Datum=NULL WHERE      ID=" & ID, Database.Connection)
        Cmd.ExecuteNonQuery()
        Database.Close(Cmd)
        NacistZamek()
    End Sub

    ''' <summary>
    ''' The get and clear buttons depend only on right 345, checked with False as the second
    ''' argument. Read-only state depends only on the lock column: 1 means locked and any other
    ''' value means unlocked. If no row is found, the lock label, buttons and read-only flags keep
    ''' their previous values.
    ''' </summary>
    Private Sub NacistZamek()

        ' - I zámky 
        If Not AccessRightManager.OveritOpravneni(345, False) Then
            ctlUzivatel_Vlastnik.ViewGetButton = False
            ctlUzivatel_Vlastnik.ViewClearButton = False
            CtlUzivatel_Ziskal.ViewGetButton = False
            CtlUzivatel_Ziskal.ViewClearButton = False
        Else
            ctlUzivatel_Vlastnik.ViewGetButton = True
            ctlUzivatel_Vlastnik.ViewClearButton = True
            CtlUzivatel_Ziskal.ViewGetButton = True
            CtlUzivatel_Ziskal.ViewClearButton = True
        End If
        Dim Cmd As New SqlClient.SqlCommand("SELECT Vlastnik_Zamek,Vlastnik_Zamek_IDOsoba,Vlastnik_Zamek_Datum FROM SYSTEM_Kontakty WHERE ID=" & ID, Database.Connection)
        Dim rdr As SqlClient.SqlDataReader = Cmd.ExecuteReader
        If rdr.Read Then
            If Val(rdr("Vlastnik_Zamek") & "") = 1 Then
                'je uzamceno / muze odemknout
                lblUzamceniVlastnika.Text = Translator.LocalizedString(693) & " (" & Translator.LocalizedString(694) & " :" & User.JmenoUzivatele(Val(rdr("Vlastnik_Zamek_IDOsoba") & ""), "") & ", " & Translator.LocalizedString(695) & ":" & Trim(rdr("Vlastnik_Zamek_Datum") & "") & ")"
                btnZamknout.Enabled = False
                btnOdemknout.Enabled = True
                ctlUzivatel_Vlastnik.isReadOnly = True
                CtlUzivatel_Ziskal.isReadOnly = True
            Else
                lblUzamceniVlastnika.Text = Translator.LocalizedString(696)
                btnZamknout.Enabled = True
                btnOdemknout.Enabled = False
                ctlUzivatel_Vlastnik.isReadOnly = False
                CtlUzivatel_Ziskal.isReadOnly = False
            End If
        End If
        Database.Close(rdr, Cmd)
    End Sub
#End Region

    Private Sub btnOdemknout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOdemknout.Click
        ' If the right check fails, the handler returns without changing anything.
        If Not AccessRightManager.OveritOpravneni(343) Then Return
        Odemknout()
    End Sub

    Private Sub btnZamknout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZamknout.Click
        If Not AccessRightManager.OveritOpravneni(344) Then Return
        ' Saving first stores the current owner and acquirer before the lock makes both controls
        ' read-only.
        Ulozit()
        Uzamknout()
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        ' Setting DialogResult before Close decides whether FrmInformace_FormClosing saves.
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnOK_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
End Class
