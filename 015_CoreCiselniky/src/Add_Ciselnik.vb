' Loads one row of a_Ciselnik_Seznam_Ciselniku into an edit dialog and writes it back with an
' UPDATE when OK is pressed. The constructor stores the row ID and calls Nacist, which fills the
' three-item type lists and the group list before copying the stored values into the controls.
' Ulozit reverses that mapping, saving an empty name and type 0 for each unchecked field 2 to 8.
' BtnOK_Click closes the dialog only when Ulozit sets bUlozeno, so a failed save leaves the user's
' edits on screen.
Imports Infragistics.Win
Imports Core.NETCore
Imports Core.NETCore.UI

Public Class Add_Ciselnik

    ''' <summary>
    ''' Key of the row that both Nacist and Ulozit address; it is assigned once in the constructor
    ''' and never changed afterwards.
    ''' </summary>
    Private iID As Integer = -1

    ''' <summary>
    ''' True only after the last save completed.
    ''' </summary>
    Private bUlozeno As Boolean = False

    Public Sub New(ByVal ID As Integer)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        iID = ID

        ' This has to follow the assignment to iID, because the SELECT in Nacist filters on it.
        Nacist()

    End Sub

    ''' <summary>
    ''' Builds and runs a single UPDATE for the row iID. Field names and the dialog name go in as
    ''' parameters, while the type codes, flags and group ID are written straight into the SQL text.
    ''' </summary>
    Private Sub Ulozit()
        Dim SQLcmd As New SqlClient.SqlCommand
        SQLcmd.Connection = Database.Connection
        bUlozeno = False

        Try
            ' Active_Count is saved as 8 on every save, whatever number of fields is checked.
            Dim iAktivita As Integer = 8

            ' IIf evaluates both branches, so CboTyp_2 to CboTyp_8 must each have a selected item
            ' even when unchecked; Nacist_TypySloupcu guarantees this by selecting index 0. Field
            ' 1 uses SelectedIndex, which equals its DataValue because the items are added as 0,
            ' 1, 2 in that order. SkupinaID becomes -1 when "<není>" is chosen.
            SQLcmd.CommandText = "UPDATE" & vbTab & vbTab & vbTab & "a_Ciselnik_Seznam_Ciselniku" & vbTab & vbTab & "SET" & vbTab & vbTab & vbTab & vbTab & vbTab & "Nazev=@Nazev , " & _
                                       vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Pole_1=@Pole_1 , " & _
                                       vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Pole_2=@Pole_2 , " & _
                                       vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Pole_3=@Pole_3 , " & _
                                       vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Pole_4=@Pole_4 , " & _
                                       vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Pole_5=@Pole_5 , " & _
                                       vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Pole_6=@Pole_6 , " & _
                                       vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Pole_7=@Pole_7 , " & _
                                       vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Pole_8=@Pole_8 , " & _
                                       vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Pole_1_Typ=" & CboTyp_1.SelectedIndex & " , " & _
                                       vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Pole_2_Typ=" & IIf(Chk_2.Checked, CboTyp_2.SelectedItem.DataValue, "0") & " , " & _
                                       vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Pole_3_Typ=" & IIf(Chk_3.Checked, CboTyp_3.SelectedItem.DataValue, "0") & " , " & _
                                       vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Pole_4_Typ=" & IIf(Chk_4.Checked, CboTyp_4.SelectedItem.DataValue, "0") & " , " & _
                                       vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Pole_5_Typ=" & IIf(Chk_5.Checked, CboTyp_5.SelectedItem.DataValue, "0") & " , " & _
                                       vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Pole_6_Typ=" & IIf(Chk_6.Checked, CboTyp_6.SelectedItem.DataValue, "0") & " , " & _
                                       vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Pole_7_Typ=" & IIf(Chk_7.Checked, CboTyp_7.SelectedItem.DataValue, "0") & " , " & _
                                       vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Pole_8_Typ=" & IIf(Chk_8.Checked, CboTyp_8.SelectedItem.DataValue, "0") & " ,  " & _
                                       vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Active_Count=" & iAktivita & ", " & _
                                       vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Indiv_Razeni=" & IIf(ChkIndivRazeni.CheckState = CheckState.Checked, 1, 0) & ", " & _
                                       vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Hledani=" & IIf(ChkHledani.CheckState = CheckState.Checked, 1, 0) & ", " & _
                                       vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "SkupinaID=" & CboSkupina.SelectedItem.DataValue & " " & _
                           "FROM" & vbTab & vbTab & vbTab & vbTab & "a_Ciselnik_Seznam_Ciselniku" & vbTab & vbTab & _
                           "WHERE" & vbTab & vbTab & vbTab & "ID=" & iID

            ' An unchecked field is saved with an empty name and type 0. For example, with Chk_3
            ' cleared and "Text" chosen, Pole_3 becomes "" and Pole_3_Typ becomes 0, and on reload
            ' Nacist leaves Chk_3 unchecked.
            SQLcmd.Parameters.AddWithValue("@Nazev", TxtNazev.Text)
            SQLcmd.Parameters.AddWithValue("@Pole_1", TxtZnak_1.Text)
            SQLcmd.Parameters.AddWithValue("@Pole_2", IIf(Chk_2.Checked, TxtZnak_2.Text, ""))
            SQLcmd.Parameters.AddWithValue("@Pole_3", IIf(Chk_3.Checked, TxtZnak_3.Text, ""))
            SQLcmd.Parameters.AddWithValue("@Pole_4", IIf(Chk_4.Checked, TxtZnak_4.Text, ""))
            SQLcmd.Parameters.AddWithValue("@Pole_5", IIf(Chk_5.Checked, TxtZnak_5.Text, ""))
            SQLcmd.Parameters.AddWithValue("@Pole_6", IIf(Chk_6.Checked, TxtZnak_6.Text, ""))
            SQLcmd.Parameters.AddWithValue("@Pole_7", IIf(Chk_7.Checked, TxtZnak_7.Text, ""))
            SQLcmd.Parameters.AddWithValue("@Pole_8", IIf(Chk_8.Checked, TxtZnak_8.Text, ""))

            ' A failure goes to ErrorHandler and is not rethrown; bUlozeno stays False, so
            ' BtnOK_Click keeps the dialog open.
            SQLcmd.ExecuteNonQuery()
            bUlozeno = True

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            ' Database.Close runs here on both success and failure.
            Database.Close(SQLcmd)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the controls from the stored row. If no row has this ID, the controls keep their
    ''' defaults, and Nacist_Skupiny is not called, so the group list stays empty.
    ''' </summary>
    Private Sub Nacist()
        Dim SQLcmd As New SqlClient.SqlCommand
        Dim SQLRd As SqlClient.SqlDataReader = Nothing
        SQLcmd.Connection = Database.Connection

        Try

            ' This must run before the row is read, because the SelectedIndex assignments below
            ' need the three items to exist. It also leaves every unused field at index 0.
            Nacist_TypySloupcu()

            SQLcmd.CommandText = "SELECT * from a_Ciselnik_Seznam_Ciselniku where ID=" & iID
            SQLRd = SQLcmd.ExecuteReader

            If SQLRd.Read() Then

                ' Appending "" turns a DBNull value into an empty string, so Trim and Val get a
                ' string; Val("") gives 0.
                TxtNazev.Text = Trim(SQLRd.Item("Nazev") & "")
                ' The stored number is used directly as a CheckState (0 is Unchecked, 1 is
                ' Checked). Ulozit writes back 1 only for Checked, so a stored 2 is saved as 0.
                ChkIndivRazeni.CheckState = Val(SQLRd.Item("Indiv_Razeni") & "")
                ChkHledani.CheckState = Val(SQLRd.Item("Hledani") & "")

                ' A NULL SkupinaID reaches Nacist_Skupiny as 0.
                Nacist_Skupiny(Val(SQLRd.Item("SkupinaID") & ""))

                ' Field 1 has no checkbox. It is always saved, and here its type is restored only
                ' when its name is non-empty.
                If (Trim(SQLRd.Item("Pole_1") & "") <> "") Then
                    TxtZnak_1.Text = Trim(SQLRd.Item("Pole_1") & "")
                    CboTyp_1.SelectedIndex = CInt(Val(SQLRd.Item("Pole_1_Typ") & ""))
                End If
                ' A non-empty stored name is the only sign that fields 2 to 8 are in use. This
                ' matches Ulozit, which blanks the name of any unchecked field.
                If (Trim(SQLRd.Item("Pole_2") & "") <> "") Then
                    TxtZnak_2.Text = Trim(SQLRd.Item("Pole_2") & "")
                    CboTyp_2.SelectedIndex = CInt(Val(SQLRd.Item("Pole_2_Typ") & ""))
                    Chk_2.CheckState = CheckState.Checked
                End If
                If (Trim(SQLRd.Item("Pole_3") & "") <> "") Then
                    TxtZnak_3.Text = Trim(SQLRd.Item("Pole_3") & "")
                    CboTyp_3.SelectedIndex = CInt(Val(SQLRd.Item("Pole_3_Typ") & ""))
                    Chk_3.CheckState = CheckState.Checked
                End If
                If (Trim(SQLRd.Item("Pole_4") & "") <> "") Then
                    TxtZnak_4.Text = Trim(SQLRd.Item("Pole_4") & "")
                    CboTyp_4.SelectedIndex = CInt(Val(SQLRd.Item("Pole_4_Typ") & ""))
                    Chk_4.CheckState = CheckState.Checked
                End If
                If (Trim(SQLRd.Item("Pole_5") & "") <> "") Then
                    TxtZnak_5.Text = Trim(SQLRd.Item("Pole_5") & "")
                    CboTyp_5.SelectedIndex = CInt(Val(SQLRd.Item("Pole_5_Typ") & ""))
                    Chk_5.CheckState = CheckState.Checked
                End If
                If (Trim(SQLRd.Item("Pole_6") & "") <> "") Then
                    TxtZnak_6.Text = Trim(SQLRd.Item("Pole_6") & "")
                    CboTyp_6.SelectedIndex = CInt(Val(SQLRd.Item("Pole_6_Typ") & ""))
                    Chk_6.CheckState = CheckState.Checked
                End If
                If (Trim(SQLRd.Item("Pole_7") & "") <> "") Then
                    TxtZnak_7.Text = Trim(SQLRd.Item("Pole_7") & "")
                    CboTyp_7.SelectedIndex = CInt(Val(SQLRd.Item("Pole_7_Typ") & ""))
                    Chk_7.CheckState = CheckState.Checked
                End If
                If (Trim(SQLRd.Item("Pole_8") & "") <> "") Then
                    TxtZnak_8.Text = Trim(SQLRd.Item("Pole_8") & "")
                    CboTyp_8.SelectedIndex = CInt(Val(SQLRd.Item("Pole_8_Typ") & ""))
                    Chk_8.CheckState = CheckState.Checked
                End If

            End If

            SQLRd.Close()

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            Database.Close(SQLRd, SQLcmd)
        End Try
    End Sub
    ''' <summary>
    ''' Fills CboSkupina with a "&lt;není&gt;" entry (value -1) followed by every group sorted by
    ''' name, then selects the entry whose value equals ID. The list is not cleared first, so each
    ''' call appends another full set of entries.
    ''' </summary>
    Public Sub Nacist_Skupiny(ByVal ID As Integer)
        Dim SQLcmd As New SqlClient.SqlCommand
        Dim SQLRd As SqlClient.SqlDataReader = Nothing
        SQLcmd.Connection = Database.Connection
        Try
            CboSkupina.Items.Add(-1, "<není>")

            SQLcmd.CommandText = "SELECT * from a_Ciselnik_Skupiny order by Nazev"
            SQLRd = SQLcmd.ExecuteReader

            While SQLRd.Read

                CboSkupina.Items.Add(SQLRd.Item("ID"), Trim(SQLRd.Item("Nazev") & ""))

            End While

            SQLRd.Close()

            ' Leaving with Exit Sub inside the Try still runs the Finally block, so the reader and
            ' command are closed.
            For i As Integer = 0 To CboSkupina.Items.Count - 1
                If CboSkupina.Items(i).DataValue = ID Then
                    CboSkupina.SelectedIndex = i
                    Exit Sub
                End If
            Next
            ' When nothing matches, for example ID 0 and no group with ID 0, the selection falls
            ' back to "<není>", the first entry.
            CboSkupina.SelectedIndex = 0
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
            ' After a load failure, index 0 is "<näní>" only if that entry was added before the
            ' failure; if the list is empty, this assignment throws out of the Catch block.
            CboSkupina.SelectedIndex = 0
        Finally
            Database.Close(SQLRd, SQLcmd)
        End Try
    End Sub
    ''' <summary>
    ''' Gives each of the eight type lists the same three items: 0 placeholder, 1 "Text", 2 "Číslo".
    ''' It clears each list first, so repeated calls do not duplicate items. Stored type codes map
    ''' to these indexes both when loading and when saving.
    ''' </summary>
    Public Sub Nacist_TypySloupcu()
        CboTyp_1.Items.Clear()
        CboTyp_1.Items.Add(0, " <---> ")
        CboTyp_1.Items.Add(1, "Text")
        CboTyp_1.Items.Add(2, "Číslo")
        CboTyp_1.SelectedIndex = 0

        CboTyp_2.Items.Clear()
        CboTyp_2.Items.Add(0, " <---> ")
        CboTyp_2.Items.Add(1, "Text")
        CboTyp_2.Items.Add(2, "Číslo")
        CboTyp_2.SelectedIndex = 0

        CboTyp_3.Items.Clear()
        CboTyp_3.Items.Add(0, " <---> ")
        CboTyp_3.Items.Add(1, "Text")
        CboTyp_3.Items.Add(2, "Číslo")
        CboTyp_3.SelectedIndex = 0

        CboTyp_4.Items.Clear()
        CboTyp_4.Items.Add(0, " <---> ")
        CboTyp_4.Items.Add(1, "Text")
        CboTyp_4.Items.Add(2, "Číslo")
        CboTyp_4.SelectedIndex = 0

        CboTyp_5.Items.Clear()
        CboTyp_5.Items.Add(0, " <---> ")
        CboTyp_5.Items.Add(1, "Text")
        CboTyp_5.Items.Add(2, "Číslo")
        CboTyp_5.SelectedIndex = 0

        CboTyp_6.Items.Clear()
        CboTyp_6.Items.Add(0, " <---> ")
        CboTyp_6.Items.Add(1, "Text")
        CboTyp_6.Items.Add(2, "Číslo")
        CboTyp_6.SelectedIndex = 0

        CboTyp_7.Items.Clear()
        CboTyp_7.Items.Add(0, " <---> ")
        CboTyp_7.Items.Add(1, "Text")
        CboTyp_7.Items.Add(2, "Číslo")
        CboTyp_7.SelectedIndex = 0

        CboTyp_8.Items.Clear()
        CboTyp_8.Items.Add(0, " <---> ")
        CboTyp_8.Items.Add(1, "Text")
        CboTyp_8.Items.Add(2, "Číslo")
        CboTyp_8.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Ulozit reports failure only through bUlozeno, so this check must read it after the call and
    ''' before closing.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Ulozit()
        If Not bUlozeno Then Exit Sub
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        ' Closes without saving; any edits are discarded because nothing was written yet.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub TxtNazev_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNazev.TextChanged
        ' Keeps the header bar description in step with the name as it is typed, including when
        ' Nacist loads it.
        IFormMainBar1.Description = TxtNazev.Text
    End Sub
End Class
