' Edits one row of GLOBAL_Nabidka_Favorites, chosen by the ID passed to the constructor. The
' constructor stores the ID and calls Nacist, which reads the row into the controls and fills the
' shortcut combo through LoadShortcuts. The OK button calls Ulozit to write the edited values back
' under the same ID, and closes with OK only when the save set bUlozeno. Storno closes with Cancel
' and writes nothing. Errors during load and save go to ErrorHandler.HandleErr instead of
' propagating.
Imports Ixleza.Controls
Imports Core.NETCore
Imports Core.NETCore.UI
Public Class frmFavoritesItemEdit
    ''' <summary>
    ''' Row key used by the SELECT in Nacist and by the WHERE clause in Ulozit; it is set once, in
    ''' the constructor.
    ''' </summary>
    Private iID As Integer
    ''' <summary>
    ''' Starts False and becomes True only after Ulozit's UPDATE has run without an exception;
    ''' BtnOK_Click checks it to decide whether to close.
    ''' </summary>
    Private bUlozeno As Boolean

    Sub New(ByVal ID As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        iID = ID
        ' Runs after InitializeComponent so the controls exist before values are written into
        ' them.
        Nacist()
    End Sub
    Private Sub Nacist()
        Try
            ' Nazev comes back as group and name joined with " : " and is shown read-only in
            ' lblSystemName; the other columns map to editable controls.
            Dim sqlcom As New SqlClient.SqlCommand("SELECT Skupina + ' : ' + Nazev  as Nazev, VlastniNazev,Popis,Shortcut ,BeginGroup " & _
                                                   " from GLOBAL_Nabidka_Favorites WHERE ID=" & iID, Database.Connection)
            Dim reader As SqlClient.SqlDataReader = sqlcom.ExecuteReader
            ' LoadShortcuts is called only when a row is found, so for an unknown ID the combo
            ' keeps whatever the designer gave it.
            If reader.Read() Then


                ' Appending "" turns a DBNull column into an empty string before Trim, so null
                ' columns show as blank.
                lblSystemName.Text = Trim(reader("Nazev") & "")
                txtVlastniNazev.Text = Trim(reader("VlastniNazev") & "")
                txtPopis.Text = Trim(reader("Popis") & "")
                ' A null Shortcut becomes Val("") = 0, which matches no listed item, so the combo
                ' falls back to the first entry.
                LoadShortcuts(Val(reader("Shortcut") & ""))
                ' Only a stored value of exactly 1 checks the box; null, 0 or any other number
                ' leaves it unchecked.
                chkBeginGroup.Checked = IIf(Val(reader("BeginGroup") & "") = 1, True, False)
            End If


            Database.Close(reader, sqlcom)
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try

    End Sub

    Private Sub LoadShortcuts(ByVal selected As Integer)
        cboZkratka.Items.Clear()
        ' First entry, value -1, stands for no shortcut; index 0 is also the fallback when the
        ' stored value is not in the list.
        cboZkratka.Items.Add(-1, "není")
        cboZkratka.Items.Add(Shortcut.ShiftF1, [Enum].GetName(GetType(Shortcut), Shortcut.ShiftF1))
        cboZkratka.Items.Add(Shortcut.ShiftF2, [Enum].GetName(GetType(Shortcut), Shortcut.ShiftF2))
        cboZkratka.Items.Add(Shortcut.ShiftF3, [Enum].GetName(GetType(Shortcut), Shortcut.ShiftF3))
        cboZkratka.Items.Add(Shortcut.ShiftF4, [Enum].GetName(GetType(Shortcut), Shortcut.ShiftF4))
        cboZkratka.Items.Add(Shortcut.ShiftF5, [Enum].GetName(GetType(Shortcut), Shortcut.ShiftF5))
        cboZkratka.Items.Add(Shortcut.ShiftF6, [Enum].GetName(GetType(Shortcut), Shortcut.ShiftF6))
        cboZkratka.Items.Add(Shortcut.ShiftF7, [Enum].GetName(GetType(Shortcut), Shortcut.ShiftF7))
        cboZkratka.Items.Add(Shortcut.ShiftF8, [Enum].GetName(GetType(Shortcut), Shortcut.ShiftF8))
        cboZkratka.Items.Add(Shortcut.ShiftF9, [Enum].GetName(GetType(Shortcut), Shortcut.ShiftF9))
        cboZkratka.Items.Add(Shortcut.ShiftF10, [Enum].GetName(GetType(Shortcut), Shortcut.ShiftF10))
        cboZkratka.Items.Add(Shortcut.ShiftF11, [Enum].GetName(GetType(Shortcut), Shortcut.ShiftF11))
        cboZkratka.Items.Add(Shortcut.ShiftF12, [Enum].GetName(GetType(Shortcut), Shortcut.ShiftF12))
        cboZkratka.Items.Add(Shortcut.CtrlB, [Enum].GetName(GetType(Shortcut), Shortcut.CtrlB))
        cboZkratka.Items.Add(Shortcut.CtrlD, [Enum].GetName(GetType(Shortcut), Shortcut.CtrlD))
        cboZkratka.Items.Add(Shortcut.CtrlF, [Enum].GetName(GetType(Shortcut), Shortcut.CtrlF))
        cboZkratka.Items.Add(Shortcut.CtrlG, [Enum].GetName(GetType(Shortcut), Shortcut.CtrlG))
        cboZkratka.Items.Add(Shortcut.CtrlH, [Enum].GetName(GetType(Shortcut), Shortcut.CtrlH))
        cboZkratka.Items.Add(Shortcut.CtrlI, [Enum].GetName(GetType(Shortcut), Shortcut.CtrlI))
        cboZkratka.Items.Add(Shortcut.CtrlJ, [Enum].GetName(GetType(Shortcut), Shortcut.CtrlJ))
        cboZkratka.Items.Add(Shortcut.CtrlK, [Enum].GetName(GetType(Shortcut), Shortcut.CtrlK))
        cboZkratka.Items.Add(Shortcut.CtrlL, [Enum].GetName(GetType(Shortcut), Shortcut.CtrlL))
        cboZkratka.Items.Add(Shortcut.CtrlM, [Enum].GetName(GetType(Shortcut), Shortcut.CtrlM))
        cboZkratka.Items.Add(Shortcut.CtrlN, [Enum].GetName(GetType(Shortcut), Shortcut.CtrlN))
        cboZkratka.Items.Add(Shortcut.CtrlO, [Enum].GetName(GetType(Shortcut), Shortcut.CtrlO))
        cboZkratka.Items.Add(Shortcut.CtrlP, [Enum].GetName(GetType(Shortcut), Shortcut.CtrlP))
        cboZkratka.Items.Add(Shortcut.CtrlQ, [Enum].GetName(GetType(Shortcut), Shortcut.CtrlQ))
        cboZkratka.Items.Add(Shortcut.CtrlS, [Enum].GetName(GetType(Shortcut), Shortcut.CtrlS))
        cboZkratka.Items.Add(Shortcut.CtrlT, [Enum].GetName(GetType(Shortcut), Shortcut.CtrlT))
        cboZkratka.Items.Add(Shortcut.CtrlU, [Enum].GetName(GetType(Shortcut), Shortcut.CtrlU))
        cboZkratka.Items.Add(Shortcut.CtrlW, [Enum].GetName(GetType(Shortcut), Shortcut.CtrlW))
        cboZkratka.Items.Add(Shortcut.CtrlY, [Enum].GetName(GetType(Shortcut), Shortcut.CtrlY))
        cboZkratka.Items.Add(Shortcut.CtrlZ, [Enum].GetName(GetType(Shortcut), Shortcut.CtrlZ))

        ' Preselect the no-shortcut entry; the loop then moves the selection to the first item
        ' whose DataValue equals selected, so a stored Shortcut.CtrlS value selects that entry.
        cboZkratka.SelectedIndex = 0

        For i As Integer = 0 To cboZkratka.Items.Count - 1
            If cboZkratka.Items(i).DataValue = selected Then
                cboZkratka.SelectedIndex = i
                Exit For
            End If
        Next
    End Sub

    Private Sub Ulozit()
        Try
            ' Shortcut stores the selected item's numeric DataValue, so the no-shortcut entry
            ' writes -1 and maps back to it on the next load; BeginGroup writes 1 or 0, matching
            ' the load test for 1.
            Dim sqlCom As New SqlClient.SqlCommand("UPDATE			GLOBAL_Nabidka_Favorites SET" & _
                                                    "					VlastniNazev=@VlastniNazev,  " & _
                                                    "						Popis=@Popis,  " & _
                                                    "						Shortcut=" & Val(cboZkratka.SelectedItem.DataValue) & ",  " & _
                                                    "						BeginGroup=" & IIf(chkBeginGroup.Checked, 1, 0) & " " & _
                                                    "WHERE			ID=" & iID, Database.Connection)
            ' Text is cut to 130 and 100 characters before binding, so longer input is saved
            ' truncated rather than rejected.
            sqlCom.Parameters.AddWithValue("@VlastniNazev", Strings.Left(txtVlastniNazev.Text, 130))
            sqlCom.Parameters.AddWithValue("@Popis", Strings.Left(txtPopis.Text, 100))
            sqlCom.ExecuteReader()
            Database.Close(sqlCom)
            ' Reached only if the UPDATE and Close did not throw; an exception jumps to the
            ' handler and leaves the flag unchanged.
            bUlozeno = True
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try

    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' Ulozit handles its own errors; the dialog stays open when the save has failed.
        Ulozit()
        If Not bUlozeno Then Exit Sub

        ' Setting DialogResult makes ShowDialog return OK to the caller.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        ' Cancel is returned whatever was typed; nothing is written because Ulozit is not called.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
