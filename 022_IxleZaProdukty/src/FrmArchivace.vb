' Shows whether one product record is archived and lets the user archive or unarchive it. The
' constructor stores the record ID and reads the archive flag, user and date to fill the labels
' and enable at most one of the two action buttons. Each action button sets its own DialogResult
' (OK archives, Yes unarchives) and closes the form. The Closing handler then checks permission
' 216 and makes the matching change, or cancels the close if the check fails.
Imports Infragistics.Win
Imports System.Data.SqlClient
Imports Ixleza.Controls
Imports Ixleza
Imports Core.NETCore.Users
Imports Core.NETCore
Imports Core.NETCore.Produkty

Public Class FrmArchivace
    ''' <summary>
    ''' Row ID in SKLAD_Produkty. It stays -1 until the constructor assigns it.
    ''' </summary>
    Dim iIDSkupina As Integer = -1

    Public Sub New(ByVal IDSkupina As Integer)

        ' Cet appel est requis par le concepteur.
        Me.InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().

        iIDSkupina = IDSkupina

        ' This must come after InitializeComponent because it writes to the labels and buttons.
        Nacist()

    End Sub

    Private Sub Nacist()
        Dim nCmd As New SqlCommand("SELECT Archivace,Archivace_IDUzivatel,Archivace_Datum FROM SKLAD_Produkty where ID=" & iIDSkupina, Database.Connection)
        Dim dtr As SqlClient.SqlDataReader = nCmd.ExecuteReader

        If dtr.Read = True Then
            ' Appending "" turns a DBNull into an empty string, so Val gives 0 and a null flag is
            ' treated as not archived. Only the value 1 counts as archived.
            If Val(dtr("Archivace") & "") = 1 Then
                LblText.Text = LocalizedString(326)
                LblUzivatel.Text = User.JmenoUzivatele(CInt(Val(dtr("Archivace_IDUzivatel") & "")), "")
                LblDatum.Text = Trim(dtr("Archivace_Datum") & "")
                BtnOdemk.Enabled = True
                BtnZamk.Enabled = False
            Else
                LblText.Text = LocalizedString(932)
                LblUzivatel.Text = "<---<není>--->"
                LblDatum.Text = "<---<není>--->"
                BtnOdemk.Enabled = False
                BtnZamk.Enabled = True
            End If
        Else
            ' When no row matches the ID, both buttons are disabled, so only Storno can close the
            ' form.
            LblText.Text = "<karta neexistuje>"
            LblUzivatel.Text = ""
            LblDatum.Text = ""
            BtnOdemk.Enabled = False
            BtnZamk.Enabled = False
        End If
        Database.Close(dtr, nCmd)
    End Sub

    Private Sub Ulozit_Zamek()
        Core.NETCore.Produkty.Produkt.ArchivationON(iIDSkupina)
    End Sub

    Private Sub Ulozit_Odemk()
        Core.NETCore.Produkty.Produkt.ArchivationOFF(iIDSkupina)
    End Sub

    Public Function Validate_Zamek() As Boolean
        ' Both validations check the same right 216, so one permission governs both archiving and
        ' unarchiving.
        If AccessRightManager.OveritOpravneni(216) = False Then Return False
        Return True
    End Function

    Public Function Validate_Odemk() As Boolean
        If AccessRightManager.OveritOpravneni(216) = False Then Return False
        Return True

    End Function

    ''' <summary>
    ''' This runs on every close. Only OK or Yes write anything, so closing through Storno or the
    ''' window frame saves nothing.
    ''' </summary>
    Private Sub FrmZamek_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Select Case DialogResult
            Case Windows.Forms.DialogResult.OK
                '--------------------------------- Ulozeni ----------------------------------------------------
                If Validate_Zamek() = True Then
                    Ulozit_Zamek()
                Else
                    ' Cancelling keeps the dialog open, and no change is written.
                    e.Cancel = True
                End If
            Case Windows.Forms.DialogResult.Yes
                '--------------------------------- Ulozeni ----------------------------------------------------
                If Validate_Odemk() = True Then
                    Ulozit_Odemk()
                Else
                    e.Cancel = True
                End If
        End Select
    End Sub

    Private Sub BtnZamk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnZamk.Click
        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub BtnOdemk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOdemk.Click
        DialogResult = Windows.Forms.DialogResult.Yes
        Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Close()
    End Sub

End Class
