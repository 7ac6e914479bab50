' Holds one basket line as a serializable data holder with product and group ids and codes, text,
' unit, quantity, stock quantities, Akcni flags, and a family of Cena, Sleva and Priplatek figures
' in plain, _Cizi and _Cizi2 variants. Nearly every member is a plain field behind a get/set
' property, so the class does no pricing of its own. Whoever fills it must set the PoSleve, Sleva
' and most sDPH figures so they agree with each other. Only the plain and _Cizi sDPH unit prices
' are computed on read, from the net price and DPHSazba. The two stock quantities are clamped at
' zero when read. BasketAddItemResponse is a separate result holder with public fields for a
' basket id, a message and a response message id.
Imports System.Xml.Serialization
Imports InterfaceDefinition.RALMETEC.CatalogItem
Imports InterfaceDefinition.RALMETEC
Imports InterfaceDefinition.Marketing.Enums

Namespace RALMETECBasket
    ''' <summary>
    ''' Serializable covers the fields; fields marked NonSerialized are left out of formatter-based
    ''' serialization and come back as Nothing after deserialization, because their initializers do
    ''' not run then.
    ''' </summary>
    <Serializable()> _
    Public Class BasketItem

#Region "Private variables"
        ''' <summary>
        ''' Integer id fields default to -1 and keep it until a caller assigns one, so an item that
        ''' was never filled in can be recognised by -1.
        ''' </summary>
        Private _ID As Integer = -1
        Private _IDSkupina As Integer = -1
        Private _IDProdukt As Integer = -1
        Private _IDProduktOriginal As Integer = -1
        Private _ProduktOriginal As String = String.Empty
        Private _KodSkupiny As String = ""
        Private _KodProduktu As String = ""
        ''' <summary>
        ''' Unlike the other integer ids in this class, this one starts at 0 rather than -1, so a
        ''' check written for -1 will not see it as unset.
        ''' </summary>
        Private _IDSuppliedByVELVALOR As Integer = 0
        Private _KodOriginal As String = String.Empty
        Private _Znacka As String = ""
        Private _Transport As Boolean = False
        Private _Text As String = ""
        Private _Mj As String = ""
        Private _IDMena As Integer = -1
        Private _IDMenaCizi As Integer = -1
        Private _Mnozstvi As Double = 0.0
        ''' <summary>
        ''' Backing stores for the two stock quantities; they keep negative values as given, and
        ''' only the public getters turn those into 0.
        ''' </summary>
        Private iMnozstviSkladem As Double = 0.0
        Private iMnozstviSklademX As Double = 0.0
        ''' <summary>
        ''' Reached only through setInterniKod and getInterniKod, which are methods and so are not
        ''' picked up by XmlSerializer, and NonSerialized keeps it out of formatter output as well.
        ''' </summary>
        <NonSerialized()> Private InterniKod As String = String.Empty
        Private _AkcniCena As Boolean = False
        Private _AkcniBonus As Boolean = False
        Private _AkcniBonusIDAkce As Integer = -1
        Private _AkcniBonusIDSpec As Integer = -1
        ''' <summary>
        ''' Starts at the _NA member, matching the -1 defaults of the two AkcniBonus ids above until
        ''' a value is assigned.
        ''' </summary>
        Private _AkcniBonusEval As SpecItemEvaluationTypes = SpecItemEvaluationTypes._NA
        Private _CustomerItemID As Integer = -1
        Private _CustomerBranch As String = String.Empty

        ' returnableInfo options
        Private _ReturnInfoShow As ItemReturnInfoShowOptions = ItemReturnInfoShowOptions.Hidden

        ''' <summary>
        ''' Defaults to 1.0 rather than 0, so an item whose MinOrderMJ is never set still reports a
        ''' minimum of 1.
        ''' </summary>
        Private _MinOrderMJ As Double = 1.0
        Private _Cena_MJ As Double = 0.0
        Private _Cena_MJ_Cizi As Double = 0.0
        Private _Cena_MJ_Cizi2 As Double = 0.0
        ''' <summary>
        ''' Stored directly, unlike the plain and _Cizi sDPH unit prices, which are computed on
        ''' read; callers must set this one themselves.
        ''' </summary>
        Private _Cena_MJ_sDPH_Cizi2 As Double = 0.0
        ''' <summary>
        ''' All PoSleve prices, including their sDPH forms, are independent stored values; nothing
        ''' here derives them from Cena_MJ and the Sleva fields.
        ''' </summary>
        Private _Cena_MJ_PoSleve As Double = 0.0
        Private _Cena_MJ_PoSleve_Cizi As Double = 0.0
        Private _Cena_MJ_PoSleve_Cizi2 As Double = 0.0
        Private _Cena_MJ_PoSleve_sDPH As Double = 0.0
        Private _Cena_MJ_PoSleve_sDPH_Cizi As Double = 0.0
        Private _Cena_MJ_PoSleve_sDPH_Cizi2 As Double = 0.0
        Private _Sleva_Zaklad As Double = 0.0
        Private _Sleva_Zaklad_Cizi As Double = 0.0
        Private _Sleva_Navic As Double = 0.0
        Private _Sleva_Navic_Cizi As Double = 0.0
        Private _Sleva_Cizi2 As Double = 0.0
        Private _IDSazbaDPH As Integer = -1
        ''' <summary>
        ''' A percentage: 21 gives a factor of 1.21 in the computed sDPH prices.
        ''' </summary>
        Private _DPHSazba As Double = 0.0
        Private _Cena_Priplatek As Double = 0.0
        Private _Cena_Priplatek_Cizi As Double = 0.0
        Private _Cena_Priplatek_sDPH As Double = 0.0
        Private _Cena_Priplatek_sDPH_Cizi As Double = 0.0
        ''' <summary>
        ''' Created with two empty strings so that HistoryInfo is not Nothing on a freshly
        ''' constructed item.
        ''' </summary>
        Private _HistoryInfo As SearchHistoryItemDescriptor = New SearchHistoryItemDescriptor("", "")
        Private _ReturnsInfo As String = String.Empty
#End Region

        Public Property ID() As Integer
            Get
                Return Me._ID
            End Get
            Set(ByVal Value As Integer)
                Me._ID = Value
            End Set
        End Property

        Public Property IDSkupina() As Integer
            Get
                Return Me._IDSkupina
            End Get
            Set(ByVal Value As Integer)
                Me._IDSkupina = Value
            End Set
        End Property

        Public Property IDProdukt() As Integer
            Get
                Return Me._IDProdukt
            End Get
            Set(ByVal Value As Integer)
                Me._IDProdukt = Value
            End Set
        End Property

        Public Property IDProduktOriginal As Integer
            Get
                Return _IDProduktOriginal
            End Get
            Set(ByVal value As Integer)
                _IDProduktOriginal = value
            End Set
        End Property
        Public Property ProduktOriginal As String
            Get
                Return _ProduktOriginal
            End Get
            Set(ByVal value As String)
                _ProduktOriginal = value
            End Set
        End Property

        Public Property KodSkupiny() As String
            Get
                Return Me._KodSkupiny
            End Get
            Set(ByVal Value As String)
                Me._KodSkupiny = Value
            End Set
        End Property

        Public Property KodProduktu() As String
            Get
                Return Me._KodProduktu
            End Get
            Set(ByVal Value As String)
                Me._KodProduktu = Value
            End Set
        End Property

        Public Property IDSuppliedByVELVALOR() As Integer
            Get
                Return Me._IDSuppliedByVELVALOR
            End Get
            Set(ByVal Value As Integer)
                Me._IDSuppliedByVELVALOR = Value
            End Set
        End Property

        Public Property KodOriginal As String
            Get
                Return _KodOriginal
            End Get
            Set(ByVal value As String)
                _KodOriginal = value
            End Set
        End Property

        Public Property Znacka() As String
            Get
                Return Me._Znacka
            End Get
            Set(ByVal Value As String)
                Me._Znacka = Value
            End Set
        End Property

        Public Property Transport() As Boolean
            Get
                Return Me._Transport
            End Get
            Set(ByVal Value As Boolean)
                Me._Transport = Value
            End Set
        End Property

        Public Property Text() As String
            Get
                Return Me._Text
            End Get
            Set(ByVal Value As String)
                Me._Text = Value
            End Set
        End Property

        Public Property Mj() As String
            Get
                Return Me._Mj
            End Get
            Set(ByVal Value As String)
                Me._Mj = Value
            End Set
        End Property

        Public Property IDMena() As Integer
            Get
                Return Me._IDMena
            End Get
            Set(ByVal Value As Integer)
                Me._IDMena = Value
            End Set
        End Property

        Public Property IDMenaCizi() As Integer
            Get
                Return Me._IDMenaCizi
            End Get
            Set(ByVal Value As Integer)
                Me._IDMenaCizi = Value
            End Set
        End Property

        ''' <summary>
        ''' Stored as Double with no validation, so zero, negative and fractional quantities are
        ''' kept exactly as given.
        ''' </summary>
        Public Property Mnozstvi() As Double
            Get
                Return Me._Mnozstvi
            End Get
            Set(ByVal Value As Double)
                Me._Mnozstvi = Value
            End Set
        End Property

#Region "New stock policy oriented properties"
        Public Property AkcniCena() As Boolean
            Get
                Return Me._AkcniCena
            End Get
            Set(ByVal value As Boolean)
                Me._AkcniCena = value
            End Set
        End Property

        Public Property AkcniBonus() As Boolean
            Get
                Return Me._AkcniBonus
            End Get
            Set(ByVal value As Boolean)
                Me._AkcniBonus = value
            End Set
        End Property

        ''' <summary>
        ''' AkcniBonusIDAkce and AkcniBonusIDSpec stay -1 unless set, and no member here ties them
        ''' to the AkcniBonus flag.
        ''' </summary>
        Public Property AkcniBonusIDAkce() As Integer
            Get
                Return Me._AkcniBonusIDAkce
            End Get
            Set(ByVal Value As Integer)
                Me._AkcniBonusIDAkce = Value
            End Set
        End Property

        Public Property AkcniBonusIDSpec() As Integer
            Get
                Return Me._AkcniBonusIDSpec
            End Get
            Set(ByVal Value As Integer)
                Me._AkcniBonusIDSpec = Value
            End Set
        End Property

        Public Property AkcniBonusEval() As SpecItemEvaluationTypes
            Get
                Return Me._AkcniBonusEval
            End Get
            Set(ByVal value As SpecItemEvaluationTypes)
                Me._AkcniBonusEval = value
            End Set
        End Property

        Public Property CustomerItemID As Integer
            Get
                Return Me._CustomerItemID
            End Get
            Set(ByVal value As Integer)
                Me._CustomerItemID = value
            End Set
        End Property

        Public Property CustomerBranch As String
            Get
                Return Me._CustomerBranch
            End Get
            Set(ByVal value As String)
                Me._CustomerBranch = value
            End Set
        End Property
#End Region

        Public Property ReturnInfoShow As ItemReturnInfoShowOptions
            Get
                Return Me._ReturnInfoShow
            End Get
            Set(ByVal value As ItemReturnInfoShowOptions)
                Me._ReturnInfoShow = value
            End Set
        End Property

        ''' <summary>
        ''' The getter clamps negatives to 0 through IIf, whose Object result is converted back to
        ''' Double. A stored -3 reads as 0, while 2.5 reads as 2.5. The setter keeps the raw value,
        ''' so the backing field can still hold a negative.
        ''' </summary>
        Public Property MnozstviSkladem As Double
            Get
                Return IIf(iMnozstviSkladem < 0, 0, iMnozstviSkladem)
            End Get
            Set(ByVal value As Double)
                iMnozstviSkladem = value
            End Set
        End Property
        ''' <summary>
        ''' Same clamping as MnozstviSkladem, applied to its own backing field.
        ''' </summary>
        Public Property MnozstviSklademX As Double
            Get
                Return IIf(iMnozstviSklademX < 0, 0, iMnozstviSklademX)
            End Get
            Set(ByVal value As Double)
                iMnozstviSklademX = value
            End Set
        End Property

        Public Property MinOrderMJ() As Double
            Get
                Return Me._MinOrderMJ
            End Get
            Set(ByVal Value As Double)
                Me._MinOrderMJ = Value
            End Set
        End Property

        Public Property Cena_MJ() As Double
            Get
                Return Me._Cena_MJ
            End Get
            Set(ByVal Value As Double)
                Me._Cena_MJ = Value
            End Set
        End Property

        Public Property Cena_MJ_Cizi() As Double
            Get
                Return Me._Cena_MJ_Cizi
            End Get
            Set(ByVal Value As Double)
                Me._Cena_MJ_Cizi = Value
            End Set
        End Property

        Public Property Cena_MJ_Cizi2() As Double
            Get
                Return Me._Cena_MJ_Cizi2
            End Get
            Set(ByVal Value As Double)
                Me._Cena_MJ_Cizi2 = Value
            End Set
        End Property

        ''' <summary>
        ''' Recomputed on every read from Cena_MJ and DPHSazba, so it follows both. For example,
        ''' Cena_MJ 100 with DPHSazba 21 gives 100 * (1 + 21/100) = 121. Being read-only, it is
        ''' skipped by XmlSerializer.
        ''' </summary>
        Public ReadOnly Property Cena_MJ_sDPH() As Double
            Get
                Return Me.Cena_MJ * (1.0 + Me.DPHSazba / 100.0)
            End Get
        End Property

        ''' <summary>
        ''' Same formula applied to Cena_MJ_Cizi; the Cizi2 variant has no computed counterpart and
        ''' uses the stored Cena_MJ_sDPH_Cizi2 instead.
        ''' </summary>
        Public ReadOnly Property Cena_MJ_sDPH_Cizi() As Double
            Get
                Return Me.Cena_MJ_Cizi * (1.0 + Me.DPHSazba / 100.0)
            End Get
        End Property

        ''' <summary>
        ''' Changing Cena_MJ_Cizi2 or DPHSazba leaves this value unchanged, because it is not
        ''' derived from them.
        ''' </summary>
        Public Property Cena_MJ_sDPH_Cizi2() As Double
            Get
                Return Me._Cena_MJ_sDPH_Cizi2
            End Get
            Set(ByVal Value As Double)
                Me._Cena_MJ_sDPH_Cizi2 = Value
            End Set
        End Property

        ''' <summary>
        ''' Kept as given; setting Cena_MJ or any Sleva field afterwards does not update it.
        ''' </summary>
        Public Property Cena_MJ_PoSleve() As Double
            Get
                Return Me._Cena_MJ_PoSleve
            End Get
            Set(ByVal Value As Double)
                Me._Cena_MJ_PoSleve = Value
            End Set
        End Property

        Public Property Cena_MJ_PoSleve_Cizi() As Double
            Get
                Return Me._Cena_MJ_PoSleve_Cizi
            End Get
            Set(ByVal Value As Double)
                Me._Cena_MJ_PoSleve_Cizi = Value
            End Set
        End Property

        Public Property Cena_MJ_PoSleve_Cizi2() As Double
            Get
                Return Me._Cena_MJ_PoSleve_Cizi2
            End Get
            Set(ByVal Value As Double)
                Me._Cena_MJ_PoSleve_Cizi2 = Value
            End Set
        End Property

        Public Property Cena_MJ_PoSleve_sDPH() As Double
            Get
                Return Me._Cena_MJ_PoSleve_sDPH
            End Get
            Set(ByVal Value As Double)
                Me._Cena_MJ_PoSleve_sDPH = Value
            End Set
        End Property

        Public Property Cena_MJ_PoSleve_sDPH_Cizi() As Double
            Get
                Return Me._Cena_MJ_PoSleve_sDPH_Cizi
            End Get
            Set(ByVal Value As Double)
                Me._Cena_MJ_PoSleve_sDPH_Cizi = Value
            End Set
        End Property

        Public Property Cena_MJ_PoSleve_sDPH_Cizi2() As Double
            Get
                Return Me._Cena_MJ_PoSleve_sDPH_Cizi2
            End Get
            Set(ByVal Value As Double)
                Me._Cena_MJ_PoSleve_sDPH_Cizi2 = Value
            End Set
        End Property

        ''' <summary>
        ''' Sleva_Zaklad and Sleva_Navic are kept as separate figures, and no member here combines
        ''' them into one.
        ''' </summary>
        Public Property Sleva_Zaklad() As Double
            Get
                Return Me._Sleva_Zaklad
            End Get
            Set(ByVal Value As Double)
                Me._Sleva_Zaklad = Value
            End Set
        End Property

        Public Property Sleva_Zaklad_Cizi() As Double
            Get
                Return Me._Sleva_Zaklad_Cizi
            End Get
            Set(ByVal Value As Double)
                Me._Sleva_Zaklad_Cizi = Value
            End Set
        End Property

        Public Property Sleva_Navic() As Double
            Get
                Return Me._Sleva_Navic
            End Get
            Set(ByVal Value As Double)
                Me._Sleva_Navic = Value
            End Set
        End Property

        Public Property Sleva_Navic_Cizi() As Double
            Get
                Return Me._Sleva_Navic_Cizi
            End Get
            Set(ByVal Value As Double)
                Me._Sleva_Navic_Cizi = Value
            End Set
        End Property

        ''' <summary>
        ''' The Cizi2 variant has a single Sleva figure, where the plain and _Cizi variants each
        ''' have a Zaklad and a Navic one.
        ''' </summary>
        Public Property Sleva_Cizi2() As Double
            Get
                Return Me._Sleva_Cizi2
            End Get
            Set(ByVal Value As Double)
                Me._Sleva_Cizi2 = Value
            End Set
        End Property

        ''' <summary>
        ''' Independent of DPHSazba: setting this id does not change the rate used by the computed
        ''' sDPH prices.
        ''' </summary>
        Public Property IDSazbaDPH() As Integer
            Get
                Return Me._IDSazbaDPH
            End Get
            Set(ByVal Value As Integer)
                Me._IDSazbaDPH = Value
            End Set
        End Property

        ''' <summary>
        ''' Read by Cena_MJ_sDPH and Cena_MJ_sDPH_Cizi, so one change shifts both computed prices; a
        ''' value of 0 makes them equal to their net prices.
        ''' </summary>
        Public Property DPHSazba() As Double
            Get
                Return Me._DPHSazba
            End Get
            Set(ByVal Value As Double)
                Me._DPHSazba = Value
            End Set
        End Property

        ''' <summary>
        ''' The Priplatek sDPH forms are stored separately, not computed from this value and
        ''' DPHSazba as the unit prices are.
        ''' </summary>
        Public Property Cena_Priplatek() As Double
            Get
                Return Me._Cena_Priplatek
            End Get
            Set(ByVal Value As Double)
                Me._Cena_Priplatek = Value
            End Set
        End Property

        Public Property Cena_Priplatek_Cizi() As Double
            Get
                Return Me._Cena_Priplatek_Cizi
            End Get
            Set(ByVal Value As Double)
                Me._Cena_Priplatek_Cizi = Value
            End Set
        End Property

        Public Property Cena_Priplatek_sDPH() As Double
            Get
                Return Me._Cena_Priplatek_sDPH
            End Get
            Set(ByVal Value As Double)
                Me._Cena_Priplatek_sDPH = Value
            End Set
        End Property

        Public Property Cena_Priplatek_sDPH_Cizi() As Double
            Get
                Return Me._Cena_Priplatek_sDPH_Cizi
            End Get
            Set(ByVal Value As Double)
                Me._Cena_Priplatek_sDPH_Cizi = Value
            End Set
        End Property

        ''' <summary>
        ''' Can be set to Nothing, which removes the non-Nothing default the field initializer
        ''' provides.
        ''' </summary>
        Public Property HistoryInfo As SearchHistoryItemDescriptor
            Get
                Return Me._HistoryInfo
            End Get
            Set(ByVal value As SearchHistoryItemDescriptor)
                Me._HistoryInfo = value
            End Set
        End Property

        Public Property ReturnsInfo() As String
            Get
                Return _ReturnsInfo
            End Get
            Set(ByVal value As String)
                _ReturnsInfo = value
            End Set
        End Property

        ''' <summary>
        ''' Declared with four slots (indices 0 to 3), but the setter replaces the reference with
        ''' whatever array the caller passes, so its length is not fixed.
        ''' </summary>
        <NonSerialized()> Private iPellanexStavySkladu(3) As Integer
        ''' <summary>
        ''' Takes the caller's array by reference and does not copy it, so later changes the caller
        ''' makes to that array show up here.
        ''' </summary>
        Public Sub setPellanexStavySkladu(ByVal value As Integer())
            iPellanexStavySkladu = value
        End Sub
        ''' <summary>
        ''' Returns the stored reference itself, so a caller that edits its elements edits this
        ''' item's array.
        ''' </summary>
        Public Function getPellanexStavySkladu() As Integer()
            Return iPellanexStavySkladu
        End Function
        Public Sub setInterniKod(ByVal value As String)
            InterniKod = value
        End Sub
        Public Function getInterniKod() As String
            Return InterniKod
        End Function
    End Class

    ''' <summary>
    ''' BasketID starts at -1 and Message empty until the code that builds the response fills them
    ''' in.
    ''' </summary>
    Public Class BasketAddItemResponse

        'Must be public (columns)
        Public BasketID As Integer = -1
        Public Message As String = String.Empty
        ''' <summary>
        ''' Typed Object and initialised with a boxed -1, so it can hold any kind of value, and
        ''' readers must cast or compare it against its actual type.
        ''' </summary>
        Public ResponseMessageID As Object = -1
    End Class
End Namespace
