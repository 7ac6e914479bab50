' Edits one row of VRACENKY_SET_Ukoly in a dialog. The constructor loads the row by ID and fills
' two combos: one lists users, the other lists task types. It also sets the two colour pickers and
' the limit. The Closing handler decides what is written. On OK it saves the values with an
' UPDATE. On any other close in add-new mode it deletes the row, so that mode expects the row to
' exist already. The row ID is the state shared by loading, saving and deleting.
Imports Infragistics.Win.UltraWinToolbars
Imports Core.NETCore

Public Class FrmPrideleni_ZL

    ''' <summary>
    ''' Key of the edited row, used by Nacist, Ulozit and DeleteOnCancelNew.
    ''' </summary>
    Dim iIDPrideleni As Integer = -1

    ''' <summary>
    ''' When True, closing without OK deletes the row identified by iIDPrideleni.
    ''' </summary>
    Dim AddNewMode As Boolean = False

    Public Sub New(ByVal ID As Integer, ByVal AddNewMode As Boolean)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        iIDPrideleni = ID
        Me.AddNewMode = AddNewMode
        ' Loading runs inside the constructor, so Database.Connection must already be usable when
        ' the form is created.
        Nacist()
    End Sub

#Region "Nacteni a ulozeni dat"
    Sub Nacist()

        Dim cmd As New SqlClient.SqlCommand("SELECT * from VRACENKY_SET_Ukoly WHERE ID=@ID", Database.Connection)
        cmd.Parameters.AddWithValue("@ID", iIDPrideleni)

        Dim DR As SqlClient.SqlDataReader
        DR = cmd.ExecuteReader

        If DR.Read Then
            ' Appending "" turns a DBNull into an empty string, and Val("") is 0. A NULL column
            ' therefore loads as 0 instead of throwing; for example, a NULL Limit shows as 0.
            NacistUzivatele(Val(DR("ID_Uzivatel") & ""))
            NacistUkoly(Val(DR("ID_Ukol") & ""))
            CLR_Back.Color = Core.Utils.UtilsColor.FromIntToColor(Val(DR("CLR_1") & ""))
            CLR_Fore.Color = Core.Utils.UtilsColor.FromIntToColor(Val(DR("CLR_2") & ""))
            nm_Limit.Value = Val(DR("Limit") & "")
        End If
        Database.Close(DR, cmd)

        SetTlacitka()

    End Sub

    Private Sub Ulozit()

        Dim cmd As New SqlClient.SqlCommand("UPDATE VRACENKY_SET_Ukoly SET " & _
                                            "ID_Uzivatel=@ID_Uzivatel, " & _
                                            "ID_Ukol=@ID_Ukol, " & _
                                            "CLR_1=@CLR_1, " & _
                                            "CLR_2=@CLR_2, " & _
                                            "Limit=@Limit " & _
                                            "WHERE ID=@ID", Database.Connection)
        ' Both combos must have a selected item here. NacistUkoly always selects at least index 0
        ' in the task combo.
        cmd.Parameters.AddWithValue("@ID_Uzivatel", CboUzivatel.SelectedItem.DataValue)
        cmd.Parameters.AddWithValue("@ID_Ukol", CboTypUkolu.SelectedItem.DataValue)
        ' Colours are stored as integers using the converter that mirrors FromIntToColor in
        ' Nacist.
        cmd.Parameters.AddWithValue("@CLR_1", Core.Utils.UtilsColor.FromColorToInt(CLR_Back.Color))
        cmd.Parameters.AddWithValue("@CLR_2", Core.Utils.UtilsColor.FromColorToInt(CLR_Fore.Color))
        cmd.Parameters.AddWithValue("@Limit", nm_Limit.Value)
        cmd.Parameters.AddWithValue("@ID", iIDPrideleni)

        cmd.ExecuteNonQuery()
        Database.Close(cmd)

    End Sub

#End Region

#Region "Dialog"

    Private Function ValidateForm() As Boolean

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

        ' Every way of closing passes through here, including the window's close box, and
        ' DialogResult tells the paths apart.
        Select Case Me.DialogResult

            Case Windows.Forms.DialogResult.OK

                If ValidateForm() Then
                    Ulozit()
                Else

                    ' Resetting DialogResult and cancelling the event keeps the dialog open for
                    ' correction.
                    Me.DialogResult = Windows.Forms.DialogResult.None
                    e.Cancel = True

                End If

            ' Cancel and any other non-OK result arrive here, and nothing is saved.
            Case Else

                If AddNewMode Then

                    DeleteOnCancelNew()

                End If


        End Select
    End Sub


    Private Sub DeleteOnCancelNew()

        Dim cmd As New SqlClient.SqlCommand("DELETE FROM VRACENKY_SET_Ukoly WHERE ID=@ID", Database.Connection)
        cmd.Parameters.AddWithValue("@ID", iIDPrideleni)

        cmd.ExecuteNonQuery()

        Database.Close(cmd)

    End Sub
#End Region

#Region "Naplneni"
    Private Sub NacistUzivatele(ByVal ID As Integer)

        Users.UI.FillListOfUsers(CboUzivatel, ID, Users.Enums.UserTypes.Support, False, False, False)


    End Sub

    Private Sub NacistUkoly(ByVal ID As Integer)

        ' The placeholder carries DataValue -1 at index 0. A stored ID that matches no state, such
        ' as 0 loaded from NULL, leaves the selection on it.
        CboTypUkolu.Items.Add(-1, "<---<není>--->")

        Dim cmd As New SqlClient.SqlCommand("SELECT ID,Nazev FROM VRACENKY_Stavy order by Nazev ", Database.Connection)

        Dim dr As SqlClient.SqlDataReader
        dr = cmd.ExecuteReader

        Do While dr.Read
            CboTypUkolu.Items.Add(dr("ID"), dr("Nazev"))
        Loop

        Database.Close(dr, cmd)

        CboTypUkolu.SelectedIndex = 0

        ' A linear scan selects the first item whose DataValue equals ID and stops there.
        For t As Integer = 0 To CboTypUkolu.Items.Count - 1
            If CboTypUkolu.Items(t).DataValue = ID Then
                CboTypUkolu.SelectedIndex = t
                Exit For
            End If
        Next

    End Sub

#End Region

#Region "Funkcnost tlacitek"


    ''' <summary>
    ''' Re-applies the button state whenever the checkbox changes.
    ''' </summary>
    Private Sub ChkVraceno_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        SetTlacitka()

    End Sub

    Private Sub SetTlacitka()

    End Sub

#End Region

End Class
