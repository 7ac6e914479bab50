' A dialog that shows whether one REKLAMACE row is archived and lets the user archive it or
' reactivate it. Nacist reads the row's flag, user and date into the labels and enables exactly
' one of the two action buttons. The buttons only set DialogResult and close the form. The Closing
' handler then validates the choice and writes it to the database, cancelling the close if
' validation fails. The constructor stores the ID but loads nothing, so Nacist has to run before
' the labels and buttons reflect the row.
Imports System.ComponentModel
Imports Core.NETCore
Imports Core.NETCore.Messages
Imports Core.NETCore.Users
Imports Core.UIControls.SharedControls
Imports Ixleza.Controls
Public Class Frm_Archivace
    Inherits Ixleza.Controls.IForm

    Public iIDReklamace As Integer = -1
    ''' <summary>
    ''' Reason ID written to Archivace_IDDuvod on archiving. It is reset to -1 whenever the row
    ''' reads as not archived.
    ''' </summary>
    Dim iIDDuvod As Integer = -1

    Sub New(ByVal IDreklamace As Integer)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        iIDReklamace = IDreklamace
    End Sub


    Public Sub Nacist()
        Dim cmd As New SqlClient.SqlCommand("SELECT Archivace,Archivace_IDUzivatel,Archivace_Datum from REKLAMACE where ID=@ID", Core.NETCore.Database.Connection)
        cmd.Parameters.AddWithValue("@ID", iIDReklamace)
        Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader
        ' If no row matches the ID, the labels and buttons keep their designer state.
        If dr.Read Then
            ' Appending "" turns DBNull into an empty string, and Val of that is 0. So a NULL flag
            ' counts as not archived, and only exactly 1 counts as archived.
            If Val(dr("Archivace") & "") = 1 Then
                'zamčena
                LblText.Text = "Reklamace je archivována."
                ' A NULL user ID becomes 0 through the same Val trick before the name lookup.
                LblUzivatel.Text = Core.NETCore.Users.User.JmenoUzivatele(CInt(Val(dr("Archivace_IDUzivatel") & "")), "")
                LblDatum.Text = Trim(dr("Archivace_Datum") & "")
                BtnAktivace.Enabled = True
                BtnArchivace.Enabled = False
            Else
                'odemčena
                LblText.Text = "Reklamace není archivována."
                LblUzivatel.Text = "<---<není>--->"
                LblDatum.Text = "<---<není>--->"
                iIDDuvod = -1
                BtnAktivace.Enabled = False
                BtnArchivace.Enabled = True
            End If
        End If
        Database.Close(dr, cmd)
    End Sub

    Public Sub Ulozit_Zamek()
        Dim cmd As SqlClient.SqlCommand
        ' The date comes from the database server's clock via getdate(), not from the client.
        cmd = New SqlClient.SqlCommand("UPDATE REKLAMACE SET Archivace=1, Archivace_IDUzivatel=@IDUzivatel, Archivace_Datum=getdate(), Archivace_IDDuvod=@IDDuvod where ID=@ID", Core.NETCore.Database.Connection)
        cmd.Parameters.AddWithValue("@IDUzivatel", Core.CurrentConnection.mdCurrent.User.ID)
        cmd.Parameters.AddWithValue("@IDDuvod", iIDDuvod)
        cmd.Parameters.AddWithValue("@ID", iIDReklamace)
        cmd.ExecuteNonQuery()
        Database.Close(cmd)
    End Sub

    Public Sub Ulozit_Odemk()
        ' Clears the archive fields back to the sentinels -1 and NULL, the same ones the
        ' unarchived branch of Nacist displays.
        Dim cmd As New SqlClient.SqlCommand("UPDATE REKLAMACE SET Archivace=0, Archivace_IDUzivatel=-1, Archivace_Datum=NULL, Archivace_IDDuvod=-1 where ID=@ID", Core.NETCore.Database.Connection)
        cmd.Parameters.AddWithValue("@ID", iIDReklamace)
        cmd.ExecuteNonQuery()
        Database.Close(cmd)
    End Sub


    Public Function Validate_Zamek() As Boolean
        If Not Core.NETCore.Users.UI.ConfirmPasswordDialog() Then
            Return False
        End If
        Return True
    End Function

    Public Function Validate_Odemk() As Boolean
        ' Supervisor rights are checked first, so non-supervisors are refused without a password
        ' prompt.
        If Not Core.CurrentConnection.mdCurrent.User.IsSupervisor Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(521), MsgBoxStyle.Information, Nothing, "") 'Tato operace je povolena pouze Supervisorovi
            Return False
        End If
        If Not Core.NETCore.Users.UI.ConfirmPasswordDialog() Then
            Return False
        End If
        Return True
    End Function

    Private Sub FrmZamek_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        ' DialogResult is set by the button handlers just before Close. Any other result, such as
        ' Cancel or closing the window directly, saves nothing.
        Select Case Me.DialogResult
            Case Windows.Forms.DialogResult.OK ' -> Zamek
                If Validate_Zamek() Then
                    Ulozit_Zamek()
                Else
                    ' Cancelling the close keeps the dialog open so the user can retry or choose
                    ' Storno.
                    e.Cancel = True
                End If
            ' Yes is reused to mean reactivation, because the form needs a second result distinct
            ' from OK.
            Case Windows.Forms.DialogResult.Yes ' 6 -> Odemk
                If Validate_Odemk() Then
                    Ulozit_Odemk()
                Else
                    e.Cancel = True
                End If
        End Select
    End Sub

    Private Sub BtnZamk_Click(sender As System.Object, e As System.EventArgs) Handles BtnArchivace.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnOdemk_Click(sender As System.Object, e As System.EventArgs) Handles BtnAktivace.Click
        Me.DialogResult = Windows.Forms.DialogResult.Yes
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(sender As System.Object, e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Label3_Click(sender As System.Object, e As System.EventArgs) Handles Label3.Click

    End Sub



    Private Sub UltraToolbarsManager1_ToolClick(sender As System.Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs)

    End Sub
End Class
