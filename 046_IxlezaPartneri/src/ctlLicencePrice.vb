' Edits the prices of one row of GLOBAL_Tasks_Licences in a user control. Nacist reads the row
' into numeric editors. The ValueChanged handlers keep the per-unit, total, discount and with-rate
' editors consistent with each other. Ulozit writes the derived amounts back with one UPDATE. The
' Loaded flag is shared by all of them: it stays False until the first Nacist overload finishes,
' and the recalculating handlers clear it while they write other editors, so those editors' own
' handlers return at once instead of recursing. Nacist must run before Ulozit, because Ulozit
' relies on the currency ids, rate and mode stored there.
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Ixleza.Controls

Public Class ctlLicencePrice
    ''' <summary>
    ''' Backs AllowNegative. Only the property setter changes the nmeMnozstvi mask, so this default
    ''' by itself leaves the designer's mask in place.
    ''' </summary>
    Private iAllowNegative As Boolean = True
    ''' <summary>
    ''' False until the Finally block of the first Nacist overload. Each recalculating handler sets
    ''' it to False while it runs and back to True afterwards, so nested ValueChanged events exit
    ''' immediately.
    ''' </summary>
    Private Loaded As Boolean = False
    ''' <summary>
    ''' -1 means not set. Nacist and Ulozit treat the row as foreign-currency only when iIDMenaCizi
    ''' is positive and differs from this value.
    ''' </summary>
    Private iIDMena As Integer = -1
    Private iIDMenaCizi As Integer = -1
    ''' <summary>
    ''' Passed to Accounting.VAT.UI.GetDPHValue whenever the rate percentage is looked up from a
    ''' rate id.
    ''' </summary>
    Private iIDPartner As Integer = -1
    ''' <summary>
    ''' Raw value from Nacist. The Kurz property replaces zero or negative values with 1, but the
    ''' CenaMJ setter and the multiplying branches of Ulozit use this raw field.
    ''' </summary>
    Private iKurz As Double = 1
    ''' <summary>
    ''' Chooses the conversion direction: False multiplies by the rate to get the IDMena amount from
    ''' the foreign one, True divides.
    ''' </summary>
    Private ExRateDivide As Boolean = False

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

#Region " Properties "
    ''' <summary>
    ''' Returns the per-unit after-discount amount without the rate, in whichever currency the
    ''' editors currently show.
    ''' </summary>
    Public ReadOnly Property PCMJ() As Double
        Get
            Return Me.nm_MJ_PoSleve_BezDPH.Value
        End Get
    End Property

    ''' <summary>
    ''' When True, the mask gains a leading minus position, so nmeMnozstvi can accept negative
    ''' quantities. Both masks otherwise keep the same digit layout.
    ''' </summary>
    Public Property AllowNegative() As Boolean
        Get
            Return iAllowNegative
        End Get
        Set(ByVal Value As Boolean)
            iAllowNegative = Value
            If Value = True Then
                Me.nmeMnozstvi.MaskInput = "-nnnnnnn.nn"
            Else
                Me.nmeMnozstvi.MaskInput = "nnnnnnn.nn"
            End If
        End Set
    End Property

    ''' <summary>
    ''' Setting this does not refresh the currency labels or the amounts. Nacist overwrites the
    ''' field on every load.
    ''' </summary>
    Public Property IDMena() As Integer
        Get
            Return iIDMena
        End Get
        Set(ByVal Value As Integer)
            iIDMena = Value
        End Set
    End Property

    Public Property IDMenaCizi() As Integer
        Get
            Return iIDMenaCizi
        End Get
        Set(ByVal Value As Integer)
            iIDMenaCizi = Value
        End Set
    End Property

    ''' <summary>
    ''' Guards division in Ulozit. For example, iKurz = 0 returns 1 and iKurz = 25.5 returns 25.5,
    ''' so "/ Kurz" never divides by zero or a negative number.
    ''' </summary>
    Public ReadOnly Property Kurz() As Double
        Get
            If iKurz > 0 Then
                Return iKurz
            Else
                Return 1
            End If
        End Get
    End Property

    ''' <summary>
    ''' Writing nmeSlevaProc raises its ValueChanged. Once Loaded is True and the quantity is
    ''' non-zero, that recalculates the after-discount amounts.
    ''' </summary>
    Public Property Sleva_Procenta() As Double
        Get
            Return Me.nmeSlevaProc.Value
        End Get
        Set(ByVal Value As Double)
            Me.nmeSlevaProc.Value = Value
        End Set
    End Property

    ''' <summary>
    ''' The getter returns the displayed value unconverted. The setter converts the incoming amount
    ''' with the raw iKurz. For example, 100 with iKurz 25 shows 4 when ExRateDivide is False, or
    ''' 2500 when it is True. The write then triggers the per-unit recalculation if Loaded is True.
    ''' </summary>
    Public Property CenaMO() As Double
        Get
            Return Me.nm_MJ_PredSlevou_BezDPH.Value
        End Get
        Set(ByVal Value As Double)
            If Not ExRateDivide Then
                Me.nm_MJ_PredSlevou_BezDPH.Value = Value / iKurz
            Else
                Me.nm_MJ_PredSlevou_BezDPH.Value = Value * iKurz
            End If
        End Set
    End Property

    ''' <summary>
    ''' The setter fires nmeMnozstvi_ValueChanged, which recomputes every total from the per-unit
    ''' amounts once Loaded is True.
    ''' </summary>
    Public Property Mnozstvi() As Double
        Get
            Return Me.nmeMnozstvi.Value
        End Get
        Set(ByVal Value As Double)
            Me.nmeMnozstvi.Value = Value
        End Set
    End Property

    ''' <summary>
    ''' Needs an item selected in cboSazbaDPH. Ulozit reads it for the ID_DPH column.
    ''' </summary>
    Public ReadOnly Property IDDPH() As Integer
        Get
            Return Me.cboSazbaDPH.SelectedItem.DataValue
        End Get
    End Property

    ''' <summary>
    ''' A percentage. Ulozit applies it as amount * (1 + DPHSazba / 100), so 21 turns 100 into 121.
    ''' </summary>
    Public ReadOnly Property DPHSazba() As Double
        Get
            Return Me.nmDPHProcenta.Value
        End Get
    End Property

    ''' <summary>
    ''' Needs an item selected in cboMJednotky. Ulozit writes it to ID_MJednotka.
    ''' </summary>
    Public ReadOnly Property IDMJednotky() As Integer
        Get
            Return Me.cboMJednotky.SelectedItem.DataValue
        End Get
    End Property
#End Region

    ''' <summary>
    ''' Stores the currency ids, partner, rate and conversion mode for later use by Ulozit and the
    ''' handlers, then fills the editors from the row with the given ID. All editor writes happen
    ''' while Loaded is still False, so no recalculating handler runs during the load. Only the
    ''' Finally block enables them.
    ''' </summary>
    Public Sub Nacist(ByVal IDPolozka As Integer, ByVal ConvertToAbsolute As Boolean, ByVal IDMena As Integer, ByVal IDMenaCizi As Integer, ByVal Kurz As Double, ByVal AddNewMode As Boolean, ByVal ExRateDivide As Boolean, ByVal IDPartner As Integer)
        iIDMena = IDMena
        iIDMenaCizi = IDMenaCizi
        iIDPartner = IDPartner
        iKurz = Kurz
        Me.ExRateDivide = ExRateDivide

        Dim cmd As SqlClient.SqlCommand
        Dim MenaZkr As String = ""

        ' The same test as Ulozit. For example, with IDMena 1, IDMenaCizi 3 shows currency 3's
        ' code, while IDMenaCizi -1 or 1 shows currency 1's code.
        If iIDMenaCizi <> iIDMena And iIDMenaCizi > 0 Then
            MenaZkr = WorldRegions.Currency.Currency(iIDMenaCizi).Zkratka
        Else
            MenaZkr = WorldRegions.Currency.Currency(iIDMena).Zkratka
        End If

        ' All nine currency labels get the same code, because the editors hold amounts in one
        ' currency at a time.
        Me.lblMena1.Text = MenaZkr
        Me.lblMena2.Text = MenaZkr
        Me.lblMena3.Text = MenaZkr
        Me.lblMena4.Text = MenaZkr
        Me.lblMena5.Text = MenaZkr
        Me.lblMena6.Text = MenaZkr
        Me.lblMena7.Text = MenaZkr
        Me.lblMena8.Text = MenaZkr
        Me.lblMena9.Text = MenaZkr

        cmd = New SqlClient.SqlCommand
        cmd.Connection = Database.Connection
        Dim dr As SqlClient.SqlDataReader = Nothing
        Try
            ' If no row has this ID, dr.Read returns False and the editors keep their previous
            ' values. The Finally block still sets Loaded and recomputes the with-rate editors.
            cmd.CommandText = "SELECT * FROM GLOBAL_Tasks_Licences where ID=" & IDPolozka
            dr = cmd.ExecuteReader
            If dr.Read Then
                If AddNewMode = False Then
                    ' Outside add mode, the unit list preselects the row's ID_MJednotka.
                    ' Concatenating with "" turns DBNull into "", and Val("") gives 0.
                    Ciselniky.Ciselnik.FillList(20, Me.cboMJednotky, 2, Val(dr("ID_MJednotka") & ""), False)
                Else
                    Ciselniky.Ciselnik.FillList(20, Me.cboMJednotky, 2, Core.Setting.SettingForSkladProdukty.KartaProduktuMerneJednotky, False)
                End If
                ' With ConvertToAbsolute, a stored quantity of -5 is shown as 5. The same switch
                ' is applied to the four price amounts below.
                Me.nmeMnozstvi.Value = IIf(ConvertToAbsolute = False, Database.cSysnum(dr("Mnozstvi") & ""), Math.Abs(Database.cSysnum(dr("Mnozstvi") & "")))
                If AddNewMode = False Then
                    ' When editing, the rate id and percentage come from the row. In add mode,
                    ' both come from the product-card setting, with the percentage resolved for
                    ' iIDPartner.
                    Accounting.VAT.UI.FillListOfVATTaxes(Me.cboSazbaDPH, Val(dr("ID_DPH") & ""))
                    Me.nmDPHProcenta.Value = Database.cSysnum(dr("DPHSazba") & "")
                Else
                    Accounting.VAT.UI.FillListOfVATTaxes(Me.cboSazbaDPH, Core.Setting.SettingForSkladProdukty.KartaProduktuDPHSazba)
                    Me.nmDPHProcenta.Value = Accounting.VAT.UI.GetDPHValue(Core.Setting.SettingForSkladProdukty.KartaProduktuDPHSazba, iIDPartner)
                End If
                ' In foreign-currency mode, the editors show the _Cizi columns. Otherwise they
                ' show the IDMena columns, so the editors always hold amounts in the currency
                ' named by the labels.
                If iIDMenaCizi > 0 And iIDMenaCizi <> iIDMena Then
                    Me.nm_MJ_PredSlevou_BezDPH.Value = IIf(ConvertToAbsolute = False, Database.cSysnum(dr("Cena_MJ_Cizi") & ""), Math.Abs(Database.cSysnum(dr("Cena_MJ_Cizi") & "")))
                    Me.nm_Celkem_PredSlevou_BezDPH.Value = IIf(ConvertToAbsolute = False, Database.cSysnum(dr("Cena_Celkem_Cizi") & ""), Math.Abs(Database.cSysnum(dr("Cena_Celkem_Cizi") & "")))
                    Me.nm_MJ_PoSleve_BezDPH.Value = IIf(ConvertToAbsolute = False, Database.cSysnum(dr("Cena_MJ_PoSleve_Cizi") & ""), Math.Abs(Database.cSysnum(dr("Cena_MJ_PoSleve_Cizi") & "")))
                    Me.nm_Celkem_PoSleve_BezDPH.Value = IIf(ConvertToAbsolute = False, Database.cSysnum(dr("Cena_Celkem_PoSleve_Cizi") & ""), Math.Abs(Database.cSysnum(dr("Cena_Celkem_PoSleve_Cizi") & "")))
                    Me.nmeSlevaCastka.Value = Database.cSysnum(dr("Sleva_Castka_Cizi") & "")
                Else
                    Me.nm_MJ_PredSlevou_BezDPH.Value = IIf(ConvertToAbsolute = False, Database.cSysnum(dr("Cena_MJ") & ""), Math.Abs(Database.cSysnum(dr("Cena_MJ") & "")))
                    Me.nm_Celkem_PredSlevou_BezDPH.Value = IIf(ConvertToAbsolute = False, Database.cSysnum(dr("Cena_Celkem") & ""), Math.Abs(Database.cSysnum(dr("Cena_Celkem") & "")))
                    Me.nm_MJ_PoSleve_BezDPH.Value = IIf(ConvertToAbsolute = False, Database.cSysnum(dr("Cena_MJ_PoSleve") & ""), Math.Abs(Database.cSysnum(dr("Cena_MJ_PoSleve") & "")))
                    Me.nm_Celkem_PoSleve_BezDPH.Value = IIf(ConvertToAbsolute = False, Database.cSysnum(dr("Cena_Celkem_PoSleve") & ""), Math.Abs(Database.cSysnum(dr("Cena_Celkem_PoSleve") & "")))
                    Me.nmeSlevaCastka.Value = Database.cSysnum(dr("Sleva_Castka") & "")
                End If
                ' The discount percentage has one column and is loaded in both currency modes.
                Me.nmeSlevaProc.Value = Database.cSysnum(dr("Sleva_Procenta") & "")
            End If
        Catch ex As Exception
            ' Errors are reported through ErrorHandler and not rethrown, so the caller cannot tell
            ' that loading failed.
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            ' The reader and command are closed first. Loaded is then set to True before
            ' PrepocetDPH runs. PrepocetDPH writes only the with-rate editors, whose handlers act
            ' only while focused, so this does not start a recalculation loop.
            Database.Close(dr, cmd)
            Loaded = True
            PrepocetDPH()
        End Try

    End Sub

    ''' <summary>
    ''' Fills only the unit and rate lists, the rate percentage and the conversion mode. It leaves
    ''' Loaded, the currency ids and iKurz untouched, so on its own it does not enable the
    ''' recalculating handlers. If Loaded is already True, the rate write recalculates the totals.
    ''' </summary>
    Public Sub Nacist(ByVal IDMJednotky As Integer, ByVal IDDPH As Integer, ByVal DPHSazba As Integer, ByVal ExRateDivide As Boolean)
        Ciselniky.Ciselnik.FillList(20, Me.cboMJednotky, 2, IDMJednotky, False, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
        Accounting.VAT.UI.FillListOfVATTaxes(Me.cboSazbaDPH, IDDPH)
        Me.nmDPHProcenta.Value = DPHSazba
        Me.ExRateDivide = ExRateDivide
    End Sub

    ''' <summary>
    ''' Takes the four net amounts from the editors, derives the with-rate and other-currency
    ''' versions, and negates the price amounts when Minusem is True. It then writes everything,
    ''' plus the quantity, discount and rate, in one UPDATE on the row IDPolozka. NC is stored only
    ''' when Minusem is True, as its absolute value.
    ''' </summary>
    Public Sub Ulozit(ByVal IDPolozka As Integer, ByVal Minusem As Boolean, ByVal NC As Double)
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Database.Connection
        Try
            Dim CenaCelkem, CenaCelkem_Cizi, CenaCelkem_Cizi_sDPH, CenaCelkem_PoSleve, CenaCelkem_PoSleve_Cizi, CenaCelkem_PoSleve_Cizi_sDPH, CenaCelkem_PoSleve_sDPH, CenaCelkem_sDPH As Double
            Dim CenaMJ, CenaMJ_Cizi, CenaMJ_Cizi_sDPH, CenaMJ_PoSleve, CenaMJ_PoSleve_Cizi, CenaMJ_PoSleve_Cizi_sDPH, CenaMJ_PoSleve_sDPH, CenaMJ_sDPH As Double
            Dim DPH_Celkem, DPH_Celkem_Cizi, DPH_MJ, DPH_MJ_Cizi As Double
            Dim SlevaCastka, SlevaCastkaCizi As Double

            ' Foreign-currency mode: the editors hold foreign amounts, and the IDMena amounts are
            ' derived from them. For example, CenaMJ_Cizi 4 with iKurz 25 gives CenaMJ 100 when
            ' ExRateDivide is False, or 4 / 25 = 0.16 when it is True.
            If iIDMenaCizi > 0 And iIDMena <> iIDMenaCizi Then
                CenaMJ_Cizi = Me.nm_MJ_PredSlevou_BezDPH.Value
                CenaCelkem_Cizi = Me.nm_Celkem_PredSlevou_BezDPH.Value
                CenaMJ_PoSleve_Cizi = Me.nm_MJ_PoSleve_BezDPH.Value
                CenaCelkem_PoSleve_Cizi = Me.nm_Celkem_PoSleve_BezDPH.Value

                ' Each with-rate amount is net * (1 + rate / 100). At 21, a net of 4 gives 4.84.
                CenaMJ_Cizi_sDPH = CenaMJ_Cizi * (1 + (DPHSazba / 100))
                CenaCelkem_Cizi_sDPH = CenaCelkem_Cizi * (1 + (DPHSazba / 100))
                CenaMJ_PoSleve_Cizi_sDPH = CenaMJ_PoSleve_Cizi * (1 + (DPHSazba / 100))
                CenaCelkem_PoSleve_Cizi_sDPH = CenaCelkem_PoSleve_Cizi * (1 + (DPHSazba / 100))

                CenaMJ = IIf(ExRateDivide = False, CenaMJ_Cizi * iKurz, CenaMJ_Cizi / Kurz)
                CenaCelkem = IIf(ExRateDivide = False, CenaCelkem_Cizi * iKurz, CenaCelkem_Cizi / Kurz)
                CenaMJ_PoSleve = IIf(ExRateDivide = False, CenaMJ_PoSleve_Cizi * iKurz, CenaMJ_PoSleve_Cizi / Kurz)
                CenaCelkem_PoSleve = IIf(ExRateDivide = False, CenaCelkem_PoSleve_Cizi * iKurz, CenaCelkem_PoSleve_Cizi / Kurz)

                CenaMJ_sDPH = CenaMJ * (1 + (DPHSazba / 100))
                CenaCelkem_sDPH = CenaCelkem * (1 + (DPHSazba / 100))
                CenaMJ_PoSleve_sDPH = CenaMJ_PoSleve * (1 + (DPHSazba / 100))
                CenaCelkem_PoSleve_sDPH = CenaCelkem_PoSleve * (1 + (DPHSazba / 100))

                ' The discount amount is recomputed from the two totals rather than read from
                ' nmeSlevaCastka. For example, 300 before and 270 after gives 30.
                SlevaCastkaCizi = (Me.nm_Celkem_PredSlevou_BezDPH.Value) - (Me.nm_Celkem_PoSleve_BezDPH.Value)
                SlevaCastka = IIf(ExRateDivide = False, SlevaCastkaCizi * iKurz, SlevaCastkaCizi / Kurz)

            Else
                ' IDMena mode: the editors hold IDMena amounts, and the foreign ones are derived.
                ' For example, 100 with Kurz 25 gives 4 when ExRateDivide is False, or 2500 when
                ' it is True.
                CenaMJ = Me.nm_MJ_PredSlevou_BezDPH.Value
                CenaCelkem = Me.nm_Celkem_PredSlevou_BezDPH.Value
                CenaMJ_PoSleve = Me.nm_MJ_PoSleve_BezDPH.Value
                CenaCelkem_PoSleve = Me.nm_Celkem_PoSleve_BezDPH.Value

                CenaMJ_sDPH = CenaMJ * (1 + (DPHSazba / 100))
                CenaCelkem_sDPH = CenaCelkem * (1 + (DPHSazba / 100))
                CenaMJ_PoSleve_sDPH = CenaMJ_PoSleve * (1 + (DPHSazba / 100))
                CenaCelkem_PoSleve_sDPH = CenaCelkem_PoSleve * (1 + (DPHSazba / 100))

                CenaMJ_Cizi = IIf(ExRateDivide = False, CenaMJ / Kurz, CenaMJ * iKurz)
                CenaCelkem_Cizi = IIf(ExRateDivide = False, CenaCelkem / Kurz, CenaCelkem * iKurz)
                CenaMJ_PoSleve_Cizi = IIf(ExRateDivide = False, CenaMJ_PoSleve / Kurz, CenaMJ_PoSleve * iKurz)
                CenaCelkem_PoSleve_Cizi = IIf(ExRateDivide = False, CenaCelkem_PoSleve / Kurz, CenaCelkem_PoSleve * iKurz)

                CenaMJ_Cizi_sDPH = CenaMJ_Cizi * (1 + (DPHSazba / 100))
                CenaCelkem_Cizi_sDPH = CenaCelkem_Cizi * (1 + (DPHSazba / 100))
                CenaMJ_PoSleve_Cizi_sDPH = CenaMJ_PoSleve_Cizi * (1 + (DPHSazba / 100))
                CenaCelkem_PoSleve_Cizi_sDPH = CenaCelkem_PoSleve_Cizi * (1 + (DPHSazba / 100))

                SlevaCastka = (Me.nm_Celkem_PredSlevou_BezDPH.Value) - (Me.nm_Celkem_PoSleve_BezDPH.Value)
                SlevaCastkaCizi = IIf(ExRateDivide = False, SlevaCastka / Kurz, SlevaCastka * iKurz)
            End If

            ' Negates the sixteen price amounts when Minusem is True. The two discount amounts are
            ' not in this list and keep their sign.
            CenaMJ = IIf(Minusem = True, CenaMJ * (-1), CenaMJ)
            CenaCelkem = IIf(Minusem = True, CenaCelkem * (-1), CenaCelkem)
            CenaMJ_PoSleve = IIf(Minusem = True, CenaMJ_PoSleve * (-1), CenaMJ_PoSleve)
            CenaCelkem_PoSleve = IIf(Minusem = True, CenaCelkem_PoSleve * (-1), CenaCelkem_PoSleve)
            CenaMJ_sDPH = IIf(Minusem = True, CenaMJ_sDPH * (-1), CenaMJ_sDPH)
            CenaCelkem_sDPH = IIf(Minusem = True, CenaCelkem_sDPH * (-1), CenaCelkem_sDPH)
            CenaMJ_PoSleve_sDPH = IIf(Minusem = True, CenaMJ_PoSleve_sDPH * (-1), CenaMJ_PoSleve_sDPH)
            CenaCelkem_PoSleve_sDPH = IIf(Minusem = True, CenaCelkem_PoSleve_sDPH * (-1), CenaCelkem_PoSleve_sDPH)
            CenaMJ_Cizi = IIf(Minusem = True, CenaMJ_Cizi * (-1), CenaMJ_Cizi)
            CenaCelkem_Cizi = IIf(Minusem = True, CenaCelkem_Cizi * (-1), CenaCelkem_Cizi)
            CenaMJ_PoSleve_Cizi = IIf(Minusem = True, CenaMJ_PoSleve_Cizi * (-1), CenaMJ_PoSleve_Cizi)
            CenaCelkem_PoSleve_Cizi = IIf(Minusem = True, CenaCelkem_PoSleve_Cizi * (-1), CenaCelkem_PoSleve_Cizi)
            CenaMJ_Cizi_sDPH = IIf(Minusem = True, CenaMJ_Cizi_sDPH * (-1), CenaMJ_Cizi_sDPH)
            CenaCelkem_Cizi_sDPH = IIf(Minusem = True, CenaCelkem_Cizi_sDPH * (-1), CenaCelkem_Cizi_sDPH)
            CenaMJ_PoSleve_Cizi_sDPH = IIf(Minusem = True, CenaMJ_PoSleve_Cizi_sDPH * (-1), CenaMJ_PoSleve_Cizi_sDPH)
            CenaCelkem_PoSleve_Cizi_sDPH = IIf(Minusem = True, CenaCelkem_PoSleve_Cizi_sDPH * (-1), CenaCelkem_PoSleve_Cizi_sDPH)

            ' The rate amounts are taken after negation, so they carry the same sign as the
            ' prices. For example, -121 - (-100) = -21. Only the after-discount amounts feed them.
            DPH_MJ = CenaMJ_PoSleve_sDPH - CenaMJ_PoSleve
            DPH_Celkem = CenaCelkem_PoSleve_sDPH - CenaCelkem_PoSleve
            DPH_MJ_Cizi = CenaMJ_PoSleve_Cizi_sDPH - CenaMJ_PoSleve_Cizi
            DPH_Celkem_Cizi = CenaCelkem_PoSleve_Cizi_sDPH - CenaCelkem_PoSleve_Cizi

            ' Cena_MJ_Pult receives the same value as Cena_MJ. Mnozstvi is flipped with Minusem,
            ' like the prices. The stored Kurz is the raw iKurz, not the substituted Kurz property
            ' value.
            cmd.CommandText = _
            "UPDATE     GLOBAL_Tasks_Licences SET             ID_MJednotka=" & IDMJednotky & ", " & _
            "                   ID_DPH=" & IDDPH & ", " & _
            "                   DPHSazba=" & Database.cSQLnum(DPHSazba) & ", " & _
            "                   Mnozstvi=" & Database.cSQLnum(Mnozstvi * IIf(Minusem = True, -1, 1)) & ", " & _
            "                   Sleva_Procenta=" & Database.cSQLnum(Sleva_Procenta) & ", " & _
            "                   Cena_MJ_Pult=" & Database.cSQLnum(CenaMJ) & ", " & _
            "                   Cena_MJ=" & Database.cSQLnum(CenaMJ) & ", " & _
            "                   Cena_MJ_Cizi=" & Database.cSQLnum(CenaMJ_Cizi) & ", " & _
            "                   Cena_Celkem=" & Database.cSQLnum(CenaCelkem) & ", " & _
            "                   Cena_Celkem_Cizi=" & Database.cSQLnum(CenaCelkem_Cizi) & ", " & _
            "                   Cena_MJ_DPH=" & Database.cSQLnum(DPH_MJ) & ", " & _
            "                   Cena_Celkem_DPH=" & Database.cSQLnum(DPH_Celkem) & ", " & _
            "                   Cena_Celkem_DPH_Cizi=" & Database.cSQLnum(DPH_Celkem_Cizi) & ", " & _
            "                   Cena_MJ_PoSleve=" & Database.cSQLnum(CenaMJ_PoSleve) & ", " & _
            "                   Cena_MJ_PoSleve_Cizi=" & Database.cSQLnum(CenaMJ_PoSleve_Cizi) & ", " & _
            "                   Cena_Celkem_PoSleve=" & Database.cSQLnum(CenaCelkem_PoSleve) & ", " & _
            "                   Cena_Celkem_PoSleve_Cizi=" & Database.cSQLnum(CenaCelkem_PoSleve_Cizi) & ", " & _
            "                   Sleva_Castka=" & Database.cSQLnum(SlevaCastka) & ", " & _
            "                   Sleva_Castka_Cizi=" & Database.cSQLnum(SlevaCastkaCizi) & ", " & _
            "                   " & IIf(Minusem = True, " Cena_MJ_Nakupni=" & Database.cSQLnum(Math.Abs(NC)) & ", ", "") & " " & _
            "                   Kurz=" & Database.cSQLnum(iKurz) & " " & _
            "WHERE      ID=" & IDPolozka
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            ' Failures are reported through ErrorHandler and not rethrown. The caller continues as
            ' if the row had been saved.
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Database.Close(cmd)
        End Try
    End Sub

    ''' <summary>
    ''' Zmena MJ
    ''' </summary>
    ''' <param name="sender">Objekt, ktery vola funkci</param>
    ''' <param name="e">Argument, ukazatel na objekt</param>
    Private Sub cboMJednotky_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles cboMJednotky.EditorButtonClick
        ' Only the button keyed "Get" opens the picker. A returned cn_ID of -1 means nothing was
        ' chosen, so the list is left as it was.
        If e.Button.Key = "Get" Then
            Dim ciselnik As New Core.Ciselniky.Ciselnik
            Dim resp As Core.CoreOld.structure_CntrResponse

            resp = Core.Ciselniky.Ciselnik.GetCiselnik(20, 1, Nothing, "")
            If resp.cn_ID <> -1 Then
                Ciselniky.Ciselnik.FillList(20, Me.cboMJednotky, 1, resp.cn_ID, False, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Setting nmDPHProcenta here happens while Loaded is still True. That runs
    ''' nmDPHProcenta_ValueChanged's full recalculation first, and this handler then repeats the
    ''' same steps. An empty selection is ignored.
    ''' </summary>
    Private Sub cboSazbaDPH_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSazbaDPH.ValueChanged
        If Loaded = False Or Me.cboSazbaDPH.SelectedItem Is Nothing Then Exit Sub
        Me.nmDPHProcenta.Value = Accounting.VAT.UI.GetDPHValue(Me.cboSazbaDPH.SelectedItem.DataValue, Me.iIDPartner)
        Loaded = False
        Try
            ' Worked example: per-unit 100, quantity 3, discount 10% gives total 300, per-unit
            ' after discount 90, total after discount 270 and discount amount 30. Any exception is
            ' swallowed, and Loaded is restored after the Try block either way.
            Me.nm_Celkem_PredSlevou_BezDPH.Value = Me.nm_MJ_PredSlevou_BezDPH.Value * Me.nmeMnozstvi.Value
            Me.nm_MJ_PoSleve_BezDPH.Value = Me.nm_MJ_PredSlevou_BezDPH.Value * (1 - (Me.nmeSlevaProc.Value / 100))
            Me.nm_Celkem_PoSleve_BezDPH.Value = Me.nm_Celkem_PredSlevou_BezDPH.Value * (1 - (Me.nmeSlevaProc.Value / 100))
            Me.nmeSlevaCastka.Value = Me.nm_Celkem_PredSlevou_BezDPH.Value - Me.nm_Celkem_PoSleve_BezDPH.Value
            PrepocetDPH()
        Catch
        End Try
        Loaded = True
    End Sub

    ''' <summary>
    ''' The rate does not enter the net amounts. It matters only to PrepocetDPH, but the whole chain
    ''' is recomputed so every editor matches.
    ''' </summary>
    Private Sub nmDPHProcenta_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmDPHProcenta.ValueChanged
        If Loaded = False Then Exit Sub
        Loaded = False
        Try
            Me.nm_Celkem_PredSlevou_BezDPH.Value = Me.nm_MJ_PredSlevou_BezDPH.Value * Me.nmeMnozstvi.Value
            Me.nm_MJ_PoSleve_BezDPH.Value = Me.nm_MJ_PredSlevou_BezDPH.Value * (1 - (Me.nmeSlevaProc.Value / 100))
            Me.nm_Celkem_PoSleve_BezDPH.Value = Me.nm_Celkem_PredSlevou_BezDPH.Value * (1 - (Me.nmeSlevaProc.Value / 100))
            Me.nmeSlevaCastka.Value = Me.nm_Celkem_PredSlevou_BezDPH.Value - Me.nm_Celkem_PoSleve_BezDPH.Value
            PrepocetDPH()
        Catch
        End Try
        Loaded = True
    End Sub

    ''' <summary>
    ''' Unlike most handlers, this one does not stop at a quantity of 0. A zero quantity sets both
    ''' totals and the discount amount to 0.
    ''' </summary>
    Private Sub nmeMnozstvi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmeMnozstvi.ValueChanged
        If Loaded = False Then Exit Sub
        Loaded = False
        Try
            Me.nm_Celkem_PredSlevou_BezDPH.Value = Me.nm_MJ_PredSlevou_BezDPH.Value * Me.nmeMnozstvi.Value
            Me.nm_MJ_PoSleve_BezDPH.Value = Me.nm_MJ_PredSlevou_BezDPH.Value * (1 - (Me.nmeSlevaProc.Value / 100))
            Me.nm_Celkem_PoSleve_BezDPH.Value = Me.nm_Celkem_PredSlevou_BezDPH.Value * (1 - (Me.nmeSlevaProc.Value / 100))
            Me.nmeSlevaCastka.Value = Me.nm_Celkem_PredSlevou_BezDPH.Value - Me.nm_Celkem_PoSleve_BezDPH.Value
            PrepocetDPH()
        Catch
        End Try
        Loaded = True
    End Sub

    ''' <summary>
    ''' A total typed by the user becomes the per-unit amount: 300 with quantity 3 gives 100. The
    ''' discount percentage is then reapplied to both amounts.
    ''' </summary>
    Private Sub nmeCenaCelkem_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Celkem_PredSlevou_BezDPH.ValueChanged
        If Loaded = False Or Me.nmeMnozstvi.Value = 0 Then Exit Sub
        Loaded = False
        Try
            If Me.nmeMnozstvi.Value <> 0 Then
                Me.nm_MJ_PredSlevou_BezDPH.Value = Me.nm_Celkem_PredSlevou_BezDPH.Value / Me.nmeMnozstvi.Value
            Else
                Me.nm_MJ_PredSlevou_BezDPH.Value = Me.nm_Celkem_PredSlevou_BezDPH.Value
            End If
            Me.nm_MJ_PoSleve_BezDPH.Value = Me.nm_MJ_PredSlevou_BezDPH.Value * (1 - (Me.nmeSlevaProc.Value / 100))
            Me.nm_Celkem_PoSleve_BezDPH.Value = Me.nm_Celkem_PredSlevou_BezDPH.Value * (1 - (Me.nmeSlevaProc.Value / 100))
            Me.nmeSlevaCastka.Value = Me.nm_Celkem_PredSlevou_BezDPH.Value - Me.nm_Celkem_PoSleve_BezDPH.Value
            PrepocetDPH()
        Catch
        End Try
        Loaded = True
    End Sub

    ''' <summary>
    ''' Runs for user edits and for the CenaMJ setter. A zero quantity leaves the totals unchanged.
    ''' </summary>
    Private Sub nm_MJ_PredSlevou_BezDPH_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_MJ_PredSlevou_BezDPH.ValueChanged
        If Loaded = False Or Me.nmeMnozstvi.Value = 0 Then Exit Sub
        Loaded = False
        Try
            Me.nm_Celkem_PredSlevou_BezDPH.Value = Me.nm_MJ_PredSlevou_BezDPH.Value * Me.nmeMnozstvi.Value
            Me.nm_MJ_PoSleve_BezDPH.Value = Me.nm_MJ_PredSlevou_BezDPH.Value * (1 - (Me.nmeSlevaProc.Value / 100))
            Me.nm_Celkem_PoSleve_BezDPH.Value = Me.nm_Celkem_PredSlevou_BezDPH.Value * (1 - (Me.nmeSlevaProc.Value / 100))
            Me.nmeSlevaCastka.Value = Me.nm_Celkem_PredSlevou_BezDPH.Value - Me.nm_Celkem_PoSleve_BezDPH.Value
            PrepocetDPH()
        Catch
        End Try
        Loaded = True
    End Sub

    ''' <summary>
    ''' Derives the percentage from the typed amount. For example, 30 on a total of 300 gives 10,
    ''' and -30 on 300 gives -10. A total of zero or below gives 0%.
    ''' </summary>
    Private Sub nmeSlevaCastka_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmeSlevaCastka.ValueChanged
        If Loaded = False Or Me.nmeMnozstvi.Value = 0 Then Exit Sub
        Loaded = False
        Try
            If (Me.nmeSlevaCastka.Value >= 0 And Me.nm_Celkem_PredSlevou_BezDPH.Value >= 0) _
            Or (Me.nmeSlevaCastka.Value < 0 And Me.nm_Celkem_PredSlevou_BezDPH.Value < 0) Then
                Me.nmeSlevaProc.Value = IIf(Me.nm_Celkem_PredSlevou_BezDPH.Value > 0, (Me.nmeSlevaCastka.Value / Me.nm_Celkem_PredSlevou_BezDPH.Value) * 100, 0)
            Else
                Me.nmeSlevaProc.Value = IIf(Me.nm_Celkem_PredSlevou_BezDPH.Value > 0, (Math.Abs(Me.nmeSlevaCastka.Value) / Me.nm_Celkem_PredSlevou_BezDPH.Value) * 100 * (-1), 0)
            End If
            ' After-discount amounts follow the new percentage. This handler does not write
            ' nmeSlevaCastka back, so the typed amount stays as entered.
            Me.nm_Celkem_PredSlevou_BezDPH.Value = Me.nm_MJ_PredSlevou_BezDPH.Value * Me.nmeMnozstvi.Value
            Me.nm_MJ_PoSleve_BezDPH.Value = Me.nm_MJ_PredSlevou_BezDPH.Value * (1 - (Me.nmeSlevaProc.Value / 100))
            Me.nm_Celkem_PoSleve_BezDPH.Value = Me.nm_Celkem_PredSlevou_BezDPH.Value * (1 - (Me.nmeSlevaProc.Value / 100))
            PrepocetDPH()
        Catch
        End Try
        Loaded = True
    End Sub

    ''' <summary>
    ''' The typed per-unit after-discount value drives the rest. With per-unit 100, quantity 3 and
    ''' typed value 90, the total after discount is 270, the discount is 30 and the percentage is
    ''' 10. The typed value itself is not rewritten.
    ''' </summary>
    Private Sub nm_MJ_PoSleve_BezDPH_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_MJ_PoSleve_BezDPH.ValueChanged
        If Loaded = False Or Me.nmeMnozstvi.Value = 0 Then Exit Sub
        Loaded = False
        Try
            Me.nm_Celkem_PoSleve_BezDPH.Value = Me.nm_MJ_PoSleve_BezDPH.Value * Me.nmeMnozstvi.Value
            Me.nmeSlevaCastka.Value = Me.nm_Celkem_PredSlevou_BezDPH.Value - Me.nm_Celkem_PoSleve_BezDPH.Value

            If (Me.nmeSlevaCastka.Value >= 0 And Me.nm_Celkem_PredSlevou_BezDPH.Value >= 0) _
            Or (Me.nmeSlevaCastka.Value < 0 And Me.nm_Celkem_PredSlevou_BezDPH.Value < 0) Then
                Me.nmeSlevaProc.Value = IIf(Me.nm_Celkem_PredSlevou_BezDPH.Value > 0, (Me.nmeSlevaCastka.Value / Me.nm_Celkem_PredSlevou_BezDPH.Value) * 100, 0)
            Else
                Me.nmeSlevaProc.Value = IIf(Me.nm_Celkem_PredSlevou_BezDPH.Value > 0, (Math.Abs(Me.nmeSlevaCastka.Value) / Me.nm_Celkem_PredSlevou_BezDPH.Value) * 100 * (-1), 0)
            End If
            Me.nm_Celkem_PredSlevou_BezDPH.Value = Me.nm_MJ_PredSlevou_BezDPH.Value * Me.nmeMnozstvi.Value
            PrepocetDPH()

        Catch
        End Try
        Loaded = True
    End Sub

    ''' <summary>
    ''' A typed total after discount is spread over the quantity: 270 / 3 gives 90 per unit. The
    ''' discount and percentage then follow, as in the per-unit case.
    ''' </summary>
    Private Sub nm_Celkem_PoSleve_BezDPH_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Celkem_PoSleve_BezDPH.ValueChanged
        If Loaded = False Or Me.nmeMnozstvi.Value = 0 Then Exit Sub
        Loaded = False
        Try
            Me.nm_MJ_PoSleve_BezDPH.Value = Me.nm_Celkem_PoSleve_BezDPH.Value / Me.nmeMnozstvi.Value
            Me.nmeSlevaCastka.Value = Me.nm_Celkem_PredSlevou_BezDPH.Value - Me.nm_Celkem_PoSleve_BezDPH.Value

            If (Me.nmeSlevaCastka.Value >= 0 And Me.nm_Celkem_PredSlevou_BezDPH.Value >= 0) _
            Or (Me.nmeSlevaCastka.Value < 0 And Me.nm_Celkem_PredSlevou_BezDPH.Value < 0) Then
                Me.nmeSlevaProc.Value = IIf(Me.nm_Celkem_PredSlevou_BezDPH.Value > 0, (Me.nmeSlevaCastka.Value / Me.nm_Celkem_PredSlevou_BezDPH.Value) * 100, 0)
            Else
                Me.nmeSlevaProc.Value = IIf(Me.nm_Celkem_PredSlevou_BezDPH.Value > 0, (Math.Abs(Me.nmeSlevaCastka.Value) / Me.nm_Celkem_PredSlevou_BezDPH.Value) * 100 * (-1), 0)
            End If
            Me.nm_Celkem_PredSlevou_BezDPH.Value = Me.nm_MJ_PredSlevou_BezDPH.Value * Me.nmeMnozstvi.Value
            PrepocetDPH()

        Catch
        End Try
        Loaded = True
    End Sub

    ''' <summary>
    ''' Same chain as the rate handler. The typed percentage is kept, and everything else, including
    ''' the discount amount, is derived from it.
    ''' </summary>
    Private Sub nmeSlevaProc_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmeSlevaProc.ValueChanged
        If Loaded = False Or Me.nmeMnozstvi.Value = 0 Then Exit Sub
        Loaded = False
        Try
            Me.nm_Celkem_PredSlevou_BezDPH.Value = Me.nm_MJ_PredSlevou_BezDPH.Value * Me.nmeMnozstvi.Value
            Me.nm_MJ_PoSleve_BezDPH.Value = Me.nm_MJ_PredSlevou_BezDPH.Value * (1 - (Me.nmeSlevaProc.Value / 100))
            Me.nm_Celkem_PoSleve_BezDPH.Value = Me.nm_Celkem_PredSlevou_BezDPH.Value * (1 - (Me.nmeSlevaProc.Value / 100))
            Me.nmeSlevaCastka.Value = Me.nm_Celkem_PredSlevou_BezDPH.Value - Me.nm_Celkem_PoSleve_BezDPH.Value
            PrepocetDPH()
        Catch
        End Try
        Loaded = True

    End Sub

    ''' <summary>
    ''' Fills the four with-rate editors from their net counterparts using the current
    ''' nmDPHProcenta, taking the Celkem part of each NUMERIC_DPH_Vypocet result. The net editors
    ''' are not changed here.
    ''' </summary>
    Private Sub PrepocetDPH()
        Me.nm_MJ_PredSlevou_sDPH.Value = Core.CoreOld.NUMERIC_DPH_Vypocet(Me.nm_MJ_PredSlevou_BezDPH.Value, Me.nmDPHProcenta.Value).Celkem
        Me.nm_Celkem_PredSlevou_sDPH.Value = Core.CoreOld.NUMERIC_DPH_Vypocet(Me.nm_Celkem_PredSlevou_BezDPH.Value, Me.nmDPHProcenta.Value).Celkem
        Me.nm_MJ_PoSleve_sDPH.Value = Core.CoreOld.NUMERIC_DPH_Vypocet(Me.nm_MJ_PoSleve_BezDPH.Value, Me.nmDPHProcenta.Value).Celkem
        Me.nm_Celkem_PoSleve_sDPH.Value = Core.CoreOld.NUMERIC_DPH_Vypocet(Me.nm_Celkem_PoSleve_BezDPH.Value, Me.nmDPHProcenta.Value).Celkem
    End Sub

    'Handler pro validaci pri opusteni pole, ktere hlasi pokus je zmenu na zaporne mnozstvi
    'Cancel je bool a urcuje, zda bude hodnota nastavena v controlu. Value cte/zapisuje neoriginalni hodnotu nastavenou ve sleve
    Public Delegate Sub ValidateMnozstviEventHandler(ByRef Cancel As Boolean, ByRef Value As Double)
    Public Event ValidateMnozstvi As ValidateMnozstviEventHandler
    ''' <summary>
    ''' If a subscriber sets Cancel, the replacement Value is written to nmeMnozstvi. While Loaded
    ''' is True, that recomputes the totals through nmeMnozstvi_ValueChanged.
    ''' </summary>
    Private Sub nmeMnozstvi_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmeMnozstvi.Leave
        Dim Cancel As Boolean = False
        Dim Mnozstvi As Double = Me.nmeMnozstvi.Value
        RaiseEvent ValidateMnozstvi(Cancel, Mnozstvi) 'ridi ctl ktery pouziva
        If Cancel Then
            Me.nmeMnozstvi.Value = Mnozstvi
        End If
    End Sub

    ''' <summary>
    ''' One handler serves all eleven numeric editors, so Up and Down move focus backwards and
    ''' forwards instead of reaching the editor.
    ''' </summary>
    Private Sub nmeMnozstvi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nmeMnozstvi.KeyDown, nm_MJ_PredSlevou_BezDPH.KeyDown, nm_Celkem_PredSlevou_BezDPH.KeyDown, nm_MJ_PoSleve_BezDPH.KeyDown, nm_Celkem_PoSleve_BezDPH.KeyDown, nmeSlevaProc.KeyDown, nmeSlevaCastka.KeyDown, nm_MJ_PredSlevou_sDPH.KeyDown, nm_Celkem_PredSlevou_sDPH.KeyDown, nm_MJ_PoSleve_sDPH.KeyDown, nm_Celkem_PoSleve_sDPH.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                SendKeys.Send("{TAB}") 'na ENTER se posune v controlech, ENTER je pritom handlovan sam od sebe v subclass
            Case Keys.Up
                e.SuppressKeyPress = True
                SendKeys.Send("+{TAB}")
            Case Keys.Down
                e.SuppressKeyPress = True
                SendKeys.Send("{TAB}")
        End Select

    End Sub

    ''' <summary>
    ''' The Try block ignores senders that cannot be cast to INumericEditor.
    ''' </summary>
    Private Sub nmeMnozstvi_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmeMnozstvi.Enter, nm_MJ_PredSlevou_BezDPH.Enter, nm_Celkem_PredSlevou_BezDPH.Enter, nm_MJ_PoSleve_BezDPH.Enter, nm_Celkem_PoSleve_BezDPH.Enter, nmeSlevaProc.Enter, nmeSlevaCastka.Enter, nm_MJ_PredSlevou_sDPH.Enter, nm_Celkem_PredSlevou_sDPH.Enter, nm_MJ_PoSleve_sDPH.Enter, nm_Celkem_PoSleve_sDPH.Enter
        Try
            CType(sender, Ixleza.Controls.INumericEditor).SelectAll()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Hides the inherited Focus. It does nothing before the first load. Loaded is cleared while
    ''' nmeMnozstvi is selected, so events raised by the selection do not recalculate.
    ''' </summary>
    Public Sub Focus()
        If Me.Loaded = False Then Exit Sub

        Me.Loaded = False

        Me.nmeMnozstvi.Select()

        Me.Loaded = True
    End Sub

    ''' <summary>
    ''' Acts only while the user types in this editor. It backs out the net amount: 121 at 21 gives
    ''' 100. The net handler then recalculates and calls PrepocetDPH, which rewrites this editor
    ''' while Loaded is False, so this handler exits on that second call.
    ''' </summary>
    Private Sub nm_MJ_PredSlevou_sDPH_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nm_MJ_PredSlevou_sDPH.ValueChanged
        Try
            If Loaded = False Then Exit Sub
            If nm_MJ_PredSlevou_sDPH.Focused Then
                Me.nm_MJ_PredSlevou_BezDPH.Value = Me.nm_MJ_PredSlevou_sDPH.Value / (1 + (Me.nmDPHProcenta.Value / 100))
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same back-calculation for the after-discount per-unit amount: 108.9 at 21 gives 90. That
    ''' value then drives the discount amount and percentage through
    ''' nm_MJ_PoSleve_BezDPH_ValueChanged.
    ''' </summary>
    Private Sub nm_MJ_PoSleve_sDPH_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nm_MJ_PoSleve_sDPH.ValueChanged
        Try
            If Loaded = False Then Exit Sub
            If nm_MJ_PoSleve_sDPH.Focused Then
                Me.nm_MJ_PoSleve_BezDPH.Value = Me.nm_MJ_PoSleve_sDPH.Value / (1 + (Me.nmDPHProcenta.Value / 100))
            End If
        Catch
        End Try
    End Sub

End Class
