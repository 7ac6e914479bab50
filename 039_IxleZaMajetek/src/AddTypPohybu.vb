' A dialog form that edits one row of MAJETEK_Pohyby_CIS_Druhy, chosen by the ID given to the
' constructor. The constructor stores the ID and mode, then loads the name, abbreviation and
' PraceSCenou option into the controls. When the form closes, OK writes the values back. Cancel in
' add-new mode deletes the row with that ID.
Imports Core

Public Class AddTypPohybu
    Private iID As Integer = -1
    Private iAddNewMode As Boolean

    Private Sub Nacist()
        Dim cmd As New SqlClient.SqlCommand("SELECT * from MAJETEK_Pohyby_CIS_Druhy where ID=" & iID, NETCore.Database.Connection)
        Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader
        If dr.Read Then
            txtNazev.Text = Trim(dr("Nazev") & "")
            txtZkratka.Text = Trim(dr("Zkratka") & "")
            ' The & "" turns a null column into an empty string, and Val of that gives 0.
            Call CheckOptionSet(Val(dr("PraceSCenou") & ""))
        End If
        NETCore.Database.Close(dr, cmd)
    End Sub

    Private Sub CheckOptionSet(datavalue As Double)
        ' If no option's DataValue matches, the checked option stays as it was; if several match,
        ' the last one is checked.
        For i = 0 To opsetVlivNaCenu.Items.Count - 1 Step 1

            If opsetVlivNaCenu.Items(i).DataValue = datavalue Then
                opsetVlivNaCenu.CheckedIndex = i
            End If
        Next

    End Sub

    Private Sub Ulozit()
        ' PraceSCenou is taken from the DataValue of the checked option.
        Dim cmd As New SqlClient.SqlCommand("UPDATE MAJETEK_Pohyby_CIS_Druhy SET Nazev=@Nazev, " & _
                                            "Zkratka=@Zkratka, " & _
                                            "PraceSCenou=" & opsetVlivNaCenu.CheckedItem.DataValue & " where ID=" & iID, NETCore.Database.Connection)
        ' Strings.Left caps the name at 80 and the abbreviation at 10 characters, and keeps
        ' shorter text whole.
        cmd.Parameters.AddWithValue("@Nazev", Strings.Left(txtNazev.Text, 80))
        cmd.Parameters.AddWithValue("@Zkratka", Strings.Left(txtZkratka.Text, 10))
        cmd.ExecuteNonQuery()
        NETCore.Database.Close(cmd)
    End Sub

    Public Sub New(ID As Integer, AddNewMode As Boolean)
        ' Toto volání je vyžadováno návrhářem.
        InitializeComponent()

        ' Přidejte libovolnou inicializaci po volání InitializeComponent().
        iID = ID
        iAddNewMode = AddNewMode
        Call Nacist()
    End Sub

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(sender As Object, e As EventArgs) Handles BtnStorno.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub AddTypPohybu_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Saving happens here rather than in BtnOK_Click, so it runs only once the form is
        ' actually closing with OK.
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then ' uložení do DB
            Call Ulozit()
        End If
        If Me.DialogResult = Windows.Forms.DialogResult.Cancel And iAddNewMode = True Then 'nový záznam a storno
            'smažu
            Dim CmdDelete As New SqlClient.SqlCommand("DELETE MAJETEK_Pohyby_CIS_Druhy  " & _
                                                     "WHERE ID=" & iID, NETCore.Database.Connection)
            CmdDelete.ExecuteNonQuery()
            NETCore.Database.Close(CmdDelete)
        End If
    End Sub


End Class
