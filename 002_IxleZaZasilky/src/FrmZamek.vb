' Shows and toggles whether a supplier shipment row in ZASILKY_DODAVATEL is signed, using the row
' ID held in the form's Tag. Nacist reads the row, fills the labels and enables only the button
' for the opposite action. The buttons set DialogResult and close the form. The Closing handler
' then validates and writes the change, and keeps the form open if validation fails.
Imports System.Data.SqlClient
Imports Core.NETCore.Database
Imports Core.CurrentConnection
Imports Core.NETCore.Users
Public Class FrmZamek
    Inherits Ixleza.Controls.IForm
    Public Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Val turns Tag into a number, so a non-numeric Tag queries ID 0. If no row is found, the
    ''' labels and buttons keep their designer state.
    ''' </summary>
    Public Sub Nacist()
        Dim mydr As SqlDataReader
        Dim cmd As New SqlCommand("SELECT Podepsano,Podepsano_IDUzivatel,Podepsano_Datum from ZASILKY_DODAVATEL where ID=" & Val(Me.Tag), Connection)
        mydr = cmd.ExecuteReader
        If mydr.Read Then
            ' Appending "" turns DBNull into an empty string, which Val reads as 0. A null
            ' Podepsano therefore counts as not signed.
            If Val(mydr.Item("Podepsano") & "") = 1 Then
                Me.LblText.Text = "Zásilka je odeslána"
                Me.LblUzivatel.Text = User.JmenoUzivatele(CInt(Val(mydr.Item("Podepsano_IDUzivatel") & "")), "")
                Me.LblDatum.Text = Trim(mydr.Item("Podepsano_Datum") & "")
                ' Only one of the two actions is offered at a time: a signed row can only be
                ' unsigned.
                Me.BtnOdemk.Enabled = True
                Me.BtnZamk.Enabled = False
            Else
                Me.LblText.Text = "Zásilka není odeslána"
                Me.LblUzivatel.Text = "<---<není>--->"
                Me.LblDatum.Text = "<---<není>--->"
                Me.BtnOdemk.Enabled = False
                Me.BtnZamk.Enabled = True
            End If
        End If
        Core.NETCore.Database.Close(mydr, cmd)
    End Sub
    Public Sub Ulozit_Zamek()
        ' Signing also marks the shipment as sent, and both dates come from the server's
        ' getdate().
        Dim cmd As New SqlCommand("UPDATE ZASILKY_DODAVATEL SET Podepsano=1, Podepsano_IDUzivatel=" & mdCurrent.User.ID & ", Podepsano_Datum=getdate(), Odeslano=1, Odeslano_Datum=getdate() where ID=" & Val(Me.Tag), Connection)
        cmd.ExecuteNonQuery()
        Core.NETCore.Database.Close(cmd)
    End Sub
    Public Sub Ulozit_Odemk()
        ' Unsigning resets the user ID to -1 and clears both dates and both flags.
        Dim cmd As New SqlCommand("UPDATE ZASILKY_DODAVATEL SET Podepsano=0, Podepsano_IDUzivatel=-1, Podepsano_Datum=NULL, Odeslano=0, Odeslano_Datum=NULL where ID=" & Val(Me.Tag), Connection)
        cmd.ExecuteNonQuery()
        Core.NETCore.Database.Close(cmd)
    End Sub
    ''' <summary>
    ''' Signing only needs a confirmed password.
    ''' </summary>
    Public Function Validate_Zamek() As Boolean
        If Not UI.ConfirmPasswordDialog() Then
            Return False
        End If
        Return True
    End Function
    Public Function Validate_Odemk() As Boolean
        ' Unsigning first requires a supervisor and shows a localized notice to anyone else. It
        ' then also asks for the password.
        If Not mdCurrent.User.IsSupervisor Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(98), MsgBoxStyle.Information, Nothing, "")
            Return False
        End If
        If Not UI.ConfirmPasswordDialog() Then
            Return False
        End If
        Return True
    End Function
    Private Sub FrmZamek_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' The result set by the clicked button decides what is saved. Setting e.Cancel on a failed
        ' validation keeps the dialog open so the user can try again.
        Select Case Me.DialogResult
            Case Windows.Forms.DialogResult.OK
                If Validate_Zamek() Then
                    Ulozit_Zamek()
                Else
                    e.Cancel = True
                End If
            Case Windows.Forms.DialogResult.Yes
                If Validate_Odemk() Then
                    Ulozit_Odemk()
                Else
                    e.Cancel = True
                End If
            Case Windows.Forms.DialogResult.Cancel, Windows.Forms.DialogResult.Ignore, Windows.Forms.DialogResult.Retry
                Me.Close()
            Case Else
                Me.Close()
        End Select

    End Sub

    Private Sub BtnZamk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnZamk.Click
        ' OK means sign. The save itself happens in the Closing handler.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnOdemk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOdemk.Click
        ' Yes means unsign and is handled in Closing.
        Me.DialogResult = Windows.Forms.DialogResult.Yes
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


End Class
