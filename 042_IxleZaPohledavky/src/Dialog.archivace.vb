' Shows and changes the archive state of one package row in DOKLADY_Pohledavky_Baliky. The
' constructor stores the package ID and calls Nacist, which reads the row and enables only the
' button that fits its state. Each button sets DialogResult and closes the form. The Closing
' handler then validates and runs the matching UPDATE, or cancels the close so the dialog stays
' open.
Imports Ixleza.Controls
Imports Infragistics
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports IxleZa.Terminal.Klienti
Imports System.ComponentModel
Imports Core
Imports Core.NETCore.Users

Partial Public Class FrmArchivace
    Private iIDBalik As Integer = -1

    Public Sub New(ByVal IDBalik As Integer)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        iIDBalik = IDBalik
        'Add any initialization after the InitializeComponent() call

        Nacist()

    End Sub

    ''' <summary>
    ''' Appending "" turns a NULL field into an empty string, so Val yields 0. A NULL Archivace
    ''' therefore shows as not archived, and a NULL user ID reaches JmenoUzivatele as 0. If no row
    ''' matches, both buttons are disabled, so neither save can be reached.
    ''' </summary>
    Private Sub Nacist()
        Dim Commandq As New SqlClient.SqlCommand("SELECT Archivace,Archivace_IDUzivatel,Archivace_Datum FROM DOKLADY_Pohledavky_Baliky where ID=@ID", NETCore.Database.Connection)
        Commandq.Parameters.AddWithValue("@ID", iIDBalik)
        Dim dr As SqlClient.SqlDataReader = Commandq.ExecuteReader()
        If dr.Read() Then
            If Val(dr("Archivace") & "") = 1 Then
                LblText.Text = "Balík je archivován"
                LblUzivatel.Text = User.JmenoUzivatele(CInt(Val(dr("Archivace_IDUzivatel") & "")), "")
                LblDatum.Text = Trim(dr("Archivace_Datum") & "")
                BtnOdemk.Enabled = True
                BtnZamk.Enabled = False
            Else
                LblText.Text = "Balík není archivován."
                LblUzivatel.Text = "<---<není>--->"
                LblDatum.Text = "<---<není>--->"
                BtnOdemk.Enabled = False
                BtnZamk.Enabled = True
            End If
        Else
            LblText.Text = "<balík neexistuje>"
            LblUzivatel.Text = ""
            LblDatum.Text = ""
            BtnOdemk.Enabled = False
            BtnZamk.Enabled = False
        End If
        NETCore.Database.Close(dr, Commandq)
    End Sub

    ''' <summary>
    ''' Marks the package archived and records the current user's ID. GetDate() stamps the database
    ''' server's time, not the client clock.
    ''' </summary>
    Private Sub Ulozit_Zamek()
        Dim Commandq As New SqlClient.SqlCommand("UPDATE     DOKLADY_Pohledavky_Baliky SET " & _
                "                  Archivace=1, " & _
                "           Archivace_IDUzivatel=@IDUzivatel, " & _
                "           Archivace_Datum=GetDate() " & _
                "WHERE      ID=@ID", NETCore.Database.Connection)
        Commandq.Parameters.AddWithValue("@IDUzivatel", CurrentConnection.mdCurrent.User.ID)
        Commandq.Parameters.AddWithValue("@ID", iIDBalik)
        Commandq.ExecuteNonQuery()
        NETCore.Database.Close(Commandq)
    End Sub
    ''' <summary>
    ''' Clears the archive flag, resetting the user ID to -1 and the date to NULL.
    ''' </summary>
    Private Sub Ulozit_Odemk()
        Dim Commandq As New SqlClient.SqlCommand("UPDATE     DOKLADY_Pohledavky_Baliky SET " & _
                 "                  Archivace=0, " & _
                 "           Archivace_IDUzivatel=-1, " & _
                 "           Archivace_Datum = NULL  " & _
                 "WHERE      ID=@ID", NETCore.Database.Connection)
        Commandq.Parameters.AddWithValue("@ID", iIDBalik)
        Commandq.ExecuteNonQuery()
        NETCore.Database.Close(Commandq)
    End Sub
    Public Function Validate_Zamek() As Boolean
        ' If the access-right check fails, Exit Function returns the Boolean default False. The
        ' lock is then refused, just as when the password confirmation is declined.
        If Not AccessRightManager.OveritOpravneni(216) Then Exit Function
        If Not NETCore.Users.UI.ConfirmPasswordDialog() Then Return False
        Return True
    End Function
    Public Function Validate_Odemk() As Boolean
        ' Only supervisors may unarchive; anyone else gets a message, and the caller cancels the
        ' close.
        If Not CurrentConnection.mdCurrent.User.IsSupervisor Then
            Ixleza.Controls.UI.MsgboxTranslated("Oprávnění k zaktivnění má pouze člen skupiny SUPERVISOR.", MsgBoxStyle.Information, Nothing, "")
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' OK means lock and Yes means unlock, as the two buttons set them. Any other result, such as
    ''' from Storno or the window's close box, closes without saving. Setting e.Cancel keeps the
    ''' dialog open after a failed check.
    ''' </summary>
    Private Sub FrmZamek_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Select Case DialogResult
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
        End Select

    End Sub

    Private Sub BtnZamk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnZamk.Click
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnOdemk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOdemk.Click
        DialogResult = Windows.Forms.DialogResult.Yes
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.Close()
    End Sub

End Class
