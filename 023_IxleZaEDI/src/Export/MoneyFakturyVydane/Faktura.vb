' Holds one fixed set of values for export: text symbols and codes, several dates, rates, bases
' and tax amounts with a parallel Z-suffixed set plus a currency count and rate, address and
' registration strings, and six more amounts. Every value enters through the constructor and
' leaves through a read-only property of the same name. Nothing is computed, checked or converted
' along the way. Any relation between the amounts, such as a total matching its parts, is up to
' the caller. Faktury stores these objects keyed by the Doklad value.
Namespace Export.MoneyFakturyVydane
Public Class Faktura
    ''' <summary>
    ''' Each field starts with a default, but the constructor assigns every one of them. These
    ''' initial values, including the Now() timestamps below, are replaced before any property can
    ''' be read.
    ''' </summary>
    Private iDoklad As String = ""
    Private iPopis As String = ""
    ''' <summary>
    ''' Date fields have the same type as the System.DateTime constructor parameters, so values pass
    ''' through unchanged, time of day included.
    ''' </summary>
    Private iDatum As Date = Now()
    Private iPlneni As Date = Now()
    Private iSplatnost As Date = Now()
    Private iDatUct As Date = Now()
    Private iDatUplDPH As Date = Now()
    ''' <summary>
    ''' This field is declared before iParovaciSymbol, but the constructor takes _ParovaciSymbol
    ''' first and _UplDPHPol second. Both are Integer, so swapping the two arguments compiles
    ''' without error.
    ''' </summary>
    Private iUplDPHPol As Integer = 0
    Private iParovaciSymbol As Integer = 0

    Private iKonstSymbol As String = ""
    Private iKodDph As String = ""
    Private iVarSymbol As String = ""
    Private iUhradaText As String = ""
    Private iPredkontace As String = ""

    ''' <summary>
    ''' Rates, bases and tax amounts are stored exactly as given. For example, a base of 1000 at
    ''' rate 21 with a tax of 200 is kept as is, because nothing checks that a tax equals its base
    ''' times its rate.
    ''' </summary>
    Private iSazbaDphSnizena As Double = 0
    Private iSazbaDphZakladni As Double = 0
    Private iZakladDphSnizena As Double = 0
    Private iZakladDphZakladni As Double = 0
    Private iZakladDphNulova As Double = 0
    Private iDphSnizena As Double = 0
    Private iDphZakladni As Double = 0

    ''' <summary>
    ''' iCenaCelkem is an independent value and is never recomputed from the bases and taxes above.
    ''' </summary>
    Private iCenaCelkem As Double = 0

    ''' <summary>
    ''' Typ and Mena are free text, and no list of allowed values is enforced.
    ''' </summary>
    Private iTyp As String = ""
    Private iMena As String = ""
    Private iMenaPocet As Integer = 0

    Private iKurz As Double = 0
    ''' <summary>
    ''' The Z-suffixed amounts are separate fields and are not derived from the unsuffixed ones
    ''' through iKurz or iMenaPocet. With Kurz 25 and ZakladDphZakladni 100, ZakladDphZakladniZ
    ''' holds whatever the caller passed, not 2500 or 4.
    ''' </summary>
    Private iZakladDphSnizenaZ As Double = 0
    Private iZakladDphZakladniZ As Double = 0
    Private iZakladDphNulovaZ As Double = 0
    Private iDphSnizenaZ As Double = 0
    Private iDphZakladniZ As Double = 0

    Private iCenaCelkemZ As Double = 0


    ''' <summary>
    ''' Address and registration strings are copied without trimming and without any length or
    ''' format check.
    ''' </summary>
    Private iFirma As String = ""
    Private iUlice As String = ""
    Private iMesto As String = ""
    Private iPsc As String = ""
    Private iZeme As String = ""
    Private iIco As String = ""
    Private iDic As String = ""

    ''' <summary>
    ''' Each of these amounts has a plain and a V-prefixed form, and both are filled only from
    ''' constructor arguments.
    ''' </summary>
    Private iSluzbyBDph As Double = 0
    Private iVSluzbyBDph As Double = 0
    Private iZboziBDph As Double = 0
    Private iVZboziBDph As Double = 0
    Private iOdpocetSDph As Double = 0
    Private iVOdpocetSDph As Double = 0
    ''' <summary>
    ''' The properties have no setters, so after construction a Faktura's values can be read but not
    ''' changed from outside the class.
    ''' </summary>
    Public ReadOnly Property Doklad() As String
        Get
            Return iDoklad
        End Get
    End Property

    Public ReadOnly Property Popis() As String
        Get
            Return iPopis
        End Get
    End Property

    Public ReadOnly Property Datum() As Date
        Get
            Return iDatum
        End Get
    End Property

    Public ReadOnly Property Plneni() As Date
        Get
            Return iPlneni
        End Get
    End Property

    Public ReadOnly Property Splatnost() As Date
        Get
            Return iSplatnost
        End Get
    End Property

    Public ReadOnly Property DatUct() As Date
        Get
            Return iDatUct
        End Get
    End Property

    ''' <summary>
    ''' The property name is longer than its backing field iDatUplDPH. UplatneniDPHPolozky and
    ''' iUplDPHPol differ in the same way, which matters when searching for uses.
    ''' </summary>
    Public ReadOnly Property UplatneniDPH() As Date
        Get
            Return iDatUplDPH
        End Get
    End Property

    Public ReadOnly Property UplatneniDPHPolozky() As Integer
        Get
            Return iUplDPHPol
        End Get
    End Property


    Public ReadOnly Property ParovaciSymbol() As Integer
        Get
            Return iParovaciSymbol
        End Get
    End Property

    Public ReadOnly Property KonstSymbol() As String
        Get
            Return iKonstSymbol
        End Get
    End Property

    Public ReadOnly Property KodDph() As String
        Get
            Return iKodDph
        End Get
    End Property


    Public ReadOnly Property VarSymbol() As String
        Get
            Return iVarSymbol
        End Get
    End Property

    Public ReadOnly Property UhradaText() As String
        Get
            Return iUhradaText
        End Get
    End Property

    Public ReadOnly Property Predkontace() As String
        Get
            Return iPredkontace
        End Get
    End Property

    Public ReadOnly Property SazbaDphSnizena() As Double
        Get
            Return iSazbaDphSnizena
        End Get
    End Property

    Public ReadOnly Property SazbaDphZakladni() As Double
        Get
            Return iSazbaDphZakladni
        End Get
    End Property

    ''' <summary>
    ''' Here the zero-rate base comes first, unlike the field and constructor order, which runs
    ''' reduced, basic, zero. Match arguments to parameters by name, not by the order of this list.
    ''' </summary>
    Public ReadOnly Property ZakladDphNulova() As Double
        Get
            Return iZakladDphNulova
        End Get
    End Property

    Public ReadOnly Property ZakladDphSnizena() As Double
        Get
            Return iZakladDphSnizena
        End Get
    End Property

    Public ReadOnly Property ZakladDphZakladni() As Double
        Get
            Return iZakladDphZakladni
        End Get
    End Property

    Public ReadOnly Property DphSnizena() As Double
        Get
            Return iDphSnizena
        End Get
    End Property

    Public ReadOnly Property DphZakladni() As Double
        Get
            Return iDphZakladni
        End Get
    End Property

    Public ReadOnly Property CenaCelkem() As Double
        Get
            Return iCenaCelkem
        End Get
    End Property

    Public ReadOnly Property Typ() As String
        Get
            Return iTyp
        End Get
    End Property

    Public ReadOnly Property Mena() As String
        Get
            Return iMena
        End Get
    End Property

    Public ReadOnly Property MenaPocet() As Integer
        Get
            Return iMenaPocet
        End Get
    End Property

    Public ReadOnly Property Kurz() As Double
        Get
            Return iKurz
        End Get
    End Property

    Public ReadOnly Property ZakladDphNulovaZ() As Double
        Get
            Return iZakladDphNulovaZ
        End Get
    End Property

    Public ReadOnly Property ZakladDphSnizenaZ() As Double
        Get
            Return iZakladDphSnizenaZ
        End Get
    End Property

    Public ReadOnly Property ZakladDphZakladniZ() As Double
        Get
            Return iZakladDphZakladniZ
        End Get
    End Property

    Public ReadOnly Property DphZakladniZ() As Double
        Get
            Return iDphZakladniZ
        End Get
    End Property

    Public ReadOnly Property DphSnizenaZ() As Double
        Get
            Return iDphSnizenaZ
        End Get
    End Property

    Public ReadOnly Property CenaCelkemZ() As Double
        Get
            Return iCenaCelkemZ
        End Get
    End Property

    Public ReadOnly Property Firma() As String
        Get
            Return iFirma
        End Get
    End Property

    Public ReadOnly Property Ulice() As String
        Get
            Return iUlice
        End Get
    End Property

    Public ReadOnly Property Mesto() As String
        Get
            Return iMesto
        End Get
    End Property

    Public ReadOnly Property Psc() As String
        Get
            Return iPsc
        End Get
    End Property

    Public ReadOnly Property Zeme() As String
        Get
            Return iZeme
        End Get
    End Property

    Public ReadOnly Property Ico() As String
        Get
            Return iIco
        End Get
    End Property

    Public ReadOnly Property Dic() As String
        Get
            Return iDic
        End Get
    End Property

    Public ReadOnly Property SluzbyBDph() As Double
        Get
            Return iSluzbyBDph
        End Get
    End Property

    Public ReadOnly Property VSluzbyBDph() As Double
        Get
            Return iVSluzbyBDph
        End Get
    End Property

    Public ReadOnly Property ZboziBDph() As Double
        Get
            Return iZboziBDph
        End Get
    End Property

    Public ReadOnly Property VZboziBDph() As Double
        Get
            Return iVZboziBDph
        End Get
    End Property

    Public ReadOnly Property OdpocetSDph() As Double
        Get
            Return iOdpocetSDph
        End Get
    End Property

    Public ReadOnly Property VOdpocetSDph() As Double
        Get
            Return iVOdpocetSDph
        End Get
    End Property

    ''' <summary>
    ''' Copies each argument into its field with no validation or rounding. A Nothing string stays
    ''' Nothing rather than becoming the empty default. Many Double and Integer parameters sit next
    ''' to each other, so an argument in the wrong position compiles silently, and named arguments
    ''' are the safer way to call this.
    ''' </summary>
    Sub New(ByVal _Doklad As String, _
            ByVal _Popis As String, _
            ByVal _Datum As System.DateTime, _
            ByVal _Plneni As System.DateTime, _
            ByVal _Splatnost As System.DateTime, _
            ByVal _DatUct As System.DateTime, _
            ByVal _DatUplDPH As System.DateTime, _
            ByVal _ParovaciSymbol As Integer, _
            ByVal _UplDPHPol As Integer, _
            ByVal _KonstSymbol As String, _
            ByVal _KodDph As String, _
            ByVal _VarSymbol As String, _
            ByVal _UhradaText As String, _
            ByVal _Predkontace As String, _
            ByVal _SazbaDphSnizena As Double, _
            ByVal _SazbaDphZakladni As Double, _
            ByVal _ZakladDphSnizena As Double, _
            ByVal _ZakladDphZakladni As Double, _
            ByVal _ZakladDphNulova As Double, _
            ByVal _DphSnizena As Double, _
            ByVal _DphZakladni As Double, _
            ByVal _CenaCelkem As Double, _
            ByVal _Typ As String, _
            ByVal _Mena As String, _
            ByVal _MenaPocet As Integer, _
            ByVal _Kurz As Double, _
            ByVal _ZakladDphSnizenaZ As Double, _
            ByVal _ZakladDphZakladniZ As Double, _
            ByVal _ZakladDphNulovaZ As Double, _
            ByVal _DphSnizenaZ As Double, _
            ByVal _DphZakladniZ As Double, _
            ByVal _CenaCelkemZ As Double, _
            ByVal _Firma As String, _
            ByVal _Ulice As String, _
            ByVal _Mesto As String, _
            ByVal _Psc As String, _
            ByVal _Zeme As String, _
            ByVal _Ico As String, _
            ByVal _Dic As String, _
            ByVal _SluzbyBDph As Double, _
            ByVal _VSluzbyBDph As Double, _
            ByVal _ZboziBDph As Double, _
            ByVal _VZboziBDph As Double, _
            ByVal _OdpocetSDph As Double, _
            ByVal _VOdpocetSDph As Double)
        iDoklad = _Doklad
        iPopis = _Popis
        iDatum = _Datum
        iPlneni = _Plneni
        iSplatnost = _Splatnost
        iDatUct = _DatUct
        iDatUplDPH = _DatUplDPH
        ' These two are assigned in parameter order, which is the reverse of their field
        ' declarations.
        iParovaciSymbol = _ParovaciSymbol
        iUplDPHPol = _UplDPHPol

        iKonstSymbol = _KonstSymbol
        iKodDph = _KodDph
        iVarSymbol = _VarSymbol
        iUhradaText = _UhradaText
        iPredkontace = _Predkontace

        iSazbaDphSnizena = _SazbaDphSnizena
        iSazbaDphZakladni = _SazbaDphZakladni
        iZakladDphSnizena = _ZakladDphSnizena
        iZakladDphZakladni = _ZakladDphZakladni
        iZakladDphNulova = _ZakladDphNulova
        iDphSnizena = _DphSnizena
        iDphZakladni = _DphZakladni

        iCenaCelkem = _CenaCelkem
        iTyp = _Typ
        iMena = _Mena
        iMenaPocet = _MenaPocet
        ' A zero Kurz is accepted, since nothing here divides by it.
        iKurz = _Kurz
        iZakladDphSnizenaZ = _ZakladDphSnizenaZ
        iZakladDphZakladniZ = _ZakladDphZakladniZ
        iZakladDphNulovaZ = _ZakladDphNulovaZ
        iDphSnizenaZ = _DphSnizenaZ
        iDphZakladniZ = _DphZakladniZ
        iCenaCelkemZ = _CenaCelkemZ


        iFirma = _Firma
        iUlice = _Ulice
        iMesto = _Mesto
        iPsc = _Psc
        iZeme = _Zeme
        iIco = _Ico
        iDic = _Dic

        ' With this last group, every declared field has received an argument value.
        iSluzbyBDph = _SluzbyBDph
        iVSluzbyBDph = _VSluzbyBDph
        iZboziBDph = _ZboziBDph
        iVZboziBDph = _VZboziBDph
        iOdpocetSDph = _OdpocetSDph
        iVOdpocetSDph = _VOdpocetSDph
    End Sub
End Class
End Namespace
