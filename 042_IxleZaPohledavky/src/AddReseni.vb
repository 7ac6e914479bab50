' A dialog for one row of DOKLADY_Pohledavky_Reseni, picked by ID and tied to the record in
' iIDBalik. The constructor loads the row, and Nacist fills both code-list combos through
' Nacist_Reseni and Nacist_Dohody. Closing the form with OK writes the controls back with an
' UPDATE. Any other close in add-new mode deletes the row. Since add-new mode also uses UPDATE and
' DELETE by ID, the row must already exist when the form opens.
Imports System.Data.SqlClient
Imports Core.NETCore
Imports Core
Imports System.ComponentModel


Public Class AddReseni

	Dim iID As Integer = -1
	''' <summary>
	''' In add-new mode, the form shows and saves the current user and time, and cancelling deletes
	''' the row.
	''' </summary>
	Dim AddNewMode As Boolean = False
	Dim iReadOnly As Boolean = False
	Dim iIDBalik As Integer = -1
	''' <summary>
	''' The fields are set before Nacist runs because Nacist reads all of them.
	''' </summary>
	Sub New(ByVal ID As Integer, ByVal IDBalik As Integer, ByVal AddNewMode As Boolean, ByVal isReadOnly As Boolean)
		' This call is required by the Windows Form Designer.
		InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        iID = ID
		Me.AddNewMode = AddNewMode
		iReadOnly = isReadOnly
		iIDBalik = IDBalik
		Nacist()
	End Sub

	'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
	' Popis každého tlačítka FORMULÁŘE
	'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
	Private Sub Nacist()
		Dim Cmd As New SqlCommand("SELECT * from DOKLADY_Pohledavky_Reseni where ID=" & iID, NETCore.Database.Connection)
		Dim Data As SqlDataReader
		Data = Cmd.ExecuteReader
		' If no row matches, the controls keep their defaults, but the read-only lock and
		' SetTlacitka still apply.
		If Data.Read Then
			LblDatumZavedeni.Text = Trim(Data("Datum_Zavedeni") & "")
            DT_Vznik.Value = Data("Datum")
			DT_Termin.Value = Data("Dohoda_Termin")
			' An empty value becomes 0 through Val. If no code has ID 0, the combo falls back to
			' its placeholder.
			Nacist_Reseni(Val(Data("ID_Reseni") & ""))
			Nacist_Dohody(Val(Data("ID_Dohoda") & ""))
			TxtPoznamka.Text = Trim(Data("Poznamka") & "")
			' In add-new mode, the stored values are ignored and the current time and user are
			' shown instead, to match what Ulozit will stamp.
			If AddNewMode Then
                LblDatumZavedeni.Text = Now
                LblUzivatel.Text = core.NETCore.Users.User.JmenoUzivatele(CurrentConnection.mdCurrent.User.ID, "")
			Else
                LblUzivatel.Text = core.NETCore.Users.User.JmenoUzivatele(Val(Data("ID_Uzivatel") & ""), "")
			End If
			If Val(Data("Je_Dohoda") & "") = 1 Then
				ChkDohoda.Checked = True
			Else
				ChkDohoda.Checked = False
			End If
			If Val(Data("Je_Splneno") & "") = 1 Then
				ChkRealizace.Checked = True
			Else
				ChkRealizace.Checked = False
			End If
            ' When editing a row created by another user, the form blocks saving and input and
            ' shows a warning.
            If AddNewMode = False And Not (CurrentConnection.mdCurrent.User.ID = Val(Data("ID_Uzivatel") & "")) Then
                BtnOK.Enabled = False 'zablokuje tlačítka při editaci
                AddReseni_Fill_Panel.Enabled = False
                InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.warning
                InfoLabel1.SetInfoText("Záznam může změnit pouze uživatel, který ho vytvořil.", 0)
            Else
                BtnOK.Enabled = True
                AddReseni_Fill_Panel.Enabled = True
            End If

        End If
        ' Read-only mode locks the form even for the row's own creator.
        If iReadOnly Then
            BtnOK.Enabled = False
            AddReseni_Fill_Panel.Enabled = False
        End If
		NETCore.Database.Close(Data, Cmd)
		' This runs after the values are loaded, so an unchecked ChkDohoda resets CboDohoda to its
		' placeholder.
		SetTlacitka()
	End Sub
	''' <summary>
	''' Rebuilds the list on every call, with -1 as a placeholder at index 0, then selects the item
	''' whose DataValue equals ID.
	''' </summary>
	Public Sub Nacist_Reseni(ByVal ID As Integer)

		CboPostup.Items.Clear()
		Dim Cmd As New SqlCommand("SELECT * from  DOKLADY_Pohledavky_CIS_Reseni ", NETCore.Database.Connection)
		Dim Data As SqlDataReader
		Data = Cmd.ExecuteReader
		CboPostup.Items.Add(-1, "<---<není určen>--->")
		While Data.Read
			CboPostup.Items.Add(Data("ID"), Trim(Data("Nazev") & ""))
		End While
        Core.NETCore.Database.Close(Data, Cmd)

        For i = 0 To CboPostup.Items.Count - 1
            If CboPostup.Items(i).DataValue = ID Then
                CboPostup.SelectedIndex = i
                Exit Sub
            End If
        Next
        If CboPostup.Items.Count > 0 Then CboPostup.SelectedIndex = 0
	End Sub
	''' <summary>
	''' Works like Nacist_Reseni, but for the agreement code list.
	''' </summary>
	Public Sub Nacist_Dohody(ByVal ID As Integer)

		CboDohoda.Items.Clear()
		Dim Cmd As New SqlCommand("SELECT * from  DOKLADY_Pohledavky_CIS_Dohody ", NETCore.Database.Connection)
		Dim Data As SqlDataReader
		Data = Cmd.ExecuteReader
		CboDohoda.Items.Add(-1, "<---<není určena>--->")
		While Data.Read
			CboDohoda.Items.Add(Data("ID"), Trim(Data("Nazev") & ""))
		End While
        Core.NETCore.Database.Close(Data, Cmd)

        For i = 0 To CboDohoda.Items.Count - 1
            If CboDohoda.Items(i).DataValue = ID Then
                CboDohoda.SelectedIndex = i
                Exit Sub
            End If
        Next
        If CboDohoda.Items.Count > 0 Then CboDohoda.SelectedIndex = 0
	End Sub
	Sub Ulozit()
		Select Case AddNewMode
			Case False
				' Only Poznamka is passed as a parameter; the other values are built into the SQL
				' text. An edit leaves ID_Uzivatel and Datum_Zavedeni as they were.
				Dim Cmd As New SqlCommand("UPDATE DOKLADY_Pohledavky_Reseni SET Datum=" & NETCore.Database.cSQLDat(DT_Vznik.Value) & ", Dohoda_Termin=" & NETCore.Database.cSQLDat(DT_Termin.Value) & ", ID_Reseni=" & CboPostup.SelectedItem.DataValue & ", ID_Dohoda=" & CboDohoda.SelectedItem.DataValue & ", " & _
				   "Poznamka=@Poznamka, ID_Pohledavka=" & iIDBalik & ", Je_Dohoda=" & IIf(ChkDohoda.Checked, 1, 0) & ", Je_Splneno=" & IIf(ChkRealizace.Checked, 1, 0) & " where ID=" & iID, NETCore.Database.Connection)
				Cmd.Parameters.AddWithValue("@Poznamka", TxtPoznamka.Text & "")
				Cmd.ExecuteNonQuery()
				NETCore.Database.Close(Cmd)
			Case True
				' A new row takes the current user and the server time from getdate().
				Dim Cmd As New SqlCommand("UPDATE DOKLADY_Pohledavky_Reseni SET Datum=" & NETCore.Database.cSQLDat(DT_Vznik.Value) & ", Dohoda_Termin=" & NETCore.Database.cSQLDat(DT_Termin.Value) & ", ID_Reseni=" & CboPostup.SelectedItem.DataValue & ", ID_Dohoda=" & CboDohoda.SelectedItem.DataValue & ", " & _
				"Poznamka=@Poznamka, ID_Uzivatel=" & CurrentConnection.mdCurrent.User.ID & ", Datum_Zavedeni=getdate(), ID_Pohledavka=" & iIDBalik & ", Je_Dohoda=" & IIf(ChkDohoda.Checked, 1, 0) & ", Je_Splneno=" & IIf(ChkRealizace.Checked, 1, 0) & " where ID=" & iID, NETCore.Database.Connection)
				Cmd.Parameters.AddWithValue("@Poznamka", TxtPoznamka.Text & "")

				Cmd.ExecuteNonQuery()
				NETCore.Database.Close(Cmd)
		End Select
	End Sub
	''' <summary>
	''' When there is no agreement, the agreement combo and deadline are disabled and the combo goes
	''' back to -1, so Ulozit then saves ID_Dohoda=-1.
	''' </summary>
	Private Sub SetTlacitka()
		If Not ChkDohoda.Checked Then
			CboDohoda.Enabled = False
			DT_Termin.Enabled = False
			DT_Termin.Value = Nothing
			CboDohoda.SelectedIndex = 0
		Else
            CboDohoda.Enabled = True
            DT_Termin.Enabled = True
		End If

	End Sub

    Private Function ValidateForm() As Boolean
        Return True
    End Function

	''' <summary>
	''' Removes the row that add-new mode expects to exist already.
	''' </summary>
	Private Sub DeleteOnCancelNew()
		Dim Cmd As New SqlCommand("DELETE DOKLADY_Pohledavky_Reseni where ID=" & iID, NETCore.Database.Connection)
		Cmd.ExecuteNonQuery()
		NETCore.Database.Close(Cmd)
	End Sub

	''' <summary>
	''' Saving happens here while the form closes, not in the button handler. Any result other than
	''' OK, including closing the window, counts as cancel.
	''' </summary>
	Private Sub FrmZapocet_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
		Select Case DialogResult
			Case DialogResult.OK
                If ValidateForm() Then
                    Ulozit()
                Else
                    ' Cancelling the close keeps the form open without saving.
                    e.Cancel = True
                End If

            Case Else
				If AddNewMode Then
					DeleteOnCancelNew()
				End If

		End Select
	End Sub

	Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOK.Click
		DialogResult = DialogResult.OK
		Close()
	End Sub

	Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
		DialogResult = DialogResult.Cancel
		Close()
	End Sub

	''' <summary>
	''' Opens the editor for the solution code list. Its Tag carries the chosen ID, with -1 meaning
	''' none. The list is reloaded so new entries appear, and the chosen one is selected.
	''' </summary>
	Private Sub BtnCISReseni_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnCISReseni.Click
		Dim Frm As New FrmReseniPohledavky
		Frm.Nacist()
		If Frm.ShowDialog = Windows.Forms.DialogResult.OK AndAlso Val(Frm.Tag) <> -1 Then
			Me.Nacist_Reseni(Frm.Tag)
		End If
	End Sub

	''' <summary>
	''' Same pattern as BtnCISReseni_Click, for the agreement code list.
	''' </summary>
	Private Sub BtnCISDohoda_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnCISDohoda.Click
		Dim Frm As New FrmDohody
		Frm.Nacist()
		If Frm.ShowDialog = Windows.Forms.DialogResult.OK AndAlso Val(Frm.Tag) <> -1 Then
			Me.Nacist_Dohody(Frm.Tag)
		End If
	End Sub

	''' <summary>
	''' Reapplies the enabling rules each time the agreement box is toggled.
	''' </summary>
	Private Sub ChkDohoda_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkDohoda.CheckedChanged
		SetTlacitka()
	End Sub

End Class
