Namespace NETCore.Partneri.Dodavatel
''' <summary>
''' Nastaveni dodavatele (sloupce SYSTEM_Kontakty): on-line sluzba, rozliseni kodu podle prefixu a
''' znacky, navyseni nakupnich cen a EDI.
''' </summary>
Public Class Dodavatel

    Private Shared Function Hodnota(ByVal ID As Integer, ByVal Sloupec As String) As Object
        Return Partner.Hodnota(ID, Sloupec)
    End Function

    Private Shared Sub Nastavit(ByVal ID As Integer, ByVal Sloupec As String, ByVal Value As Object)
        Partner.Nastavit(ID, Sloupec, Value)
    End Sub

    Public Shared Property OnlineWS(ByVal ID As Integer) As Boolean
        Get
            Return Val(Hodnota(ID, "OnlineWS") & "") <> 0
        End Get
        Set(ByVal Value As Boolean)
            Nastavit(ID, "OnlineWS", If(Value, 1, 0))
        End Set
    End Property

    Public Shared Property OnlineWSType(ByVal ID As Integer) As OnLine.Suppliers
        Get
            Return CType(CInt(Val(Hodnota(ID, "OnlineWSType") & "")), OnLine.Suppliers)
        End Get
        Set(ByVal Value As OnLine.Suppliers)
            Nastavit(ID, "OnlineWSType", CInt(Value))
        End Set
    End Property

    Public Shared Property OnlineWSUpdateOFFLine(ByVal ID As Integer) As Boolean
        Get
            Return Val(Hodnota(ID, "OnlineWSUpdateOFFLine") & "") <> 0
        End Get
        Set(ByVal Value As Boolean)
            Nastavit(ID, "OnlineWSUpdateOFFLine", If(Value, 1, 0))
        End Set
    End Property

    Public Shared Property UsePrefixResolution(ByVal ID As Integer) As Boolean
        Get
            Return Val(Hodnota(ID, "UsePrefixResolution") & "") <> 0
        End Get
        Set(ByVal Value As Boolean)
            Nastavit(ID, "UsePrefixResolution", If(Value, 1, 0))
        End Set
    End Property

    Public Shared Property UseBrandResolution(ByVal ID As Integer) As Boolean
        Get
            Return Val(Hodnota(ID, "UseBrandResolution") & "") <> 0
        End Get
        Set(ByVal Value As Boolean)
            Nastavit(ID, "UseBrandResolution", If(Value, 1, 0))
        End Set
    End Property

    Public Shared Property NavyseniNakupniCenyProcenta(ByVal ID As Integer) As Double
        Get
            Return Val(Hodnota(ID, "NavyseniNakupniCenyProcenta") & "")
        End Get
        Set(ByVal Value As Double)
            Nastavit(ID, "NavyseniNakupniCenyProcenta", Value)
        End Set
    End Property

    Public Shared Property EDIAvailability(ByVal ID As Integer) As Boolean
        Get
            Return Val(Hodnota(ID, "EDIAvailability") & "") <> 0
        End Get
        Set(ByVal Value As Boolean)
            Nastavit(ID, "EDIAvailability", If(Value, 1, 0))
        End Set
    End Property

    Public Shared Property EDIAutomatedOrderEnabled(ByVal ID As Integer) As Boolean
        Get
            Return Val(Hodnota(ID, "EDIAutomatedOrderEnabled") & "") <> 0
        End Get
        Set(ByVal Value As Boolean)
            Nastavit(ID, "EDIAutomatedOrderEnabled", If(Value, 1, 0))
        End Set
    End Property

    Public Shared Property EDIDontUseMinicross(ByVal ID As Integer) As Boolean
        Get
            Return Val(Hodnota(ID, "EDIDontUseMinicross") & "") <> 0
        End Get
        Set(ByVal Value As Boolean)
            Nastavit(ID, "EDIDontUseMinicross", If(Value, 1, 0))
        End Set
    End Property

    Public Shared Property EDIPercentCharge(ByVal ID As Integer) As Double
        Get
            Return Val(Hodnota(ID, "EDIPercentCharge") & "")
        End Get
        Set(ByVal Value As Double)
            Nastavit(ID, "EDIPercentCharge", Value)
        End Set
    End Property

    Public Shared Property EDISendCustomInfo(ByVal ID As Integer) As Boolean
        Get
            Return Val(Hodnota(ID, "EDISendCustomInfo") & "") <> 0
        End Get
        Set(ByVal Value As Boolean)
            Nastavit(ID, "EDISendCustomInfo", If(Value, 1, 0))
        End Set
    End Property

    Public Shared Property EDISupplierWSType(ByVal ID As Integer) As Integer
        Get
            Return CInt(Val(Hodnota(ID, "EDISupplierWSType") & ""))
        End Get
        Set(ByVal Value As Integer)
            Nastavit(ID, "EDISupplierWSType", Value)
        End Set
    End Property

    Public Shared Property EDIUseStrediskoLogin(ByVal ID As Integer) As Boolean
        Get
            Return Val(Hodnota(ID, "EDIUseStrediskoLogin") & "") <> 0
        End Get
        Set(ByVal Value As Boolean)
            Nastavit(ID, "EDIUseStrediskoLogin", If(Value, 1, 0))
        End Set
    End Property

    Public Shared Property EDIUseSupplierInternalCode(ByVal ID As Integer) As Boolean
        Get
            Return Val(Hodnota(ID, "EDIUseSupplierInternalCode") & "") <> 0
        End Get
        Set(ByVal Value As Boolean)
            Nastavit(ID, "EDIUseSupplierInternalCode", If(Value, 1, 0))
        End Set
    End Property

    ''' <summary>Vychozi zpusob importu dokladu EDI od dodavatele.</summary>
    Public Enum ImportType
        Undefined = 0
        Prijemka = 1
        Objednavka = 2
    End Enum

    Public Shared Property StandardDeliveryTakeBO(ByVal ID As Integer) As Boolean
        Get
            Return Val(Hodnota(ID, "StandardDeliveryTakeBO") & "") <> 0
        End Get
        Set(ByVal Value As Boolean)
            Nastavit(ID, "StandardDeliveryTakeBO", If(Value, 1, 0))
        End Set
    End Property

    Public Shared Property ReturnDays(ByVal ID As Integer) As Integer
        Get
            Return CInt(Val(Hodnota(ID, "ReturnDays") & ""))
        End Get
        Set(ByVal Value As Integer)
            Nastavit(ID, "ReturnDays", Value)
        End Set
    End Property

    Public Shared Property MergeWarehouseTo(ByVal ID As Integer) As Integer
        Get
            Return CInt(Val(Hodnota(ID, "MergeWarehouseTo") & ""))
        End Get
        Set(ByVal Value As Integer)
            Nastavit(ID, "MergeWarehouseTo", Value)
        End Set
    End Property

    Public Shared Property HideWhsOnEshop(ByVal ID As Integer) As Boolean
        Get
            Return Val(Hodnota(ID, "HideWhsOnEshop") & "") <> 0
        End Get
        Set(ByVal Value As Boolean)
            Nastavit(ID, "HideWhsOnEshop", If(Value, 1, 0))
        End Set
    End Property

    Public Shared Property DeliveryTermHours(ByVal ID As Integer) As Integer
        Get
            Return CInt(Val(Hodnota(ID, "DeliveryTermHours") & ""))
        End Get
        Set(ByVal Value As Integer)
            Nastavit(ID, "DeliveryTermHours", Value)
        End Set
    End Property

    Public Shared Property DeliveryTermDays(ByVal ID As Integer) As Integer
        Get
            Return CInt(Val(Hodnota(ID, "DeliveryTermDays") & ""))
        End Get
        Set(ByVal Value As Integer)
            Nastavit(ID, "DeliveryTermDays", Value)
        End Set
    End Property

    Public Shared Property EDIDefaultImportType(ByVal ID As Integer) As ImportType
        Get
            Return CType(CInt(Val(Hodnota(ID, "EDIDefaultImportType") & "")), ImportType)
        End Get
        Set(ByVal Value As ImportType)
            Nastavit(ID, "EDIDefaultImportType", CInt(Value))
        End Set
    End Property

    Public Shared Property BonusovySystem_IndividualniHodnota(ByVal ID As Integer) As Boolean
        Get
            Return Val(Hodnota(ID, "BonusovySystem_IndividualniHodnota") & "") <> 0
        End Get
        Set(ByVal Value As Boolean)
            Nastavit(ID, "BonusovySystem_IndividualniHodnota", If(Value, 1, 0))
        End Set
    End Property

    Public Shared Property BonusovySystem_BodovaHodnotaFaktura(ByVal ID As Integer) As Double
        Get
            Return Val(Hodnota(ID, "BonusovySystem_BodovaHodnotaFaktura") & "")
        End Get
        Set(ByVal Value As Double)
            Nastavit(ID, "BonusovySystem_BodovaHodnotaFaktura", Value)
        End Set
    End Property

    Public Shared Property BonusovySystem_BodovaHodnotaDobropis(ByVal ID As Integer) As Double
        Get
            Return Val(Hodnota(ID, "BonusovySystem_BodovaHodnotaDobropis") & "")
        End Get
        Set(ByVal Value As Double)
            Nastavit(ID, "BonusovySystem_BodovaHodnotaDobropis", Value)
        End Set
    End Property
    ''' <summary>Carove kody dodavatele: kolik znaku se na zacatku a na konci kodu nepouziva.</summary>
    Public Class BarCodes
        Public Shared Property NeplatneZnaky_Pocatek(ByVal ID As Integer) As Integer
            Get
                Return CInt(Val(Hodnota(ID, "BarCode_NeplatneZnaky_Pocatek") & ""))
            End Get
            Set(ByVal Value As Integer)
                Nastavit(ID, "BarCode_NeplatneZnaky_Pocatek", Value)
            End Set
        End Property

        Public Shared Property NeplatneZnaky_Konec(ByVal ID As Integer) As Integer
            Get
                Return CInt(Val(Hodnota(ID, "BarCode_NeplatneZnaky_Konec") & ""))
            End Get
            Set(ByVal Value As Integer)
                Nastavit(ID, "BarCode_NeplatneZnaky_Konec", Value)
            End Set
        End Property

        ''' <summary>Kod bez neplatnych znaku, ktere dodavatel ID pridava na zacatek a na konec.</summary>
        Public Shared Function UpravitKod(ByVal Kod As String, ByVal ID As Integer) As String
            Kod = Trim(Kod & "")
            Dim Pocatek As Integer = NeplatneZnaky_Pocatek(ID), Konec As Integer = NeplatneZnaky_Konec(ID)
            If Pocatek >= 0 AndAlso Konec >= 0 AndAlso Pocatek + Konec < Kod.Length Then Kod = Kod.Substring(Pocatek, Kod.Length - Pocatek - Konec)
            Return Kod
        End Function
    End Class

    ''' <summary>Poradi poli souboru polozek dodavatele pro import polozek (SYSTEM_Kontakty.ImportFields).</summary>
    Public Shared Property ImportFields(ByVal ID As Integer) As String
        Get
            Return Hodnota(ID, "ImportFields") & ""
        End Get
        Set(ByVal Value As String)
            Nastavit(ID, "ImportFields", Value)
        End Set
    End Property

End Class

''' <summary>Rozliseni kodu dodavatele, jak ho casti volaji primo z NETCore.Partneri.Dodavatel.</summary>
Public Module DodavatelRozliseni
    Public Function UsePrefixResolution(ByVal ID As Integer) As Boolean
        Return Dodavatel.UsePrefixResolution(ID)
    End Function

    Public Function UseBrandResolution(ByVal ID As Integer) As Boolean
        Return Dodavatel.UseBrandResolution(ID)
    End Function
End Module
End Namespace
