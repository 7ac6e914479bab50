' A line-item price editor that shows quantity, unit, VAT rate and prices. Prices appear per unit
' and in total, before and after discount, without and with VAT, and they stay consistent as the
' user edits any one of them. A caller fills the control through Nacist and reads the results back
' through the properties. Each editor's ValueChanged handler rederives the other net figures from
' the one just changed, then calls PrepocetDPH to refresh the VAT-inclusive fields. All handlers
' share the Loaded flag: it keeps them inert until the full Nacist has run, and each recalculation
' clears it so its own writes do not set off further handlers.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Core.NETCore
Imports Core.CoreOld

Public Class ctlCeny

#Region "Dekleace"

    ''' <summary>
    ''' Gate and re-entrancy guard for the ValueChanged handlers. It is False until the long Nacist
    ''' overload finishes. Each handler sets it False while writing other editors and back to True
    ''' after its Try block, even when an exception was swallowed.
    ''' </summary>
    Private Loaded As Boolean = False
    ''' <summary>
    ''' Partner ID passed to GetDPHValue when the VAT selection changes; it stays -1 until a Nacist
    ''' overload stores the caller's value.
    ''' </summary>
    Private iIDPartner As Integer = -1

#End Region

#Region "Property"


    Public ReadOnly Property ViewVithDPH As Boolean
        Get

        End Get
    End Property

    ''' <summary>
    ''' Reads and writes the quantity editor directly. Once Loaded is True, setting it fires
    ''' nmeMnozstvi_ValueChanged and so recalculates every dependent price.
    ''' </summary>
    Public Property Mnozstvi As Double
        Get
            Return nmeMnozstvi.Value
        End Get
        Set(ByVal value As Double)
            nmeMnozstvi.Value = value
        End Set
    End Property

    ''' <summary>
    ''' Setting this after loading recalculates totals, discounted prices and VAT figures through
    ''' nm_MJ_PredSlevou_BezDPH_ValueChanged, unless the quantity is zero.
    ''' </summary>
    Public Property Cena_MJ_PredSlevou As Double
        Get
            Return nm_MJ_PredSlevou_BezDPH.Value
        End Get
        Set(ByVal value As Double)
            nm_MJ_PredSlevou_BezDPH.Value = value
        End Set
    End Property

    Public ReadOnly Property Cena_Celkem_PredSlevou As Double
        Get
            Return nm_Celkem_PredSlevou_BezDPH.Value
        End Get
    End Property

    ''' <summary>
    ''' Setting the percentage after loading goes through nmeSlevaProc_ValueChanged, which rederives
    ''' the prices after discount and the discount amount, but does nothing while the quantity is
    ''' zero.
    ''' </summary>
    Public Property Sleva_PRocenta As Double
        Get
            Return nmeSlevaProc.Value
        End Get
        Set(ByVal value As Double)
            nmeSlevaProc.Value = value
        End Set
    End Property

    Public ReadOnly Property Sleva_Castka As Double
        Get
            Return nmeSlevaCastka.Value
        End Get
    End Property

    Public ReadOnly Property Cena_MJ_PoSleve As Double
        Get
            Return nm_MJ_PoSleve_BezDPH.Value
        End Get
    End Property

    Public ReadOnly Property Cena_Celkem_PoSleve As Double
        Get
            Return nm_Celkem_PoSleve_BezDPH.Value
        End Get
    End Property

    Public ReadOnly Property Cena_MJ_PoSleve_sDPH As Double
        Get
            Return nm_MJ_PoSleve_sDPH.Value
        End Get
    End Property

    Public ReadOnly Property Cena_Celkem_PoSleve_sDPH As Double
        Get
            Return nm_Celkem_PoSleve_sDPH.Value
        End Get
    End Property

    ''' <summary>
    ''' Returns the DataValue of the selected VAT item, so an item must be selected; the same holds
    ''' for IDMJednotky.
    ''' </summary>
    Public ReadOnly Property IDDPH As Integer
        Get
            Return cboSazbaDPH.SelectedItem.DataValue
        End Get
    End Property

    ''' <summary>
    ''' Holds the rate from Nacist, or the one from GetDPHValue after the user changed the VAT
    ''' selection.
    ''' </summary>
    Public ReadOnly Property DPHSazba As Double
        Get
            Return nmDPHProcenta.Value
        End Get
    End Property

    Public ReadOnly Property IDMJednotky As Integer
        Get
            Return cboMJednotky.SelectedItem.DataValue
        End Get
    End Property

#End Region

#Region "Metody"


    ''' <summary>
    ''' Loads only the two lists and the VAT rate, not prices. It leaves Loaded as it is, so on a
    ''' fresh control the recalculation handlers stay inactive until the longer overload runs.
    ''' </summary>
    Public Sub Nacist(ByVal IDMJednotky As Integer, ByVal IDDPH As Integer, ByVal DPHSazba As Integer, ByVal IDPartner As Integer)
        iIDPartner = IDPartner
        Ciselniky.Ciselnik.FillList(20, CboMJednotky, 2, IDMJednotky, False, " ", enums_CntrSortType.None, enums_CntrSortOrder.Ascending)
        Accounting.VAT.UI.FillListOfVATTaxes(cboSazbaDPH, IDDPH)
        nmDPHProcenta.Value = DPHSazba
    End Sub

    ''' <summary>Naète all data do dialogu</summary>
    Public Sub Nacist(ByVal Mnozstvi As Double, ByVal IDMJednotky As Integer, ByVal Cena_MJ_PredSlevou As Double, ByVal Cena_Celkem_PredSlevou As Double, ByVal Sleva_PRocenta As Double, ByVal Sleva_Castka As Double, ByVal Cena_MJ_PoSleve As Double, ByVal Cena_Celkem_PoSleve As Double, ByVal Cena_MJ_PoSleve_sDPH As Double, ByVal Cena_Celkem_PoSleve_sDPH As Double, ByVal IDDPH As Integer, ByVal DPHSazba As Integer, ByVal Mena As String, ByVal ConvertToAbsolute As Boolean, ByVal IDPartner As Integer)
        ' On a fresh control Loaded is still False, so none of the assignments below fire
        ' recalculation handlers and the passed figures are shown as given, apart from sign.
        iIDPartner = IDPartner
        ' The same currency text goes to all nine currency labels.
        lblMena1.Text = Mena
        lblMena2.Text = Mena
        lblMena3.Text = Mena
        lblMena4.Text = Mena
        lblMena5.Text = Mena
        lblMena6.Text = Mena
        lblMena7.Text = Mena
        lblMena8.Text = Mena
        lblMena9.Text = Mena

        Ciselniky.Ciselnik.FillList(20, CboMJednotky, 2, IDMJednotky, False, " ", enums_CntrSortType.None, enums_CntrSortOrder.Ascending)

        ' With ConvertToAbsolute True, negative inputs are shown as positive: a quantity of -3
        ' becomes 3. The discount percentage is passed through unchanged.
        nmeMnozstvi.Value = CType(IIf(ConvertToAbsolute = False, Mnozstvi, Math.Abs(Mnozstvi)), Object)
        Accounting.VAT.UI.FillListOfVATTaxes(cboSazbaDPH, IDDPH)
        nmDPHProcenta.Value = DPHSazba
        nm_MJ_PredSlevou_BezDPH.Value = CType(IIf(ConvertToAbsolute = False, Cena_MJ_PredSlevou, Math.Abs(Cena_MJ_PredSlevou)), Object)
        nm_Celkem_PredSlevou_BezDPH.Value = CType(IIf(ConvertToAbsolute = False, Cena_Celkem_PredSlevou, Math.Abs(Cena_Celkem_PredSlevou)), Object)
        nm_MJ_PoSleve_BezDPH.Value = CType(IIf(ConvertToAbsolute = False, Cena_MJ_PoSleve, Math.Abs(Cena_MJ_PoSleve)), Object)
        nm_Celkem_PoSleve_BezDPH.Value = CType(IIf(ConvertToAbsolute = False, Cena_Celkem_PoSleve, Math.Abs(Cena_Celkem_PoSleve)), Object)

        nm_MJ_PoSleve_sDPH.Value = CType(IIf(ConvertToAbsolute = False, Cena_MJ_PoSleve_sDPH, Math.Abs(Cena_MJ_PoSleve_sDPH)), Object)
        nm_Celkem_PoSleve_sDPH.Value = CType(IIf(ConvertToAbsolute = False, Cena_Celkem_PoSleve_sDPH, Math.Abs(Cena_Celkem_PoSleve_sDPH)), Object)

        ' Overwrites the two after-discount VAT-inclusive values just assigned with ones computed
        ' from the net prices and the rate set above.
        PrepocetDPH()

        nmeSlevaProc.Value = Sleva_PRocenta
        nmeSlevaCastka.Value = CType(IIf(ConvertToAbsolute = False, Sleva_Castka, Math.Abs(Sleva_Castka)), Object)
        PrepocetDPH()

        ' From here on, user edits trigger the recalculation handlers.
        Loaded = True


    End Sub

#End Region

#Region "Ceny"

    Private Sub cboMJednotky_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles cboMJednotky.EditorButtonClick
        ' Only the button with key "Get" is handled. A cn_ID of -1 from GetCiselnik is treated as
        ' nothing chosen; otherwise the unit list is refilled with that entry selected.
        Select Case e.Button.Key
            Case "Get"
                Dim Ciselnik As New Core.Ciselniky.Ciselnik
                Dim c As structure_CntrResponse = Core.Ciselniky.Ciselnik.GetCiselnik(20, 1, Nothing, "")
                If c.cn_ID <> -1 Then
                    Ciselniky.Ciselnik.FillList(20, CboMJednotky, 1, c.cn_ID, False, " ", enums_CntrSortType.None, enums_CntrSortOrder.Ascending)
                End If
        End Select
    End Sub

    Private Sub CboMJednotky_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMJednotky.SelectionChanged
        Try
            ' The selected unit's attribute from the code list becomes the quantity editor's
            ' format string. Any failure, such as no item being selected, is swallowed and the
            ' previous format stays.
            Dim value As String = Ciselniky.Ciselnik.GetItem(cboMJednotky.SelectedItem.DataValue, 4)
            nmeMnozstvi.FormatString = value
            nmeMnozstvi.MaskInput = "nnnnnnn"
            nmeMnozstvi.Refresh()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub cboSazbaDPH_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSazbaDPH.ValueChanged
        If Loaded = False Then Exit Sub
        ' The rate for the chosen VAT entry and partner is written while Loaded is still True, so
        ' nmDPHProcenta_ValueChanged may already recalculate once; the block below then repeats
        ' the same formulas.
        nmDPHProcenta.Value = Accounting.VAT.UI.GetDPHValue(cboSazbaDPH.SelectedItem.DataValue, iIDPartner)
        Loaded = False
        Try
            ' Shared recalculation from unit price, quantity and percentage. With unit 100,
            ' quantity 3 and 10 %, the total before discount is 300, the unit price after is 90,
            ' the total after is 270 and the discount amount is 30.
            nm_Celkem_PredSlevou_BezDPH.Value = nm_MJ_PredSlevou_BezDPH.Value * nmeMnozstvi.Value
            nm_MJ_PoSleve_BezDPH.Value = nm_MJ_PredSlevou_BezDPH.Value * (1 - nmeSlevaProc.Value / 100)
            nm_Celkem_PoSleve_BezDPH.Value = nm_Celkem_PredSlevou_BezDPH.Value * (1 - nmeSlevaProc.Value / 100)
            nmeSlevaCastka.Value = nm_Celkem_PredSlevou_BezDPH.Value - nm_Celkem_PoSleve_BezDPH.Value

            PrepocetDPH()
        Catch ex As Exception

        End Try
        Loaded = True
    End Sub

    Private Sub nmDPHProcenta_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmDPHProcenta.ValueChanged
        ' Runs on any rate change, typed or set by cboSazbaDPH_ValueChanged. The net figures do
        ' not depend on the rate, so only the PrepocetDPH results actually change here.
        If Loaded = False Then Exit Sub
        Loaded = False
        Try
            nm_Celkem_PredSlevou_BezDPH.Value = nm_MJ_PredSlevou_BezDPH.Value * nmeMnozstvi.Value
            nm_MJ_PoSleve_BezDPH.Value = nm_MJ_PredSlevou_BezDPH.Value * (1 - nmeSlevaProc.Value / 100)
            nm_Celkem_PoSleve_BezDPH.Value = nm_Celkem_PredSlevou_BezDPH.Value * (1 - nmeSlevaProc.Value / 100)
            nmeSlevaCastka.Value = nm_Celkem_PredSlevou_BezDPH.Value - nm_Celkem_PoSleve_BezDPH.Value

            PrepocetDPH()
        Catch ex As Exception

        End Try
        Loaded = True
    End Sub

    Private Sub nmeMnozstvi_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nmeMnozstvi.ValueChanged
        If Loaded = False Then Exit Sub
        Loaded = False
        Try
            ' Unlike the price handlers, this one also runs for a quantity of zero, which sets
            ' both totals and the discount amount to 0.
            nm_Celkem_PredSlevou_BezDPH.Value = nm_MJ_PredSlevou_BezDPH.Value * nmeMnozstvi.Value
            nm_MJ_PoSleve_BezDPH.Value = nm_MJ_PredSlevou_BezDPH.Value * (1 - nmeSlevaProc.Value / 100)
            nm_Celkem_PoSleve_BezDPH.Value = nm_Celkem_PredSlevou_BezDPH.Value * (1 - nmeSlevaProc.Value / 100)
            nmeSlevaCastka.Value = nm_Celkem_PredSlevou_BezDPH.Value - nm_Celkem_PoSleve_BezDPH.Value

            PrepocetDPH()
        Catch ex As Exception

        End Try
        Loaded = True
    End Sub

    Private Sub nmeCenaCelkem_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Celkem_PredSlevou_BezDPH.ValueChanged
        ' A zero quantity stops this handler, so the unit price is never derived by dividing by
        ' zero.
        If (Loaded = False) Or (nmeMnozstvi.Value = 0.0) Then Exit Sub
        Loaded = False
        Try
            If nmeMnozstvi.Value <> 0.0 Then
                ' A total of 300 over quantity 3 gives a unit price of 100; the existing discount
                ' percentage is then applied again.
                nm_MJ_PredSlevou_BezDPH.Value = nm_Celkem_PredSlevou_BezDPH.Value / nmeMnozstvi.Value
            Else
                nm_MJ_PredSlevou_BezDPH.Value = nm_Celkem_PredSlevou_BezDPH.Value
            End If
            nm_MJ_PoSleve_BezDPH.Value = nm_MJ_PredSlevou_BezDPH.Value * (1 - nmeSlevaProc.Value / 100)
            nm_Celkem_PoSleve_BezDPH.Value = nm_Celkem_PredSlevou_BezDPH.Value * (1 - nmeSlevaProc.Value / 100)
            nmeSlevaCastka.Value = nm_Celkem_PredSlevou_BezDPH.Value - nm_Celkem_PoSleve_BezDPH.Value

            PrepocetDPH()
        Catch ex As Exception

        End Try
        Loaded = True
    End Sub

    Private Sub nm_MJ_PredSlevou_BezDPH_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_MJ_PredSlevou_BezDPH.ValueChanged
        ' With quantity 0 this exits, so a unit price entered then leaves the totals unchanged
        ' until the quantity is edited.
        If (Loaded = False) Or (nmeMnozstvi.Value = 0.0) Then Exit Sub
        Loaded = False
        Try
            nm_Celkem_PredSlevou_BezDPH.Value = nm_MJ_PredSlevou_BezDPH.Value * nmeMnozstvi.Value
            nm_MJ_PoSleve_BezDPH.Value = nm_MJ_PredSlevou_BezDPH.Value * (1 - nmeSlevaProc.Value / 100)
            nm_Celkem_PoSleve_BezDPH.Value = nm_Celkem_PredSlevou_BezDPH.Value * (1 - nmeSlevaProc.Value / 100)
            nmeSlevaCastka.Value = nm_Celkem_PredSlevou_BezDPH.Value - nm_Celkem_PoSleve_BezDPH.Value

            PrepocetDPH()
        Catch ex As Exception

        End Try
        Loaded = True
    End Sub

    Private Sub nmeSlevaProc_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmeSlevaProc.ValueChanged
        ' A new percentage keeps the prices before discount and rederives everything after
        ' discount, using the same formulas as the other handlers.
        If (Loaded = False) Or (nmeMnozstvi.Value = 0.0) Then Exit Sub
        Loaded = False
        Try
            nm_Celkem_PredSlevou_BezDPH.Value = nm_MJ_PredSlevou_BezDPH.Value * nmeMnozstvi.Value
            nm_MJ_PoSleve_BezDPH.Value = nm_MJ_PredSlevou_BezDPH.Value * (1 - nmeSlevaProc.Value / 100)
            nm_Celkem_PoSleve_BezDPH.Value = nm_Celkem_PredSlevou_BezDPH.Value * (1 - nmeSlevaProc.Value / 100)
            nmeSlevaCastka.Value = nm_Celkem_PredSlevou_BezDPH.Value - nm_Celkem_PoSleve_BezDPH.Value

            PrepocetDPH()
        Catch ex As Exception

        End Try
        Loaded = True
    End Sub

    Private Sub nmeSlevaCastka_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmeSlevaCastka.ValueChanged
        If (Loaded = False) Or (nmeMnozstvi.Value = 0.0) Then Exit Sub
        Loaded = False
        Try
            ' The percentage follows the typed amount: 30 off a total of 300 gives 10 %, and a
            ' total of zero or less gives 0 %. The typed amount itself is left as entered.
            nmeSlevaProc.Value = IIf(nm_Celkem_PredSlevou_BezDPH.Value > 0, nmeSlevaCastka.Value / nm_Celkem_PredSlevou_BezDPH.Value * 100, 0)

            nm_Celkem_PredSlevou_BezDPH.Value = nm_MJ_PredSlevou_BezDPH.Value * nmeMnozstvi.Value
            nm_MJ_PoSleve_BezDPH.Value = nm_MJ_PredSlevou_BezDPH.Value * (1 - nmeSlevaProc.Value / 100)
            nm_Celkem_PoSleve_BezDPH.Value = nm_Celkem_PredSlevou_BezDPH.Value * (1 - nmeSlevaProc.Value / 100)

            PrepocetDPH()
        Catch ex As Exception

        End Try
        Loaded = True
    End Sub

    Private Sub nm_MJ_PoSleve_BezDPH_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_MJ_PoSleve_BezDPH.ValueChanged
        If (Loaded = False) Or (nmeMnozstvi.Value = 0.0) Then Exit Sub
        Loaded = False
        Try
            ' From a total before discount of 300, a unit price after of 85 with quantity 3 gives
            ' a total after of 255, a discount of 300 - 255 = 45 and 15 %.
            nm_Celkem_PoSleve_BezDPH.Value = nm_MJ_PoSleve_BezDPH.Value * nmeMnozstvi.Value
            nmeSlevaCastka.Value = nm_Celkem_PredSlevou_BezDPH.Value - nm_Celkem_PoSleve_BezDPH.Value
            nmeSlevaProc.Value = IIf(nm_Celkem_PredSlevou_BezDPH.Value > 0, nmeSlevaCastka.Value / nm_Celkem_PredSlevou_BezDPH.Value * 100, 0)

            ' Re-derived from unit price and quantity; the discount above used the value this
            ' editor held before this line.
            nm_Celkem_PredSlevou_BezDPH.Value = nm_MJ_PredSlevou_BezDPH.Value * nmeMnozstvi.Value

            PrepocetDPH()
        Catch ex As Exception

        End Try
        Loaded = True
    End Sub

    Private Sub nm_Celkem_PoSleve_BezDPH_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Celkem_PoSleve_BezDPH.ValueChanged
        If (Loaded = False) Or (nmeMnozstvi.Value = 0.0) Then Exit Sub
        Loaded = False
        Try
            ' Total after 240 with quantity 3 gives a unit price after of 80, a discount of 60 and
            ' 20 % off a total before of 300.
            nm_MJ_PoSleve_BezDPH.Value = nm_Celkem_PoSleve_BezDPH.Value / nmeMnozstvi.Value
            nmeSlevaCastka.Value = nm_Celkem_PredSlevou_BezDPH.Value - nm_Celkem_PoSleve_BezDPH.Value
            nmeSlevaProc.Value = IIf(nm_Celkem_PredSlevou_BezDPH.Value > 0, nmeSlevaCastka.Value / nm_Celkem_PredSlevou_BezDPH.Value * 100, 0)

            nm_Celkem_PredSlevou_BezDPH.Value = nm_MJ_PredSlevou_BezDPH.Value * nmeMnozstvi.Value

            PrepocetDPH()
        Catch ex As Exception

        End Try
        Loaded = True
    End Sub

    Private Sub PrepocetDPH()
        ' Each VAT-inclusive field takes the Celkem of NUMERIC_DPH_Vypocet for its net
        ' counterpart. The rate goes through CInt, so a fractional rate is rounded to a whole
        ' number first.
        nm_MJ_PredSlevou_sDPH.Value = NUMERIC_DPH_Vypocet(CDbl(nm_MJ_PredSlevou_BezDPH.Value), CInt(nmDPHProcenta.Value)).Celkem
        nm_Celkem_PredSlevou_sDPH.Value = NUMERIC_DPH_Vypocet(CDbl(nm_Celkem_PredSlevou_BezDPH.Value), CInt(nmDPHProcenta.Value)).Celkem
        nm_MJ_PoSleve_sDPH.Value = NUMERIC_DPH_Vypocet(CDbl(nm_MJ_PoSleve_BezDPH.Value), CInt(nmDPHProcenta.Value)).Celkem
        nm_Celkem_PoSleve_sDPH.Value = NUMERIC_DPH_Vypocet(CDbl(nm_Celkem_PoSleve_BezDPH.Value), CInt(nmDPHProcenta.Value)).Celkem

    End Sub

    ''' <summary>
    ''' Raised when focus leaves the quantity editor. A handler may set Cancel to True and supply a
    ''' replacement quantity in Value.
    ''' </summary>
    Public Event ValidateMnozstvi(ByRef Cancel As Boolean, ByRef Value As Double)

    Private Sub nmeMnozstvi_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmeMnozstvi.Leave

        Dim value As Double = nmeMnozstvi.Value
        Dim cancel As Boolean = False

        ' Cancel starts False and Value holds the current quantity; both are passed by reference
        ' so subscribers can change them.
        RaiseEvent ValidateMnozstvi(cancel, value)

        If cancel Then
            ' The replacement is written back. If Loaded is True, this fires
            ' nmeMnozstvi_ValueChanged and recalculates the dependent prices.
            nmeMnozstvi.Value = value
            Exit Sub
        End If
    End Sub

    Private Sub nmeMnozstvi_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles nmeMnozstvi.KeyPress, nm_Celkem_PoSleve_sDPH.KeyPress, nm_MJ_PredSlevou_sDPH.KeyPress, nm_Celkem_PredSlevou_sDPH.KeyPress, nm_MJ_PoSleve_sDPH.KeyPress, nm_MJ_PredSlevou_BezDPH.KeyPress, nmeSlevaProc.KeyPress, nm_Celkem_PoSleve_BezDPH.KeyPress, nmeSlevaCastka.KeyPress, nm_Celkem_PredSlevou_BezDPH.KeyPress, nm_MJ_PoSleve_BezDPH.KeyPress
    End Sub

    ''' <summary>
    ''' Shared by all eleven numeric editors. Up and Down are suppressed so the key does not reach
    ''' the editor, and focus moves back with Shift+Tab or forward with Tab. Enter is passed on as
    ''' Tab without suppression.
    ''' </summary>
    Private Sub nmeMnozstvi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nmeMnozstvi.KeyDown, nm_Celkem_PoSleve_sDPH.KeyDown, nm_MJ_PredSlevou_sDPH.KeyDown, nm_Celkem_PredSlevou_sDPH.KeyDown, nm_MJ_PoSleve_sDPH.KeyDown, nm_MJ_PredSlevou_BezDPH.KeyDown, nmeSlevaProc.KeyDown, nm_Celkem_PoSleve_BezDPH.KeyDown, nmeSlevaCastka.KeyDown, nm_Celkem_PredSlevou_BezDPH.KeyDown, nm_MJ_PoSleve_BezDPH.KeyDown
        'Automaticky se sem posune kurzor po stisku klávesy ENTER
        Select Case e.KeyCode
            Case Windows.Forms.Keys.Enter
                Windows.Forms.SendKeys.Send("{TAB}")
            Case Windows.Forms.Keys.Up
                e.SuppressKeyPress = True
                Windows.Forms.SendKeys.Send("+{TAB}")
            Case Windows.Forms.Keys.Down
                e.SuppressKeyPress = True
                Windows.Forms.SendKeys.Send("{TAB}")
        End Select
    End Sub


    ''' <summary>
    ''' Selects the whole content of each of the eleven numeric editors on focus, so typing replaces
    ''' it. The cast goes through the numeric-editor interface, and any exception, including a
    ''' failed cast, is swallowed.
    ''' </summary>
    Private Sub nmeMnozstvi_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmeMnozstvi.Enter, nm_MJ_PredSlevou_sDPH.Enter, nm_Celkem_PredSlevou_sDPH.Enter, nm_MJ_PoSleve_sDPH.Enter, nm_Celkem_PoSleve_sDPH.Enter, nmeSlevaProc.Enter, nm_MJ_PredSlevou_BezDPH.Enter, nm_Celkem_PoSleve_BezDPH.Enter, nmeSlevaCastka.Enter, nm_Celkem_PredSlevou_BezDPH.Enter, nm_MJ_PoSleve_BezDPH.Enter
        Try
            CType(sender, Ixleza.Controls.INumericEditor).SelectAll()
        Catch
            'pøi prvním spuštìní vyskakovalo pøes formsku nìjaké okno s error textem po TAB
            '- až zde jsem zjistil, že to má nìco spoleèného s formulaøem schvalování
            'proto já chytám Exception a nic nedìlám

        End Try
    End Sub

#End Region

    ''' <summary>
    ''' InitializeComponent creates the editors that every property, Nacist and the handlers read or
    ''' write.
    ''' </summary>
    Public Sub New()

        InitializeComponent()
    End Sub
End Class
