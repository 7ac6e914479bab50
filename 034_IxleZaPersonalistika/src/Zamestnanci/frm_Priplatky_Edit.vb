' Windows Forms dialog that shows or edits one row of PERSONALISTIKA_Priplatky for the employee
' given by IDUser. The constructor hands everything to Init, which stores the ids, sets a Cancel
' result and reads the server time into _Datum. By style, Init then fills the lists with defaults,
' or loads the row through Fill and disables controls by their Tag. btnOK_Click checks the amount,
' writes every field back with an UPDATE keyed by _ID, and returns OK. The two catalogue buttons
' reopen a catalogue and refill their list.
Imports Infragistics
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Ixleza.Controls

Namespace Zamestnanci
Public Class frm_Priplatky_Edit
	Inherits Ixleza.Controls.IForm

#Region " Properties "

	Private _ID As Integer
	Private _IDUser As Integer
	Private _IDPP As Integer
	Private _Style As enumFormCreateStyle
	''' <summary>
	''' Server time captured in Init, or replaced through Prop_Datum; it gives the default month and
	''' year and is written as DatumZavedeni on save.
	''' </summary>
	Private _Datum As Object
	''' <summary>
	''' True until Init has finished.
	''' </summary>
	Private _Init As Boolean = True
	Private _IsAdmin As Boolean = False

#End Region

#Region " Enums "

	Public Enum enumClearInfo
		All = 0
		Datum = 1
		Castka = 2
	End Enum

#End Region

#Region " Constructors "

	Public Sub New(ByVal Style As enumFormCreateStyle, _
	  ByVal IDUser As Integer, _
	  ByVal IDPriplatek As Integer, _
	  ByVal IDPP As Integer, _
	  ByVal IsAdmin As Boolean)

		' This call is required by the Windows Form Designer.
		InitializeComponent()

		Init(Style, IDUser, IDPriplatek, IDPP, IsAdmin)

	End Sub

#End Region

#Region " Fce pro form "

	Private Sub Init(ByVal Style As enumFormCreateStyle, _
	  ByVal IDUser As Integer, _
	  ByVal IDPriplatek As Integer, _
	  ByVal IDPP As Integer, _
	  ByVal IsAdmin As Integer)

		Me._ID = IDPriplatek
		Me._IDUser = IDUser
		Me._IDPP = IDPP
		Me._Style = Style
		Me._IsAdmin = IsAdmin
		' Stays Cancel unless btnOK_Click completes, so closing the dialog any other way reports
		' Cancel.
		Me.DialogResult = Windows.Forms.DialogResult.Cancel

		Me._Datum = Yearbook.GetServerDateTime
		Me.tZamestnanec.Text = Fncs.GetZamestnanecNameByID(IDUser)

		Select Case Style

			Case enumFormCreateStyle.NewRecord
				Core.NETCore.Ciselniky.Ciselnik.FillList(11102, Me.cboDruhPriplatku, 1, 0, True, "<není uvedeno>", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
				Core.NETCore.Ciselniky.Ciselnik.FillList(19, Me.cboCastkaMena, 2, PredefinedValues.Mena, False, "", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
				Me.iZapsani.Text = Yearbook.GetServerDateTime
				Yearbook.Months_FillCombo(Me.cboMonth, Yearbook.GetServerDateTimePart(Me._Datum, Yearbook.enumServerDatePart.month_m))
				Me.cboYear.Value = Yearbook.GetServerDateTimePart(Me._Datum, Yearbook.enumServerDatePart.year_yyyy)

			Case enumFormCreateStyle.OpenRecord
				' A failed load locks every tagged control. A successful one locks only the "auto"
				' controls, and only for non-admin users.
				If Not Fill() Then
					DisableAll()
				ElseIf Not (_IsAdmin) Then
					DisableNotAdmin()
				End If

			Case enumFormCreateStyle.ShowRecord
				' The result of Fill is ignored here because everything is disabled anyway;
				' without an OK button, Enter triggers Close.
				Call Fill()
				Call DisableAll()
				Me.btnOK.Visible = False
				Me.AcceptButton = Me.btnClose

		End Select

    _Init = False

	End Sub

	Private Function Fill() As Boolean

		Try

			Dim da As New SqlClient.SqlDataAdapter("SELECT * FROM PERSONALISTIKA_Priplatky WHERE ID = " & Me._ID, Core.NETCore.Database.Connection)
			Dim ds As New DataSet
			da.Fill(ds)
			Core.NETCore.Database.Close(da)

			' Zero or several matching rows are both treated as a broken reference, and the form
			' is not populated.
			If ds.Tables(0).Rows.Count <> 1 Then
				UI.MsgboxTranslated("Reference ID = " & Me._ID & " na DataRow je neplatná. ", MsgBoxStyle.Critical, "Kritická chyba", "")
				ds = Nothing : da = Nothing
				Return False
			End If

			Dim DRow As DataRow = ds.Tables(0).Rows(0)

			' Styl 0 maps to rbPevny and anything else to rbVazany, mirroring the 0/1 written back
			' in btnOK_Click.
			If DRow("Styl") = 0 Then
				Me.rbPevny.Checked = True
			Else
				Me.rbVazany.Checked = True
			End If

			Core.NETCore.Ciselniky.Ciselnik.FillList(11102, Me.cboDruhPriplatku, 1, DRow("ID_Druh"), True, "<není uvedeno>", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
			Core.NETCore.Ciselniky.Ciselnik.FillList(19, Me.cboCastkaMena, 2, DRow("Castka_Mena"), False, "", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
			' Appending "" turns a DBNull description into an empty string instead of throwing.
			Me.tPopis.Text = DRow("Popis") & ""
			' Example: 1234.5 is shown as "1234.50".
			Me.tCastka.Text = Format(DRow("Castka"), "###0.00")
			Me.iZapsani.Text = DRow("DatumZavedeni")
			Me.tZavedl.Text = Fncs.GetZamestnanecNameByID(DRow("Zavedl"))

			Yearbook.Months_FillCombo(Me.cboMonth, DRow("Vyplata_Mesic"))
			Me.cboYear.Value = DRow("Vyplata_Rok")

			Return True

		Catch ex As Exception
			UI.MsgboxTranslated(ex.ToString, MsgBoxStyle.OkOnly, Nothing, "")
			Return False
		End Try

	End Function

	Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

		' With these flags, only a strictly positive number passes. For example "0" fails the zero
		' check and "-5" fails the sign check, and each failure shows the message.
		If Not IsValidNumber(Me.tCastka.Value, "Výše příplatku musí být kladné číslo. ", True, False, True, True) Then
			Me.tCastka.SelectAll()
			Me.tCastka.Select()
			Exit Sub
		End If

		' Zavedl and DatumZavedeni are overwritten on every save, with the current user and
		' _Datum, whatever the record held before.
		Dim da As New SqlClient.SqlDataAdapter("UPDATE PERSONALISTIKA_Priplatky SET " & _
			"Zavedl = " & Core.CurrentConnection.mdCurrent.User.ID & ", " & _
			"DatumZavedeni = '" & Me._Datum & "', " & _
			"Styl = " & IIf(Me.rbPevny.Checked, "0", "1") & ", " & _
			"Vyplata_Mesic = " & CInt(Me.cboMonth.SelectedItem.DataValue) & ", " & _
			"Vyplata_Rok = " & CInt(Me.cboYear.Value) & ", " & _
			"Vyplata_Value = " & ((CInt(Me.cboYear.Value) * 12) + CInt(Me.cboMonth.SelectedItem.DataValue - 1)) & ", " & _
			"ID_Druh = " & Me.cboDruhPriplatku.SelectedItem.DataValue & ", " & _
			"Popis = @Popis, " & _
			"Castka = '" & Fncs.cTOd(CDbl(Me.tCastka.Text), -1, True) & "', " & _
			"Castka_Mena = " & Me.cboCastkaMena.SelectedItem.DataValue & " " & _
		"WHERE ID = " & Me._ID, Core.NETCore.Database.Connection)
		' The description goes in as a parameter; a Nothing text becomes an empty string.
		da.SelectCommand.Parameters.AddWithValue("@Popis", If(Me.tPopis.Text, ""))

		da.SelectCommand.ExecuteNonQuery()
		Core.NETCore.Database.Close(da)

		Me.DialogResult = Windows.Forms.DialogResult.OK
		Me.Close()

	End Sub

	Private Sub btnCisDruhPriplatku_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCisDruhPriplatku.Click

		' The catalogue opens on the current selection. A returned cn_ID of -1 leaves the list
		' untouched; otherwise the list is cleared and refilled, passing the returned id where
		' Fill passes the stored ID_Druh.
		Dim Response As Core.CoreOld.structure_CntrResponse = Core.Ciselniky.Ciselnik.GetCiselnik(11102, Me.cboDruhPriplatku.SelectedItem.DataValue, Me, "")

		If Not (Response.cn_ID = -1) Then

			Me.cboDruhPriplatku.Clear()

			Core.NETCore.Ciselniky.Ciselnik.FillList(11102, Me.cboDruhPriplatku, 1, Response.cn_ID, True, "<není uvedeno>", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)

		End If

	End Sub

	Private Sub btnCisMena_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCisMena.Click

		Dim Response As Core.CoreOld.structure_CntrResponse = Core.Ciselniky.Ciselnik.GetCiselnik(19, Me.cboCastkaMena.SelectedItem.DataValue, Me, "")
		If Response.cn_ID <> -1 Then
			Me.cboCastkaMena.Clear()
			Core.NETCore.Ciselniky.Ciselnik.FillList(19, Me.cboCastkaMena, 2, Response.cn_ID, False, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
		End If

	End Sub

#End Region

#Region " Properties "

	Public Property Prop_UserID() As Integer
		Get
			Return Me._IDUser
		End Get
		Set(ByVal Value As Integer)
			Me._IDUser = Value
		End Set
	End Property

	Public Property Prop_RecordID() As Integer
		Get
			Return Me._ID
		End Get
		Set(ByVal Value As Integer)
			Me._ID = Value
		End Set
	End Property

	Public Property Prop_Datum() As Object
		Get
			Return Me._Datum
		End Get
		Set(ByVal Value As Object)
			Me._Datum = Value
		End Set
	End Property

#End Region

#Region " Aktivace a deaktivace celého formu "

	''' <summary>
	''' Checks run in order: numeric, then whole number (if precision is not allowed), then zero,
	''' then sign. The message is shown only when EchoOn is True.
	''' </summary>
	Private Function IsValidNumber(ByVal Value As Object, ByVal Msg As String, ByVal MustBePositive As Boolean, ByVal AllowZero As Boolean, ByVal AllowPrecision As Boolean, Optional ByVal EchoOn As Boolean = False) As Boolean

		Dim NewValue As Double

		If Not IsNumeric(Value) Then
			If EchoOn Then UI.MsgboxTranslated(Msg, MsgBoxStyle.OkOnly, Nothing, "")
			Return False
		End If

		If Not AllowPrecision Then
			' CInt rounds, so 2.5 becomes 2 and differs from the Double value, which rejects it;
			' "3" passes.
			If CInt(Value) <> CDbl(Value) Then
				If EchoOn Then UI.MsgboxTranslated(Msg, MsgBoxStyle.OkOnly, Nothing, "")
				Return False
			Else
				NewValue = CInt(Value)
			End If
		Else
			NewValue = CDbl(Value)
		End If

		If Not AllowZero AndAlso NewValue = 0 Then
			If EchoOn Then UI.MsgboxTranslated(Msg, MsgBoxStyle.OkOnly, Nothing, "")
			Return False
		End If

		If MustBePositive AndAlso NewValue < 0 Then
			If EchoOn Then UI.MsgboxTranslated(Msg, MsgBoxStyle.OkOnly, Nothing, "")
			Return False
		End If

		Return True

	End Function

  ''' <summary>
  ''' Only direct children of the fill panel are visited, so controls nested in containers keep
  ''' their state. Tag and Enabled are resolved late-bound on Object.
  ''' </summary>
  Public Sub DisableAll()
    Dim ctr As Object
    For Each ctr In Me.frm_Priplatky_Edit_Fill_Panel.Controls
      If (ctr.tag = "auto") Or (ctr.tag = "admin") Then ctr.enabled = False
    Next
    ctr = Nothing
  End Sub

  Public Sub DisableNotAdmin()
    Dim ctr As Object
    For Each ctr In Me.frm_Priplatky_Edit_Fill_Panel.Controls
      ' Unlike DisableAll, controls tagged "admin" stay enabled here.
      If (ctr.tag = "auto") Then ctr.enabled = False
    Next
    ctr = Nothing
  End Sub

#End Region

End Class
End Namespace
