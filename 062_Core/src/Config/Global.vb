Imports System.Data.SqlClient

Namespace Config
''' <summary>
''' Globalni konfigurace dokladu (Z_SYSTEM_GLOBAL_SETTING): Documents.Output.O jsou volby
''' vydanych dokladu a prehledu zavazku a pohledavek.
''' </summary>
Public Class [Global]
    Public Class Documents
        Public Class Output
            Private Shared iO As New OutputOptions

            Public Shared ReadOnly Property O As OutputOptions
                Get
                    Return iO
                End Get
            End Property
        End Class
    End Class

    Public Class OutputOptions
        ''' <summary>
        ''' Od kdy prehledy zavazku, pohledavek a baliku pohledavek ukazuji doklady (datum v
        ''' SET_ID 100045006); nenastavene je 1. 1. 2000.
        ''' </summary>
        Public ReadOnly Property DebtPackagesStartDate As Date
            Get
                Core.[Shared].Service.VerifySetID(100045006, "01.01.2000")
                Dim v As String = Trim(NETCore.Database.Scalar("SELECT SET_VALUE FROM Z_SYSTEM_GLOBAL_SETTING WITH (NOLOCK) WHERE SET_ID=@ID", "@ID", 100045006) & "")
                If IsDate(v) Then Return CDate(v)
                Return New Date(2000, 1, 1)
            End Get
        End Property
        ''' <summary>
        ''' Zaokrouhleni castek dokladu v mene IDMena (-1: hlavni obchodni mena): na tolik mist, kolik
        ''' desetinnych mist ma format meny (a_Ciselnik.Val_3, napr. #,##0.00 na setiny).
        ''' </summary>
        Public Function RoundStyle(Optional ByVal IDMena As Integer = -1) As Utils.Enums.RoundStyle
            If IDMena < 1 Then IDMena = Setting.SettingForMenaKurz.HlavniObchodniMena
            Dim f As String = Trim(NETCore.Database.Scalar("SELECT Val_3 FROM a_Ciselnik WHERE ID=@ID", "@ID", IDMena) & "")
            Dim Mist As Integer = If(f.Contains("."), f.Length - f.IndexOf(".") - 1, 0)
            Return CType(Utils.Enums.RoundStyle.Jednotky + Math.Min(Mist, 3), Utils.Enums.RoundStyle)
        End Function
        ''' <summary>Smer zaokrouhleni castek dokladu v mene IDMena: matematicky.</summary>
        Public Function RoundType(Optional ByVal IDMena As Integer = -1) As Utils.Enums.RoundType
            Return Utils.Enums.RoundType.Matematicky
        End Function
        ''' <summary>Zakladni splatnost prevodem ve dnech (nastaveni BaseMaturityWireTransfer).</summary>
        Public Shared ReadOnly Property BaseMaturityWT As Integer
            Get
                Return CInt(Val(Core.NETCore.Database.Scalar("SELECT SET_VALUE FROM Z_SYSTEM_GLOBAL_SETTING WHERE SET_ID=@ID", "@ID", CLng(InterfaceDefinition.SettingsCodes.BaseMaturityWireTransfer)) & ""))
            End Get
        End Property

        ''' <summary>
        ''' Opravny doklad (dobropis) jen k vyfakturovanym polozkam (SET_ID 100045010; chybejici
        ''' radek = ne).
        ''' </summary>
        Public ReadOnly Property BlockCorrectionWithNonInvoicedItems As Boolean
            Get
                Return Val(NETCore.Database.Scalar("SELECT SET_VALUE FROM Z_SYSTEM_GLOBAL_SETTING WITH (NOLOCK) WHERE SET_ID=@ID", "@ID", 100045010) & "") <> 0
            End Get
        End Property

        ''' <summary>Marze polozky dokladu v %, pod kterou seznam polozek varuje (SET_ID 100045011; chybejici radek = 0, bez varovani).</summary>
        Public ReadOnly Property MarginVerifyPercent As Double
            Get
                Return Val(NETCore.Database.Scalar("SELECT SET_VALUE FROM Z_SYSTEM_GLOBAL_SETTING WITH (NOLOCK) WHERE SET_ID=@ID", "@ID", 100045011) & "")
            End Get
        End Property

        ''' <summary>
        ''' Jak se hradi korekce (opravny doklad) v rozvozove pokladne: vydajovym (2) nebo prijmovym (1)
        ''' pokladnim dokladem (SET_ID CorrectionPaymentConfimationType; chybejici radek = vydej).
        ''' </summary>
        Public ReadOnly Property CorrectionPaymentConfimationType As NETCore.Pokladna.Enums.TypPohybu
            Get
                Core.[Shared].Service.VerifySetID(CLng(InterfaceDefinition.SettingsCodes.CorrectionPaymentConfimationType), "2")
                Return CType(If(Val(NETCore.Database.Scalar("SELECT SET_VALUE FROM Z_SYSTEM_GLOBAL_SETTING WITH (NOLOCK) WHERE SET_ID=@ID", "@ID", CLng(InterfaceDefinition.SettingsCodes.CorrectionPaymentConfimationType)) & "") = 1, 1, 2), NETCore.Pokladna.Enums.TypPohybu)
            End Get
        End Property

        ''' <summary>Pokladni doklad k uhrade faktury se tiskne (SET_ID 100045012; chybejici radek = ne).</summary>
        Public ReadOnly Property PrintCashVoucher As Boolean
            Get
                Return Val(NETCore.Database.Scalar("SELECT SET_VALUE FROM Z_SYSTEM_GLOBAL_SETTING WITH (NOLOCK) WHERE SET_ID=@ID", "@ID", 100045012) & "") <> 0
            End Get
        End Property
        ''' <summary>Hodnota globalniho nastaveni SetID (Z_SYSTEM_GLOBAL_SETTING); chybejici radek = 0.</summary>
        Private Function Nastaveni(ByVal SetID As Integer) As Double
            Return Val(Replace(NETCore.Database.Scalar("SELECT SET_VALUE FROM Z_SYSTEM_GLOBAL_SETTING WITH (NOLOCK) WHERE SET_ID=@ID", "@ID", SetID) & "", ",", "."))
        End Function
        ''' <summary>Nejvyssi castka paragonu v hotovosti (SET_ID 100045020); 0 bez limitu.</summary>
        Public ReadOnly Property CashDocLimitParagon As Double
            Get
                Return Nastaveni(100045020)
            End Get
        End Property
        ''' <summary>Nejvyssi castka faktury za hotove (SET_ID 100045021); 0 bez limitu.</summary>
        Public ReadOnly Property CashDocLimitIvoice As Double
            Get
                Return Nastaveni(100045021)
            End Get
        End Property
        ''' <summary>DUZP vystavovanych dokladu je vzdy dnesni den (SET_ID 100045022).</summary>
        Public ReadOnly Property CurrentDayAsDateOfSupply As Boolean
            Get
                Return Nastaveni(100045022) <> 0
            End Get
        End Property
        ''' <summary>Smi se vystavit faktura se zapornou castkou (SET_ID 100045023).</summary>
        Public ReadOnly Property AllowCreateNegativInvoice As Boolean
            Get
                Return Nastaveni(100045023) <> 0
            End Get
        End Property
        ''' <summary>Smi se vystavit paragon se zapornou castkou (SET_ID 100045024).</summary>
        Public ReadOnly Property AllowCreateNegativParagon As Boolean
            Get
                Return Nastaveni(100045024) <> 0
            End Get
        End Property
        ''' <summary>Vydejka z pripravy expedice bere aktualni prodejni cenu misto ceny z objednavky (SET_ID 100008001).</summary>
        Public ReadOnly Property UpdateCustomerPriceOnDelivery As Boolean
            Get
                Return Nastaveni(100008001) <> 0
            End Get
        End Property
        ''' <summary>Paragon placeny kartou se pri tisku zapise jako uhrazeny (SET_ID 100045120; 052 Tisk_Paragon).</summary>
        Public ReadOnly Property SavePaymentViaCard As Boolean
            Get
                Return Nastaveni(100045120) <> 0
            End Get
        End Property
        ''' <summary>Realizace objednavek nevytvari mezikrok prikazu k expedici (SET_ID 100053220; 053 FrmVydejObjednavekInfo, 016 frmFinishBasket).</summary>
        Public ReadOnly Property DisableIntermediateExpedition As Boolean
            Get
                Return Nastaveni(100053220) <> 0
            End Get
        End Property
    End Class

    Public Class Enums
        ''' <summary>Model dokladu podle zeme firmy (vypocet DPH na dokladech): cesky, slovensky, polsky, srbsky.</summary>
        Public Enum CountryModel
            Cz = 0
            CR = 0
            Sk = 1
            CMSlovakia = 1
            Pl = 2
            RS = 3
            ' Model, v nemz se DPH celkem pocita z cele castky bez DPH (053 ctlCeny), jako slovensky.
            Enabled_without_VAT_numbers = CMSlovakia
        End Enum
    End Class
End Class
End Namespace
