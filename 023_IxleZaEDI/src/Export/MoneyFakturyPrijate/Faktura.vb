' Faktura holds one invoice record as a set of read-only values. The constructor takes every value
' by position and copies each into its private field, and each property only returns its field.
' Nothing in the class changes a field after construction, derives one value from another, or
' checks what it is given. Totals, rates, dates and the Z-suffixed amounts therefore reach
' consumers exactly as the caller supplied them, and Faktury collects these records keyed by
' Doklad.
Namespace Export.MoneyFakturyPrijate
Public Class Faktura
	''Doklad
	Private iDoklad As String = ""
	Public ReadOnly Property Doklad() As String
		Get
			Return iDoklad
		End Get
	End Property

    ''Popis
    Private iPopis As String = ""
    Public ReadOnly Property Popis() As String
        Get
            Return iPopis
        End Get
    End Property

    ''Datum
    Private iDatum As Date = Now
	''' <summary>
	''' The Now initializers on this and the other date fields run when an instance is created, but
	''' the constructor always overwrites them. A record therefore carries the creation time only if
	''' the caller passes it.
	''' </summary>
	Public ReadOnly Property Datum() As Date
		Get
			Return iDatum
		End Get
	End Property

	''Plneni
	Private iPlneni As Date = Now
	Public ReadOnly Property Plneni() As Date
		Get
			Return iPlneni
		End Get
	End Property

	''Splatnost
	Private iSplatnost As Date = Now
	Public ReadOnly Property Splatnost() As Date
		Get
			Return iSplatnost
		End Get
	End Property

	''DatUct
	Private iDatUct As Date = Now
	Public ReadOnly Property DatUct() As Date
		Get
			Return iDatUct
		End Get
	End Property

	''DatUplDPH
	Private iDatUplDPH As Date = Now
	''' <summary>
	''' This property is backed by iDatUplDPH and filled from the _DatUplDPH argument. Its name
	''' differs from both the field and the parameter, so trace it by the field name.
	''' </summary>
	Public ReadOnly Property UplatneniDPH() As Date
		Get
			Return iDatUplDPH
		End Get
	End Property

	''UplDPHPol
    Private iUplDPHPol As Integer = 0
    ''' <summary>
    ''' This property is backed by iUplDPHPol. In the constructor, its parameter _UplDPHPol directly
    ''' follows _ParovaciSymbol and both are Integer, so a call that swaps the two still compiles.
    ''' </summary>
    Public ReadOnly Property UplatneniDPHPolozky() As Integer
        Get
            Return iUplDPHPol
        End Get
    End Property

    ''ParovaciSymbol
    Private iParovaciSymbol As Integer = 0
	Public ReadOnly Property ParovaciSymbol() As Integer
		Get
			Return iParovaciSymbol
		End Get
	End Property

	''KonstSymbol
	Private iKonstSymbol As String = ""
	Public ReadOnly Property KonstSymbol() As String
		Get
			Return iKonstSymbol
		End Get
	End Property

	''KodDph
	Private iKodDph As String = ""
	Public ReadOnly Property KodDph() As String
		Get
			Return iKodDph
		End Get
	End Property

	''VarSymbol
	Private iVarSymbol As String = ""
	Public ReadOnly Property VarSymbol() As String
		Get
			Return iVarSymbol
		End Get
	End Property
    ''PuvodniDoklad
    Private iPuvodniDoklad As String = ""
    Public ReadOnly Property PuvodniDoklad() As String
        Get
            Return iPuvodniDoklad
        End Get
    End Property


    ''UhradaText
    Private iUhradaText As String = ""
	Public ReadOnly Property UhradaText() As String
		Get
			Return iUhradaText
		End Get
	End Property

	''Predkontace
	Private iPredkontace As String = ""
	Public ReadOnly Property Predkontace() As String
		Get
			Return iPredkontace
		End Get
	End Property

	''SazbaDphSnizena
	Private iSazbaDphSnizena As Double = 0.0
	''' <summary>
	''' Rates and amounts are plain Double values stored as given, with no rounding, range check or
	''' consistency check against the bases.
	''' </summary>
	Public ReadOnly Property SazbaDphSnizena() As Double
		Get
			Return iSazbaDphSnizena
		End Get
	End Property

	''SazbaDphZakladni
	Private iSazbaDphZakladni As Double = 0.0
	Public ReadOnly Property SazbaDphZakladni() As Double
		Get
			Return iSazbaDphZakladni
		End Get
	End Property

	''ZakladDphNulova
	Private iZakladDphNulova As Double = 0.0
	Public ReadOnly Property ZakladDphNulova() As Double
		Get
			Return iZakladDphNulova
		End Get
	End Property

	''ZakladDphSnizena
	Private iZakladDphSnizena As Double = 0.0
	Public ReadOnly Property ZakladDphSnizena() As Double
		Get
			Return iZakladDphSnizena
		End Get
	End Property

	''ZakladDphZakladni
	Private iZakladDphZakladni As Double = 0.0
	Public ReadOnly Property ZakladDphZakladni() As Double
		Get
			Return iZakladDphZakladni
		End Get
	End Property

	''DphSnizena
	Private iDphSnizena As Double = 0.0
	Public ReadOnly Property DphSnizena() As Double
		Get
			Return iDphSnizena
		End Get
	End Property

	''DphZakladni
	Private iDphZakladni As Double = 0.0
	Public ReadOnly Property DphZakladni() As Double
		Get
			Return iDphZakladni
		End Get
	End Property

	''CenaCelkem
	Private iCenaCelkem As Double = 0.0
	''' <summary>
	''' CenaCelkem is not computed from the bases and DPH amounts. If a caller passes a base of 100,
	''' DPH of 21 and a total of 120, the record keeps 120.
	''' </summary>
	Public ReadOnly Property CenaCelkem() As Double
		Get
			Return iCenaCelkem
		End Get
	End Property

	''Typ
	Private iTyp As String = ""
	Public ReadOnly Property Typ() As String
		Get
			Return iTyp
		End Get
	End Property

	''Mena
	Private iMena As String = ""
	Public ReadOnly Property Mena() As String
		Get
			Return iMena
		End Get
	End Property

	''MenaPocet
	Private iMenaPocet As Integer = 0
	Public ReadOnly Property MenaPocet() As Integer
		Get
			Return iMenaPocet
		End Get
	End Property

	''Kurz
	Private iKurz As Double = 0.0
	''' <summary>
	''' Kurz and MenaPocet are only stored. The class never applies them to the unsuffixed amounts
	''' to produce the Z-suffixed ones.
	''' </summary>
	Public ReadOnly Property Kurz() As Double
		Get
			Return iKurz
		End Get
	End Property

	''ZakladDphNulova
	Private iZakladDphNulovaZ As Double = 0.0
	''' <summary>
	''' The Z-suffixed properties form a second, independent set of bases, DPH amounts and total,
	''' and each is filled from its own constructor argument.
	''' </summary>
	Public ReadOnly Property ZakladDphNulovaZ() As Double
		Get
			Return iZakladDphNulovaZ
		End Get
	End Property

	''ZakladDphSnizena
	Private iZakladDphSnizenaZ As Double = 0.0
	Public ReadOnly Property ZakladDphSnizenaZ() As Double
		Get
			Return iZakladDphSnizenaZ
		End Get
	End Property

	''ZakladDphZakladni
	Private iZakladDphZakladniZ As Double = 0.0
	Public ReadOnly Property ZakladDphZakladniZ() As Double
		Get
			Return iZakladDphZakladniZ
		End Get
	End Property

	''DphZakladni
	Private iDphZakladniZ As Double = 0.0
	Public ReadOnly Property DphZakladniZ() As Double
		Get
			Return iDphZakladniZ
		End Get
	End Property

	''DphSnizena
	Private iDphSnizenaZ As Double = 0.0
	Public ReadOnly Property DphSnizenaZ() As Double
		Get
			Return iDphSnizenaZ
		End Get
	End Property

	''CenaCelkem
	Private iCenaCelkemZ As Double = 0.0
	Public ReadOnly Property CenaCelkemZ() As Double
		Get
			Return iCenaCelkemZ
		End Get
	End Property

	''dFirma
	Private iFirma As String = ""
	''' <summary>
	''' The partner fields from Firma through Dic are kept as free strings. Psc, Ico and Dic are not
	''' parsed, so leading zeros and spacing stay exactly as given.
	''' </summary>
	Public ReadOnly Property Firma() As String
		Get
			Return iFirma
		End Get
	End Property

	''dUlice
	Private iUlice As String = ""
	Public ReadOnly Property Ulice() As String
		Get
			Return iUlice
		End Get
	End Property

	''dMesto
	Private iMesto As String = ""
	Public ReadOnly Property Mesto() As String
		Get
			Return iMesto
		End Get
	End Property

	''dPsc
	Private iPsc As String = ""
	Public ReadOnly Property Psc() As String
		Get
			Return iPsc
		End Get
	End Property

	''dZeme
	Private iZeme As String = ""
	Public ReadOnly Property Zeme() As String
		Get
			Return iZeme
		End Get
	End Property

	''dIco
	Private iIco As String = ""
	Public ReadOnly Property Ico() As String
		Get
			Return iIco
		End Get
	End Property

	''dDic
	Private iDic As String = ""
	Public ReadOnly Property Dic() As String
		Get
			Return iDic
		End Get
	End Property

	''' <summary>
	''' All forty values are required and positional, and many neighbouring parameters share a type,
	''' so the argument order must match this list exactly. That order differs from the field order
	''' above: _ZakladDphNulova follows _ZakladDphZakladni, and _PuvodniDoklad comes last.
	''' </summary>
	Public Sub New( _Doklad As String, _Popis As String, _Datum As Date, _Plneni As Date, _Splatnost As Date, _DatUct As Date, _DatUplDPH As Date, _ParovaciSymbol As Integer, _UplDPHPol As Integer, _
					_KonstSymbol As String, _KodDph As String, _VarSymbol As String, _UhradaText As String, _Predkontace As String, _SazbaDphSnizena As Double, _SazbaDphZakladni As Double, _ZakladDphSnizena As Double, _ZakladDphZakladni As Double, _
					_ZakladDphNulova As Double, _DphSnizena As Double, _DphZakladni As Double, _CenaCelkem As Double, _Typ As String, _Mena As String, _MenaPocet As Integer, _Kurz As Double, _ZakladDphSnizenaZ As Double, _ZakladDphZakladniZ As Double, _
					_ZakladDphNulovaZ As Double, _DphSnizenaZ As Double, _DphZakladniZ As Double, _CenaCelkemZ As Double, _Firma As String, _Ulice As String, _Mesto As String, _Psc As String, _Zeme As String, _Ico As String, _Dic As String, _PuvodniDoklad As String)

		' Each argument is assigned unchanged. A Nothing string replaces the empty-string default,
		' so Doklad and the other string properties can return Nothing rather than an empty
		' string.
		Me.iDoklad = _Doklad
        ' PuvodniDoklad is the last constructor parameter but is set here next to Doklad. It is
        ' only stored, and Faktury keys records on Doklad alone.
        Me.iPuvodniDoklad = _PuvodniDoklad

        Me.iPopis = _Popis
        Me.iDatum = _Datum
		Me.iPlneni = _Plneni
		Me.iSplatnost = _Splatnost
		Me.iDatUct = _DatUct
		Me.iDatUplDPH = _DatUplDPH
        Me.iParovaciSymbol = _ParovaciSymbol
        Me.iUplDPHPol = _UplDPHPol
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
	End Sub
End Class
End Namespace
