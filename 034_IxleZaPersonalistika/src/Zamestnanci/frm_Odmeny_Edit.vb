' Edits one reward or penalty row of PERSONALISTIKA_OdmenyPokuty, chosen by record ID, for one
' employee. The constructor hands off to Init, which prepares the combos and, depending on the
' create style, either fills defaults from the server date or loads the row through Fill and locks
' tagged controls. btnOK validates the amount and writes every field back with a single UPDATE
' keyed on _ID, then reports OK to the calling form. The rbOdmena and rbPokuta handlers switch the
' kind of entry, and the _Init flag keeps them inactive while Init is loading values.
Imports System.Data.SqlClient
Imports Core.CoreOld
Imports Ixleza.Controls

Namespace Zamestnanci
Public Class frm_Odmeny_Edit
    Inherits Ixleza.Controls.IForm

#Region " Members "

    Private _ID As Integer
    Private _IDUser As Integer
    Private _IDPP As Integer
    Private _Style As enumFormCreateStyle
    ''' <summary>
    ''' Server date and time read once in Init; it seeds the default month and year and is what the
    ''' save writes into DatumZavedeni.
    ''' </summary>
    Private _Datum As Object
    ''' <summary>
    ''' Stays True until Init finishes so that setting the radio buttons while loading does not fire
    ''' the handlers that reload the combo and clear the fields.
    ''' </summary>
    Private _Init As Boolean = True
    Private _IsAdmin As Boolean = False
#End Region

    Public Sub New(ByVal Style As enumFormCreateStyle, ByVal IDUser As Integer, ByVal IDOdmena As Integer, ByVal IDPP As Integer, ByVal IsAdmin As Boolean)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Init(Style, IDUser, IDOdmena, IDPP, IsAdmin)
    End Sub

#Region " Init & Fill "

    Private Sub Init(ByVal Style As enumFormCreateStyle, ByVal IDUser As Integer, ByVal IDOdmena As Integer, ByVal IDPP As Integer, ByVal IsAdmin As Integer)
        _ID = IDOdmena
        _IDUser = IDUser
        _IDPP = IDPP
        _Style = Style
        _IsAdmin = IsAdmin

        ' Preset so that any way of closing other than a successful save reports Cancel to the
        ' caller.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        _Datum = Yearbook.GetServerDateTime()

        tZamestnanec.Text = Fncs.GetZamestnanecNameByID(IDUser)


        Select Case Style
            Case enumFormCreateStyle.NewRecord
                ' A new entry starts as a reward list with nothing chosen (selection 0) and the
                ' month and year taken from the server date.
                Core.NETCore.Ciselniky.Ciselnik.FillList(11100, cboDruhOdmeny, 1, 0, True, "<není uvedeno>", enums_CntrSortType.None, enums_CntrSortOrder.Ascending)
                Core.NETCore.Ciselniky.Ciselnik.FillList(19, cboCastkaMena, 2, PredefinedValues.Mena, False, "", enums_CntrSortType.None, enums_CntrSortOrder.Ascending)
                iZapsani.Text = Yearbook.GetServerDateTime()
                Yearbook.Months_FillCombo(cboMonth, Yearbook.GetServerDateTimePart(_Datum, Yearbook.enumServerDatePart.month_m))
                cboYear.Value = Yearbook.GetServerDateTimePart(_Datum, Yearbook.enumServerDatePart.year_yyyy)
            Case enumFormCreateStyle.OpenRecord
                ' A failed load locks every tagged control; a good load locks only the "auto" ones
                ' unless the user is an admin.
                If Not Fill() Then
                    DisableAll()
                ElseIf Not _IsAdmin Then
                    DisableNotAdmin()
                End If
            ' Read-only view: loads, locks everything, hides OK and lets Enter close the form.
            Case enumFormCreateStyle.ShowRecord
                Fill()
                DisableAll()
                btnOK.Visible = False
                Me.AcceptButton = btnClose
        End Select

        _Init = False
    End Sub

    Private Function Fill() As Boolean
        Try
            Dim da As New SqlDataAdapter("SELECT * FROM PERSONALISTIKA_OdmenyPokuty WHERE ID = " & _ID, Core.NETCore.Database.Connection)
            Dim ds As New DataSet
            da.Fill(ds)
            Core.NETCore.Database.Close(da)

            ' Zero or several matching rows are both treated as a broken reference, and the caller
            ' then locks the form.
            If ds.Tables(0).Rows.Count <> 1 Then
                Ixleza.Controls.UI.MsgboxTranslated("Reference ID = " & _ID & " na DataRow je neplatná. ", MsgBoxStyle.Critical, "Kritická chyba", "")
                ds = Nothing
                da = Nothing
                Return False
            End If

            'Zacatek načítání z SQL
            Dim row As DataRow = ds.Tables(0).Rows(0)

            ' Styl 0 marks a reward; any other value is shown as a penalty and relabels the
            ' fields.
            If row("Styl") = 0 Then
                rbOdmena.Checked = True
            Else
                rbPokuta.Checked = True
                Label44.Text = "Druh pokuty :"
                Label51.Text = "Výše pokuty :"
            End If

            ' Codebook 11100 is loaded for rbOdmena and 11101 for rbPokuta, with the stored
            ' ID_Druh preselected.
            Core.NETCore.Ciselniky.Ciselnik.FillList(IIf(rbOdmena.Checked, 11100, 11101), cboDruhOdmeny, 1, row("ID_Druh"), True, "<není uvedeno>", enums_CntrSortType.None, enums_CntrSortOrder.Ascending)
            Core.NETCore.Ciselniky.Ciselnik.FillList(19, cboCastkaMena, 2, row("Castka_Mena"), False, "", enums_CntrSortType.None, enums_CntrSortOrder.Ascending)

            ' Appending an empty string keeps a null Popis from failing the assignment.
            tPopis.Text = row("Popis") & ""
            ' Penalties are stored negative and shown positive, so a stored -500 appears as 500.00
            ' and 1234.5 appears as 1234.50.
            tCastka.Text = Format(IIf(rbOdmena.Checked, row("Castka"), (-1 * row("Castka"))), "###0.00")

            iZapsani.Text = row("DatumZavedeni")
            tZavedl.Text = Fncs.GetZamestnanecNameByID(row("Zapsal")) & ""
            Yearbook.Months_FillCombo(cboMonth, CInt(row("Vyplata_Mesic")))
            cboYear.Value = row("Vyplata_Rok")

            Return True
        Catch
            Ixleza.Controls.UI.MsgboxTranslated("Nespecifikovaná chyba při načítání. ", MsgBoxStyle.Critical, "Kritická chyba", "")
            Return False
        End Try
    End Function

#End Region

#Region " Controls "

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        'Kontrola na povinne polozky
        If Not IsValidNumber(tCastka.Value, "Výše " & IIf(rbOdmena.Checked, "odměny", "pokuty") & " musí být kladné číslo. ", True, False, True, True) Then
            tCastka.SelectAll()
            tCastka.Select()
            Exit Sub
        End If

        Dim obj As New Core.CoreOld
        ' Vyplata_Value is year*12 + (month-1), so month 1 gives year*12 and month 12 gives
        ' year*12+11, making consecutive pay months differ by one. Castka is negated for
        ' penalties, so entering 500 with rbPokuta checked saves -500.
        Dim da As New SqlDataAdapter("UPDATE PERSONALISTIKA_OdmenyPokuty SET " & _
                                  "Zapsal = " & Core.CurrentConnection.mdCurrent.User.ID & ", " & _
                                  "DatumZavedeni = '" & _Datum & "', " & _
                                  "Styl = " & IIf(rbOdmena.Checked, "0", "1") & ", " & _
                                  "ID_Druh = " & cboDruhOdmeny.SelectedItem.DataValue & ", " & _
                                  "Vyplata_Mesic = " & CInt(cboMonth.SelectedItem.DataValue) & ", " & _
                                  "Vyplata_Rok = " & CInt(cboYear.Value) & ", " & _
                                  "Vyplata_Value = " & CInt(cboYear.Value) * 12 + CInt(cboMonth.SelectedItem.DataValue - 1) & ", " & _
                                  "Popis = @Popis, " & _
                                  "Castka = '" & Fncs.cTOd(IIf(rbOdmena.Checked, CDbl(tCastka.Text), -1 * CDbl(tCastka.Text)), -1, True) & "', " & _
                                  "Castka_Mena = " & cboCastkaMena.SelectedItem.DataValue & " " & _
                                  "WHERE ID = " & _ID, Core.NETCore.Database.Connection)
        ' Popis is the only value passed as a parameter; every other value is concatenated into
        ' the SQL text.
        da.SelectCommand.Parameters.AddWithValue("@Popis", tPopis.Text)

        ' The statement runs through the adapter's command directly; no DataSet is involved.
        da.SelectCommand.ExecuteNonQuery()
        Core.NETCore.Database.Close(da)
        obj = Nothing

        'Vse probehlo v poradku, nastavim navratovou hodnotu, kterou pouziva source form.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCisDruhOdmeny_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCisDruhOdmeny.Click
        ' Opens the codebook matching the current radio button with the current item selected; a
        ' cn_ID of -1 leaves the combo unchanged, and any other value clears it and refills it
        ' with that item selected.
        Dim response As Core.CoreOld.structure_CntrResponse = Core.Ciselniky.Ciselnik.GetCiselnik(IIf(rbOdmena.Checked, 11100, 11101), cboDruhOdmeny.SelectedItem.DataValue, Me, "")
        If Not response.cn_ID = -1 Then
            cboDruhOdmeny.Clear()
            Core.NETCore.Ciselniky.Ciselnik.FillList(IIf(rbOdmena.Checked, 11100, 11101), cboDruhOdmeny, 1, response.cn_ID, True, "<není uvedeno>", enums_CntrSortType.None, enums_CntrSortOrder.Ascending)
        End If

    End Sub

    Private Sub btnCisMena_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCisMena.Click
        ' Same pattern for codebook 19, refilled with a single space as the blank entry.
        Dim response As Core.CoreOld.structure_CntrResponse = Core.Ciselniky.Ciselnik.GetCiselnik(19, cboCastkaMena.SelectedItem.DataValue, Me, "")
        If Not response.cn_ID = -1 Then
            cboCastkaMena.Clear()
            Core.NETCore.Ciselniky.Ciselnik.FillList(19, cboCastkaMena, 2, response.cn_ID, False, " ", enums_CntrSortType.None, enums_CntrSortOrder.Ascending)
        End If

    End Sub

    Private Sub rbOdmena_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbOdmena.CheckedChanged
        If _Init Then Exit Sub
        If rbOdmena.Checked Then
            Label44.Text = "Druh odměny :"
            Label51.Text = "Výše odměny :"
            ' Switching the kind resets the type list to no selection and clears the description
            ' and amount, since those belong to the other kind.
            Core.NETCore.Ciselniky.Ciselnik.FillList(11100, cboDruhOdmeny, 1, 0, True, "<není uvedeno>", enums_CntrSortType.None, enums_CntrSortOrder.Ascending)
            tPopis.Text = ""
            tCastka.Text = ""
        End If
    End Sub

    Private Sub rbPokuta_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbPokuta.CheckedChanged
        If _Init Then Exit Sub

        If rbPokuta.Checked Then
            Label44.Text = "Druh pokuty :"
            Label51.Text = "Výše pokuty :"
            Core.NETCore.Ciselniky.Ciselnik.FillList(11101, cboDruhOdmeny, 1, 0, True, "<není uvedeno>", enums_CntrSortType.None, enums_CntrSortOrder.Ascending)
            tPopis.Text = ""
            tCastka.Text = ""
        End If
    End Sub

#End Region

#Region " Property "

    ''' <summary>
    ''' Changing these after construction does not reload the form; Prop_Datum does, however, change
    ''' the date the save writes.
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

#End Region

#Region " Verify "
    ''' <summary>
    ''' The number passes only if it is numeric, whole when AllowPrecision is False, non-zero when
    ''' AllowZero is False, and not negative when MustBePositive is True; Msg is shown only when
    ''' EchoOn is True.
    ''' </summary>
    Private Function IsValidNumber(ByVal Value As Object, ByVal Msg As String, ByVal MustBePositive As Boolean, ByVal AllowZero As Boolean, ByVal AllowPrecision As Boolean, Optional ByVal EchoOn As Boolean = False) As Boolean

        If Not IsNumeric(Value) Then
            If EchoOn Then
                Ixleza.Controls.UI.MsgboxTranslated(Msg, MsgBoxStyle.OkOnly, Nothing, "")
            End If
            Return False
        End If

        Dim vv As Double

        If Not AllowPrecision Then
            ' CInt rounds, so 2.5 becomes 2, differs from 2.5 and is rejected as not whole.
            If CInt(Value) <> CDbl(Value) Then
                If EchoOn Then Ixleza.Controls.UI.MsgboxTranslated(Msg, MsgBoxStyle.OkOnly, Nothing, "")
                Return False
            Else
                vv = CInt(Value)
            End If
        Else
            vv = CDbl(Value)
        End If

        If Not AllowZero AndAlso vv = 0 Then
            If EchoOn Then
                Ixleza.Controls.UI.MsgboxTranslated(Msg, MsgBoxStyle.OkOnly, Nothing, "")
            End If
            Return False
        End If

        If MustBePositive AndAlso vv < 0 Then
            If EchoOn Then Ixleza.Controls.UI.MsgboxTranslated(Msg, MsgBoxStyle.OkOnly, Nothing, "")
            Return False
        Else
            Return True
        End If
    End Function
#End Region

    Public Enum enumClearInfo
        All
        Datum
        Castka
    End Enum

#Region "Controls Maintenance"

    ''' <summary>
    ''' Only direct children of the fill panel are checked, through late binding on Tag, and both
    ''' "auto" and "admin" tagged controls are disabled.
    ''' </summary>
    Public Sub DisableAll()
        Dim ctrl
        For Each ctrl In frm_Odmeny_Edit_Fill_Panel.Controls
            If ctrl.tag = "auto" Or ctrl.tag = "admin" Then ctrl.enabled = False
        Next
        ctrl = Nothing
    End Sub

    ''' <summary>
    ''' Leaves "admin" tagged controls enabled, so they stay editable for admins.
    ''' </summary>
    Public Sub DisableNotAdmin()
        Dim ctrl
        For Each ctrl In frm_Odmeny_Edit_Fill_Panel.Controls
            If ctrl.tag = "auto" Then ctrl.enabled = False
        Next
        ctrl = Nothing
    End Sub

#End Region

End Class
End Namespace
