' A Windows Forms user control that shows and edits the prices of one order line: unit and total
' amounts, before and after discount, with and without VAT, in the domestic or a foreign currency.
' Nacist reads the line from OBJEDNAVKY_Polozky into the numeric editors, and the ValueChanged
' handlers keep the other fields consistent while the user edits one of them. Ulozit derives both
' currency sets from the editors, writes them back and logs the unit price changes. The shared
' Loaded flag stops handlers from reacting to values the code itself writes, so one edit causes
' exactly one recalculation pass. Quantity and VAT rate are never read from the database; the
' caller supplies them through Mnozstvi and DPHSazba, and every derived amount depends on them.
Imports Ixleza
Imports Core.NETCore

Imports System.Data.SqlClient
Public Class ctlCeny
    Inherits System.Windows.Forms.UserControl
    ''' <summary>
    ''' Partner and recipient ids passed to Nacist; ValidatePrices uses them only to look up the
    ''' customer price of the product.
    ''' </summary>
    Private iIDPartner As Integer = -1
    Private iIDPrijemce As Integer = -1

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        'initializace prav
        If Core.CoreProperties.CoreInfo.State = Core.Enums.SystemState.Production Then
            ' Outside production state PriceAccess is never assigned here, so the editing and
            ' margin checks run against its default value.
            PriceAccess = Core.NETCore.Users.AccessRightManager.PriceAccess
        End If
    End Sub

    ''' <summary>
    ''' Product id of the line; ValidatePrices skips the margin check when it is below 1.
    ''' </summary>
    Dim _IDProdukt As Integer = -1

    Public Property IDProdukt() As Integer
        Get
            Return _IDProdukt
        End Get
        Set(ByVal Value As Integer)
            _IDProdukt = Value
        End Set
    End Property
    Dim PriceAccess As Core.NETCore.Users.AccessRightManager.PriceChangeAcces
    ''' <summary>
    ''' Becomes True at the end of the first Nacist, so edits the handlers make before that are not
    ''' counted as user changes.
    ''' </summary>
    Private LoadedFirstTime As Boolean = False
    ''' <summary>
    ''' Re-entrancy guard: each recalculating handler sets it to False before writing other editors,
    ''' so their own ValueChanged handlers exit at once, and sets it back to True afterwards.
    ''' </summary>
    Private Loaded As Boolean = False
    ''' <summary>
    ''' Set only by the recalculating handlers after the first load; ValidatePrices returns True
    ''' without checking margins while it is False.
    ''' </summary>
    Private ValueChanged As Boolean = False

    ''' <summary>
    ''' Before-edit values captured by Nacist, so Ulozit can log the old and new unit prices in the
    ''' change log.
    ''' </summary>
    Private BckCustomerPriceUnit As Double = 0
    Private BckCustomerPriceTotal As Double = 0
    Private BckEndPriceUnit As Double = 0
    Private BckEndPriceTotal As Double = 0

    Private iIDMena As Integer = -1
    Private iIDMenaCizi As Integer = -1
    ''' <summary>
    ''' Exchange rate from Nacist; defaults to 1 until then.
    ''' </summary>
    Private iKurz As Double = 1
    ''' <summary>
    ''' Chooses how the rate converts: False multiplies a foreign amount by the rate to get the
    ''' domestic one, True divides by it.
    ''' </summary>
    Private ExRateDivide As Boolean = False
    Private iMnozstvi As Double = 0
    ''' <summary>
    ''' VAT rate in percent, 20 until the caller sets DPHSazba.
    ''' </summary>
    Private iDPHSazba As Double = 20
    Private iIDPolozka As Integer = -1
    ''' <summary>
    ''' Item type from Nacist; -1 stands for no type until then, which makes SetButtonLayout and
    ''' ValidatePrices leave the line alone.
    ''' </summary>
    Private iTyp As Core.NETCore.Doklady.Vydane.Enums.TypPolozky = -1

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
    ''' Guards against a zero or negative rate by reporting 1, so divisions that go through this
    ''' property never use 0. Ulozit also uses the raw field in some formulas.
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

    'procenta slevy
    Public Property Sleva_Procenta() As Double
        Get
            Return nmeSlevaProc.Value
        End Get
        Set(ByVal Value As Double)
            nmeSlevaProc.Value = Value
        End Set
    End Property
    'cena za jednotku bez DPH, bez slevy
    Public Property CenaMO() As Double
        Get
            Return nm_MJ_PredSlevou_BezDPH.Value
        End Get
        Set(ByVal Value As Double)
            nm_MJ_PredSlevou_BezDPH.Value = Value
        End Set
    End Property

    Public Property CenaPC() As Double
        Get
            Return nm_MJ_PoSleve_BezDPH.Value
        End Get
        Set(ByVal Value As Double)
            nm_MJ_PoSleve_BezDPH.Value = Value
        End Set
    End Property
    ''' <summary>
    ''' Quantity held in a field rather than an editor; every total is the unit price times this
    ''' value.
    ''' </summary>
    Public Property Mnozstvi() As Double
        Get
            Return iMnozstvi

        End Get
        Set(ByVal Value As Double)
            iMnozstvi = Value
            ' While a load or another recalculation is running only the value is stored; the
            ' fields are recalculated later by the code that holds the guard.
            If Loaded = False Then
                Exit Property
            End If

            Loaded = False
            Try
                ' Recomputes from the pre-discount unit price and discount percent. Example: unit
                ' 100, 10 %, quantity 3 gives total 300, discounted unit 90, discounted total 270
                ' and discount amount 30.
                nm_Celkem_PredSlevou_BezDPH.Value = nm_MJ_PredSlevou_BezDPH.Value * iMnozstvi
                nm_MJ_PoSleve_BezDPH.Value = nm_MJ_PredSlevou_BezDPH.Value * (1 - (nmeSlevaProc.Value / 100))
                nm_Celkem_PoSleve_BezDPH.Value = nm_MJ_PoSleve_BezDPH.Value * Mnozstvi
                nmeSlevaCastka.Value = nm_Celkem_PredSlevou_BezDPH.Value - nm_Celkem_PoSleve_BezDPH.Value
                PrepocetDPH()
            Catch

            End Try
            Loaded = True

        End Set
    End Property

    ''' <summary>
    ''' Storing the rate and then recalculating the chain lets PrepocetDPH refresh the VAT-inclusive
    ''' fields at the new rate.
    ''' </summary>
    Public Property DPHSazba() As Double
        Get
            Return iDPHSazba

        End Get
        Set(ByVal Value As Double)
            'sazba DPH
            iDPHSazba = Value
            If Loaded = False Then
                Exit Property
            End If
            Loaded = False
            Try
                nm_Celkem_PredSlevou_BezDPH.Value = nm_MJ_PredSlevou_BezDPH.Value * iMnozstvi
                nm_MJ_PoSleve_BezDPH.Value = nm_MJ_PredSlevou_BezDPH.Value * (1 - (nmeSlevaProc.Value / 100))
                nm_Celkem_PoSleve_BezDPH.Value = nm_MJ_PoSleve_BezDPH.Value * Mnozstvi
                nmeSlevaCastka.Value = nm_Celkem_PredSlevou_BezDPH.Value - nm_Celkem_PoSleve_BezDPH.Value
                PrepocetDPH()
            Catch

            End Try
            Loaded = True
        End Set
    End Property
    ''' <summary>
    ''' Locks every price editor when the user may not edit prices and the line is a Material or
    ''' Katalogovy item. Nothing in the control enables them again, so the lock lasts for the
    ''' control's lifetime.
    ''' </summary>
    Private Sub SetButtonLayout()
        If Not PriceAccess.HasEditPrice And (iTyp = Core.NETCore.Doklady.Vydane.Enums.TypPolozky.Material Or iTyp = Core.NETCore.Doklady.Vydane.Enums.TypPolozky.Katalogovy) Then
            'jestlize neprodavaji pod nakupni cenu zmena se již nebude obsluhovat
            nm_MJ_PredSlevou_BezDPH.Enabled = False
            nm_Celkem_PredSlevou_BezDPH.Enabled = False

            nm_MJ_PredSlevou_sDPH.Enabled = False
            nmeSlevaProc.Enabled = False
            nmeSlevaCastka.Enabled = False
            nm_MJ_PoSleve_BezDPH.Enabled = False
            nm_Celkem_PoSleve_BezDPH.Enabled = False
            nm_MJ_PoSleve_sDPH.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Loads one order line. It stores all context for the later Ulozit and ValidatePrices calls,
    ''' labels the currency, fills the editors from the stored row and then enables recalculation
    ''' and applies the editing lock.
    ''' </summary>
    Public Sub Nacist(ByVal IDPolozka As Integer, ByVal IDMena As Integer, ByVal IDMenaCizi As Integer, ByVal Kurz As Double, ByVal AddNewMode As Boolean, ByVal ExRateDivide As Boolean, ByVal IDPartner As Integer, ByVal IDPrijemce As Integer, ByVal IDProdukt As Integer, ByVal Typ As Core.NETCore.Doklady.Vydane.Enums.TypPolozky)
        iIDPolozka = IDPolozka
        iIDMena = IDMena
        iIDMenaCizi = IDMenaCizi
        iKurz = Kurz
        Me.ExRateDivide = ExRateDivide
        iIDPartner = IDPartner
        iIDPrijemce = IDPrijemce
        Me.IDProdukt = IDProdukt
        iTyp = Typ

        Dim ZkratkaMena As String

        ' The foreign currency is shown only when it is set (above 0) and differs from the
        ' domestic one; otherwise the domestic abbreviation is used.
        If IDMenaCizi <> IDMena And IDMenaCizi > 0 Then
            ZkratkaMena = Core.NETCore.WorldRegions.Currency.Currency(IDMenaCizi).Zkratka
        Else
            ZkratkaMena = Core.NETCore.WorldRegions.Currency.Currency(IDMena).Zkratka
        End If


        lblMena1.Text = ZkratkaMena
        lblMena2.Text = ZkratkaMena
        lblMena3.Text = ZkratkaMena
        lblMena4.Text = ZkratkaMena
        lblMena5.Text = ZkratkaMena
        lblMena6.Text = ZkratkaMena
        lblMena7.Text = ZkratkaMena
        lblMena8.Text = ZkratkaMena
        lblMena9.Text = ZkratkaMena

        Dim MyCMD As New SqlCommand
        MyCMD.Connection = Core.NETCore.Database.Connection

        Dim MyRS As SqlDataReader = Nothing
        ' Cleared before the editors are filled so the values read from the row are shown exactly
        ' as stored, without the handlers recalculating them from each other.
        Loaded = False
        Try

            MyCMD.CommandText = "SELECT * FROM OBJEDNAVKY_Polozky where ID=" & IDPolozka
            MyRS = MyCMD.ExecuteReader

            If MyRS.Read Then
                ' Same rule as for the label: the foreign-currency columns are shown only for a
                ' real foreign currency. The discount percent is shared by both cases.
                If iIDMenaCizi > 0 And iIDMenaCizi <> iIDMena Then
                    'zobrazovat cizí
                    nm_MJ_PredSlevou_BezDPH.Value = Core.NETCore.Database.cSysnum(MyRS("Cena_MJ_Cizi") & "")
                    nm_Celkem_PredSlevou_BezDPH.Value = Core.NETCore.Database.cSysnum(MyRS("Cena_Celkem_Cizi") & "")

                    nm_MJ_PoSleve_BezDPH.Value = Core.NETCore.Database.cSysnum(MyRS("Cena_MJ_PoSleve_Cizi") & "")
                    nm_Celkem_PoSleve_BezDPH.Value = Core.NETCore.Database.cSysnum(MyRS("Cena_Celkem_PoSleve_Cizi") & "")
                    nmeSlevaCastka.Value = Core.NETCore.Database.cSysnum(MyRS("Sleva_Castka_Cizi") & "")
                Else
                    'zobrazovat v ceské cenì
                    nm_MJ_PredSlevou_BezDPH.Value = Core.NETCore.Database.cSysnum(MyRS("Cena_MJ") & "")
                    nm_Celkem_PredSlevou_BezDPH.Value = Core.NETCore.Database.cSysnum(MyRS("Cena_Celkem") & "")

                    nm_MJ_PoSleve_BezDPH.Value = Core.NETCore.Database.cSysnum(MyRS("Cena_MJ_PoSleve") & "")
                    nm_Celkem_PoSleve_BezDPH.Value = Core.NETCore.Database.cSysnum(MyRS("Cena_Celkem_PoSleve") & "")
                    nmeSlevaCastka.Value = Core.NETCore.Database.cSysnum(MyRS("Sleva_Castka") & "")
                End If
                nmeSlevaProc.Value = Core.NETCore.Database.cSysnum(MyRS("Sleva_Procenta") & "")

            End If

            ' Captured even when no row was found, in which case they hold whatever the editors
            ' already contained.
            BckCustomerPriceTotal = nm_Celkem_PoSleve_BezDPH.Value
            BckCustomerPriceUnit = nm_MJ_PoSleve_BezDPH.Value

            BckEndPriceTotal = nm_Celkem_PredSlevou_BezDPH.Value
            BckEndPriceUnit = nm_MJ_PredSlevou_BezDPH.Value


        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Runs whether or not the read failed: the reader and command are closed,
            ' recalculation is re-enabled, VAT fields are derived from the loaded net prices and
            ' the lock is applied.
            Core.NETCore.Database.Close(MyRS, MyCMD)
            Loaded = True
            LoadedFirstTime = True
            PrepocetDPH()
            SetButtonLayout()
        End Try
    End Sub
    ''' <summary>
    ''' Saves the line with the given id. The net prices shown in the editors are taken as entered,
    ''' the same amounts in the other currency are derived through the rate, and VAT-inclusive
    ''' values are computed for both. All these columns are then written in one UPDATE.
    ''' </summary>
    Public Sub Ulozit(ByVal IDPolozka As Integer)
        Dim MyCMD As New SqlCommand
        Dim Saved As Boolean = False
        MyCMD.Connection = Core.NETCore.Database.Connection

        Try
            iIDPolozka = IDPolozka


            ' Pred names hold the foreign-currency amounts, the plain names the domestic ones, Po
            ' means after discount and sDPH means including VAT.
            Dim CenaMJ As Double = 0
            Dim CenaMJPred As Double = 0
            Dim CenaCel As Double = 0
            Dim CenaCelPred As Double = 0
            Dim CenaMJPo As Double = 0
            Dim CenaMJPoPred As Double = 0
            Dim CenaCelPo As Double = 0
            Dim CenaCelPoPred As Double = 0
            Dim CenaMJsDPH As Double = 0
            Dim CenaMJsDPHPred As Double = 0
            Dim CenaCelsDPH As Double = 0
            Dim CenaCelsDPHPred As Double = 0
            Dim CenaMJPosDPH As Double = 0
            Dim CenaMJPosDPHPred As Double = 0
            Dim CenaCelPosDPH As Double = 0
            Dim CenaCelPosDPHPred As Double = 0
            Dim Sleva As Double = 0
            Dim SlevaCizi As Double = 0

            'SINCE 11.6.2011 instead of doing the actual calculation, just load the value from the already loaded controls
            If iIDMenaCizi > 0 And iIDMena <> iIDMenaCizi Then
                'zadávat cizí
                CenaMJPred = nm_MJ_PredSlevou_BezDPH.Value
                CenaCelPred = nm_Celkem_PredSlevou_BezDPH.Value

                CenaMJPoPred = nm_MJ_PoSleve_BezDPH.Value
                CenaCelPoPred = nm_Celkem_PoSleve_BezDPH.Value

                ' Unit prices are rounded to the currency precision and the totals are the rounded
                ' unit times quantity. Example: unit 10.00 at 20 % gives 12.00, and quantity 3
                ' gives 36.00.
                CenaMJsDPHPred = Math.Round(CenaMJPred * (1 + DPHSazba / 100), Ixleza.Controls.UI.CurrencyDigits)
                CenaCelsDPHPred = CenaMJsDPHPred * Mnozstvi

                CenaMJPosDPHPred = Math.Round(CenaMJPoPred * (1 + DPHSazba / 100), Ixleza.Controls.UI.CurrencyDigits)
                CenaCelPosDPHPred = CenaMJPosDPHPred * Mnozstvi

                ' Foreign to domestic: with rate 25 and no division, 10.00 becomes 250.00; with
                ' ExRateDivide the unit is divided by the rate instead.
                CenaMJ = Math.Round(IIf(ExRateDivide = False, CenaMJPred * iKurz, CenaMJPred / iKurz), Ixleza.Controls.UI.CurrencyDigits) 'přepocet do domácí ceny
                CenaCel = CenaMJ * Mnozstvi
                CenaMJPo = Math.Round(IIf(ExRateDivide = False, CenaMJPoPred * iKurz, CenaMJPoPred / iKurz), Ixleza.Controls.UI.CurrencyDigits) 'přepocet do domácí ceny
                CenaCelPo = CenaMJPo * Mnozstvi

                CenaMJsDPH = Math.Round(CenaMJ * (1 + DPHSazba / 100), Ixleza.Controls.UI.CurrencyDigits)
                CenaCelsDPH = CenaMJsDPH * Mnozstvi

                CenaMJPosDPH = Math.Round(CenaMJPo * (1 + DPHSazba / 100), Ixleza.Controls.UI.CurrencyDigits)
                CenaCelPosDPH = CenaMJPosDPH * Mnozstvi

                ' The discount is taken as the difference of the two editor totals and converted
                ' like the prices, without rounding.
                SlevaCizi = nm_Celkem_PredSlevou_BezDPH.Value - nm_Celkem_PoSleve_BezDPH.Value
                Sleva = IIf(ExRateDivide = False, SlevaCizi * iKurz, SlevaCizi / iKurz) 'přepocet do domácí ceny

            Else
                ' Editors hold domestic amounts here, so they are used directly and the foreign
                ' amounts are derived.
                CenaMJ = nm_MJ_PredSlevou_BezDPH.Value
                CenaCel = nm_Celkem_PredSlevou_BezDPH.Value

                CenaMJPo = nm_MJ_PoSleve_BezDPH.Value
                CenaCelPo = nm_Celkem_PoSleve_BezDPH.Value

                CenaMJsDPH = Math.Round(CenaMJ * (1 + DPHSazba / 100), Ixleza.Controls.UI.CurrencyDigits)
                CenaCelsDPH = CenaMJsDPH * Mnozstvi

                CenaMJPosDPH = Math.Round(CenaMJPo * (1 + DPHSazba / 100), Ixleza.Controls.UI.CurrencyDigits)
                CenaCelPosDPH = CenaMJPosDPH * Mnozstvi

                ' Domestic to foreign, the inverse of the other branch: 250.00 divided by rate 25
                ' gives 10.00, or multiplied when ExRateDivide is set. The division goes through
                ' Kurz, so it uses 1 when the rate is not positive.
                CenaMJPred = Math.Round(IIf(ExRateDivide = False, CenaMJ / Kurz, CenaMJ * iKurz), Ixleza.Controls.UI.CurrencyDigits) 'přepocet do cizí ceny
                CenaCelPred = CenaMJPred * Mnozstvi
                CenaMJPoPred = Math.Round(IIf(ExRateDivide = False, CenaMJPo / Kurz, CenaMJPo * iKurz), Ixleza.Controls.UI.CurrencyDigits) 'přepocet do cizí ceny
                CenaCelPoPred = CenaMJPoPred * Mnozstvi

                CenaMJsDPHPred = Math.Round(CenaMJPred * (1 + DPHSazba / 100), Ixleza.Controls.UI.CurrencyDigits)
                CenaCelsDPHPred = CenaMJsDPHPred * Mnozstvi

                CenaMJPosDPHPred = Math.Round(CenaMJPoPred * (1 + DPHSazba / 100), Ixleza.Controls.UI.CurrencyDigits)
                CenaCelPosDPHPred = CenaMJPosDPHPred * Mnozstvi

                Sleva = nm_Celkem_PredSlevou_BezDPH.Value - nm_Celkem_PoSleve_BezDPH.Value
                SlevaCizi = IIf(ExRateDivide = False, Sleva / Kurz, Sleva * iKurz) 'přepocet do cizí ceny
            End If

            Dim DPH_MJ, DPH_Celkem, DPH_MJ_Cizi, DPH_Celkem_Cizi As Double

            ' VAT is the gross minus the net amount after discount. Example: net unit 100.00 at 20
            ' % gives gross 120.00 and VAT 20.00.
            DPH_MJ = CenaMJPosDPH - CenaMJPo
            DPH_Celkem = CenaCelPosDPH - CenaCelPo
            DPH_MJ_Cizi = CenaMJPosDPHPred - CenaMJPoPred
            DPH_Celkem_Cizi = CenaCelPosDPHPred - CenaCelPoPred

            ' The stored rate is the raw field, not the guarded Kurz value.
            With MyCMD 'uložení
                .CommandText = "UPDATE " _
                         & "    OBJEDNAVKY_Polozky SET " _
                         & "          Sleva_Procenta=" & Core.NETCore.Database.cSQLnum(Sleva_Procenta) & "," _
                         & "          Cena_MJ=" & Core.NETCore.Database.cSQLnum(CenaMJ) & "," _
                         & "          Cena_MJ_Cizi=" & Core.NETCore.Database.cSQLnum(CenaMJPred) & "," _
                         & "          Cena_Celkem=" & Core.NETCore.Database.cSQLnum(CenaCel) & "," _
                         & "          Cena_Celkem_Cizi=" & Core.NETCore.Database.cSQLnum(CenaCelPred) & "," _
                         & "          Cena_MJ_DPH=" & Core.NETCore.Database.cSQLnum(DPH_MJ) & "," _
                         & "          Cena_MJ_PoSleve=" & Core.NETCore.Database.cSQLnum(CenaMJPo) & "," _
                         & "          Cena_MJ_PoSleve_Cizi=" & Core.NETCore.Database.cSQLnum(CenaMJPoPred) & "," _
                         & "          Cena_Celkem_PoSleve=" & Core.NETCore.Database.cSQLnum(CenaCelPo) & "," _
                         & "          Cena_Celkem_PoSleve_Cizi=" & Core.NETCore.Database.cSQLnum(CenaCelPoPred) & "," _
                         & "          Sleva_Castka=" & Core.NETCore.Database.cSQLnum(Sleva) & "," _
                         & "          Sleva_Castka_Cizi=" & Core.NETCore.Database.cSQLnum(SlevaCizi) & "," _
                         & "          Kurz=" & Core.NETCore.Database.cSQLnum(iKurz) _
                         & " WHERE " _
                         & "      ID=" & IDPolozka
                .ExecuteNonQuery()
                ' Set only after the UPDATE has run, so the change log below is written only for a
                ' successful save.
                Saved = True
            End With
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(MyCMD)

            'ChangeLog
            If Saved Then
                ' Logs the old and new unit price after discount (PC) and before discount (MOC),
                ' comparing the values captured by Nacist with the editors.
                Using logger As New Core.NETCore.ChangeLog.Logger(iIDPolozka, Core.NETCore.ChangeLog.Enums.RecordTypes.Doklady_Vydane_Polozky)
                    logger.Add(Core.NETCore.ChangeLog.Enums.RecordChangeValueType.Numeric, BckCustomerPriceUnit, nm_MJ_PoSleve_BezDPH.Value, Ixleza.Controls.TSaver.TranslateObject("PC"))
                    logger.Add(Core.NETCore.ChangeLog.Enums.RecordChangeValueType.Numeric, BckEndPriceUnit, nm_MJ_PredSlevou_BezDPH.Value, Ixleza.Controls.TSaver.TranslateObject("MOC"))

                    logger.SaveLog()
                End Using
            End If
        End Try

    End Sub

    Private Sub nmeMnozstvi_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Loaded = False Then
            Exit Sub
        End If
        Loaded = False
        Try
            nm_Celkem_PredSlevou_BezDPH.Value = nm_MJ_PredSlevou_BezDPH.Value * Mnozstvi
            nm_MJ_PoSleve_BezDPH.Value = nm_MJ_PredSlevou_BezDPH.Value * (1 - (nmeSlevaProc.Value / 100))
            nm_Celkem_PoSleve_BezDPH.Value = nm_MJ_PoSleve_BezDPH.Value * Mnozstvi
            nmeSlevaCastka.Value = nm_Celkem_PredSlevou_BezDPH.Value - nm_Celkem_PoSleve_BezDPH.Value
            PrepocetDPH()
        Catch

        End Try
        Loaded = True

    End Sub
    ''' <summary>
    ''' The user changed the total before discount: the unit price is derived back as total /
    ''' quantity, and the discount and VAT fields follow. Example: total 300, quantity 3 gives unit
    ''' 100. With quantity 0 the handler does nothing.
    ''' </summary>
    Private Sub nmeCenaCelkem_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nm_Celkem_PredSlevou_BezDPH.ValueChanged
        If Loaded = False Or Mnozstvi = 0 Then
            Exit Sub
        End If
        Loaded = False
        Try
            If Mnozstvi <> 0 Then
                nm_MJ_PredSlevou_BezDPH.Value = nm_Celkem_PredSlevou_BezDPH.Value / Mnozstvi
            Else
                nm_MJ_PredSlevou_BezDPH.Value = nm_Celkem_PredSlevou_BezDPH.Value
            End If
            nm_MJ_PoSleve_BezDPH.Value = nm_MJ_PredSlevou_BezDPH.Value * (1 - (nmeSlevaProc.Value / 100))
            nm_Celkem_PoSleve_BezDPH.Value = nm_MJ_PoSleve_BezDPH.Value * Mnozstvi
            nmeSlevaCastka.Value = nm_Celkem_PredSlevou_BezDPH.Value - nm_Celkem_PoSleve_BezDPH.Value
            PrepocetDPH()
        Catch

        End Try
        ' Counted as a user change only once the first load is complete, so ValidatePrices then
        ' checks the margin.
        If LoadedFirstTime = True Then
            ValueChanged = True
        End If
        Loaded = True
    End Sub
    ''' <summary>
    ''' The user changed the unit price before discount: the total, discounted prices and discount
    ''' amount are recomputed from it and the current percent.
    ''' </summary>
    Private Sub nm_MJ_PredSlevou_BezDPH_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nm_MJ_PredSlevou_BezDPH.ValueChanged
        If Loaded = False Or Mnozstvi = 0 Then
            Exit Sub
        End If
        Loaded = False
        Try
            nm_Celkem_PredSlevou_BezDPH.Value = nm_MJ_PredSlevou_BezDPH.Value * Mnozstvi
            nm_MJ_PoSleve_BezDPH.Value = nm_MJ_PredSlevou_BezDPH.Value * (1 - (nmeSlevaProc.Value / 100))
            nm_Celkem_PoSleve_BezDPH.Value = nm_MJ_PoSleve_BezDPH.Value * Mnozstvi
            nmeSlevaCastka.Value = nm_Celkem_PredSlevou_BezDPH.Value - nm_Celkem_PoSleve_BezDPH.Value
            PrepocetDPH()
        Catch

        End Try
        If LoadedFirstTime = True Then
            ValueChanged = True
        End If
        Loaded = True
    End Sub
    ''' <summary>
    ''' The user typed a discount amount, so the percent is derived from it and the discounted
    ''' prices then follow from the percent. The amount itself is left as typed.
    ''' </summary>
    Private Sub nmeSlevaCastka_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nmeSlevaCastka.ValueChanged
        If Loaded = False Or Mnozstvi = 0 Then
            Exit Sub
        End If
        Loaded = False
        Try
            'Change sign (Slevy musi byt ve stejnem smeru ----, +++, jinak pocita skicu)
            If (nmeSlevaCastka.Value >= 0 And nm_Celkem_PredSlevou_BezDPH.Value >= 0) Or (nmeSlevaCastka.Value < 0 And nm_Celkem_PredSlevou_BezDPH.Value < 0) Then
                ' Amount and total have the same sign: percent = amount / total * 100, e.g. 20 off
                ' 200 gives 10 %. A total of zero or below gives 0 %.
                nmeSlevaProc.Value = IIf(nm_Celkem_PredSlevou_BezDPH.Value > 0, (nmeSlevaCastka.Value / nm_Celkem_PredSlevou_BezDPH.Value) * 100, 0)
            Else
                ' Opposite signs give a negative percent, e.g. -20 against a total of 200 gives
                ' -10 %, which the price formulas apply as a surcharge.
                nmeSlevaProc.Value = IIf(nm_Celkem_PredSlevou_BezDPH.Value > 0, Math.Abs(nmeSlevaCastka.Value) / nm_Celkem_PredSlevou_BezDPH.Value * 100 * -1, 0)
            End If
            nm_Celkem_PredSlevou_BezDPH.Value = nm_MJ_PredSlevou_BezDPH.Value * Mnozstvi
            nm_MJ_PoSleve_BezDPH.Value = nm_MJ_PredSlevou_BezDPH.Value * (1 - (nmeSlevaProc.Value / 100))
            nm_Celkem_PoSleve_BezDPH.Value = nm_MJ_PoSleve_BezDPH.Value * Mnozstvi
            PrepocetDPH()
        Catch

        End Try
        If LoadedFirstTime = True Then
            ValueChanged = True
        End If
        Loaded = True

    End Sub
    ''' <summary>
    ''' The user changed the discounted unit price: the discounted total and discount amount are
    ''' derived from it, and the percent is derived from the amount with the same sign rule. The
    ''' pre-discount unit price stays fixed.
    ''' </summary>
    Private Sub nm_MJ_PoSleve_BezDPH_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nm_MJ_PoSleve_BezDPH.ValueChanged
        If Loaded = False Or Mnozstvi = 0 Then
            Exit Sub
        End If
        Loaded = False
        Try
            nm_Celkem_PoSleve_BezDPH.Value = nm_MJ_PoSleve_BezDPH.Value * Mnozstvi
            nmeSlevaCastka.Value = nm_Celkem_PredSlevou_BezDPH.Value - nm_Celkem_PoSleve_BezDPH.Value
            'Change sign (Slevy musi byt ve stejnem smeru ----, +++, jinak pocita skicu)
            If (nmeSlevaCastka.Value >= 0 And nm_Celkem_PredSlevou_BezDPH.Value >= 0) Or (nmeSlevaCastka.Value < 0 And nm_Celkem_PredSlevou_BezDPH.Value < 0) Then
                nmeSlevaProc.Value = IIf(nm_Celkem_PredSlevou_BezDPH.Value > 0, (nmeSlevaCastka.Value / nm_Celkem_PredSlevou_BezDPH.Value) * 100, 0)
            Else
                nmeSlevaProc.Value = IIf(nm_Celkem_PredSlevou_BezDPH.Value > 0, Math.Abs(nmeSlevaCastka.Value) / nm_Celkem_PredSlevou_BezDPH.Value * 100 * -1, 0)
            End If
            nm_Celkem_PredSlevou_BezDPH.Value = nm_MJ_PredSlevou_BezDPH.Value * Mnozstvi
            PrepocetDPH()
        Catch

        End Try
        If LoadedFirstTime = True Then
            ValueChanged = True
        End If
        Loaded = True
    End Sub

    ''' <summary>
    ''' The user changed the discounted total: the discounted unit is total / quantity and the
    ''' discount and percent follow. Example: pre-discount total 500 and discounted total 450 give
    ''' discount 50 and 10 %.
    ''' </summary>
    Private Sub nm_Celkem_PoSleve_BezDPH_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nm_Celkem_PoSleve_BezDPH.ValueChanged
        If Loaded = False Or Mnozstvi = 0 Then
            Exit Sub
        End If
        Loaded = False
        Try
            nm_MJ_PoSleve_BezDPH.Value = nm_Celkem_PoSleve_BezDPH.Value / Mnozstvi
            nmeSlevaCastka.Value = nm_Celkem_PredSlevou_BezDPH.Value - nm_Celkem_PoSleve_BezDPH.Value
            'Change sign (Slevy musi byt ve stejnem smeru ----, +++, jinak pocita skicu)
            If (nmeSlevaCastka.Value >= 0 And nm_Celkem_PredSlevou_BezDPH.Value >= 0) Or (nmeSlevaCastka.Value < 0 And nm_Celkem_PredSlevou_BezDPH.Value < 0) Then
                nmeSlevaProc.Value = IIf(nm_Celkem_PredSlevou_BezDPH.Value > 0, (nmeSlevaCastka.Value / nm_Celkem_PredSlevou_BezDPH.Value) * 100, 0)
            Else
                nmeSlevaProc.Value = IIf(nm_Celkem_PredSlevou_BezDPH.Value > 0, Math.Abs(nmeSlevaCastka.Value) / nm_Celkem_PredSlevou_BezDPH.Value * 100 * -1, 0)
            End If
            nm_Celkem_PredSlevou_BezDPH.Value = nm_MJ_PredSlevou_BezDPH.Value * Mnozstvi
            PrepocetDPH()
        Catch

        End Try
        If LoadedFirstTime = True Then
            ValueChanged = True
        End If
        Loaded = True
    End Sub

    ''' <summary>
    ''' The user changed the percent: the whole chain is recomputed from the pre-discount unit
    ''' price, as in the quantity setter.
    ''' </summary>
    Private Sub nmeSlevaProc_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nmeSlevaProc.ValueChanged
        If Loaded = False Or Mnozstvi = 0 Then
            Exit Sub
        End If
        Loaded = False
        Try
            nm_Celkem_PredSlevou_BezDPH.Value = nm_MJ_PredSlevou_BezDPH.Value * Mnozstvi
            nm_MJ_PoSleve_BezDPH.Value = nm_MJ_PredSlevou_BezDPH.Value * (1 - (nmeSlevaProc.Value / 100))
            nm_Celkem_PoSleve_BezDPH.Value = nm_MJ_PoSleve_BezDPH.Value * Mnozstvi
            nmeSlevaCastka.Value = nm_Celkem_PredSlevou_BezDPH.Value - nm_Celkem_PoSleve_BezDPH.Value
            PrepocetDPH()
        Catch

        End Try
        If LoadedFirstTime = True Then
            ValueChanged = True
        End If
        Loaded = True
    End Sub


    ''' <summary>
    ''' Fills the four VAT-inclusive fields from the net fields. CInt rounds the rate to a whole
    ''' number before it is passed on, and the gross unit prices are taken from the Celkem result of
    ''' the call.
    ''' </summary>
    Private Sub PrepocetDPH()

        Select Case Core.NETCore.Localization.CountryOptions.O.DocumentsCountryModel
            ' In this country model the gross total after discount is computed from the net total
            ' (unit times quantity) in one call, instead of multiplying the gross unit by the
            ' quantity.
            Case Core.Config.Global.Enums.CountryModel.Enabled_without_VAT_numbers

                With Core.CoreOld.NUMERIC_DPH_Vypocet(CDbl(nm_MJ_PredSlevou_BezDPH.Value), CInt(DPHSazba))
                    nm_MJ_PredSlevou_sDPH.Value = .Celkem
                End With
                nm_Celkem_PredSlevou_sDPH.Value = nm_MJ_PredSlevou_sDPH.Value * Mnozstvi
                With Core.CoreOld.NUMERIC_DPH_Vypocet(CDbl(nm_MJ_PoSleve_BezDPH.Value), CInt(DPHSazba))
                    nm_MJ_PoSleve_sDPH.Value = .Celkem
                End With
                nm_Celkem_PoSleve_sDPH.Value = Core.CoreOld.NUMERIC_DPH_Vypocet(CDbl(nm_MJ_PoSleve_BezDPH.Value * Mnozstvi), CInt(DPHSazba)).Celkem

            ' All other models use gross unit times quantity for both totals.
            Case Else
                With Core.CoreOld.NUMERIC_DPH_Vypocet(CDbl(nm_MJ_PredSlevou_BezDPH.Value), CInt(DPHSazba))
                    nm_MJ_PredSlevou_sDPH.Value = .Celkem
                End With
                nm_Celkem_PredSlevou_sDPH.Value = nm_MJ_PredSlevou_sDPH.Value * Mnozstvi
                With Core.CoreOld.NUMERIC_DPH_Vypocet(CDbl(nm_MJ_PoSleve_BezDPH.Value), CInt(DPHSazba))
                    nm_MJ_PoSleve_sDPH.Value = .Celkem
                End With
                nm_Celkem_PoSleve_sDPH.Value = nm_MJ_PoSleve_sDPH.Value * Mnozstvi

        End Select
    End Sub

    Public Event ValidateMnozstvi(ByRef Cancel As Boolean, ByRef Value As Double)

    Private Sub nmeMnozstvi_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Cancel As Boolean = False
        Dim Value, OldValue As Double
        OldValue = Mnozstvi
        RaiseEvent ValidateMnozstvi(Cancel, OldValue)
        Value = OldValue
        If Cancel = True Then
            Mnozstvi = Value
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Moves keyboard focus between the price editors. Enter and Down send Tab and Up sends
    ''' Shift+Tab; only the arrow keys are suppressed so the editor does not also act on them.
    ''' </summary>
    Private Sub nmeMnozstvi_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nm_MJ_PredSlevou_sDPH.KeyDown, nm_Celkem_PredSlevou_sDPH.KeyDown, nm_Celkem_PoSleve_sDPH.KeyDown, nm_MJ_PoSleve_sDPH.KeyDown, nmeSlevaCastka.KeyDown, nm_MJ_PredSlevou_BezDPH.KeyDown, nm_Celkem_PredSlevou_BezDPH.KeyDown, nm_Celkem_PoSleve_BezDPH.KeyDown, nm_MJ_PoSleve_BezDPH.KeyDown, nmeSlevaProc.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                SendKeys.Send("{TAB}")
            Case Keys.Up
                e.SuppressKeyPress = True
                SendKeys.Send("+{TAB}")
            Case Keys.Down
                e.SuppressKeyPress = True
                SendKeys.Send("{TAB}")
        End Select
    End Sub

    ''' <summary>
    ''' Selects the editor's whole content when it gains focus, so typing replaces the value. A
    ''' sender that is not an INumericEditor is ignored.
    ''' </summary>
    Private Sub nmeMnozstvi_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nm_MJ_PredSlevou_sDPH.Enter, nm_Celkem_PredSlevou_sDPH.Enter, nm_Celkem_PoSleve_sDPH.Enter, nm_MJ_PoSleve_sDPH.Enter, nmeSlevaCastka.Enter, nm_MJ_PredSlevou_BezDPH.Enter, nm_Celkem_PredSlevou_BezDPH.Enter, nm_Celkem_PoSleve_BezDPH.Enter, nm_MJ_PoSleve_BezDPH.Enter, nmeSlevaProc.Enter
        Try
            CType(sender, Ixleza.Controls.INumericEditor).SelectAll()
        Catch

        End Try
    End Sub


    ''' <summary>
    ''' Reacts only while this editor has focus, so values PrepocetDPH writes here are not converted
    ''' back. Example: gross 120 at 20 % gives net 100. Loaded stays True, so the net editor's own
    ''' handler then recalculates the chain.
    ''' </summary>
    Private Sub nm_MJ_PredSlevou_sDPH_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nm_MJ_PredSlevou_sDPH.ValueChanged
        Try
            If Loaded = False Then Exit Sub
            If nm_MJ_PredSlevou_sDPH.Focused = True Then
                nm_MJ_PredSlevou_BezDPH.Value = nm_MJ_PredSlevou_sDPH.Value / (1 + (iDPHSazba / 100))
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Same back-conversion for the discounted unit price: the net value is set, and its handler
    ''' updates the discounted total, discount and percent.
    ''' </summary>
    Private Sub nm_MJ_PoSleve_sDPH_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nm_MJ_PoSleve_sDPH.ValueChanged
        Try
            If Loaded = False Then Exit Sub
            If nm_MJ_PoSleve_sDPH.Focused = True Then
                nm_MJ_PoSleve_BezDPH.Value = nm_MJ_PoSleve_sDPH.Value / (1 + (iDPHSazba / 100))
            End If
        Catch

        End Try
    End Sub
   
    ''' <summary>
    ''' Returns False, after telling the user why, when the edited price breaks a margin limit the
    ''' user has no right to exceed. Lines without enabled rights, without a product, without user
    ''' edits or not of the Material type are accepted without a check.
    ''' </summary>
    Public Function ValidatePrices() As Boolean
        If Not PriceAccess.PriceAccessEnabled Then Return True
        If IDProdukt < 1 Then Return True
        If Not ValueChanged Then Return True
        If iTyp <> Core.NETCore.Doklady.Vydane.Enums.TypPolozky.Material Then Return True 'marze je pouze u produktu z katalogu

        'ZKONTROLOVAT MARŽE
        Dim C As InterfaceDefinition.RALMETEC.CatalogItemPrice = Core.Shared.NETCore.Ceny.Prodejni.Zakaznika.Cena(iIDPartner, iIDPrijemce, IDProdukt, False)

        ' Margin in percent over the purchase price of the customer price record: purchase 80 and
        ' discounted unit price 100 give 100 / 80 * 20 = 25 %.
        Dim CurrentMargin As Double = (100 / C.CenaNakupniCizi) * (nm_MJ_PoSleve_BezDPH.Value - C.CenaNakupniCizi)
        ' A purchase price of zero gives no usable margin, so the price is accepted.
        If C.CenaNakupniCizi = 0 Then Return True

        ' Summary of purchase price and current, minimal and reference margins, appended to
        ' whichever refusal message is shown.
        Dim M As String = ""
        M &= vbNewLine & "Nákupní cena: " & vbTab & Format(C.CenaNakupniCizi, "# ### ##0.00") & " " & C.CurrencyPayment
        M &= vbNewLine & "Aktuální marže: " & vbTab & Format(CurrentMargin, "#0.00") & " %"
        M &= vbNewLine & "Minimální marže: " & vbTab & Format(C.MinimalniMarzeProduktu, "#0.00") & " %"
        M &= vbNewLine & "Referenční marže: " & vbTab & Format(C.MinimalniMarzeReferencni, "#0.00") & " %"

        'Alert user about denials
        If Core.NETCore.Database.cSysnum(CurrentMargin) < Core.NETCore.Database.cSysnum(C.MinimalniMarzeProduktu) AndAlso Not PriceAccess.HasEditPriceUnderMin Then
            'can't sell under minimum 
            MsgBox(Ixleza.Controls.TSaver.TranslateObject("Nemáte oprávnění k prodeji pod minimální marži.") & vbNewLine & M, MsgBoxStyle.Information)
            ' The checks run in order (product minimum, then reference margin, then selling below
            ' purchase price), and only the first limit that is broken and not covered by a right
            ' is reported.
            Return False
        ElseIf Core.NETCore.Database.cSysnum(CurrentMargin) < Core.NETCore.Database.cSysnum(C.MinimalniMarzeReferencni) AndAlso Not PriceAccess.HasEditPriceUnderRef Then
            'cant sell under reference 
            MsgBox(Ixleza.Controls.TSaver.TranslateObject("Nemáte oprávnění k prodeji pod referenční marži marži.") & vbNewLine & M, MsgBoxStyle.Information)
            Return False
        ElseIf Core.NETCore.Database.cSysnum(CurrentMargin) < 0 AndAlso Not PriceAccess.HasEditPriceUnderSellPrice Then
            'cant sell under buy price
            MsgBox(Ixleza.Controls.TSaver.TranslateObject("Nemáte oprávnění k prodeji pod minimální nákupní cenu.") & vbNewLine & M, MsgBoxStyle.Information)
            Return False
        End If

        ' No limit was broken, or the user has the right for each broken one.
        Return True
    End Function
End Class
