' Edits one product item's quantity, unit price before discount and discount percent in three
' numeric editors, and shows the unit and total prices after the discount in two labels that are
' recomputed whenever an editor's text changes. Nacist first sets the currency and rate state
' (IDMena, IDMenaCizi, iKurz, iExRateDivide) and then loads the row, taking the foreign price
' column when Cizi holds. Ulozit writes the row back and turns editor amounts into home amounts
' through Domaci. Ulozit relies on the state Nacist set: without it Cizi is false, and every
' amount is stored as a home price at rate 1.
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Infragistics.Win.UltraWinEditors

''' <summary>
''' Price of a task's product item (PROJECT_Items_Products): quantity, unit price before discount
''' (CenaMO), discount in percent, and the unit and total prices after the discount that follow
''' from them. With a foreign currency (IDMenaCizi positive and not the home one) the editors hold
''' foreign amounts and the home ones come through the rate (divided by it with ExRateDivide,
''' multiplied otherwise).
''' </summary>
Public Class ctlProductItemPrice
    Inherits UserControl

    ''' <summary>
    ''' Exchange rate used by Domaci. Nacist stores 1 in place of a zero rate, so a converted amount
    ''' is never wiped out by a missing rate.
    ''' </summary>
    Private iKurz As Double = 1
    ''' <summary>
    ''' True means home = foreign / rate, False means home = foreign × rate.
    ''' </summary>
    Private iExRateDivide As Boolean = False
    Private ReadOnly nmMnozstvi As New UltraNumericEditor With {.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double}
    Private ReadOnly nmCenaMO As New UltraNumericEditor With {.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double}
    Private ReadOnly nmSleva As New UltraNumericEditor With {.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double}
    Private ReadOnly lblCenaMJ As New Label With {.AutoSize = True}
    Private ReadOnly lblCenaCelkem As New Label With {.AutoSize = True}

    Public Sub New()
        Dim y = 8
        ' Rows are 28 px apart starting at y = 8. Captions sit at x = 8, 3 px lower so their text
        ' lines up with the editors at x = 140.
        For Each p In {New KeyValuePair(Of String, Control)("Množství", nmMnozstvi), New KeyValuePair(Of String, Control)("Cena MJ", nmCenaMO),
                       New KeyValuePair(Of String, Control)("Sleva %", nmSleva), New KeyValuePair(Of String, Control)("Cena MJ po slevě", lblCenaMJ),
                       New KeyValuePair(Of String, Control)("Celkem po slevě", lblCenaCelkem)}
            Controls.Add(New Label With {.Text = p.Key, .Location = New Point(8, y + 3), .AutoSize = True})
            p.Value.Location = New Point(140, y)
            p.Value.Width = 120
            Controls.Add(p.Value)
            y += 28
        Next
        ' Quantity starts at 1, so the total equals the unit price after discount until the
        ' quantity is changed.
        nmMnozstvi.Value = 1 : nmCenaMO.Value = 0 : nmSleva.Value = 0
        ' Typing in any of the three editors recalculates both labels.
        For Each n In {nmMnozstvi, nmCenaMO, nmSleva}
            AddHandler n.TextChanged, Sub() ShowPrices()
        Next
        ShowPrices()
    End Sub

    ''' <summary>Negative quantities and prices are allowed (they are kept as typed either way).</summary>
    Public Property AllowNegative As Boolean = True
    ''' <summary>
    ''' The -1 defaults leave Cizi false, so the control works in the home currency until Nacist
    ''' sets real ids.
    ''' </summary>
    Public Property IDMena As Integer = -1
    Public Property IDMenaCizi As Integer = -1

    Public Property Mnozstvi As Double
        Get
            ' An empty editor reads as 0, so prices and totals treat it as zero.
            Return CDbl(If(nmMnozstvi.Value, 0))
        End Get
        Set(value As Double)
            nmMnozstvi.Value = value
        End Set
    End Property
    Public Property CenaMO As Double
        Get
            Return CDbl(If(nmCenaMO.Value, 0))
        End Get
        Set(value As Double)
            nmCenaMO.Value = value
        End Set
    End Property
    Public Property Sleva_Procenta As Double
        Get
            Return CDbl(If(nmSleva.Value, 0))
        End Get
        Set(value As Double)
            nmSleva.Value = value
        End Set
    End Property

    Private ReadOnly Property CenaMJ_PoSleve As Double
        Get
            ' Example: CenaMO 200 and Sleva 15 give 200 × 0.85 = 170. The result is rounded to 4
            ' decimals, and both Ulozit and the labels use this rounded value.
            Return Math.Round(CenaMO * (1 - Sleva_Procenta / 100), 4)
        End Get
    End Property

    Private ReadOnly Property Cizi As Boolean
        Get
            ' A foreign currency id equal to the home id counts as home currency, and so does any
            ' id that is not positive.
            Return IDMenaCizi > 0 AndAlso IDMenaCizi <> IDMena
        End Get
    End Property

    ''' <summary>A foreign amount in the home currency.</summary>
    Private Function Domaci(ByVal Castka As Double) As Double
        If Not Cizi Then Return Castka
        ' Example at rate 25 with 100 foreign: multiplying gives 2500, dividing gives 4. A zero
        ' rate is treated as 1 only in the division branch.
        Return Math.Round(If(iExRateDivide, Castka / If(iKurz = 0, 1, iKurz), Castka * iKurz), 4)
    End Function

    Private Sub ShowPrices()
        lblCenaMJ.Text = Format(CenaMJ_PoSleve, "# ### ##0.00")
        ' The total is the already rounded unit price after discount times the quantity, not a
        ' separately rounded figure.
        lblCenaCelkem.Text = Format(CenaMJ_PoSleve * Mnozstvi, "# ### ##0.00")
    End Sub

    ''' <summary>Reads the item's quantity, price and discount (in the shown currency).</summary>
    Public Sub Nacist(ByVal IDPolozka As Integer, ByVal ConvertToAbsolute As Boolean, ByVal IDMena As Integer, ByVal IDMenaCizi As Integer, ByVal Kurz As Double, ByVal AddNewMode As Boolean, ByVal ExRateDivide As Boolean, ByVal IDPartner As Integer)
        ' IDMena and IDMenaCizi must be set before the read below, because Cizi picks the price
        ' column from them.
        Me.IDMena = IDMena
        Me.IDMenaCizi = IDMenaCizi
        ' A zero rate is stored as 1.
        iKurz = If(Kurz = 0, 1, Kurz)
        iExRateDivide = ExRateDivide
        Dim cmd As New SqlClient.SqlCommand("SELECT * FROM PROJECT_Items_Products WHERE ID=@ID", Database.Connection)
        Dim dr As SqlClient.SqlDataReader = Nothing
        Try
            cmd.Parameters.AddWithValue("@ID", IDPolozka)
            dr = cmd.ExecuteReader
            If dr.Read Then
                ' When Cizi is true the editor shows Cena_MJ_Cizi, so the user always edits in the
                ' currency being shown.
                Dim m = Database.cSysnum(dr("Mnozstvi") & ""), c = Database.cSysnum(dr(If(Cizi, "Cena_MJ_Cizi", "Cena_MJ")) & "")
                ' ConvertToAbsolute drops the stored sign (-3 becomes 3). Ulozit can put it back
                ' through Minusem.
                Mnozstvi = If(ConvertToAbsolute, Math.Abs(m), m)
                CenaMO = If(ConvertToAbsolute, Math.Abs(c), c)
                Sleva_Procenta = Database.cSysnum(dr("Sleva_Procenta") & "")
                ' A new item whose row has no quantity starts at 1 instead of 0.
                If AddNewMode AndAlso Mnozstvi = 0 Then Mnozstvi = 1
            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            ' Reader and command are closed even when the read fails. After a failure the editors
            ' keep their previous values.
            Database.Close(dr, cmd)
        End Try
    End Sub

    ''' <summary>Writes quantity, discount and the prices before and after it, home and foreign.</summary>
    Public Sub Ulozit(ByVal IDPolozka As Integer, ByVal Minusem As Boolean, ByVal NC As Double)
        Dim cmd As New SqlClient.SqlCommand("UPDATE PROJECT_Items_Products SET Mnozstvi=@Mnozstvi, Sleva_Procenta=@Sleva, Cena_MJ=@CenaMJ, Cena_MJ_Cizi=@CenaMJCizi, " &
                                            "Cena_MJ_PoSleve=@PoSleve, Cena_MJ_PoSleve_Cizi=@PoSleveCizi, Cena_Celkem_PoSleve=@Celkem, Cena_Celkem_PoSleve_Cizi=@CelkemCizi, Kurz=@Kurz WHERE ID=@ID", Database.Connection)
        Try
            Dim Znamenko As Integer = If(Minusem, -1, 1)
            ' Only the quantity takes the sign. Example: Mnozstvi 3 with Minusem gives m = -3,
            ' while the unit prices stay positive.
            Dim m As Double = Mnozstvi * Znamenko
            cmd.Parameters.AddWithValue("@ID", IDPolozka)
            cmd.Parameters.AddWithValue("@Mnozstvi", m)
            cmd.Parameters.AddWithValue("@Sleva", Sleva_Procenta)
            cmd.Parameters.AddWithValue("@CenaMJ", Domaci(CenaMO))
            ' The foreign columns get 0 when the item is in the home currency.
            cmd.Parameters.AddWithValue("@CenaMJCizi", If(Cizi, CenaMO, 0))
            cmd.Parameters.AddWithValue("@PoSleve", Domaci(CenaMJ_PoSleve))
            cmd.Parameters.AddWithValue("@PoSleveCizi", If(Cizi, CenaMJ_PoSleve, 0))
            ' Example: CenaMO 200, Sleva 15, rate 25 multiplied, m = -3. The unit price after
            ' discount is 170, its home value is 4250, and the home total is -12750. The foreign
            ' total is 170 × -3 = -510.
            cmd.Parameters.AddWithValue("@Celkem", Domaci(CenaMJ_PoSleve) * m)
            cmd.Parameters.AddWithValue("@CelkemCizi", If(Cizi, CenaMJ_PoSleve * m, 0))
            ' The rate is stored even for home-currency items; it is then 1 unless Nacist received
            ' another value.
            cmd.Parameters.AddWithValue("@Kurz", iKurz)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Database.Close(cmd)
        End Try
    End Sub
End Class
