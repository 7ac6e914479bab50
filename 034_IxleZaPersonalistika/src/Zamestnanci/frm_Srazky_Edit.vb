' Edits or displays a single salary-deduction record from PERSONALISTIKA_SrazkyZeMzdy. The
' constructor passes its arguments to Init, which prepares the form in one of three modes. A new
' record gets default list selections and the current server month and year. An opened or shown
' record is loaded by Fill, and its controls are locked by tag. Once Init clears _Init,
' value-change handlers recompute two derived labels: the month of the last deduction and the
' amount of each instalment. OK validates the inputs, writes every field with an UPDATE keyed by
' _ID, and closes with DialogResult.OK.
Imports Core
Imports Core.NETCore
Imports Ixleza.Controls

Namespace Zamestnanci
Public Class frm_Srazky_Edit

    Private _ID As Integer
    Private _IDUser As Integer
    Private _IDPP As Integer 'ID personalniho profilu [uzivatele] kde se ma srazka zapsat

    ''' <summary>
    ''' Read only in OpenRecord mode, where it decides whether DisableNotAdmin runs.
    ''' </summary>
    Private _IsAdmin As Boolean

    Private _Style As enumFormCreateStyle
    ''' <summary>
    ''' Server date captured in Init and written as DatumZavedeni on every save, so saving restamps
    ''' the record; Prop_Datum can replace it.
    ''' </summary>
    Private _Datum As Object
    ''' <summary>
    ''' Stays True while Init fills the controls, so ValueChanged handlers fired by that filling do
    ''' not recompute from half-filled fields; Init sets it False at the end.
    ''' </summary>
    Private _Init As Boolean = True

    ''' <summary>
    ''' Konstruktor. 
    ''' </summary>
    ''' <param name="IDUser">Zobrazeny uživatel. </param>
    ''' <param name="IDSrazka">Zobrazena nebo editovana srážka. </param>
    ''' <param name="IDPP">ID Personalního profilu [Uzivatele]. </param>
    ''' <param name="IsAdmin">Pokud nezname presny prava uzivatele, hodi se IsAdmin = -1. </param>
    Public Sub New(ByVal Style As enumFormCreateStyle, ByVal IDUser As Integer, ByVal IDSrazka As Integer, ByVal IDPP As Integer, ByVal IsAdmin As Boolean)
        InitializeComponent()
        ' Init declares IsAdmin as Integer, so the Boolean is widened here and turned back into a
        ' Boolean by CBool inside Init.
        Init(Style, IDUser, IDSrazka, IDPP, IsAdmin)
    End Sub

#Region " Promenne "

    ''' <summary>
    ''' Selects which derived label ClearInfo blanks: All blanks both labels, the other values blank
    ''' one each.
    ''' </summary>
    Public Enum enumClearInfo
        All = 0
        Datum = 1
        Castka = 2
    End Enum

#End Region

#Region " Procedury "

    Private Sub Init(ByVal Style As enumFormCreateStyle, ByVal IDUser As Integer, ByVal IDSrazka As Integer, ByVal IDPP As Integer, ByVal IsAdmin As Integer)

        _ID = IDSrazka
        _IDUser = IDUser
        _Style = Style
        _IsAdmin = CBool(IsAdmin)
        _IDPP = IDPP

        ' Cancel is the default result, so any close other than a successful save reports Cancel.
        Me.DialogResult = DialogResult.Cancel

        _Datum = GetServerDateTime()
        tZamestnanec.Text = GetZamestnanecNameByID(IDUser)

        Select Case Style
            Case enumFormCreateStyle.NewRecord
                Core.NETCore.Ciselniky.Ciselnik.FillList(29, cboDruhSrazky, 1, 0, True, "<není uvedeno>", CoreOld.enums_CntrSortType.Default, CoreOld.enums_CntrSortOrder.Ascending)

                ' A new record's first deduction defaults to the month and year of the server
                ' date, not the local clock.
                Months_FillCombo(cboMonth, CType(GetServerDateTimePart(_Datum, enumServerDatePart.month_m), Integer))
                cboYear.Value = GetServerDateTimePart(_Datum, enumServerDatePart.year_yyyy)
                Core.NETCore.Ciselniky.Ciselnik.FillList(19, cboSrazkyMena, 2, PredefinedValues.Mena, False, "", CoreOld.enums_CntrSortType.Default, CoreOld.enums_CntrSortOrder.Ascending)

                iZavedeni.Text = GetServerDateTime()

            Case enumFormCreateStyle.OpenRecord

                ' If loading fails, every tagged control and OK are disabled and the title is
                ' marked, so the dialog can only be closed.
                If Not Fill() Then
                    DisableAll()
                    Me.Text += " !! CHYBA !!"""
                    btnOK.Enabled = False
                Else
                    ' Admins keep every field editable; other users lose only the controls tagged
                    ' "auto".
                    If _IsAdmin Then
                    Else
                        DisableNotAdmin()
                    End If
                End If

            Case enumFormCreateStyle.ShowRecord
                ' Fill's result is ignored here because the form is read-only anyway and OK is
                ' hidden.
                Fill()
                DisableAll()

                btnOK.Visible = False
                ' Enter then closes the dialog, since OK is hidden.
                Me.AcceptButton = btnClose

        End Select

        _Init = False
        ' The recalculations run here because the loaded values arrived while _Init was True and
        ' the handlers skipped them; new records have no count yet, so nothing is computed.
        If _Style = enumFormCreateStyle.OpenRecord Or _Style = enumFormCreateStyle.ShowRecord Then
            Recount_CastecnaSplatka()
            Recount_PosledniSrazkaVeVyplate()
        End If

    End Sub

    ''' <summary>
    ''' Loads the row with ID _ID and preselects each list from the stored value. Zero or duplicate
    ''' rows, or any exception, show a message and return False.
    ''' </summary>
    Private Function Fill() As Boolean
        Try
            Dim da As New SqlClient.SqlDataAdapter("SELECT * FROM PERSONALISTIKA_SrazkyZeMzdy WHERE ID = " & _ID, Database.Connection)
            Dim ds As New DataSet
            da.Fill(ds)
            Database.Close(da)

            If ds.Tables(0).Rows.Count <> 1 Then
                UI.MsgboxTranslated("Reference ID = " & _ID & " na DataRow je neplatná. ", MsgBoxStyle.Critical, "Kritická chyba", "")
                ds = Nothing : da = Nothing : Return False
            Else
                Dim dr As DataRow = ds.Tables(0).Rows(0)

                Core.NETCore.Ciselniky.Ciselnik.FillList(29, cboDruhSrazky, 1, dr("ID_Srazka"), True, "<není uvedeno>", CoreOld.enums_CntrSortType.Default, CoreOld.enums_CntrSortOrder.Ascending)
                Core.NETCore.Ciselniky.Ciselnik.FillList(19, cboSrazkyMena, 2, dr("VyseCelkova_Mena"), False, "", CoreOld.enums_CntrSortType.Default, CoreOld.enums_CntrSortOrder.Ascending)
                ' Appending "" turns a DBNull column into an empty string before the conversion.
                tSrazkyKym.Text = CType(dr("SrazkaKym") & "", String)
                tSrazkyCU.Text = CType(dr("CisloUctu") & "", String)
                Months_FillCombo(cboMonth, CType(dr("PrvniSrazka_Mesic"), Integer))
                cboYear.Value = dr("PrvniSrazka_Rok")
                ' Shows two decimals, for example 1500 becomes "1500.00".
                tSrazkyVyse.Text = Format(dr("VyseCelkova"), "###0.00")
                tPocetSrazek.Text = CType(dr("PocetSrazek"), String)
                iZavedeni.Text = CType(dr("DatumZavedeni"), String)
                tZavedl.Text = GetZamestnanecNameByID(dr("Zapsal")) & ""
            End If

            Return True
        Catch ex As Exception
            UI.MsgboxTranslated("Záznam ID = " & _ID & " se nepodařilo načíst. " & ex.Message, MsgBoxStyle.Critical, "Kritická chyba", "")
            Return False
        End Try
    End Function

#End Region

#Region " Udalosti formulare "

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' The three checks run in order with messages on; the first failure focuses the offending
        ' field and aborts the save. The count must be a non-zero, non-negative integer, the year
        ' a non-zero, non-negative integer, and the amount a positive number with decimals
        ' allowed.
        If Not IsValidNumber(tPocetSrazek.Text, "Počet srážek musí být celé kladné číslo. ", True, False, False, True) Then
            tPocetSrazek.SelectAll()
            tPocetSrazek.Select()
            Exit Sub
        End If

        If Not IsValidNumber(cboYear.Value, "Rok musí být v rozmezi " & cboYear.MinValue & " až " & cboYear.MaxValue & ". ", True, False, False, True) Then
            cboYear.SelectAll()
            cboYear.Select()
            Exit Sub
        End If

        If Not IsValidNumber(tSrazkyVyse.Value, "Výše srážky musí být kladné číslo. ", True, False, True, True) Then
            tSrazkyVyse.SelectAll()
            tSrazkyVyse.Select()
            Exit Sub
        End If

        Dim c As New CoreOld
        ' Only SrazkaKym and CisloUctu are bound as parameters; the other values are concatenated
        ' into the text. PrvniSrazka_Value stores the first month as year*12 + month - 1, for
        ' example March 2024 is 2024*12 + 2 = 24290. This is the same index
        ' Recount_PosledniSrazkaVeVyplate uses.
        Dim da As New SqlClient.SqlDataAdapter("" & _
        "UPDATE PERSONALISTIKA_SrazkyZeMzdy " & _
                "SET Zapsal = " & CurrentConnection.mdCurrent.User.ID & ", " & _
                "DatumZavedeni = '" & _Datum & "', " & _
                "ID_Srazka = " & cboDruhSrazky.SelectedItem.DataValue & ", " & _
                "SrazkaKym = @SrazkaKym, " & _
                "CisloUctu = @CisloUctu, " & _
                "PrvniSrazka_Mesic = " & CType(cboMonth.SelectedItem.DataValue, Integer) & ", " & _
                "PrvniSrazka_Rok = " & CType(cboYear.Value, Integer) & ", " & _
                "PrvniSrazka_Value = " & ((CType(cboYear.Value, Integer) * 12) + CInt(cboMonth.SelectedItem.DataValue - 1)) & ", " & _
                "VyseCelkova = '" & cTOd(tSrazkyVyse.Text, -1, True) & "', " & _
                "VyseCelkova_Mena = " & cboSrazkyMena.SelectedItem.DataValue & ", " & _
                "PocetSrazek = " & CType(tPocetSrazek.Text, Integer) & " " & _
        "WHERE ID = " & _ID, Database.Connection)
        ' The UPDATE text became the adapter's SelectCommand, so the parameters are attached to
        ' that command and it is executed directly.
        da.SelectCommand.Parameters.AddWithValue("@SrazkaKym", tSrazkyKym.Text)
        da.SelectCommand.Parameters.AddWithValue("@CisloUctu", tSrazkyCU.Text)

        ' On failure a message is shown and the dialog stays open with its Cancel result; Finally
        ' closes the connection in both cases.
        Try
            da.SelectCommand.ExecuteNonQuery()
        Catch ex As Exception
            UI.MsgboxTranslated("Záznam ID = " & _ID & " se nepodařilo uložit. " & ex.Message, MsgBoxStyle.Critical, "Kritická chyba", "")
            Exit Sub
        Finally
            Database.Close(da)
        End Try

        c = Nothing


        ' Reached only after the UPDATE succeeded.
        Me.DialogResult = DialogResult.OK
        Me.Close()

    End Sub

    Private Sub btnCisDruhSrazky_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCisDruhSrazky.Click
        ' Opens the list editor positioned on the current item. A returned cn_ID of -1 means
        ' nothing was chosen; otherwise the combo is reloaded so new entries appear, with the
        ' returned item selected.
        Dim crc As CoreOld.structure_CntrResponse = Core.Ciselniky.Ciselnik.GetCiselnik(29, CInt(cboDruhSrazky.SelectedItem.DataValue), Me, "")

        If crc.cn_ID <> -1 Then
            cboDruhSrazky.Clear()
            Core.NETCore.Ciselniky.Ciselnik.FillList(29, cboDruhSrazky, 1, crc.cn_ID, True, "<není uvedeno>", CoreOld.enums_CntrSortType.Default, CoreOld.enums_CntrSortOrder.Ascending)
        End If
    End Sub

    Private Sub btnCisMena_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCisMena.Click
        Dim crc As CoreOld.structure_CntrResponse = Core.Ciselniky.Ciselnik.GetCiselnik(19, CInt(cboSrazkyMena.SelectedItem.DataValue), Me, "")

        If crc.cn_ID <> -1 Then
            cboSrazkyMena.Clear()
            Core.NETCore.Ciselniky.Ciselnik.FillList(19, cboSrazkyMena, 2, crc.cn_ID, False, " ", CoreOld.enums_CntrSortType.Default, CoreOld.enums_CntrSortOrder.Ascending)
        End If
    End Sub

    Private Sub cboSrazkyMena_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSrazkyMena.ValueChanged
        ' Copies the chosen currency text into the iSrazkaMena label.
        iSrazkaMena.Text = cboSrazkyMena.Text
    End Sub

    Private Sub tPocetSrazek_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tPocetSrazek.ValueChanged
        ' The count affects both derived labels, while month and year affect only the end date and
        ' the amount affects only the instalment.
        If Not _Init Then
            Recount_PosledniSrazkaVeVyplate()
            Recount_CastecnaSplatka()
        End If
    End Sub

    Private Sub cboMonth_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMonth.ValueChanged
        If Not _Init Then
            Recount_PosledniSrazkaVeVyplate()
        End If
    End Sub

    Private Sub cboYear_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboYear.ValueChanged
        If Not _Init Then
            Recount_PosledniSrazkaVeVyplate()
        End If
    End Sub

    Private Sub tSrazkyVyse_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tSrazkyVyse.ValueChanged
        If Not _Init Then
            Recount_CastecnaSplatka()
        End If
    End Sub

#End Region

#Region " Udalosti zaznamu formulare "

    ''' <summary>
    ''' Flattens the first month to year*12 + (month - 1), adds count - 1, and converts back. For
    ''' example, March 2024 (24290) with 12 deductions gives 24301: 24301 Mod 12 = 1 is February,
    ''' and (24301 - 1) / 12 = 2025. Validation runs silently, so invalid input just blanks the
    ''' label.
    ''' </summary>
    Private Sub Recount_PosledniSrazkaVeVyplate()
        If IsValidNumber(tPocetSrazek.Text, "Počet srážek musí být celé kladné číslo. ", True, False, False) Then
            If IsValidNumber(cboYear.Value, "Rok musí být v rozmezi " & cboYear.MinValue & " až " & cboYear.MaxValue & ". ", True, True, False) Then

                Dim PrvniSrazka_Ukazatel As Integer = (cboYear.Value * 12) + (cboMonth.SelectedItem.DataValue - 1)
                Dim PosledniSrazka_Ukazatel As Integer = PrvniSrazka_Ukazatel + CType(tPocetSrazek.Text, Integer) - 1

                ' Mod 12 gives a 0-based month. Subtracting it first makes the division by 12
                ' exact, so converting the Double result to Integer cannot round.
                Dim Konec_Mesic As Integer = PosledniSrazka_Ukazatel Mod 12
                Dim Konec_Rok As Integer = (PosledniSrazka_Ukazatel - Konec_Mesic) / 12

                iSrazkaKonec.Text = GetMonthName(Konec_Mesic + 1) & " " & Konec_Rok
            Else
                ClearInfo(enumClearInfo.Datum)
            End If
        Else
            ClearInfo(enumClearInfo.Datum)
        End If
    End Sub

    ''' <summary>
    ''' Divides the total by the count, for example 1000 over 3 shows "333.33". The count check
    ''' rejects zero, so the division always has a non-zero divisor.
    ''' </summary>
    Private Sub Recount_CastecnaSplatka()
        If IsValidNumber(tPocetSrazek.Text, "Počet srážek musí být celé kladné číslo. ", True, False, False) Then
            If IsValidNumber(tSrazkyVyse.Value, "Výše srážky musí být kladné číslo. ", True, False, True) Then

                Dim PocetSrazek As Integer = CType(tPocetSrazek.Text, Integer)
                Dim SrazkaCelkova As Double = CType(tSrazkyVyse.Text, Double)

                iSrazkaVyse.Text = Format(SrazkaCelkova / PocetSrazek, "###0.00")

            Else
                ClearInfo(enumClearInfo.Castka)
            End If
        Else
            ClearInfo(enumClearInfo.Castka)
        End If
    End Sub

    Private Sub ClearInfo(ByVal Style As enumClearInfo)
        If Style = enumClearInfo.All Or Style = enumClearInfo.Castka Then
            iSrazkaVyse.Text = ""
        End If

        If Style = enumClearInfo.All Or Style = enumClearInfo.Datum Then
            iSrazkaKonec.Text = ""
        End If
    End Sub

#End Region

#Region " Vlastnosti "

    ''' <summary>
    ''' The setters only store the value; Init has already run, so changing ID or user afterwards
    ''' does not reload the form, but the new _ID is used by the next save.
    ''' </summary>
    Public Property Prop_UserID() As Integer
        Get
            Return _IDUser
        End Get
        Set(ByVal Value As Integer)
            _IDUser = Value
        End Set
    End Property

    Public Property Prop_RecordID() As Integer
        Get
            Return _ID
        End Get
        Set(ByVal Value As Integer)
            _ID = Value
        End Set
    End Property

    Public Property Prop_Datum() As Object
        Get
            Return _Datum
        End Get
        Set(ByVal Value As Object)
            _Datum = Value
        End Set
    End Property

#Region " Funkce "

    ''' <summary>
    ''' Checks in order: numeric, whole when precision is not allowed, non-zero when zero is not
    ''' allowed, and not negative when positivity is required. For example, 2.5 fails the
    ''' whole-number check because CInt gives 2, which differs from 2.5. The message appears only
    ''' when EchoOn is True.
    ''' </summary>
    Private Function IsValidNumber(ByVal Value As Object, ByVal Msg As String, ByVal MustBePositive As Boolean, ByVal AllowZero As Boolean, ByVal AllowPrecision As Boolean, Optional ByVal EchoOn As Boolean = False) As Boolean
        If Not IsNumeric(Value) Then
            If EchoOn Then UI.MsgboxTranslated(Msg, MsgBoxStyle.OkOnly, Nothing, "")
            Return False
        End If

        Dim Number As Double

        If Not AllowPrecision Then
            If CInt(Value) <> CDbl(Value) Then
                If EchoOn Then UI.MsgboxTranslated(Msg, MsgBoxStyle.OkOnly, Nothing, "")
                Return False
            End If
            Number = CInt(Value)
        Else
            Number = CDbl(Value)
        End If

        If Not AllowZero Then
            If Number = 0 Then
                If EchoOn Then UI.MsgboxTranslated(Msg, MsgBoxStyle.OkOnly, Nothing, "")
                Return False
            End If
        End If


        If MustBePositive Then
            If Number < 0 Then
                If EchoOn Then UI.MsgboxTranslated(Msg, MsgBoxStyle.OkOnly, Nothing, "")
                Return False
            End If
        End If

        Return True

    End Function
    ''' <summary>
    ''' Disables direct children of the fill panel tagged "auto" or "admin"; untagged controls stay
    ''' enabled.
    ''' </summary>
    Public Sub DisableAll()
        Dim C1 As Object
        For Each C1 In Me.frm_Srazky_Edit_Fill_Panel.Controls
            If C1.tag = "auto" Or C1.tag = "admin" Then
                C1.enabled = False
            End If
        Next
        C1 = Nothing
    End Sub

    ''' <summary>
    ''' Disables only direct children of the fill panel tagged "auto", so fields tagged "admin" stay
    ''' editable.
    ''' </summary>
    Public Sub DisableNotAdmin()
        Dim C1 As Object
        For Each C1 In Me.frm_Srazky_Edit_Fill_Panel.Controls
            If C1.tag = "auto" Then
                C1.enabled = False
            End If
        Next
        C1 = Nothing
    End Sub

#End Region

#End Region

End Class
End Namespace
