' Holds issued-document records in memory and groups them in a keyed collection. Each Paragon is
' filled once through its constructor and then exposes its values only through read-only
' properties, so a record cannot change after it is built. Paragony stores these records under
' their ParagonID in a Microsoft.VisualBasic.Collection and silently skips any record whose ID is
' already present. Callers read the records back by 1-based position, by ID, or by enumerating Col
' in insertion order.
Namespace Export.PohodaParagonyVydane
    ''' <summary>
    ''' Immutable data holder: every field is private, and the constructor is the only code in this
    ''' class that assigns values to fields.
    ''' </summary>
    Public Class Paragon
        Private iParagonID As String = ""
        Private iAdresaOdbNazev As String = ""
        Private iAdresaOdbUlice As String = ""
        Private iAdresaOdbMesto As String = ""
        Private iAdresaOdbPsc As String = ""
        Private iAdresaOdbStat As String = ""
        Private iAdresaOdbIco As String = ""
        Private iAdresaOdbDic As String = ""
        Private iPredkontace As String = ""
        ''' <summary>
        ''' The constructor always overwrites this with its DatumVystaveni argument, so Now is only
        ''' the value while construction is in progress.
        ''' </summary>
        Private iDatumVystaveni As Date = Now
        Private iText As String = ""
        Private iZpusobUhrady As String = ""
        ''' <summary>
        ''' The three amounts per rate (without, with and of the tax) are stored exactly as passed;
        ''' nothing here checks that they add up.
        ''' </summary>
        Private iCenabezDPHZakladni As Double = 0
        Private iCenasDPHZakladni As Double = 0
        Private iCenaDPHZakladni As Double = 0
        Private iCenabezDPHZvysena As Double = 0
        Private iCenasDPHZvysena As Double = 0
        Private iCenaDPHZvysena As Double = 0
        Private iZaokrouhleni As Double = 0
        Private iCastkaDph As Double = 0
        Private iPoznamka As String = ""
        Private iCleneniDPH As String = ""
        Private iMena As String = ""
        Private iKurz As Double = 0
        Private iCenaCizi As Double = 0

        ReadOnly Property AdresaOdbNazev() As String
            Get
                Return iAdresaOdbNazev
            End Get
        End Property

        ReadOnly Property ParagonID() As String
            Get
                Return iParagonID
            End Get
        End Property
        ReadOnly Property AdresaOdbUlice() As String
            Get
                Return iAdresaOdbUlice
            End Get
        End Property
        ReadOnly Property AdresaOdbMesto() As String
            Get
                Return iAdresaOdbMesto
            End Get
        End Property

        ReadOnly Property AdresaOdbPsc() As String
            Get
                Return iAdresaOdbPsc
            End Get
        End Property

        ReadOnly Property AdresaOdbStat() As String
            Get
                Return iAdresaOdbStat
            End Get
        End Property

        ReadOnly Property AdresaOdbIco() As String
            Get
                Return iAdresaOdbIco
            End Get
        End Property

        ReadOnly Property AdresaOdbDic() As String
            Get
                Return iAdresaOdbDic
            End Get
        End Property

        ReadOnly Property Predkontace() As String
            Get
                Return iPredkontace
            End Get
        End Property

        ReadOnly Property DatumVystaveni() As Date
            Get
                Return iDatumVystaveni
            End Get
        End Property

        ReadOnly Property Text() As String
            Get
                Return iText
            End Get
        End Property
        ReadOnly Property ZpusobUhrady() As String
            Get
                Return iZpusobUhrady
            End Get
        End Property
        ReadOnly Property CenabezDPHZakladni() As Double

            Get
                Return iCenabezDPHZakladni
            End Get
        End Property
        ReadOnly Property CenasDPHZakladni() As Double

            Get
                Return iCenasDPHZakladni
            End Get
        End Property
        ReadOnly Property CenaDPHZakladni() As Double

            Get
                Return iCenaDPHZakladni
            End Get
        End Property
        ReadOnly Property CenabezDPHZvysena() As Double

            Get
                Return iCenabezDPHZvysena
            End Get
        End Property
        ReadOnly Property CenasDPHZvysena() As Double

            Get
                Return iCenasDPHZvysena
            End Get
        End Property
        ReadOnly Property CenaDPHZvysena() As Double

            Get
                Return iCenaDPHZvysena
            End Get
        End Property
        ReadOnly Property Zaokrouhleni() As Double

            Get
                Return iZaokrouhleni
            End Get
        End Property
        ReadOnly Property CastkaDph() As Double

            Get
                Return iCastkaDph
            End Get
        End Property
        ReadOnly Property Poznamka() As String
            Get
                Return iPoznamka
            End Get
        End Property
        ReadOnly Property CleneniDPH() As String
            Get
                Return iCleneniDPH
            End Get
        End Property
        ReadOnly Property Mena() As String
            Get
                Return iMena
            End Get
        End Property
        ''' <summary>
        ''' Converts with CStr, which follows the current culture, so 25.5 becomes "25.5" under an
        ''' en-US culture but "25,5" under a culture that uses a comma as the decimal separator.
        ''' </summary>
        ReadOnly Property Kurz() As String
            Get
                Return CStr(iKurz)
            End Get
        End Property

        ReadOnly Property CenaCizi() As Double
            Get
                Return iCenaCizi
            End Get
        End Property

        ''' <summary>
        ''' Copies each argument into its backing field and does no validation, so null strings or
        ''' inconsistent amounts pass through unchanged; _Text feeds the Text property.
        ''' </summary>
        Sub New(ByVal ParagonID As String, ByVal AdresaOdbNazev As String, ByVal AdresaOdbUlice As String, _
                       ByVal AdresaOdbMesto As String, ByVal AdresaOdbPsc As String, ByVal AdresaOdbStat As String, _
                       ByVal AdresaOdbIco As String, ByVal AdresaOdbDic As String, ByVal Predkontace As String, ByVal DatumVystaveni As Date, _
                       ByVal _Text As String, ByVal ZpusobUhrady As String, _
                       ByVal CenaBezDPHZakladni As Double, ByVal CenasDPHZakladni As Double, ByVal CenaDPHZakladni As Double, _
                       ByVal CenaBezDPHZvysena As Double, ByVal CenasDPHZvysena As Double, ByVal CenaDPHZvysena As Double, _
                       ByVal Zaokrouhleni As Double, _
                       ByVal Poznamka As String, ByVal CleneniDPH As String, ByVal Mena As String, ByVal Kurz As Double)


            iParagonID = ParagonID
            iAdresaOdbNazev = AdresaOdbNazev
            iAdresaOdbUlice = AdresaOdbUlice
            iAdresaOdbMesto = AdresaOdbMesto
            iAdresaOdbPsc = AdresaOdbPsc
            iAdresaOdbStat = AdresaOdbStat
            iAdresaOdbIco = AdresaOdbIco
            iAdresaOdbDic = AdresaOdbDic
            iPredkontace = Predkontace
            iDatumVystaveni = DatumVystaveni
            iText = _Text
            iZpusobUhrady = ZpusobUhrady
            iCenabezDPHZakladni = CenaBezDPHZakladni
            iCenasDPHZakladni = CenasDPHZakladni
            iCenaDPHZakladni = CenaDPHZakladni
            iCenabezDPHZvysena = CenaBezDPHZvysena
            iCenasDPHZvysena = CenasDPHZvysena
            iCenaDPHZvysena = CenaDPHZvysena
            iZaokrouhleni = Zaokrouhleni
            iPoznamka = Poznamka
            iCleneniDPH = CleneniDPH
            iMena = Mena
            iKurz = Kurz
        End Sub
    End Class

    ''' <summary>
    ''' Keyed container for Paragon records in which ParagonID acts as a unique key.
    ''' </summary>
    Public Class Paragony
        ''' <summary>
        ''' Collection keys are compared case-insensitively, and positional indexes start at 1.
        ''' </summary>
        Private icol As New Collection
        ''' <summary>
        ''' Duplicate IDs are ignored rather than raising an error, so the first record added with a
        ''' given ID is kept and later ones are dropped; for example, adding "A1" and then "a1"
        ''' leaves Count at 1.
        ''' </summary>
        Public Sub Add(ByVal paragon As Paragon)
            If Not icol.Contains(paragon.ParagonID) Then
                icol.Add(paragon, paragon.ParagonID)
            End If
        End Sub

        ''' <summary>
        ''' Returns the same Collection instance that Add fills, so For Each over it yields Paragon
        ''' objects in the order they were first added.
        ''' </summary>
        Public ReadOnly Property Col() As Collection
            Get
                Return icol
            End Get
        End Property
        ''' <summary>
        ''' Assigning to the property name sets its return value.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Count = icol.Count
            End Get
        End Property

        ''' <summary>
        ''' Uses the same case-insensitive key match as Add, so Contains("a1") is True after "A1"
        ''' was added.
        ''' </summary>
        Public ReadOnly Property Contains(ByVal key As String) As Boolean
            Get
                Contains = icol.Contains(key)
            End Get
        End Property

        ''' <summary>
        ''' The index is the 1-based insertion position, not an ID: Item(1) is the first record
        ''' added, and any index outside 1 to Count throws.
        ''' </summary>
        Public ReadOnly Property Item(ByVal index As Integer) As Paragon
            Get
                Item = CType(icol.Item(index), Paragon)
            End Get
        End Property

        ''' <summary>
        ''' This overload is chosen when a String is passed, so a numeric-looking ID given as a
        ''' string is looked up as a key; a key that is not present throws instead of returning
        ''' Nothing.
        ''' </summary>
        Public ReadOnly Property Item(ByVal key As String) As Paragon
            Get
                Item = CType(icol.Item(key), Paragon)
            End Get
        End Property
    End Class
End Namespace
