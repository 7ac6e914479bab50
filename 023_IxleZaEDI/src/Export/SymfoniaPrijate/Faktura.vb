' Holds the header of one accounting document: its number, text, dates, VAT rates, bases, tax and
' totals in the home currency and in the document currency, the partner's name, address and
' identifiers, and integer ids linking it to source records. Every value arrives through the
' constructor, and most are exposed read-only, so a Faktura is fixed once built. Only
' PuvodniDoklad, PuvodniDokladDatum and TypPolozky can change afterwards. The constructor also
' creates an empty item collection, which callers fill through the reference returned by Polozky.
' Faktury gathers these objects keyed by Doklad, so the document number is what tells one document
' from another there.
Imports Core.Login
Imports Core.Controls
Imports Core.BusinessLogic


Namespace Export.SymfoniaPrijate

    ''' <summary>
    ''' Třída reprezentuje doklad - Interní účetní doklady, Výdajový pokladní doklad, Bankovní doklady
    ''' </summary>
    Public Class Faktura

        ''' <summary>
        ''' Every initializer in this block is overwritten by the constructor. Only iPuvodniDoklad,
        ''' iPuvodniDokladDatum and iTypPolozky keep their initial values until a setter runs.
        ''' Doklad is also the key Faktury uses, so two documents with the same number cannot both
        ''' be kept there.
        ''' </summary>
        Private iDoklad As String = "" ' ok
        Private iPopis As String = "" 'ok
        ''' <summary>
        ''' The four dates are kept separately and each comes from its own constructor argument;
        ''' none is derived from another, so a caller that needs them equal must pass the same value
        ''' several times.
        ''' </summary>
        Private iDatum As DateTime = Now 'Datum vystaveni; Datum Zdan plneni je plneni
        Private iPlneni As Date = Now ' datum splatnosti; datum zauctovani
        Private iSplatnost As Date = Now
        Private iDatUct As Date = Now 'Datum zauctovani
        Private iKonstSymbol As String = "" ' neni
        Private iKodDph As String = "" ' ok
        Private iVarSymbol As String = "" ' neni ?
        Private iUhradaText As String = "" ' konstantni hodnota -  text proforma faktury jako v aplikaci se exportuje hodnota jako FA - fatura
        Private iPredkontace As String = ""

        ''' <summary>
        ''' Amounts come in two parallel groups: the fields here and the Z-suffixed ones further
        ''' down. Nothing in the class converts between the groups, or checks that a base plus its
        ''' tax equals the total, so callers must pass figures that already agree.
        ''' </summary>
        Private iSazbaDphSnizena As Double = 0.0 ' sniž adan sazba - sazba DPH + sazba DPH
        Private iSazbaDphZakladni As Double = 0.0 ' zakladni sazba DPH - sazba DPH nad 6%
        Private iZakladDphSnizena As Double = 0.0 ' zaklad "+ zaklad s DPH
        Private iZakladDphZakladni As Double = 0.0 ' zaklad zakladni nad 6% 21, 22% - sazba DPH nad 4% 23 ,24
        Private iZakladDphNulova As Double = 0.0 ' zaklad -  bez dph zdanene
        Private iDphSnizena As Double = 0.0 ' dph snizena
        Private iDphZakladni As Double = 0.0 ' Dan z vysledku pouziti sazby DPH nad 4%
        Private iCenaCelkem As Double = 0.0 ' Celková cena položky vč. DPH v CZK - faktúra celkom s DPH
        Private iTyp As String = "" ' konstataní pole - nepoužito - nic v instrukci není
        Private iMena As String = "" ' Mena dokladu - prazdne male n 
        ''' <summary>
        ''' Stored as passed. The class never uses iKurz or iMenaPocet to derive the Z amounts from
        ''' the home-currency ones, so both groups must be filled by the caller.
        ''' </summary>
        Private iMenaPocet As Integer = 0 '- 0?
        Private iKurz As Double = 0.0 ' kurz 0?


        ''' <summary>
        ''' These mirror the bases, tax and total above. A value left at 0.0 here stays zero; there
        ''' is no fallback to a converted home-currency figure.
        ''' </summary>
        Private iZakladDphSnizenaZ As Double = 0.0 'sazba DPH +/- v ciste cizi mene
        Private iZakladDphZakladniZ As Double = 0.0 'sazba DPH nad 4 + sazba DPH + 22% cista na
        Private iZakladDphNulovaZ As Double = 0.0 'bezdanova cizi
        Private iDphSnizenaZ As Double = 0.0 ' dph cizi
        Private iDphZakladniZ As Double = 0.0 ' dph zakladni cize
        Private iCenaCelkemZ As Double = 0.0 ' cena celkem cizi bez dph
        ''' <summary>
        ''' Name, address and identifier texts are stored exactly as passed. No trimming, length
        ''' limit or country prefix is applied here, so any such rule must be met before the
        ''' constructor is called.
        ''' </summary>
        Private iFirma As String = "" ' Úplný název subjektu, v pozdejsich verzich je DIC 12 znamenkove pretypovane na Z neplni se hodnota -  Firma 
        Private iUlice As String = "" 'ulice
        Private iMesto As String = "" 'obec
        Private iPsc As String = "" 'psc
        Private iZeme As String = "" 'Ciselnikova polozka - ZALOŽIT V SYMFONII PŘED IMPORTEM! - neni v aplikaci
        Private iIco As String = "" '  IČO
        Private iDic As String = "" ' DIČ s prefixem státu, pokud účetní jednotka nemá DIČ, je třeba zadat předčíslí logického státu - CZ/ SK
        Private iSluzbyBDph As Double = 0.0 ' zaklad v CZK bez DPH - 0
        Private iVSluzbyBDph As Double = 0.0 ' zaklad v cizí měně bez DPH - 0
        Private iZboziBDph As Double = 0.0 ' zaklad v CZK bez DPH -  0
        Private iVZboziBDph As Double = 0.0 ' zaklad v cizí měně bez DPH - 0
        Private iOdpocetSDph As Double = 0.0 ' odpočet v CZK s DPH - 0
        Private iVOdpocetSDph As Double = 0.0 ' odpočet v cizí měně s DPH - 0

        ''' <summary>
        ''' The -1 initial values here and in the id fields below are replaced by the constructor
        ''' for FakturaID, KontaktID and Lokace. Only iTypPolozky keeps -1 until TypPolozky is
        ''' assigned.
        ''' </summary>
        Private iFakturaID As Integer = -1 'ID faktury

        Private iPuvodniDoklad As String = "" 'Vyúčtovaný doklad - CS1046146 - nepoužito v KN - textové pole 15
        ''' <summary>
        ''' Held as text rather than Date, so the PuvodniDokladDatum property converts on every read
        ''' and write.
        ''' </summary>
        Private iPuvodniDokladDatum As String = "" 'datum zauctovany - cs textove pole 10

        Private iZkratkaStat As String = "" ' zkratka státu
        Private iZkratkaKontakt As String = "" ' zkratka kontaktu

        ''' <summary>
        ''' Created empty by the constructor; the class itself never adds to it.
        ''' </summary>
        Private iPolozky As Collection

        Private iKontaktID As Integer = -1 'ID kontaktu
        Private iTypPolozky As Integer = -1 'Typ polozky
        Private iLokace As Integer = -1 'lokace kontaktu
        Private iIsWnt As String = "" 'iswnt

        ''' <summary>
        ''' Vrátí kolekci položek dokladu
        ''' </summary>
        Public ReadOnly Property Polozky As Collection
            Get
                ' Returns the live collection, not a copy, so items a caller adds here become part
                ' of this document for everyone holding it.
                Return Me.iPolozky
            End Get
        End Property

        ''' <summary>
        ''' Faktury.Add reads this value as its key and drops any later document with the same
        ''' number.
        ''' </summary>
        Public ReadOnly Property Doklad As String
            Get
                Return Me.iDoklad
            End Get
        End Property

        Public ReadOnly Property ZkratkaStat As String
            Get
                Return Me.iZkratkaStat
            End Get
        End Property

        Public ReadOnly Property Zkratkakontakt As String
            Get
                Return Me.iZkratkaKontakt
            End Get
        End Property

        Public ReadOnly Property Popis As String
            Get
                Return Me.iPopis
            End Get
        End Property

        Public ReadOnly Property Datum As Date
            Get
                Return Me.iDatum
            End Get
        End Property

        Public ReadOnly Property Plneni As Date
            Get
                Return Me.iPlneni
            End Get
        End Property


        Public ReadOnly Property Splatnost As Date
            Get
                Return Me.iSplatnost
            End Get
        End Property

        Public ReadOnly Property DatUct As Date
            Get
                Return Me.iDatUct
            End Get
        End Property

        Public ReadOnly Property KonstSymbol As String
            Get
                Return Me.iKonstSymbol
            End Get
        End Property

        Public ReadOnly Property KodDph As String
            Get
                Return Me.iKodDph
            End Get
        End Property

        Public ReadOnly Property VarSymbol As String
            Get
                Return Me.iVarSymbol
            End Get
        End Property

        Public ReadOnly Property UhradaText As String
            Get
                Return Me.iUhradaText
            End Get
        End Property

        Public ReadOnly Property Predkontace As String
            Get
                Return Me.iPredkontace
            End Get
        End Property



        ''' <summary>
        ''' Rates are held as whatever number the caller passes. Nothing here checks that a tax
        ''' amount matches its base multiplied by the rate.
        ''' </summary>
        Public ReadOnly Property SazbaDphSnizena As Double
            Get
                Return Me.iSazbaDphSnizena
            End Get
        End Property

        Public ReadOnly Property SazbaDphZakladni As Double
            Get
                Return Me.iSazbaDphZakladni
            End Get
        End Property


        Public ReadOnly Property ZakladDphNulova As Double
            Get
                Return Me.iZakladDphNulova
            End Get
        End Property

        Public ReadOnly Property ZakladDphSnizena As Double
            Get
                Return Me.iZakladDphSnizena
            End Get
        End Property

        Public ReadOnly Property ZakladDphZakladni As Double
            Get
                Return Me.iZakladDphZakladni
            End Get
        End Property


        Public ReadOnly Property DphSnizena As Double
            Get
                Return Me.iDphSnizena
            End Get
        End Property

        Public ReadOnly Property DphZakladni As Double
            Get
                Return Me.iDphZakladni
            End Get
        End Property

        ''' <summary>
        ''' The total is not recomputed from the base and tax fields. A change to one figure on the
        ''' caller's side does not update the others.
        ''' </summary>
        Public ReadOnly Property CenaCelkem As Double
            Get
                Return Me.iCenaCelkem
            End Get
        End Property

        Public ReadOnly Property Typ As String
            Get
                Return Me.iTyp
            End Get
        End Property

        Public ReadOnly Property Mena As String
            Get
                Return Me.iMena
            End Get
        End Property

        Public ReadOnly Property MenaPocet As Integer
            Get
                Return Me.iMenaPocet
            End Get
        End Property

        Public ReadOnly Property Kurz As Double
            Get
                Return Me.iKurz
            End Get
        End Property

        Public ReadOnly Property ZakladDphNulovaZ As Double
            Get
                Return Me.iZakladDphNulovaZ
            End Get
        End Property

        Public ReadOnly Property ZakladDphSnizenaZ As Double
            Get
                Return Me.iZakladDphSnizenaZ
            End Get
        End Property

        Public ReadOnly Property ZakladDphZakladniZ As Double
            Get
                Return Me.iZakladDphZakladniZ
            End Get
        End Property

        Public ReadOnly Property DphZakladniZ As Double
            Get
                Return Me.iDphZakladniZ
            End Get
        End Property

        Public ReadOnly Property DphSnizenaZ As Double
            Get
                Return Me.iDphSnizenaZ
            End Get
        End Property

        Public ReadOnly Property CenaCelkemZ As Double
            Get
                Return Me.iCenaCelkemZ
            End Get
        End Property

        Public ReadOnly Property Firma As String
            Get
                Return Me.iFirma
            End Get
        End Property

        Public ReadOnly Property Ulice As String
            Get
                Return Me.iUlice
            End Get
        End Property

        Public ReadOnly Property Mesto As String
            Get
                Return Me.iMesto
            End Get
        End Property

        Public ReadOnly Property Psc As String
            Get
                Return Me.iPsc
            End Get
        End Property

        Public ReadOnly Property Zeme As String
            Get
                Return Me.iZeme
            End Get
        End Property

        Public ReadOnly Property Ico As String
            Get
                Return Me.iIco
            End Get
        End Property

        Public ReadOnly Property Dic As String
            Get
                Return Me.iDic
            End Get
        End Property


        Public ReadOnly Property SluzbyBDph As Double
            Get
                Return Me.iSluzbyBDph
            End Get
        End Property

        Public ReadOnly Property VSluzbyBDph As Double
            Get
                Return Me.iVSluzbyBDph
            End Get
        End Property

        Public ReadOnly Property ZboziBDph As Double
            Get
                Return Me.iZboziBDph
            End Get
        End Property

        Public ReadOnly Property VZboziBDph As Double
            Get
                Return Me.iVZboziBDph
            End Get
        End Property

        Public ReadOnly Property OdpocetSDph As Double
            Get
                Return Me.iOdpocetSDph
            End Get
        End Property

        Public ReadOnly Property VOdpocetSDph As Double
            Get
                Return Me.iVOdpocetSDph
            End Get
        End Property

        Public ReadOnly Property FakturaID As Integer
            Get
                Return Me.iFakturaID
            End Get
        End Property

        ''' <summary>
        ''' One of the three members that can change after construction. It reads as an empty string
        ''' until it is set.
        ''' </summary>
        Public Property PuvodniDoklad As String
            Get
                Return Me.iPuvodniDoklad
            End Get
            Set(ByVal value As String)
                Me.iPuvodniDoklad = value
            End Set
        End Property

        Public Property PuvodniDokladDatum As Date
            Get
                ' Returns the default Date if the setter has never run, because CDate cannot
                ' parse the initial empty string.
                If String.IsNullOrEmpty(Me.iPuvodniDokladDatum) Then Return Nothing
                ' CDate parses with the current culture. The stored text must therefore be read
                ' under the same culture that CStr used to write it, or the result may differ or
                ' raise InvalidCastException.
                Return CDate(Me.iPuvodniDokladDatum)
            End Get
            Set(ByVal value As Date)
                ' CStr writes the date in the current culture's short format, and it omits the
                ' time part when the time is midnight. A date-only value therefore stores just the
                ' date text.
                Me.iPuvodniDokladDatum = CStr(value)
            End Set
        End Property

        Public ReadOnly Property KontaktID As Integer
            Get
                Return Me.iKontaktID
            End Get
        End Property

        Public ReadOnly Property Lokace As Integer
            Get
                Return Me.iLokace
            End Get
        End Property

        Public ReadOnly Property IsWnt As String
            Get
                Return Me.iIsWnt
            End Get
        End Property

        Public Property TypPolozky As String
            Get
                Return CStr(Me.iTypPolozky)
            End Get
            Set(ByVal value As String)
                ' Stored as Integer but exposed as String, so the getter returns "-1" before any
                ' assignment. CInt converts the text with banker's rounding: "3" stores 3, "2.6"
                ' stores 3 and "2.5" stores 2. Non-numeric text such as "abc" raises
                ' InvalidCastException and leaves the old value in place.
                Me.iTypPolozky = CInt(value)
            End Set
        End Property

        ''' <summary>
        ''' Copies each argument into its field in parameter order and does no validation, so
        ''' Nothing strings, negative amounts or mismatched totals pass through unchanged. Long runs
        ''' of parameters share the type Double or String, and a positional call that swaps two of
        ''' them still compiles. Keep arguments aligned with this signature, or pass them by name.
        ''' </summary>
        Public Sub New(ByVal _Doklad As String, ByVal _Popis As String, ByVal _Datum As Date, ByVal _Plneni As Date, ByVal _Splatnost As Date, _
            ByVal _DatUct As Date, ByVal _KonstSymbol As String, ByVal _KodDph As String, ByVal _VarSymbol As String, ByVal _UhradaText As String, _
            ByVal _Predkontace As String, ByVal _SazbaDphSnizena As Double, ByVal _SazbaDphZakladni As Double, ByVal _ZakladDphSnizena As Double, _
            ByVal _ZakladDphZakladni As Double, ByVal _ZakladDphNulova As Double, ByVal _DphSnizena As Double, ByVal _DphZakladni As Double, _
            ByVal _CenaCelkem As Double, ByVal _Typ As String, ByVal _Mena As String, ByVal _MenaPocet As Integer, ByVal _Kurz As Double, _
            ByVal _ZakladDphSnizenaZ As Double, ByVal _ZakladDphZakladniZ As Double, ByVal _ZakladDphNulovaZ As Double, _
            ByVal _DphSnizenaZ As Double, ByVal _DphZakladniZ As Double, ByVal _CenaCelkemZ As Double, ByVal _Firma As String, _
            ByVal _Ulice As String, ByVal _Mesto As String, ByVal _Psc As String, ByVal _Zeme As String, ByVal _Ico As String, _
            ByVal _Dic As String, ByVal _SluzbyBDph As Double, ByVal _VSluzbyBDph As Double, ByVal _ZboziBDph As Double, _
            ByVal _VZboziBDph As Double, ByVal _OdpocetSDph As Double, ByVal _VOdpocetSDph As Double, ByVal _FakturaID As Integer, _
            ByVal _ZkratkaStat As String, ByVal _ZkratkaKontakt As String, ByVal _KontaktID As Integer, ByVal _Lokace As Integer, _
            ByVal _IsWnt As String)
            Me.iDoklad = _Doklad
            Me.iPopis = _Popis
            Me.iDatum = _Datum
            Me.iPlneni = _Plneni
            Me.iSplatnost = _Splatnost
            Me.iDatUct = _DatUct
            Me.iKonstSymbol = _KonstSymbol
            Me.iKodDph = _KodDph
            Me.iVarSymbol = _VarSymbol
            Me.iUhradaText = _UhradaText
            Me.iPredkontace = _Predkontace
            Me.iSazbaDphSnizena = _SazbaDphSnizena
            Me.iSazbaDphZakladni = _SazbaDphZakladni
            Me.iZakladDphSnizena = _ZakladDphSnizena
            Me.iZakladDphZakladni = _ZakladDphZakladni
            Me.iZakladDphNulova = _ZakladDphNulova
            Me.iDphSnizena = _DphSnizena
            Me.iDphZakladni = _DphZakladni
            Me.iCenaCelkem = _CenaCelkem
            Me.iTyp = _Typ
            Me.iMena = _Mena
            Me.iMenaPocet = _MenaPocet
            Me.iKurz = _Kurz
            Me.iZakladDphSnizenaZ = _ZakladDphSnizenaZ
            Me.iZakladDphZakladniZ = _ZakladDphZakladniZ
            Me.iZakladDphNulovaZ = _ZakladDphNulovaZ
            Me.iDphSnizenaZ = _DphSnizenaZ
            Me.iDphZakladniZ = _DphZakladniZ
            Me.iCenaCelkemZ = _CenaCelkemZ
            Me.iFirma = _Firma
            Me.iUlice = _Ulice
            Me.iMesto = _Mesto
            Me.iPsc = _Psc
            Me.iZeme = _Zeme
            Me.iIco = _Ico
            Me.iDic = _Dic
            Me.iSluzbyBDph = _SluzbyBDph
            Me.iVSluzbyBDph = _VSluzbyBDph
            Me.iZboziBDph = _ZboziBDph
            Me.iVZboziBDph = _VZboziBDph
            Me.iOdpocetSDph = _OdpocetSDph
            Me.iVOdpocetSDph = _VOdpocetSDph
            Me.iFakturaID = _FakturaID
            Me.iZkratkaStat = _ZkratkaStat
            Me.iZkratkaKontakt = _ZkratkaKontakt
            ' Each instance gets its own empty collection. None of the constructor arguments put
            ' items into it.
            Me.iPolozky = New Collection
            Me.iKontaktID = _KontaktID
            Me.iLokace = _Lokace
            Me.iIsWnt = _IsWnt
        End Sub
    End Class


End Namespace
