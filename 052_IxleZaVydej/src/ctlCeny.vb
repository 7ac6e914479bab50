' Provides a price-editing control for one item of an issued document, covering quantity, unit,
' VAT rate, unit and total prices before and after discount, the discount amount and percent, and
' the matching with-VAT values. Nacist loads the editors from a DOKLADY_Polozky row, or from
' supplied defaults, and stores the currency, rate, partner and item type. Ulozit later uses that
' stored state to write prices in both the operation and the foreign currency. While the user
' edits, each ValueChanged handler recomputes the dependent editors and refreshes the with-VAT
' fields through PrepocetDPH. The Loaded flag stops those writes from triggering one another.
' ValidatePrices compares the edited price against margin rules and is called from Ulozit, so
' Nacist must run before either of them.
Imports Ixleza.Controls
Imports Core.NETCore
Imports Core.NETCore.Doklady.Vydane
Imports Infragistics.Win.UltraWinEditors
Imports Core.NETCore.ChangeLog
Imports Core.NETCore.Users
Imports InterfaceDefinition
Imports Core.CoreProperties
Imports Core.Config.Global
Imports Core.Config.Global.Enums

Public Class ctlCeny
    ''' <summary>
    ''' Record type handed to the Logger in Ulozit; it stays -1 unless the host sets it.
    ''' </summary>
    Public Property LogItemType As ChangeLog.Enums.RecordTypes = -1
    ''' <summary>
    ''' Assigned only in the running state, and read by SetButtonLayout and ValidatePrices, so both
    ''' of those need the system to be running.
    ''' </summary>
    Private PriceAccess As AccessRightManager.PriceChangeAcces

    ''' <summary>
    ''' Set by either Nacist overload. Once it is True, user edits to prices or discount mark
    ''' ValueChanged.
    ''' </summary>
    Private LoadedFirstTime As Boolean = False
    ''' <summary>
    ''' Re-entrancy guard. Each recalculating handler exits while this is False, and clears it while
    ''' it writes the dependent editors, so those writes do not start further handlers. It is
    ''' restored afterwards.
    ''' </summary>
    Private Loaded As Boolean = False

    ''' <summary>
    ''' Set only by the price and discount handlers, not by the quantity or VAT handlers. While it
    ''' is False, ValidatePrices skips the margin check.
    ''' </summary>
    Private ValueChanged As Boolean = False


    ' Backup puvodni nakupni ceny
    Private BckCustomerPriceUnit As Double = 0.0
    ''' <summary>
    ''' After-discount net values captured at the end of the first Nacist overload. Ulozit logs them
    ''' as the old values under "PC".
    ''' </summary>
    Private BckCustomerPriceTotal As Double = 0.0

    ' Backup puvodni prodejni ceny
    Private BckEndPriceUnit As Double = 0.0
    ''' <summary>
    ''' Before-discount net values captured the same way, and logged as the old values under "MOC".
    ''' </summary>
    Private BckEndPriceTotal As Double = 0.0

    ' Možné záporné hodnoty
    Private iAllowNegative As Boolean = True

    ' Mena Operace (CZK, EUR, USD, GBP, ...)
    Private iIDMena As Integer = -1

    ' Mena Ceny (CZK, EUR, USD, GBP, ...)
    Private iIDMenaCizi As Integer = -1

    ' Partner
    Private iIDPartner As Integer = -1

    ' Prijemce
    Private iIDPrijemce As Integer = -1

    ' Kurz
    Private iKurz As Double = 1

    ' Used divided conversion instead of multiplication
    Private ExRateDivide As Boolean = False

    ' Runtime - IDPolozky
    Private iIDPolozka As Integer = -1

    ' Typ polozky
    Private iTyp As Doklady.Vydane.Enums.TypPolozky = -1

    ' Pokud je nastaveno ValueChanged na True pak se akce Prodejni ceny provede i dla vrstvy podnikani

    Public Sub New()
        InitializeComponent()
        ' In the designer, or before the core is running, PriceAccess stays Nothing and no access
        ' rights are read.
        If Core.CoreProperties.CoreInfo.State <> Core.Enums.SystemState.Running Then Exit Sub
        PriceAccess = AccessRightManager.PriceAccess
    End Sub

#Region " PROPERTIES "

    Public ReadOnly Property PCMJ As Double
        Get
            ' Net unit price after discount, shown in the currency of the labels.
            Return nm_MJ_PoSleve_BezDPH.Value
        End Get
    End Property

    Public Property AllowNegative() As Boolean
        Get
            ' Only the quantity editor is affected; the price editors keep their own negative
            ' setting.
            Return nmeMnozstvi.AcceptNegative
        End Get
        Set(ByVal value As Boolean)
            nmeMnozstvi.AcceptNegative = value
        End Set
    End Property

    ''' <summary>
    ''' A value below 1 makes ValidatePrices accept any price.
    ''' </summary>
    Public Property IDProdukt As Integer = -1


    Public Property IDMena() As Integer
        Get
            Return iIDMena
        End Get
        Set(ByVal value As Integer)
            iIDMena = value
        End Set
    End Property

    Public Property IDMenaCizi() As Integer
        Get
            Return iIDMenaCizi
        End Get
        Set(ByVal value As Integer)
            iIDMenaCizi = value
        End Set
    End Property

    <ComponentModel.Browsable(False)> _
    Public ReadOnly Property Kurz As Double
        Get
            ' Guards against a missing rate: for example, a stored 0 or -2 is reported as 1.
            If iKurz > 0 Then
                Return iKurz
            Else
                Return 1
            End If
        End Get
    End Property

    <ComponentModel.Browsable(False)> _
     Public Property DiscountPercent As Double
        Get
            ' Assigning this while Loaded is True runs nmeSlevaProc_ValueChanged, which recomputes
            ' the after-discount prices.
            Return nmeSlevaProc.Value
        End Get
        Set(ByVal value As Double)
            nmeSlevaProc.Value = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property CenaMO As Double
        Get
            Return nm_MJ_PredSlevou_BezDPH.Value
        End Get
        Set(ByVal value As Double)
            ' The setter converts from the operation currency into the shown one; for example, 250
            ' with rate 25 stores 10, or 6250 if ExRateDivide is set. The getter returns the
            ' editor value unconverted.
            If Not ExRateDivide Then
                nm_MJ_PredSlevou_BezDPH.Value = value / iKurz
            Else
                nm_MJ_PredSlevou_BezDPH.Value = value * iKurz
            End If
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
Public Property EndPriceTotal As Double
        Get
            ' Unlike CenaMO, this property and EndPriceUnit read and write the editor without any
            ' rate conversion.
            Return nm_Celkem_PredSlevou_BezDPH.Value
        End Get
        Set(ByVal value As Double)
            nm_Celkem_PredSlevou_BezDPH.Value = value
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property EndPriceUnit As Double
        Get
            Return nm_MJ_PredSlevou_BezDPH.Value
        End Get
        Set(ByVal value As Double)
            nm_MJ_PredSlevou_BezDPH.Value = value
        End Set
    End Property

    Public Property Mnozstvi() As Double
        Get
            Return nmeMnozstvi.Value
        End Get
        Set(ByVal value As Double)
            nmeMnozstvi.Value = value
        End Set
    End Property

    Public ReadOnly Property IDDPH() As Integer
        Get
            If Not Core.CoreProperties.CoreInfo.State = Core.Enums.SystemState.Running Then
                Return -1
            End If
            ' Returns -1 outside the running state so that the designer never reads the combo's
            ' selected item.
            Return cboSazbaDPH.SelectedItem.DataValue
        End Get
    End Property

    Public ReadOnly Property DPHSazba() As Double
        Get
            If Not Core.CoreProperties.CoreInfo.State = Core.Enums.SystemState.Running Then
                Return 0
            End If
            Return nmDPHProcenta.Value
        End Get
    End Property

    Public ReadOnly Property IDMJednotky() As Integer
        Get
            If Not Core.CoreProperties.CoreInfo.State = Core.Enums.SystemState.Running Then
                Return -1
            End If
            ' Same designer guard as IDDPH, applied to the unit combo.
            Return cboMJednotky.SelectedItem.DataValue
        End Get
    End Property

#End Region


#Region " Public Methods "

    ''' <summary>
    ''' Nacteni polozky pro presnost 1:4
    ''' </summary>
    ''' <param name="IDPolozka"></param>
    ''' <param name="ConvertToAbsolute"></param>
    ''' <param name="AddNewMode"></param>
    ''' <remarks></remarks>
    Public Sub Nacist(ByVal IDPolozka As Integer, ByVal ConvertToAbsolute As Boolean, ByVal IDMena As Integer, ByVal IDMenaCizi As Integer, ByVal Kurz As Double, ByVal AddNewMode As Boolean, ByVal ExRateDivide As Boolean, ByVal IDPartner As Integer, ByVal IDPrijemce As Integer, ByVal IDProdukt As Integer, ByVal Typ As Doklady.Vydane.Enums.TypPolozky)
        ' Context stored here is reused later: the rate and ExRateDivide by Ulozit, the partner
        ' for VAT lookups, and the partner, recipient, product and type by ValidatePrices. On a
        ' first call Loaded is still False, so filling the editors below fires no recalculation.
        iIDPolozka = IDPolozka
        iIDMena = IDMena
        iIDMenaCizi = IDMenaCizi
        iIDPartner = IDPartner
        iIDPrijemce = IDPrijemce
        Me.IDProdukt = IDProdukt
        iTyp = Typ
        Me.iKurz = Kurz
        Me.ExRateDivide = ExRateDivide


        Dim szMena As String = ""
        ' The labels show the foreign currency only when one is set and differs from the operation
        ' currency; otherwise they show the operation currency.
        If (IDMenaCizi = IDMena) Or (IDMenaCizi <= 0) Then
            szMena = WorldRegions.Currency.Currency(IDMena).Zkratka
        Else
            szMena = WorldRegions.Currency.Currency(IDMenaCizi).Zkratka
        End If

        'Podepisuji menicka
        lblMena1.Text = szMena
        lblMena2.Text = szMena
        lblMena3.Text = szMena
        lblMena4.Text = szMena
        lblMena5.Text = szMena
        lblMena6.Text = szMena
        lblMena7.Text = szMena
        lblMena8.Text = szMena
        lblMena9.Text = szMena

        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Database.Connection
        Dim sqlR As SqlClient.SqlDataReader = Nothing
        Try
            ' Reads a single row by ID. If no row matches, the editors keep their values, but the
            ' backups below are still taken from them.
            cmd.CommandText = "SELECT * FROM DOKLADY_Polozky where ID=" & IDPolozka
            sqlR = cmd.ExecuteReader
            If sqlR.Read Then
                ' An existing item keeps its stored unit. A new item takes the default unit from
                ' the product card settings.
                If Not AddNewMode Then
                    Core.NETCore.Ciselniky.Ciselnik.FillList(20, cboMJednotky, 2, Val(sqlR("ID_MJednotka") & ""), False, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
                Else
                    Core.NETCore.Ciselniky.Ciselnik.FillList(20, cboMJednotky, 2, Core.Setting.SettingForSkladProdukty.KartaProduktuMerneJednotky, False, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
                End If
                ' With ConvertToAbsolute set, the quantity and the four prices lose their sign.
                ' The discount amount and percent are read as stored.
                nmeMnozstvi.Value = IIf(Not ConvertToAbsolute, Database.cSysnum(sqlR("Mnozstvi_Vydej") & ""), Math.Abs(Database.cSysnum(sqlR("Mnozstvi_Vydej") & "")))

                ' Pokud je zobrazed post new -> nastav DPH dle Partnera, jinak nastav dle zaznamu (bylo by zbytecne pokud by se u existujicho zaznamu menila DPH dle aktualniho Partnera).
                If Not AddNewMode Then
                    Accounting.VAT.UI.FillListOfVATTaxes(cboSazbaDPH, Val(sqlR("ID_DPH") & ""))
                    nmDPHProcenta.Value = Database.cSysnum(sqlR("DPHSazba") & "")
                Else
                    Accounting.VAT.UI.FillListOfVATTaxes(cboSazbaDPH, Core.Setting.SettingForSkladProdukty.KartaProduktuDPHSazba)
                    nmDPHProcenta.Value = Accounting.VAT.UI.GetDPHValue(Core.Setting.SettingForSkladProdukty.KartaProduktuDPHSazba, iIDPartner)

                End If

                ' Foreign-currency columns are used under the same condition as the label choice,
                ' so the shown values match the shown currency.
                If (iIDMenaCizi > 0) And (iIDMenaCizi <> iIDMena) Then
                    nm_MJ_PredSlevou_BezDPH.Value = IIf(Not ConvertToAbsolute, Database.cSysnum(sqlR("Cena_MJ_Cizi") & ""), Math.Abs(Database.cSysnum(sqlR("Cena_MJ_Cizi") & "")))
                    nm_Celkem_PredSlevou_BezDPH.Value = IIf(Not ConvertToAbsolute, Database.cSysnum(sqlR("Cena_Celkem_Cizi") & ""), Math.Abs(Database.cSysnum(sqlR("Cena_Celkem_Cizi") & "")))

                    nm_MJ_PoSleve_BezDPH.Value = IIf(Not ConvertToAbsolute, Database.cSysnum(sqlR("Cena_MJ_PoSleve_Cizi") & ""), Math.Abs(Database.cSysnum(sqlR("Cena_MJ_PoSleve_Cizi") & "")))
                    nm_Celkem_PoSleve_BezDPH.Value = IIf(Not ConvertToAbsolute, Database.cSysnum(sqlR("Cena_Celkem_PoSleve_Cizi") & ""), Math.Abs(Database.cSysnum(sqlR("Cena_Celkem_PoSleve_Cizi") & "")))

                    nmeSlevaCastka.Value = Database.cSysnum(sqlR("Sleva_Castka_Cizi") & "")
                Else
                    nm_MJ_PredSlevou_BezDPH.Value = IIf(Not ConvertToAbsolute, Database.cSysnum(sqlR("Cena_MJ") & ""), Math.Abs(Database.cSysnum(sqlR("Cena_MJ") & "")))
                    nm_Celkem_PredSlevou_BezDPH.Value = IIf(Not ConvertToAbsolute, Database.cSysnum(sqlR("Cena_Celkem") & ""), Math.Abs(Database.cSysnum(sqlR("Cena_Celkem") & "")))

                    nm_MJ_PoSleve_BezDPH.Value = IIf(Not ConvertToAbsolute, Database.cSysnum(sqlR("Cena_MJ_PoSleve") & ""), Math.Abs(Database.cSysnum(sqlR("Cena_MJ_PoSleve") & "")))
                    nm_Celkem_PoSleve_BezDPH.Value = IIf(Not ConvertToAbsolute, Database.cSysnum(sqlR("Cena_Celkem_PoSleve") & ""), Math.Abs(Database.cSysnum(sqlR("Cena_Celkem_PoSleve") & "")))

                    nmeSlevaCastka.Value = Database.cSysnum(sqlR("Sleva_Castka") & "")
                End If

                nmeSlevaProc.Value = Database.cSysnum(sqlR("Sleva_Procenta") & "") 'Sleva
            End If

            ' Backup after load po slevach
            BckCustomerPriceTotal = nm_Celkem_PoSleve_BezDPH.Value
            ' Backups reflect the values right after loading, so the change log in Ulozit compares
            ' against what the user first saw.
            BckCustomerPriceUnit = nm_MJ_PoSleve_BezDPH.Value

            BckEndPriceTotal = nm_Celkem_PredSlevou_BezDPH.Value
            BckEndPriceUnit = nm_MJ_PredSlevou_BezDPH.Value

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Database.Close(sqlR, cmd)
            ' Flags are set in Finally, so the control becomes active even when reading failed.
            Loaded = True
            LoadedFirstTime = True

            ' Refreshes the with-VAT editors from the loaded net values. Their own handlers ignore
            ' these writes because the editors are not focused.
            PrepocetDPH()

            'Povoluji nebo zakazuji tlacidla podle prav na prodejni ceny.
            SetButtonLayout()
        End Try

    End Sub

    ''' <summary>
    ''' Initialises a new item from explicit unit, VAT and rate values without reading the database.
    ''' It does not set the currencies or the exchange rate, and it leaves Loaded as it was, so on a
    ''' fresh control the recalculating handlers stay inactive.
    ''' </summary>
    Public Sub Nacist(ByVal IDMJednotky As Integer, ByVal IDDPH As Integer, ByVal DPHSazba As Integer, ByVal ExRateDivide As Boolean, ByVal IDPartner As Integer, ByVal IDPrijemce As Integer, ByVal IDProdukt As Integer, ByVal Typ As Doklady.Vydane.Enums.TypPolozky)
        iIDPartner = IDPartner
        iIDPrijemce = IDPrijemce
        Me.IDProdukt = IDProdukt
        iTyp = Typ

        Core.NETCore.Ciselniky.Ciselnik.FillList(20, cboMJednotky, 2, IDMJednotky, False, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
        Accounting.VAT.UI.FillListOfVATTaxes(cboSazbaDPH, IDDPH)
        nmDPHProcenta.Value = DPHSazba
        Me.ExRateDivide = ExRateDivide
        SetButtonLayout()
        ' Cash-register items start with quantity 1.
        If iTyp = Doklady.Vydane.Enums.TypPolozky.Pokladni Then
            nmeMnozstvi.Value = 1.0
        End If

        LoadedFirstTime = True
    End Sub

    ''' <summary>
    ''' Ulozeni polozky dokladu
    ''' </summary>
    ''' <param name="IDPolozka"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Ulozit(ByVal IDPolozka As Integer, ByVal Minusem As Boolean, ByVal NC As Double) As Boolean
        ' Writes net and gross prices in both currencies for the item IDPolozka, and returns False
        ' if validation or the update fails.
        Dim res As Boolean

        'Kontrola na prava.
        If (Not Minusem) Then
            ' Minus entries bypass the margin check.
            If (Not ValidatePrices) Then Return False
        End If

        Dim Old As New Logger.MultiValuePair 'Log hodnot pred ulozenim
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Database.Connection

        Try
            Dim CenaMj As Double = 0
            Dim CenaCelkem As Double = 0
            Dim CenaMjPoSleve As Double = 0
            Dim CenaCelkemPoSleve As Double = 0

            Dim Cena_MJ_Pult As Double = 0
            Dim Cena_Celkem_Pult As Double = 0
            Dim Cena_MJ_PoSleve_Pult As Double = 0
            Dim Cena_Celkem_PoSleve_Pult As Double = 0

            Dim CenaMjCizi As Double = 0
            Dim CenaCelkemCizi As Double = 0
            Dim CenaMjPoSleveCizi As Double = 0
            Dim CenaCelkemPoSleveCizi As Double = 0

            Dim Cena_MJ_Cizi As Double = 0
            Dim Cena_Celkem_Cizi As Double = 0
            Dim Cena_MJ_PoSleve_Cizi As Double = 0
            Dim Cena_Celkem_PoSleve_Cizi As Double = 0

            Dim CenaMjBezDph As Double
            Dim CenaCelkemBezDph As Double
            Dim CenaMjBezDphCizi As Double
            Dim CenaCelkemBezDphCizi As Double

            Dim SlevaCastka As Double = 0
            Dim SlevaCastkaCizi As Double = 0

            ' Foreign branch: the editors hold foreign amounts, and the operation-currency amounts
            ' are derived from them by the rate.
            If (iIDMenaCizi > 0 And iIDMena <> iIDMenaCizi) Then

                CenaMjCizi = nm_MJ_PredSlevou_BezDPH.Value
                CenaCelkemCizi = nm_Celkem_PredSlevou_BezDPH.Value
                CenaMjPoSleveCizi = nm_MJ_PoSleve_BezDPH.Value
                CenaCelkemPoSleveCizi = nm_Celkem_PoSleve_BezDPH.Value


                ' cena s DPH - Cizi
                Cena_MJ_Cizi = Math.Round(CenaMjCizi * (1 + (DPHSazba / 100)), Ixleza.Controls.UI.CurrencyDigits)

                ' Example: a net foreign unit price of 10 at 20 % VAT rounds to 12, and a quantity
                ' of 3 gives 36. The totals multiply the rounded unit price, so they are not
                ' recomputed from the editor totals.
                Cena_Celkem_Cizi = Cena_MJ_Cizi * Me.Mnozstvi


                Cena_MJ_PoSleve_Cizi = Math.Round(CenaMjPoSleveCizi * (1 + (DPHSazba / 100)), Ixleza.Controls.UI.CurrencyDigits)
                Cena_Celkem_PoSleve_Cizi = Cena_MJ_PoSleve_Cizi * Me.Mnozstvi

                ' cena bez DPH - Kcs

                CenaMj = Math.Round(IIf(Not ExRateDivide, CenaMjCizi * iKurz, CenaMjCizi / iKurz), Ixleza.Controls.UI.CurrencyDigits)
                CenaCelkem = CenaMj * Me.Mnozstvi

                CenaMjPoSleve = Math.Round(IIf(Not ExRateDivide, CenaMjPoSleveCizi * iKurz, CenaMjPoSleveCizi / iKurz), Ixleza.Controls.UI.CurrencyDigits)
                CenaCelkemPoSleve = CenaMjPoSleve * Me.Mnozstvi

                ' cena s DPH - Kcs

                Cena_MJ_Pult = Math.Round(CenaMj * (1 + (DPHSazba / 100)), Ixleza.Controls.UI.CurrencyDigits)
                Cena_Celkem_Pult = Cena_MJ_Pult * Me.Mnozstvi

                Cena_MJ_PoSleve_Pult = Math.Round(CenaMjPoSleve * (1 + (DPHSazba / 100)), Ixleza.Controls.UI.CurrencyDigits)
                Cena_Celkem_PoSleve_Pult = Cena_MJ_PoSleve_Pult * Me.Mnozstvi


                ' The discount is taken from the shown totals and converted in the same direction
                ' as the prices.
                SlevaCastkaCizi = nm_Celkem_PredSlevou_BezDPH.Value - nm_Celkem_PoSleve_BezDPH.Value
                SlevaCastka = IIf(Not ExRateDivide, SlevaCastkaCizi * iKurz, SlevaCastkaCizi / iKurz)

            Else

                CenaMj = nm_MJ_PredSlevou_BezDPH.Value
                CenaCelkem = nm_Celkem_PredSlevou_BezDPH.Value
                CenaMjPoSleve = nm_MJ_PoSleve_BezDPH.Value
                CenaCelkemPoSleve = nm_Celkem_PoSleve_BezDPH.Value


                Cena_MJ_Pult = Math.Round(CenaMj * (1 + (DPHSazba / 100)), Ixleza.Controls.UI.CurrencyDigits)

                Cena_Celkem_Pult = Cena_MJ_Pult * Me.Mnozstvi

                Cena_MJ_PoSleve_Pult = Math.Round(CenaMjPoSleve * (1 + (DPHSazba / 100)), Ixleza.Controls.UI.CurrencyDigits)

                Cena_Celkem_PoSleve_Pult = Cena_MJ_PoSleve_Pult * Me.Mnozstvi

                ' cena bez DPH

                CenaMjCizi = Math.Round(IIf(Not ExRateDivide, CenaMj / iKurz, CenaMj * iKurz), Ixleza.Controls.UI.CurrencyDigits)
                CenaCelkemCizi = CenaMjCizi * Me.Mnozstvi

                CenaMjPoSleveCizi = Math.Round(IIf(Not ExRateDivide, CenaMjPoSleve / iKurz, CenaMjPoSleve * iKurz), Ixleza.Controls.UI.CurrencyDigits)
                CenaCelkemPoSleveCizi = CenaMjPoSleveCizi * Me.Mnozstvi

                Cena_MJ_Cizi = Math.Round(CenaMjCizi * (1 + (DPHSazba / 100)), Ixleza.Controls.UI.CurrencyDigits)
                Cena_Celkem_Cizi = Cena_MJ_Cizi * Me.Mnozstvi
                Cena_MJ_PoSleve_Cizi = Math.Round(CenaMjPoSleveCizi * (1 + (DPHSazba / 100)), Ixleza.Controls.UI.CurrencyDigits)
                Cena_Celkem_PoSleve_Cizi = Cena_MJ_PoSleve_Cizi * Me.Mnozstvi
                SlevaCastka = nm_Celkem_PredSlevou_BezDPH.Value - nm_Celkem_PoSleve_BezDPH.Value
                SlevaCastkaCizi = IIf(Not ExRateDivide, SlevaCastka / iKurz, SlevaCastka * iKurz)

            End If

            ' ak je minus, tak natvrdo v zapornach
            CenaMj = IIf(Minusem, CenaMj * -1, CenaMj)
            ' Signs are flipped only after all derivations, so the VAT differences computed below
            ' also come out negative for minus entries.
            CenaCelkem = IIf(Minusem, CenaCelkem * -1, CenaCelkem)

            CenaMjPoSleve = IIf(Minusem, CenaMjPoSleve * -1, CenaMjPoSleve)
            CenaCelkemPoSleve = IIf(Minusem, CenaCelkemPoSleve * -1, CenaCelkemPoSleve)

            Cena_MJ_Pult = IIf(Minusem, Cena_MJ_Pult * -1, Cena_MJ_Pult)
            Cena_Celkem_Pult = IIf(Minusem, Cena_Celkem_Pult * -1, Cena_Celkem_Pult)

            Cena_MJ_PoSleve_Pult = IIf(Minusem, Cena_MJ_PoSleve_Pult * -1, Cena_MJ_PoSleve_Pult)
            Cena_Celkem_PoSleve_Pult = IIf(Minusem, Cena_Celkem_PoSleve_Pult * -1, Cena_Celkem_PoSleve_Pult)

            CenaMjCizi = IIf(Minusem, CenaMjCizi * -1, CenaMjCizi)
            CenaCelkemCizi = IIf(Minusem, CenaCelkemCizi * -1, CenaCelkemCizi)
            CenaMjPoSleveCizi = IIf(Minusem, CenaMjPoSleveCizi * -1, CenaMjPoSleveCizi)
            CenaCelkemPoSleveCizi = IIf(Minusem, CenaCelkemPoSleveCizi * -1, CenaCelkemPoSleveCizi)

            Cena_MJ_Cizi = IIf(Minusem, Cena_MJ_Cizi * -1, Cena_MJ_Cizi)
            Cena_Celkem_Cizi = IIf(Minusem, Cena_Celkem_Cizi * -1, Cena_Celkem_Cizi)
            Cena_MJ_PoSleve_Cizi = IIf(Minusem, Cena_MJ_PoSleve_Cizi * -1, Cena_MJ_PoSleve_Cizi)
            Cena_Celkem_PoSleve_Cizi = IIf(Minusem, Cena_Celkem_PoSleve_Cizi * -1, Cena_Celkem_PoSleve_Cizi)

            ' These hold the VAT amount (gross after discount minus net after discount). For
            ' example, 12 − 10 gives 2 per unit.
            CenaMjBezDph = (Cena_MJ_PoSleve_Pult - CenaMjPoSleve)
            CenaCelkemBezDph = (Cena_Celkem_PoSleve_Pult - CenaCelkemPoSleve)

            CenaMjBezDphCizi = (Cena_MJ_PoSleve_Cizi - CenaMjPoSleveCizi)
            CenaCelkemBezDphCizi = (Cena_Celkem_PoSleve_Cizi - CenaCelkemPoSleveCizi)

            'sql
            cmd.CommandText = "UPDATE     DOKLADY_Polozky SET " & _
                              "             ID_MJednotka=" & IDMJednotky & ", " & _
                              "                   ID_DPH=" & IDDPH & ", " & _
                              "                   DPHSazba=" & Database.cSQLnum(DPHSazba) & ", " & _
                              "                   Mnozstvi_Vydej=" & Database.cSQLnum(Me.Mnozstvi * IIf(Minusem, -1, 1)) & ", " & _
                              "                   Sleva_Procenta=" & Database.cSQLnum(DiscountPercent) & ", " & _
                              "                   Cena_MJ_Pult=" & Database.cSQLnum(CenaMj) & ", " & _
                              "                   Cena_MJ=" & Database.cSQLnum(CenaMj) & ", " & _
                              "                   Cena_MJ_Cizi=" & Database.cSQLnum(CenaMjCizi) & ", " & _
                              "                   Cena_Celkem=" & Database.cSQLnum(CenaCelkem) & ", " & _
                              "                   Cena_Celkem_Cizi=" & Database.cSQLnum(CenaCelkemCizi) & ", " & _
                              "                   Cena_MJ_DPH=" & Database.cSQLnum(CenaMjBezDph) & ", " & _
                              "                   Cena_Celkem_DPH=" & Database.cSQLnum(CenaCelkemBezDph) & ", " & _
                              "                   Cena_Celkem_DPH_Cizi=" & Database.cSQLnum(CenaCelkemBezDphCizi) & ", " & _
                              "                   Cena_MJ_PoSleve=" & Database.cSQLnum(CenaMjPoSleve) & ", " & _
                              "                   Cena_MJ_PoSleve_Cizi=" & Database.cSQLnum(CenaMjPoSleveCizi) & ", " & _
                              "                   Cena_Celkem_PoSleve=" & Database.cSQLnum(CenaCelkemPoSleve) & ", " & _
                              "                   Cena_Celkem_PoSleve_Cizi=" & Database.cSQLnum(CenaCelkemPoSleveCizi) & ", " & _
                              "                   Sleva_Castka=" & Database.cSQLnum(SlevaCastka) & ", " & _
                              "                   Sleva_Castka_Cizi=" & Database.cSQLnum(SlevaCastkaCizi) & ", " & _
                              "                   " & IIf(Minusem, " Cena_MJ_Nakupni=" & Database.cSQLnum(Math.Abs(NC)) & ", ", "") & " " & _
                              "                   Kurz=" & Database.cSQLnum(iKurz) & " " & _
                              "WHERE      ID=" & IDPolozka

            ' Column Cena_MJ_Pult receives the net CenaMj, the same as Cena_MJ. The gross Pult
            ' variables only feed the VAT amounts. Quantity is negated for minus entries, which
            ' also write Cena_MJ_Nakupni as the absolute NC.
            cmd.ExecuteNonQuery()
            res = True
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            res = False
        Finally
            Database.Close(cmd)

            ' Ulozeny vsechny polozky -> ulozit log
            Using L As New Logger(iIDPolozka, Me.LogItemType)
                ' The log runs in Finally, after a failed update too. It is keyed by the item ID
                ' stored by Nacist rather than the IDPolozka parameter. It compares the Nacist
                ' backups with the current unit prices.
                L.Add(ChangeLog.Enums.RecordChangeValueType.Cislo, BckCustomerPriceUnit, nm_MJ_PoSleve_BezDPH.Value, TSaver.TranslateObject("PC"))
                L.Add(ChangeLog.Enums.RecordChangeValueType.Cislo, BckEndPriceUnit, nm_MJ_PredSlevou_BezDPH.Value, TSaver.TranslateObject("MOC"))
                L.SaveLog()
            End Using

        End Try


        ' True only when ExecuteNonQuery completed without an exception.
        Return res

    End Function


#End Region

    Private Sub cboMJednotky_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles cboMJednotky.EditorButtonClick
        Dim objCntrResponse As Core.CoreOld.structure_CntrResponse


        ' Only the "Get" editor button opens the unit codelist picker.
        If e.Button.Key = "Get" Then
            Dim objCiselnik As New Core.Ciselniky.Ciselnik
            objCntrResponse = Core.Ciselniky.Ciselnik.GetCiselnik(20, 1, Nothing, "")
            If objCntrResponse.cn_ID <> -1 Then
                ' A cn_ID of -1 means nothing was picked, so the list and its selection stay
                ' unchanged.
                Core.NETCore.Ciselniky.Ciselnik.FillList(20, cboMJednotky, 1, objCntrResponse.cn_ID, False, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
            End If
        End If

    End Sub


    Private Sub cboSazbaDPH_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSazbaDPH.ValueChanged
        If Not Loaded Then Exit Sub

        ' This assignment happens while Loaded is still True, so nmDPHProcenta_ValueChanged runs
        ' its own recalculation first; the block below then repeats it.
        nmDPHProcenta.Value = Accounting.VAT.UI.GetDPHValue(cboSazbaDPH.SelectedItem.DataValue, iIDPartner)

        Loaded = False
        Try
            ' Shared recalculation chain: unit price × quantity gives the total, the unit price
            ' reduced by the percent gives the after-discount unit, and the difference of the
            ' totals gives the discount amount.
            nm_Celkem_PredSlevou_BezDPH.Value = nm_MJ_PredSlevou_BezDPH.Value * nmeMnozstvi.Value
            nm_MJ_PoSleve_BezDPH.Value = nm_MJ_PredSlevou_BezDPH.Value * (1 - (nmeSlevaProc.Value / 100))
            nm_Celkem_PoSleve_BezDPH.Value = nm_MJ_PoSleve_BezDPH.Value * nmeMnozstvi.Value
            nmeSlevaCastka.Value = nm_Celkem_PredSlevou_BezDPH.Value - nm_Celkem_PoSleve_BezDPH.Value

            PrepocetDPH()
        Catch
        End Try

        Loaded = True

    End Sub

    Private Sub nmDPHProcenta_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmDPHProcenta.ValueChanged
        If Not Loaded Then Exit Sub
        Loaded = False
        Try
            ' Net prices do not depend on the VAT rate. The chain re-derives them from the unit
            ' price, and only PrepocetDPH produces new with-VAT values.
            nm_Celkem_PredSlevou_BezDPH.Value = nm_MJ_PredSlevou_BezDPH.Value * nmeMnozstvi.Value
            nm_MJ_PoSleve_BezDPH.Value = nm_MJ_PredSlevou_BezDPH.Value * (1 - (nmeSlevaProc.Value / 100))
            nm_Celkem_PoSleve_BezDPH.Value = nm_MJ_PoSleve_BezDPH.Value * nmeMnozstvi.Value
            nmeSlevaCastka.Value = nm_Celkem_PredSlevou_BezDPH.Value - nm_Celkem_PoSleve_BezDPH.Value

            PrepocetDPH()
        Catch
        End Try

        Loaded = True
    End Sub

#Region "Ovladani nabidky ceny"

    Public Event MnozstviChanged(ByRef Value As Double)

    Private Sub nmeMnozstvi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmeMnozstvi.ValueChanged
        If Not Loaded Then Exit Sub
        Loaded = False
        Try
            ' Example: unit price 100, quantity 3 and 10 % discount give total 300, after-discount
            ' unit 90, after-discount total 270 and discount 30.
            nm_Celkem_PredSlevou_BezDPH.Value = nm_MJ_PredSlevou_BezDPH.Value * nmeMnozstvi.Value
            nm_MJ_PoSleve_BezDPH.Value = nm_MJ_PredSlevou_BezDPH.Value * (1 - (nmeSlevaProc.Value / 100))
            nm_Celkem_PoSleve_BezDPH.Value = nm_MJ_PoSleve_BezDPH.Value * nmeMnozstvi.Value
            nmeSlevaCastka.Value = nm_Celkem_PredSlevou_BezDPH.Value - nm_Celkem_PoSleve_BezDPH.Value

            PrepocetDPH()
        Catch
        End Try

        Loaded = True

        ' Raised after Loaded is restored, so a subscriber that changes the editors triggers the
        ' normal recalculation.
        RaiseEvent MnozstviChanged(nmeMnozstvi.Value)
    End Sub

#Region " Cena celkem "
    Private Sub nmeCenaCelkem_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Celkem_PredSlevou_BezDPH.ValueChanged
        ' With zero quantity the total cannot be split per unit, so the edit is left without any
        ' recalculation.
        If (Not Loaded) Or (nmeMnozstvi.Value = 0.0) Then Exit Sub
        Loaded = False
        Try
            ' Example: a total of 300 over quantity 3 gives a unit price of 100, from which the
            ' after-discount values follow.
            If nmeMnozstvi.Value <> 0.0 Then nm_MJ_PredSlevou_BezDPH.Value = nm_Celkem_PredSlevou_BezDPH.Value / nmeMnozstvi.Value Else nm_MJ_PredSlevou_BezDPH.Value = nm_Celkem_PredSlevou_BezDPH.Value

            nm_MJ_PoSleve_BezDPH.Value = nm_MJ_PredSlevou_BezDPH.Value * (1 - (nmeSlevaProc.Value / 100))
            nm_Celkem_PoSleve_BezDPH.Value = nm_MJ_PoSleve_BezDPH.Value * nmeMnozstvi.Value
            nmeSlevaCastka.Value = nm_Celkem_PredSlevou_BezDPH.Value - nm_Celkem_PoSleve_BezDPH.Value

            PrepocetDPH()
        Catch
        End Try

        ' Price edits made after the first load mark the item for the margin check in
        ' ValidatePrices.
        If LoadedFirstTime Then ValueChanged = True
        Loaded = True
    End Sub
#End Region

    Private Sub nm_MJ_PredSlevou_BezDPH_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_MJ_PredSlevou_BezDPH.ValueChanged
        ' Same zero-quantity guard as the total handler, which keeps the unit edits consistent
        ' with it.
        If (Not Loaded) Or (nmeMnozstvi.Value = 0.0) Then Exit Sub

        Loaded = False
        Try
            nm_Celkem_PredSlevou_BezDPH.Value = nm_MJ_PredSlevou_BezDPH.Value * nmeMnozstvi.Value
            nm_MJ_PoSleve_BezDPH.Value = nm_MJ_PredSlevou_BezDPH.Value * (1 - (nmeSlevaProc.Value / 100))
            nm_Celkem_PoSleve_BezDPH.Value = nm_MJ_PoSleve_BezDPH.Value * nmeMnozstvi.Value
            nmeSlevaCastka.Value = nm_Celkem_PredSlevou_BezDPH.Value - nm_Celkem_PoSleve_BezDPH.Value

            PrepocetDPH()
        Catch
        End Try

        If LoadedFirstTime Then ValueChanged = True
        Loaded = True
    End Sub

    Private Sub nmeSlevaCastka_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmeSlevaCastka.ValueChanged
        If (Not Loaded) Or (nmeMnozstvi.Value = 0.0) Then Exit Sub

        Loaded = False
        Try
            'Protoze jsou numericke, pak 0EUR = 0Kc a stornobloky ktere zacinaji minusem bych se mel zbavit
            If (nmeSlevaCastka.Value >= 0.0) And (nm_Celkem_PredSlevou_BezDPH.Value >= 0) Or _
                (nmeSlevaCastka.Value < 0.0) And (nm_Celkem_PredSlevou_BezDPH.Value < 0.0) Then

                ' Example: a discount of 15 on a before-discount total of 100 gives 15 %. A total
                ' of 0 or below gives 0 %.
                nmeSlevaProc.Value = IIf(nm_Celkem_PredSlevou_BezDPH.Value > 0, (nmeSlevaCastka.Value / nm_Celkem_PredSlevou_BezDPH.Value) * 100, 0)
            Else
                ' Mixed signs give a negative percent. For example, a discount of −15 on 100 gives
                ' −15 %, which raises the after-discount price.
                nmeSlevaProc.Value = IIf(nm_Celkem_PredSlevou_BezDPH.Value > 0, Math.Abs(nmeSlevaCastka.Value) / nm_Celkem_PredSlevou_BezDPH.Value * 100 * -1, 0)
            End If

            ' The before-discount total is re-derived from the unit price, so the discount amount
            ' only drives the percent. The amount editor is then left as typed.
            nm_Celkem_PredSlevou_BezDPH.Value = nm_MJ_PredSlevou_BezDPH.Value * nmeMnozstvi.Value
            nm_MJ_PoSleve_BezDPH.Value = nm_MJ_PredSlevou_BezDPH.Value * (1 - (nmeSlevaProc.Value / 100))
            nm_Celkem_PoSleve_BezDPH.Value = nm_MJ_PoSleve_BezDPH.Value * nmeMnozstvi.Value

            PrepocetDPH()
        Catch
        End Try

        If LoadedFirstTime Then ValueChanged = True
        Loaded = True
    End Sub

    Private Sub nm_MJ_PoSleve_BezDPH_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_MJ_PoSleve_BezDPH.ValueChanged
        If (Not Loaded) Or (nmeMnozstvi.Value = 0.0) Then Exit Sub


        Loaded = False
        Try
            ' Example: an after-discount unit of 80 with quantity 2 against a before-discount
            ' total of 200 gives a total of 160, a discount of 40 and 20 %.
            nm_Celkem_PoSleve_BezDPH.Value = nm_MJ_PoSleve_BezDPH.Value * nmeMnozstvi.Value


            nmeSlevaCastka.Value = nm_Celkem_PredSlevou_BezDPH.Value - nm_Celkem_PoSleve_BezDPH.Value


            'Protoze jsou numericke, pak 0EUR = 0Kc a stornobloky ktere zacinaji minusem bych se mel zbavit
            If (nmeSlevaCastka.Value >= 0.0) And (nm_Celkem_PredSlevou_BezDPH.Value >= 0) Or _
               (nmeSlevaCastka.Value < 0.0) And (nm_Celkem_PredSlevou_BezDPH.Value < 0.0) Then

                nmeSlevaProc.Value = IIf(nm_Celkem_PredSlevou_BezDPH.Value > 0, (nmeSlevaCastka.Value / nm_Celkem_PredSlevou_BezDPH.Value) * 100, 0)
            Else
                nmeSlevaProc.Value = IIf(nm_Celkem_PredSlevou_BezDPH.Value > 0, Math.Abs(nmeSlevaCastka.Value) / nm_Celkem_PredSlevou_BezDPH.Value * 100 * -1, 0)
            End If

            nm_Celkem_PredSlevou_BezDPH.Value = nm_MJ_PredSlevou_BezDPH.Value * nmeMnozstvi.Value

            PrepocetDPH()
        Catch
        End Try

        If LoadedFirstTime Then ValueChanged = True
        Loaded = True
    End Sub

    Private Sub nm_Celkem_PoSleve_BezDPH_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Celkem_PoSleve_BezDPH.ValueChanged
        If (Not Loaded) Or (nmeMnozstvi.Value = 0.0) Then Exit Sub

        Loaded = False
        Try
            ' Example: an after-discount total of 160 over quantity 2 gives a unit of 80. The
            ' discount amount and percent then follow as in the unit handler.
            nm_MJ_PoSleve_BezDPH.Value = nm_Celkem_PoSleve_BezDPH.Value / nmeMnozstvi.Value


            nmeSlevaCastka.Value = nm_Celkem_PredSlevou_BezDPH.Value - nm_Celkem_PoSleve_BezDPH.Value

            'Protoze jsou numericke, pak 0EUR = 0Kc a stornobloky ktere zacinaji minusem bych se mel zbavit
            If (nmeSlevaCastka.Value >= 0.0) And (nm_Celkem_PredSlevou_BezDPH.Value >= 0) Or _
               (nmeSlevaCastka.Value < 0.0) And (nm_Celkem_PredSlevou_BezDPH.Value < 0.0) Then

                nmeSlevaProc.Value = IIf(nm_Celkem_PredSlevou_BezDPH.Value > 0, (nmeSlevaCastka.Value / nm_Celkem_PredSlevou_BezDPH.Value) * 100, 0)
            Else
                nmeSlevaProc.Value = IIf(nm_Celkem_PredSlevou_BezDPH.Value > 0, Math.Abs(nmeSlevaCastka.Value) / nm_Celkem_PredSlevou_BezDPH.Value * 100 * -1, 0)
            End If

            nm_Celkem_PredSlevou_BezDPH.Value = nm_MJ_PredSlevou_BezDPH.Value * nmeMnozstvi.Value

            PrepocetDPH()
        Catch
        End Try

        If LoadedFirstTime Then ValueChanged = True
        Loaded = True
    End Sub

    Private Sub nmeSlevaProc_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmeSlevaProc.ValueChanged
        If (Not Loaded) Or (nmeMnozstvi.Value = 0.0) Then Exit Sub

        Loaded = False

        Try
            nm_Celkem_PredSlevou_BezDPH.Value = nm_MJ_PredSlevou_BezDPH.Value * nmeMnozstvi.Value
            ' Example: a unit price of 100 with 10 % gives an after-discount unit of 90.
            nm_MJ_PoSleve_BezDPH.Value = nm_MJ_PredSlevou_BezDPH.Value * (1 - (nmeSlevaProc.Value / 100))
            nm_Celkem_PoSleve_BezDPH.Value = nm_MJ_PoSleve_BezDPH.Value * nmeMnozstvi.Value
            nmeSlevaCastka.Value = nm_Celkem_PredSlevou_BezDPH.Value - nm_Celkem_PoSleve_BezDPH.Value

            PrepocetDPH()
        Catch
        End Try

        If LoadedFirstTime Then ValueChanged = True
        Loaded = True
    End Sub

    ''' <summary>
    ''' Fills the four with-VAT editors from the net editors and the VAT percent. It is called
    ''' inside each handler while Loaded is False, so these writes start no further recalculation.
    ''' </summary>
    Private Sub PrepocetDPH()

        Select Case Localization.CountryOptions.O.DocumentsCountryModel

            Case CountryModel.CMSlovakia

                'Tady mam cenu neco mezi ale nevypocteno inverse.
                nm_MJ_PredSlevou_sDPH.Value = Core.CoreOld.NUMERIC_DPH_Vypocet(nm_MJ_PredSlevou_BezDPH.Value, nmDPHProcenta.Value).Celkem
                nm_Celkem_PredSlevou_sDPH.Value = nm_MJ_PredSlevou_sDPH.Value * nmeMnozstvi.Value

                nm_MJ_PoSleve_sDPH.Value = Core.CoreOld.NUMERIC_DPH_Vypocet(nm_MJ_PoSleve_BezDPH.Value, nmDPHProcenta.Value).Celkem
                ' In the Slovak model, the VAT step is applied to the after-discount net total
                ' (unit × quantity) rather than multiplying the gross unit. Rounding inside
                ' NUMERIC_DPH_Vypocet therefore applies once to the whole line.
                nm_Celkem_PoSleve_sDPH.Value = Core.CoreOld.NUMERIC_DPH_Vypocet(nm_MJ_PoSleve_BezDPH.Value * nmeMnozstvi.Value, nmDPHProcenta.Value).Celkem

            Case Else

                nm_MJ_PredSlevou_sDPH.Value = Core.CoreOld.NUMERIC_DPH_Vypocet(nm_MJ_PredSlevou_BezDPH.Value, nmDPHProcenta.Value).Celkem
                nm_Celkem_PredSlevou_sDPH.Value = nm_MJ_PredSlevou_sDPH.Value * nmeMnozstvi.Value

                nm_MJ_PoSleve_sDPH.Value = Core.CoreOld.NUMERIC_DPH_Vypocet(nm_MJ_PoSleve_BezDPH.Value, nmDPHProcenta.Value).Celkem
                ' Elsewhere, the gross total is simply the gross unit price times the quantity.
                nm_Celkem_PoSleve_sDPH.Value = nm_MJ_PoSleve_sDPH.Value * nmeMnozstvi.Value

        End Select

    End Sub


    ''' <summary>
    ''' Lets the host reject a quantity. When Cancel comes back True, the editor takes the returned
    ''' Value.
    ''' </summary>
    Public Event ValidateMnozstvi(ByRef Cancel As Boolean, ByRef Value As Double)

    ''' <summary>
    ''' 15.9.2011 - Nema byt soucasti
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub nmeMnozstvi_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmeMnozstvi.Leave
        Dim Cancel As Boolean = False
        Dim Value As Double = nmeMnozstvi.Value
        ' Any replacement value is assigned to the editor, which then recalculates if Loaded is
        ' True.
        RaiseEvent ValidateMnozstvi(Cancel, Value)
        If Cancel Then nmeMnozstvi.Value = Value
    End Sub

    Private Sub nmeMnozstvi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nmeMnozstvi.KeyDown, nm_Celkem_PredSlevou_BezDPH.KeyDown, nm_MJ_PredSlevou_BezDPH.KeyDown, _
                                                                                                 nmeSlevaCastka.KeyDown, nm_MJ_PoSleve_BezDPH.KeyDown, nm_Celkem_PoSleve_BezDPH.KeyDown, _
                                                                                                 nmeSlevaProc.KeyDown, nm_Celkem_PredSlevou_sDPH.KeyDown, nm_MJ_PredSlevou_sDPH.KeyDown, _
                                                                                                 nm_Celkem_PoSleve_sDPH.KeyDown, nm_MJ_PoSleve_sDPH.KeyDown
        'Enter jako tab
        If e.KeyCode = Keys.Enter Then
            ' Enter moves forward like Tab without suppressing the key.
            SendKeys.Send("{TAB}")
        ElseIf e.KeyCode = Keys.Up Then
            ' Arrow keys are suppressed so the numeric editor does not act on them, and they move
            ' focus backward or forward instead.
            e.SuppressKeyPress = True
            SendKeys.Send("+{TAB}")
        ElseIf e.KeyCode = Keys.Down Then
            e.SuppressKeyPress = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub nmeMnozstvi_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmeMnozstvi.Enter, nm_Celkem_PredSlevou_BezDPH.Enter, nm_MJ_PredSlevou_BezDPH.Enter, _
                                                                                           nmeSlevaCastka.Enter, nm_MJ_PoSleve_BezDPH.Enter, nm_Celkem_PoSleve_BezDPH.Enter, _
                                                                                           nmeSlevaProc.Enter, nm_Celkem_PredSlevou_sDPH.Enter, nm_MJ_PredSlevou_sDPH.Enter, _
                                                                                           nm_Celkem_PoSleve_sDPH.Enter, nm_MJ_PoSleve_sDPH.Enter

        Try
            ' Selects the whole value on entry. A sender that does not implement INumericEditor is
            ' ignored.
            CType(sender, Ixleza.Controls.INumericEditor).SelectAll()
        Catch
        End Try
    End Sub

#End Region

    Public Overloads Sub Focus()
        'Nesmi volat zmeny
        If Not Loaded Then Exit Sub
        ' Selecting the quantity editor may raise events. Clearing Loaded keeps them from
        ' recalculating. An unloaded control is not focused at all.
        Loaded = False
        nmeMnozstvi.Select()
        Loaded = True
    End Sub


    Private Sub nm_MJ_PredSlevou_sDPH_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_MJ_PredSlevou_sDPH.ValueChanged
        Try
            If Not Loaded Then Exit Sub

            ' Only a value the user types is converted back. Programmatic writes from PrepocetDPH
            ' leave the net editor alone.
            If nm_MJ_PredSlevou_sDPH.Focused Then
                ' Example: a gross 121 at 21 % gives a net 100. Loaded is still True, so the net
                ' handler then recomputes totals, discount and the with-VAT fields.
                nm_MJ_PredSlevou_BezDPH.Value = nm_MJ_PredSlevou_sDPH.Value / (1 + (nmDPHProcenta.Value / 100))
            End If
        Catch
        End Try

    End Sub

    Private Sub nm_MJ_PoSleve_sDPH_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_MJ_PoSleve_sDPH.ValueChanged
        Try
            If Not Loaded Then Exit Sub

            If nm_MJ_PoSleve_sDPH.Focused Then
                ' Same back-conversion for the after-discount price, which then drives the
                ' discount through nm_MJ_PoSleve_BezDPH_ValueChanged.
                nm_MJ_PoSleve_BezDPH.Value = nm_MJ_PoSleve_sDPH.Value / (1 + (nmDPHProcenta.Value / 100))
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Set buttons layout
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetButtonLayout()
        ' Without the edit-price right, wholesale and retail items get every price and discount
        ' editor disabled; quantity, unit and VAT stay editable. Nothing here enables them again.
        If Not PriceAccess.HasEditPrice And (iTyp = Doklady.Vydane.Enums.TypPolozky.Velkoobchod Or iTyp = Doklady.Vydane.Enums.TypPolozky.Maloobchod) Then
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
    ''' Validate
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ValidatePrices() As Boolean
        ' These early returns accept the price when checks are off, when no product is set, when
        ' the user did not change a price, or when the item is not retail.
        If Not PriceAccess.PriceAccessEnabled Then Return True
        If Me.IDProdukt < 1 Then Return True
        If Not ValueChanged Then Return True
        If iTyp <> Doklady.Vydane.Enums.TypPolozky.Maloobchod Then Return True

        Dim Marze As Double
        Dim InfoMsg As String

        Dim CustPrice As InterfaceDefinition.RALMETEC.CatalogItemPrice = Core.Shared.NETCore.Ceny.Prodejni.Zakaznika.Cena(iIDPartner, iIDPrijemce, Me.IDProdukt, False)

        ' Margin is relative to the purchase price. For example, a purchase price of 80 and a sale
        ' of 100 give 25 %, and a sale of 70 gives −12.5 %.
        Marze = ((100 / CustPrice.CenaNakupniCizi) * (nm_MJ_PoSleve_BezDPH.Value - CustPrice.CenaNakupniCizi))

        ' With no purchase price a margin cannot be judged, so the price is accepted.
        If CustPrice.CenaNakupniCizi = 0 Then Return True

        InfoMsg = ""
        InfoMsg &= vbNewLine & "Nákupní cena: " & vbTab & Format(CustPrice.CenaNakupniCizi, "# ### ##0.00") & " " & CustPrice.CurrencyPayment
        InfoMsg &= vbNewLine & "Aktuální marže: " & vbTab & Format(Marze, "#0.00") & " %"
        InfoMsg &= vbNewLine & "Minimální marže: " & vbTab & Format(CustPrice.MinimalniMarzeProduktu, "#0.00") & " %"
        InfoMsg &= vbNewLine & "Referenční marže: " & vbTab & Format(CustPrice.MinimalniMarzeReferencni, "#0.00") & " %"


        ' Items on cash documents are accepted without the margin check.
        If Doklady.UniversalController.Druh(Doklady.Vydane.Polozka.IDDoklad(Me.iIDPolozka)) = Doklady.Vydane.Enums.Druhy.Pokladni Then
            'Pokud se jedna o pokladni doklad se z nej delat nemusi.
            Return True

        End If

        ' Checked in order: product minimum, then reference margin, then a negative margin. The
        ' first rule broken without the matching right shows the details and rejects the price.
        If (Database.cSysnum(Marze) < Database.cSysnum(CustPrice.MinimalniMarzeProduktu)) AndAlso (Not PriceAccess.HasEditPriceUnderMin) Then
            MsgBox(TSaver.TranslateObject("Nemáte oprávnění k prodeji pod minimální marži.") & vbNewLine & InfoMsg, MsgBoxStyle.Information)
            Return False
        ElseIf (Database.cSysnum(Marze) < Database.cSysnum(CustPrice.MinimalniMarzeReferencni)) AndAlso (Not PriceAccess.HasEditPriceUnderRef) Then
            MsgBox(TSaver.TranslateObject("Nemáte oprávnění k prodeji pod referenční marži marži.") & vbNewLine & InfoMsg, MsgBoxStyle.Information)
            Return False
        ElseIf Database.cSysnum(Marze) < 0 AndAlso (Not PriceAccess.HasEditPriceUnderSellPrice) Then
            MsgBox(TSaver.TranslateObject("Nemáte oprávnění k prodeji pod minimální nákupní cenu.") & vbNewLine & InfoMsg, MsgBoxStyle.Information)
            Return False
        End If
        Return True
    End Function
End Class
