' Edits one row of ZASILKY_DODAVATEL_Polozky in a dialog. The constructor loads the row by ID and
' fills in the product, the foreign code and name, the reason option with its quantity, the unit
' labels, the note and the package, then shows the linked document and, for complaints, the linked
' complaint. The checked reason option decides through SetTlacitka which quantity input can be
' edited. Nothing is written until the form closes: an OK result is validated and saved with an
' UPDATE, and any other result deletes the row when the form was opened in add-new mode.
Imports Core.NETCore.Database

Public Class Add_ZASILKY_DODAVATEL_Polozka
	''' <summary>
	''' Row key used by every query here. The form never inserts, so this row must already exist
	''' when the form opens.
	''' </summary>
	Private iIDPolozka As Integer = -1
	Private iIDZasilka As Integer = -1
	Private iIDDodavatel As Integer = -1
	''' <summary>
	''' When True, leaving without OK deletes the row, so a row made only for this dialog does not
	''' stay behind.
	''' </summary>
	Private AddNewMode As Boolean = False
	'------------------------------------------------------------------------------------------------------------------------------------
	Public Sub New(ByVal IDPolozka As Integer, ByVal IDZasilka As Integer, ByVal IDDodavatel As Integer, ByVal AddNewMode As Boolean)
		InitializeComponent()
		' Add any initialization after the InitializeComponent() call.
		iIDPolozka = IDPolozka
		iIDZasilka = IDZasilka
		iIDDodavatel = IDDodavatel
		Me.AddNewMode = AddNewMode
		' Loading runs in the constructor, so the controls are filled before the caller shows the
		' form.
		Nacist()
	End Sub
	'------------------------------------------------------------------------------------------------------------------------------------
	Private Sub Nacist()
		Dim cmdSQL As SqlClient.SqlCommand = New SqlClient.SqlCommand("SELECT * from ZASILKY_DODAVATEL_Polozky where ID=" & iIDPolozka, Connection)
		Dim reader As SqlClient.SqlDataReader = cmdSQL.ExecuteReader
		' If no row matches, the controls keep their designer defaults, NacistVazby is skipped,
		' and SetTlacitka still runs.
		If reader.Read Then
			' Appending "" turns a DBNull into an empty string, and Val of that gives 0, so a
			' missing product becomes 0 and fails the check in ValidateForm.
			Polozka_Produkt1.IDSkupina = Val(reader.Item("ID_Produkt") & "")
			Polozka_Minicross1.Init(Trim(reader.Item("Cizi_Kod") & ""), Trim(reader.Item("Cizi_Nazev") & ""), "", iIDDodavatel, "")
			Dim ID_Duvod As Double = Val(reader.Item("ID_Duvod") & "")
			' Reasons 1 to 5 are the rows beside LblMJ_1 to LblMJ_5, and 6 is the row beside LblMJ_6.
			' The damaged and complaint rows count one piece.
			Select Case ID_Duvod
				Case 1 : Opt_Nobjednano.Checked = True : nm_Neobjednano.Value = reader.Item("Mnozstvi")
				Case 2 : Opt_Navic.Checked = True : nm_Navic.Value = reader.Item("Mnozstvi")
				Case 3 : Opt_JinaCena.Checked = True : nm_JinaCena.Value = reader.Item("Mnozstvi")
				Case 4 : Opt_Poskozeno.Checked = True
				Case 5 : Opt_Reklamace.Checked = True
				Case 6 : Opt_Bezduvodne.Checked = True : nm_Bezduvodne.Value = reader.Item("Mnozstvi")
			End Select
			' The stored unit is written after IDSkupina is set. If that assignment raises
			' ev_IDCahnge, the stored unit still replaces the unit looked up from the product.
			LblMJ_1.text = Trim(reader.Item("MJ") & "")
			LblMJ_2.text = Trim(reader.Item("MJ") & "")
			LblMJ_3.text = Trim(reader.Item("MJ") & "")
			LblMJ_4.text = Trim(reader.Item("MJ") & "")
			LblMJ_5.text = Trim(reader.Item("MJ") & "")
			LblMJ_6.text = Trim(reader.Item("MJ") & "")
			TxtPoznamka.Text = Trim(reader.Item("Poznamka") & "")
			TxtBalik.Text = Trim(reader.Item("Balik") & "")
			' Runs after the Select Case because NacistVazby reads which option is checked.
			NacistVazby()
		End If
		Core.NETCore.Database.Close(reader, cmdSQL)
		SetTlacitka()
	End Sub
	'------------------------------------------------------------------------------------------------------------------------------------
	Private Sub Ulozit()
		' If no option is checked, ID_Duvod and Mnozstvi keep their defaults of 0 and are saved as
		' such.
		Dim ID_Duvod As Integer
		Dim Mnozstvi As Double
		' The reason is the checked option, numbered as in Nacist, and the quantity is the one on its row.
		If Opt_Nobjednano.Checked Then
			ID_Duvod = 1 : Mnozstvi = CDbl(nm_Neobjednano.Value)
		ElseIf Opt_Navic.Checked Then
			ID_Duvod = 2 : Mnozstvi = CDbl(nm_Navic.Value)
		ElseIf Opt_JinaCena.Checked Then
			ID_Duvod = 3 : Mnozstvi = CDbl(nm_JinaCena.Value)
		ElseIf Opt_Poskozeno.Checked Then
			ID_Duvod = 4 : Mnozstvi = Val(nm_Poskozene.Text)
		ElseIf Opt_Reklamace.Checked Then
			ID_Duvod = 5 : Mnozstvi = Val(nm_Reklamace.Text)
		ElseIf Opt_Bezduvodne.Checked Then
			ID_Duvod = 6 : Mnozstvi = CDbl(nm_Bezduvodne.Value)
		End If
		' Only LblMJ_1 is saved because all six labels always get the same text. Each text column
		' is given its own length to CorrectSQLString (50, 300, 15, 50). The note alone goes in as
		' a parameter. ID_Zasilka is set from the constructor argument.
		Dim cmdSQL As SqlClient.SqlCommand = New SqlClient.SqlCommand("UPDATE ZASILKY_DODAVATEL_Polozky " & "SET ID_Produkt=" & Polozka_Produkt1.IDSkupina & ", " & "Cizi_Kod='" & CorrectSQLString(Polozka_Minicross1.Kod, 50) & "', " & "Cizi_Nazev='" & CorrectSQLString(Polozka_Minicross1.Nazev, 300) & "', " & "ID_Zasilka=" & iIDZasilka & ", " & "ID_Duvod=" & ID_Duvod & ", " & "Mnozstvi=" & cSQLnum(Mnozstvi) & ", " & "MJ='" & CorrectSQLString(LblMJ_1.Text, 15) & "', " & "Poznamka=@Poznamka, " & "Balik='" & CorrectSQLString(TxtBalik.Text, 50) & "' " & "where ID=" & iIDPolozka, Connection)
		cmdSQL.Parameters.AddWithValue("@Poznamka", Trim(TxtPoznamka.Text))
		cmdSQL.ExecuteNonQuery()
		Core.NETCore.Database.Close(cmdSQL)
	End Sub
	'------------------------------------------------------------------------------------------------------------------------------------
	Private Sub Polozka_Produkt1_ev_IDCahnge(ByVal NewID As Integer) Handles Polozka_Produkt1.ev_IDCahnge
		' When the product changes, the code and name picker is set up again for the new product
		' and the same supplier.
		Polozka_Minicross1.Init(NewID, iIDDodavatel)
		Dim JEDN As String
		' Looks up the product's base unit ID and resolves it through the lookup table. The result
		' replaces all six labels, overwriting any unit loaded from the row.
		JEDN = Core.NETCore.Ciselniky.Ciselnik.GetItem(Core.NETCore.Produkty.Skupina.MernaJednotka_Zakladni(NewID), 3)
		LblMJ_1.text = JEDN
		LblMJ_2.text = JEDN
		LblMJ_3.text = JEDN
		LblMJ_4.text = JEDN
		LblMJ_5.text = JEDN
		LblMJ_6.text = JEDN
	End Sub
	'------------------------------------------------------------------------------------------------------------------------------------
	Private Sub SetTlacitka()
		If Opt_Nobjednano.Checked Then
			nm_Neobjednano.Enabled = True
			nm_Navic.Enabled = False
			nm_JinaCena.Enabled = False
			nm_Poskozene.Enabled = False
			nm_Reklamace.Enabled = False
		ElseIf Opt_Navic.Checked Then
			nm_Neobjednano.Enabled = False
			nm_Navic.Enabled = True
			nm_JinaCena.Enabled = False
			nm_Poskozene.Enabled = False
			nm_Reklamace.Enabled = False
		ElseIf Opt_JinaCena.Checked Then
			nm_Neobjednano.Enabled = False
			nm_Navic.Enabled = False
			nm_JinaCena.Enabled = True
			nm_Poskozene.Enabled = False
			nm_Reklamace.Enabled = False
		ElseIf Opt_Poskozeno.Checked Then
			nm_Neobjednano.Enabled = False
			nm_Navic.Enabled = False
			nm_JinaCena.Enabled = False
			nm_Poskozene.Enabled = True
			nm_Reklamace.Enabled = False
		ElseIf Opt_Reklamace.Checked Then
			nm_Neobjednano.Enabled = False
			nm_Navic.Enabled = False
			nm_JinaCena.Enabled = False
			nm_Poskozene.Enabled = False
			nm_Reklamace.Enabled = True
		End If
	End Sub
	'------------------------------------------------------------------------------------------------------------------------------------
	Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
		' Close raises Closing, which does the saving, so validation happens there and not here.
		Me.DialogResult = Windows.Forms.DialogResult.OK
		Me.Close()
	End Sub
	'------------------------------------------------------------------------------------------------------------------------------------
	Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
		Me.DialogResult = Windows.Forms.DialogResult.Cancel
		Me.Close()
	End Sub
	'------------------------------------------------------------------------------------------------------------------------------------
	Private Sub Add_ZASILKY_DODAVATEL_Polozka_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
		Select Case Me.DialogResult
			Case Windows.Forms.DialogResult.OK
				' A failed check cancels the close and resets DialogResult to None, so the dialog
				' stays open with the user's input kept.
				If ValidateForm() Then
					Ulozit()
				Else
					e.Cancel = True
					Me.DialogResult = Windows.Forms.DialogResult.None
				End If
			Case Else
				' Every result other than OK ends up here, including Cancel. In add-new mode the
				' row is deleted.
				If AddNewMode Then DeleteOnCancelNew()
		End Select
	End Sub
	'------------------------------------------------------------------------------------------------------------------------------------
	Private Sub DeleteOnCancelNew()
		Dim cmdSQL As SqlClient.SqlCommand
		cmdSQL = New SqlClient.SqlCommand("DELETE ZASILKY_DODAVATEL_Polozky where ID=" & iIDPolozka, Connection)
		cmdSQL.ExecuteNonQuery()
		Core.NETCore.Database.Close(cmdSQL)
	End Sub
	'------------------------------------------------------------------------------------------------------------------------------------
	Private Function ValidateForm() As Boolean
		' IDs below 1, including the 0 that Nacist gets from NULL, count as no product chosen.
		If Polozka_Produkt1.IDSkupina < 1 Then
			Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(100), MsgBoxStyle.Information, Nothing, "")
			Return False
		End If
		If Trim(Polozka_Minicross1.Kod) = "" Then
			Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(101), MsgBoxStyle.Information, Nothing, "")
			Return False
		End If
		Return True
	End Function
	'------------------------------------------------------------------------------------------------------------------------------------
	Private Sub Opt_Nobjednano_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt_Nobjednano.CheckedChanged
		SetTlacitka()
	End Sub
	'------------------------------------------------------------------------------------------------------------------------------------
	Private Sub Opt_Navic_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt_Navic.CheckedChanged
		SetTlacitka()
	End Sub
	'------------------------------------------------------------------------------------------------------------------------------------
	Private Sub Opt_JinaCena_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt_JinaCena.CheckedChanged
		SetTlacitka()
	End Sub
	'------------------------------------------------------------------------------------------------------------------------------------
	Private Sub Opt_Poskozeno_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt_Poskozeno.CheckedChanged
		SetTlacitka()
	End Sub
	'------------------------------------------------------------------------------------------------------------------------------------
	Private Sub Opt_Reklamace_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt_Reklamace.CheckedChanged
		SetTlacitka()
	End Sub
	'------------------------------------------------------------------------------------------------------------------------------------
	Private iIDVazba As Integer = -1
	Private IDDokladZdroj As Integer = -1
	Private Sub NacistVazby()
		Try
			' Both buttons are disabled first, so they stay off if the row is missing or a query
			' throws before the loaders run.
			BtnDoklad.Enabled = False
			BtnReklamace.Enabled = False
			' Queries the same row as Nacist again, this time for its link columns.
			Dim cmdSQL As SqlClient.SqlCommand = New SqlClient.SqlCommand("SELECT * from ZASILKY_DODAVATEL_Polozky WHERE ID=" & iIDPolozka, Connection)
			Dim reader As SqlClient.SqlDataReader = cmdSQL.ExecuteReader
			If reader.Read Then
				' The source document is loaded for every reason. Only the complaint reason, 5,
				' goes on to read VZB_ID_Reklamace, and the other branches do nothing.
				IDDokladZdroj = Val(reader.Item("ID_Doklad_Zdroj") & "")
				Nacist_Doklad()
				If Opt_Nobjednano.Checked Then
				ElseIf Opt_Navic.Checked Then
				ElseIf Opt_JinaCena.Checked Then
				ElseIf Opt_Poskozeno.Checked Then
				ElseIf Opt_Reklamace.Checked Then
					iIDVazba = Val(reader.Item("VZB_ID_Reklamace") & "")
					Nacist_Reklamaci()
				End If
			End If
			Core.NETCore.Database.Close(reader, cmdSQL)
		Catch ex As Exception
			' Errors are passed to the shared handler instead of being thrown, so the constructor
			' still finishes and the form opens.
			Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
		End Try
	End Sub
	'------------------------------------------------------------------------------------------------------------------------------------
	Private Sub Nacist_Doklad()
		If IDDokladZdroj < 1 Then 'UDAJE DOKLADU
			BtnDoklad.Enabled = False
			Exit Sub
		End If
		BtnDoklad.Enabled = True
		Dim cmdSQL As SqlClient.SqlCommand = New SqlClient.SqlCommand("SELECT Cislo_Dokladu,Datum from DOKLADY WHERE ID=" & IDDokladZdroj, Connection)
		Dim reader As SqlClient.SqlDataReader = cmdSQL.ExecuteReader
		If reader.Read Then
			' Shows the document number followed by its date, for example "X (ze dne : D)".
			LblDoklad.Text = Trim(reader.Item("Cislo_Dokladu") & "") & " (ze dne : " & Trim(reader.Item("Datum") & "") & ")"
		End If
		Core.NETCore.Database.Close(reader, cmdSQL)
	End Sub
	'------------------------------------------------------------------------------------------------------------------------------------
	Private Sub Nacist_Reklamaci()
		If iIDVazba < 1 Then 'UDAJE REKLAMACE
			BtnReklamace.Enabled = False
			Exit Sub
		End If
		BtnReklamace.Enabled = True
		' Reads the complaint's number, date received and fault-description ID for the two labels.
		Dim cmdSQL As SqlClient.SqlCommand = New SqlClient.SqlCommand("SELECT Cislo,DT_Prijeti,ID_PopisZavady from REKLAMACE WHERE ID=" & iIDVazba, Connection)
		Dim reader As SqlClient.SqlDataReader = cmdSQL.ExecuteReader
		If reader.Read Then
			LblReklamace.Text = Trim(reader.Item("Cislo") & "") & " (ze dne : " & Trim(reader.Item("DT_Prijeti") & "") & ")"
			' The fault-description ID is resolved through the shared lookup table. A NULL becomes
			' 0 before the lookup.
			LblPopisZavady.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(Val(reader.Item("ID_PopisZavady") & ""), 1)
		End If
		Core.NETCore.Database.Close(reader, cmdSQL)
	End Sub
	'------------------------------------------------------------------------------------------------------------------------------------
	Private Sub BtnReklamace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReklamace.Click 'REKLAMACE
		' Opens the complaint by the ID read in NacistVazby.
		Core.NETCore.Reklamace.Reklamace.GetInterface.Open(iIDVazba)
	End Sub
	'------------------------------------------------------------------------------------------------------------------------------------
	Private Sub BtnDoklad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDoklad.Click 'DOKLADY
		' Opens the source document through the shared document controller, using the ID read in
		' NacistVazby.
		Core.NETCore.Doklady.UniversalController.Open(IDDokladZdroj)
	End Sub
	'------------------------------------------------------------------------------------------------------------------------------------
End Class
