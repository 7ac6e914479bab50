' Holds receipt records for export as read-only values and gathers them in a keyed collection.
' Paragon takes every value through its single constructor, copies each into a private field, and
' exposes the fields through getter-only properties, so an instance does not change after
' creation. Paragony stores Paragon instances in a Visual Basic Collection keyed by Doklad. Its
' Add ignores a receipt whose Doklad is already stored, and lookups go either by 1-based position
' or by that key. Callers build each Paragon completely, add it, then read the collection by index
' from 1 to Count or by Doklad.
Namespace Export.MoneyParagonyVydane
''' <summary>
''' Objekt pro export paragonu vydaneho do programu Money S3
''' </summary>
    Public Class Paragon


        ''' <summary>
        ''' The initial values of these fields (empty strings, zeros and Now) never reach callers,
        ''' because the only constructor assigns every field before any property can be read.
        ''' </summary>
        Dim iDoklad As String = ""
        Dim iPopis As String = ""
        ''' <summary>
        ''' Now is evaluated for each new instance, but the constructor overwrites it straight away
        ''' with _Datum, so the date passed in always decides the value.
        ''' </summary>
        Dim iDatum As DateTime = Now
        Dim iPlneni As DateTime = Now
        Dim iSplatnost As DateTime = Now
        Dim iDatUct As DateTime = Now
        Dim iKodDph As String = ""
        Dim iVarSymbol As String = ""
        Dim iUhradaText As String = ""
        Dim iPredkontace As String = ""

        ''' <summary>
        ''' Rates exist only for the Snizena and Zakladni groups. The bases below also have a Nulova
        ''' group, which has neither a rate field nor a tax amount field.
        ''' </summary>
        Dim iSazbaDphSnizena As Double = 0
        Dim iSazbaDphZakladni As Double = 0

        ''' <summary>
        ''' Bases, tax amounts and rates are stored exactly as passed. Nothing here computes a tax
        ''' from a base and a rate, or checks that they agree.
        ''' </summary>
        Dim iZakladDphSnizena As Double = 0
        Dim iZakladDphZakladni As Double = 0
        Dim iZakladDphNulova As Double = 0

        Dim iDphSnizena As Double = 0
        Dim iDphZakladni As Double = 0

        ''' <summary>
        ''' CenaCelkem is not derived from the bases and taxes. A caller passing bases of 100 and
        ''' 200 with taxes of 15 and 42 gets back whatever total it supplied, not necessarily 357.
        ''' </summary>
        Dim iCenaCelkem As Double = 0

        Dim iTyp As String = ""

        Dim iMena As String = ""
        ''' <summary>
        ''' MenaPocet and Kurz are stored as given. No amount in this class is multiplied or divided
        ''' by them.
        ''' </summary>
        Dim iMenaPocet As Integer = 0

        Dim iKurz As Double = 0

        ''' <summary>
        ''' Each Z-suffixed field pairs with the unsuffixed field of the same name. The two sets are
        ''' stored independently, and neither is calculated from the other here.
        ''' </summary>
        Dim iZakladDphSnizenaZ As Double = 0
        Dim iZakladDphZakladniZ As Double = 0
        Dim iZakladDphNulovaZ As Double = 0

        Dim iDphSnizenaZ As Double = 0
        Dim iDphZakladniZ As Double = 0

        Dim iCenaCelkemZ As Double = 0

        ''' <summary>
        ''' Two address blocks share the same seven fields, one plain and one with the DOD prefix.
        ''' Each is kept separately, and an empty DOD field does not fall back to its plain
        ''' counterpart.
        ''' </summary>
        Dim iFirma As String = ""
        Dim iUlice As String = ""
        Dim iMesto As String = ""
        Dim iPsc As String = ""
        Dim iZeme As String = ""
        Dim iIco As String = ""
        Dim iDic As String = ""
        Dim iDODFirma As String = ""
        Dim iDODUlice As String = ""
        Dim iDODMesto As String = ""
        Dim iDODPsc As String = ""
        Dim iDODZeme As String = ""
        Dim iDODIco As String = ""
        Dim iDODDic As String = ""

        ''' <summary>
        ''' These six amounts form three pairs, each with a V-prefixed counterpart. Like the other
        ''' amounts, they are stored without any calculation or check.
        ''' </summary>
        Dim iSluzbyBDph As Double = 0
        Dim iVSluzbyBDph As Double = 0
        Dim iZboziBDph As Double = 0
        Dim iVZboziBDph As Double = 0
        Dim iOdpocetSDph As Double = 0
        Dim iVOdpocetSDph As Double = 0

        ''' <summary>
        ''' Every property of this class has only a getter returning its field, so values can be set
        ''' only through the constructor.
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

        Public ReadOnly Property Datum() As DateTime
            Get
                Return iDatum
            End Get
        End Property

        Public ReadOnly Property Plneni() As DateTime
            Get
                Return iPlneni
            End Get
        End Property

        Public ReadOnly Property Splatnost() As DateTime
            Get
                Return iSplatnost
            End Get
        End Property

        Public ReadOnly Property DatUct() As DateTime
            Get
                Return iDatUct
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

        Public ReadOnly Property DODFirma() As String
            Get
                Return iDODFirma
            End Get
        End Property

        Public ReadOnly Property DODUlice() As String
            Get
                Return iDODUlice
            End Get
        End Property

        Public ReadOnly Property DODMesto() As String
            Get
                Return iDODMesto
            End Get
        End Property

        Public ReadOnly Property DODPsc() As String
            Get
                Return iDODPsc
            End Get
        End Property

        Public ReadOnly Property DODZeme() As String
            Get
                Return iDODZeme
            End Get
        End Property

        Public ReadOnly Property DODIco() As String
            Get
                Return iDODIco
            End Get
        End Property

        Public ReadOnly Property DODDic() As String
            Get
                Return iDODDic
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
        ''' Many parameters share the type String or Double and are matched by position only, so
        ''' swapping two of them compiles without warning and silently fills the wrong fields. No
        ''' parameter is validated. For example, passing Nothing for _Firma makes Firma return
        ''' Nothing instead of the empty-string default, and negative amounts are kept as they are.
        ''' </summary>
        Sub New(ByVal _Doklad As String, ByVal _Popis As String, ByVal _Datum As DateTime, ByVal _Plneni As DateTime, ByVal _Splatnost As DateTime, ByVal _DatUct As DateTime, ByVal _KodDph As String, ByVal _VarSymbol As String, _
                ByVal _UhradaText As String, ByVal _Predkontace As String, ByVal _SazbaDphSnizena As Double, ByVal _SazbaDphZakladni As Double, ByVal _ZakladDphSnizena As Double, ByVal _ZakladDphZakladni As Double, ByVal _ZakladDphNulova As Double, ByVal _DphSnizena As Double, ByVal _DphZakladni As Double, ByVal _CenaCelkem As Double, _
                ByVal _Typ As String, ByVal _Mena As String, ByVal _MenaPocet As Integer, ByVal _Kurz As Double, ByVal _ZakladDphSnizenaZ As Double, ByVal _ZakladDphZakladniZ As Double, ByVal _ZakladDphNulovaZ As Double, ByVal _DphSnizenaZ As Double, ByVal _DphZakladniZ As Double, ByVal _CenaCelkemZ As Double, ByVal _Firma As String, ByVal _Ulice As String, ByVal _Mesto As String, ByVal _Psc As String, ByVal _Zeme As String, _
                ByVal _Ico As String, ByVal _Dic As String, ByVal _DODFirma As String, ByVal _DODUlice As String, ByVal _DODMesto As String, ByVal _DODPsc As String, ByVal _DODZeme As String, ByVal _DODIco As String, ByVal _DODDic As String, ByVal _SluzbyBDph As Double, ByVal _VSluzbyBDph As Double, ByVal _ZboziBDph As Double, ByVal _VZboziBDph As Double, ByVal _OdpocetSDph As Double, ByVal _VOdpocetSDph As Double)

            ' Assignments follow the parameter order. When a parameter is added, the matching
            ' field, property and assignment must all be added together.
            iDoklad = _Doklad
            iPopis = _Popis

            iDatum = _Datum
            iPlneni = _Plneni
            iSplatnost = _Splatnost
            iDatUct = _DatUct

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

            iDODFirma = _DODFirma
            iDODUlice = _DODUlice
            iDODMesto = _DODMesto
            iDODPsc = _DODPsc
            iDODZeme = _DODZeme
            iDODIco = _DODIco
            iDODDic = _DODDic

            iSluzbyBDph = _SluzbyBDph
            iVSluzbyBDph = _VSluzbyBDph
            iZboziBDph = _ZboziBDph
            iVZboziBDph = _VZboziBDph
            iOdpocetSDph = _OdpocetSDph
            iVOdpocetSDph = _VOdpocetSDph
        End Sub
    End Class

    ''' <summary>
    ''' Kolekce exportovanych paragonu
    ''' </summary>
    Public Class Paragony

        ''' <summary>
        ''' Privatni kolekce pro ukladani paragonu
        ''' </summary>
        Private icol As New Collection

        ''' <summary>
        ''' Pridava polozku do kolekce paragonu
        ''' </summary>
        Public Sub Add(ByVal paragon As Paragon)
            ' The first receipt with a given Doklad wins, and a later one with the same key is
            ' dropped without an error or a return value. Visual Basic Collection keys compare
            ' case-insensitively, so Doklad values "ab1" and "AB1" count as duplicates, and only
            ' the first is kept.
            If Not icol.Contains(paragon.Doklad) Then
                ' Doklad becomes the key used by Contains and the String Item overload. Items keep
                ' the order in which they were accepted.
                icol.Add(paragon, paragon.Doklad)
            End If
        End Sub

        ''' <summary>
        ''' Vraci pocet polozek v kolekci paragonu
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                ' Only accepted items are counted. Adding three receipts where two share a Doklad
                ' leaves Count at 2.
                Return icol.Count
            End Get
        End Property

        ''' <summary>
        ''' Vraci paragon se zadaným indexem
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As Paragon
            Get
                ' Positions are 1-based as in Visual Basic Collection, so the first receipt is
                ' Item(1). Item(0), or any index above Count, raises an error instead of returning
                ' Nothing.
                Return CType(icol(index), Paragon)
            End Get
        End Property

        ''' <summary>
        ''' Uses the same key comparison as Add, so a true result means Add would ignore a receipt
        ''' with this Doklad.
        ''' </summary>
        Public ReadOnly Property Contains(ByVal key As String) As Boolean
            Get
                Return icol.Contains(key)
            End Get
        End Property

        ''' <summary>
        ''' Vraci paragon se zadaným klicem
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal key As String) As Paragon
            Get
                ' A missing key raises an error instead of returning Nothing, so call Contains
                ' first when the key may be absent. Overload resolution goes by argument type: the
                ' String "5" looks up the key "5", while the Integer 5 looks up the fifth
                ' position.
                Return CType(icol(key), Paragon)
            End Get
        End Property

        ''' <summary>
        ''' Only calls the base constructor. The internal collection is already created by the field
        ''' initializer, so a new Paragony is empty with Count 0.
        ''' </summary>
        Public Sub New()
            MyBase.new()
        End Sub


        ''' <summary>
        ''' Vraci interni kolekci
        ''' </summary>
        Public ReadOnly Property Colection() As Collection
            Get
                ' Returns the internal collection itself, not a copy. Items added through it
                ' bypass the Doklad check in Add and can be stored without a key. Any change made
                ' through it shows up in this wrapper's Count and Item.
                Return icol
            End Get
        End Property
    End Class

   
End Namespace
