' Edits one OBJEDNAVKY_Polozky_Vazby row, the one identified by the ID passed in. The constructor
' stores the keys, gives the product and supplier to AX_Objednavka1, then calls Nacist to load the
' quantity, linked item and case. Closing with OK runs ValidateForm, and only if it passes does
' Ulozit write the row back. Any other close in add-new mode deletes the row, so the row must
' exist before the dialog opens.
Imports System.Data.SqlClient
Imports Ixleza.Controls
Imports Core.ActiveXControls
Imports Core.NETCore
Imports Core.NETCore.SystemResources
Imports Core.NETCore.Database
Imports System.ComponentModel

Partial Public Class AddVazba

	Private iID As Integer = -1
	Private iIDPolozkaDodavatel As Integer = -1
	Private iIDObjednavkaDodavatel As Integer = -1
	Private iIDProdukt As Integer = -1
	Private iIDDodavatel As Integer = -1
	Private iIDPripad As Integer = -1
	''' <summary>
	''' True when the row was created for this dialog: cancelling deletes it, and loading replaces
	''' its case with iIDPripad.
	''' </summary>
	Private AddNewMode As Boolean = False

	Public Sub New(ByVal ID As Integer, ByVal IDPolozkaDodavatel As Integer, ByVal IDObjednavkaDodavatel As Integer, ByVal IDProdukt As Integer, ByVal IDDodavatel As Integer, ByVal IDPripad As Integer, ByVal AddNewMode As Boolean)
		MyBase.New()

		' This call is required by the Windows Form Designer.
		InitializeComponent()
		ResourceManager.RegisterForm(Me)

		Me.iIDPolozkaDodavatel = IDPolozkaDodavatel
		Me.iIDObjednavkaDodavatel = IDObjednavkaDodavatel
		Me.iIDProdukt = IDProdukt
		Me.iIDDodavatel = IDDodavatel
		Me.iID = ID
		Me.iIDPripad = IDPripad
		Me.AddNewMode = AddNewMode

		' These are set before Nacist assigns IDPolozka to the same control.
		Me.AX_Objednavka1.IDProdukt = IDProdukt
		Me.AX_Objednavka1.IDDodavatel = Me.iIDDodavatel
		Nacist()
	End Sub

	Public Sub Nacist()
		Dim sqlCommand As SqlCommand = New SqlCommand("SELECT Mnozstvi,ID_PolozkaOdberatele,ID_Pripad from OBJEDNAVKY_Polozky_Vazby WHERE ID=" & iID, Connection)
		Dim sqlReader As SqlDataReader = sqlCommand.ExecuteReader()

		' If no row has this ID, the fields stay unchanged.
		If sqlReader.Read Then
			' Appending "" turns a DBNull into an empty string; Val of that is 0, so a null link
			' loads as 0.
			Me.TxtMnozstvi.Text = CStr(cSysnum(sqlReader("Mnozstvi") & ""))
			Me.AX_Objednavka1.IDPolozka = CInt(Val(sqlReader("ID_PolozkaOdberatele") & ""))
			Me.AX_ObchodniPripad1.IDPripad = CInt(Val(sqlReader("ID_Pripad") & ""))
		End If

		Database.Close(sqlReader, sqlCommand)

		' In add-new mode the case passed to the constructor wins over the stored one.
		If Me.AddNewMode Then
			Me.AX_ObchodniPripad1.IDPripad = Me.iIDPripad
		End If

		Me.SetTlacitka()

	End Sub

	Private Sub Ulozit()
		' ID_Polozka comes from the constructor argument, not from a control; the other values
		' come from the form.
		Dim sqlCommand As SqlCommand = New SqlCommand("UPDATE OBJEDNAVKY_Polozky_Vazby SET Mnozstvi=" & cSQLnum(Me.TxtMnozstvi.Text) & ", ID_Polozka=" & iIDPolozkaDodavatel & ", ID_PolozkaOdberatele=" & Me.AX_Objednavka1.IDPolozka & ", ID_Pripad=" & Me.AX_ObchodniPripad1.IDPripad & " WHERE ID =" & iID, Connection)

		sqlCommand.ExecuteNonQuery()

		Database.Close(sqlCommand)
	End Sub

	Private Function ValidateForm() As Boolean
		If iIDPolozkaDodavatel < 1 Then
			UI.MsgboxTranslated("Vazba na objednávku odběratele musí být vytvořena.", MsgBoxStyle.Information)
			Return False
		End If

		If Me.AX_Objednavka1.IDPolozka < 1 Then
			UI.MsgboxTranslated("Vazba na objednávku dodavatele musí být vytvořena.", MsgBoxStyle.Information)
			Return False
		End If

		' A quantity of "0" or "-2" fails this check.
		If cSysnum(Me.TxtMnozstvi.Text) <= 0 Then
			UI.MsgboxTranslated("Množství musí být větší než nula.", MsgBoxStyle.Information)
			Return False
		End If

		Return True
	End Function

	Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOK.Click
		Me.DialogResult = DialogResult.OK
		Me.Close()
	End Sub


	Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
		Me.DialogResult = DialogResult.Cancel
		Me.Close()
	End Sub

	''' <summary>
	''' Only an OK result saves; any other result, in add-new mode, deletes the row.
	''' </summary>
	Private Sub FrmPrideleni_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
		Select Case Me.DialogResult
			Case System.Windows.Forms.DialogResult.OK
				If ValidateForm() Then
					Ulozit()
				Else
					' Resetting the result and cancelling keeps the form open so the input can be
					' corrected.
					Me.DialogResult = DialogResult.None
					e.Cancel = True
				End If
			Case Else
				If Me.AddNewMode Then
					Me.DeleteOnCancelNew()
				End If
		End Select
	End Sub

	Private Sub DeleteOnCancelNew()
		Dim sqlCommand As SqlCommand = New SqlCommand("DELETE FROM OBJEDNAVKY_Polozky_Vazby WHERE ID=" & iID, Connection)
		sqlCommand.ExecuteNonQuery()
		Database.Close(sqlCommand)
	End Sub

	Private Sub ChkVraceno_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Me.SetTlacitka()
	End Sub

	Private Sub SetTlacitka()
	End Sub

End Class
