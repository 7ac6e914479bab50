' Carries one VAT-rate line of a document: the integer rate, three amounts with their three Cizi
' counterparts, the exchange rate, and the foreign currency's id and code. Values are only stored.
' Nothing here computes tax from a base, adds base and tax into a total, or converts amounts with
' Kurz, so consistency is up to whoever builds the object. Polozky files these objects under their
' rate.
Imports Core.Login
Imports Core.Controls
Imports Core.BusinessLogic

Namespace Export.SymfoniaPrijate

    Public Class Polozka


        ''' <summary>
        ''' Integer, so a fractional rate cannot be held. The value also becomes the item's key in
        ''' Polozky.
        ''' </summary>
        Private iSazba As Integer
        Private iZaklad As Double
        Private iDan As Double
        Private iSDani As Double
        Private iZakladCizi As Double
        Private iDanCizi As Double
        Private iSDaniCizi As Double
        Private iKurz As Double
        Private iIdMenaCizi As Integer
        Private iMenaCizi As String


        ''' <summary>
        ''' Assigns all arguments in parameter order with no checks. The three plain amounts come
        ''' before their Cizi counterparts, and Kurz comes before the currency id and code, so match
        ''' positional arguments against this signature.
        ''' </summary>
        Public Sub New(ByVal sazba As Integer, ByVal zaklad As Double, ByVal dan As Double, ByVal sDani As Double, _
                       ByVal zakladCizi As Double, ByVal danCizi As Double, ByVal sDaniCizi As Double, ByVal Kurz As Double, ByVal IDMenaCizi As Integer, _
                       ByVal MenaCizi As String)
            Me.iSazba = sazba
            Me.iZaklad = zaklad
            Me.iDan = dan
            Me.iSDani = sDani
            Me.iZakladCizi = zakladCizi
            Me.iDanCizi = danCizi
            Me.iSDaniCizi = sDaniCizi
            Me.iKurz = Kurz
            Me.iIdMenaCizi = IDMenaCizi
            Me.iMenaCizi = MenaCizi
        End Sub

        ''' <summary>
        ''' Sazba polozky, 21%, 20% nebo 15%
        ''' </summary>
        Public Property Sazba() As Integer
            Get
                Return Me.iSazba
            End Get
            Set(ByVal value As Integer)
                ' Changing the rate after the item is in Polozky does not re-key it. An item added
                ' with 21 and then set to 15 is still found only under "21".
                Me.iSazba = value
            End Set
        End Property

        ''' <summary>
        ''' Hodnota v ciste cizi mene
        ''' </summary>
        Public Property Zaklad() As Double
            Get
                Return Me.iZaklad
            End Get
            Set(ByVal value As Double)
                Me.iZaklad = value
            End Set
        End Property

        ''' <summary>
        ''' dan v cize mene
        ''' </summary>
        Public Property Dan() As Double
            Get
                Return Me.iDan
            End Get
            Set(ByVal value As Double)
                Me.iDan = value
            End Set
        End Property

        ''' <summary>
        ''' Celkova castka v cize mene
        ''' </summary>
        Public Property SDani() As Double
            Get
                Return Me.iSDani
            End Get
            Set(ByVal value As Double)
                Me.iSDani = value
            End Set
        End Property

        ''' <summary>
        ''' Angl. Zakl. DPH - vzorec (E2 = ROUND((D2*KURS),1))
        ''' </summary>
        Public Property ZakladCizi() As Double
            Get
                Return Me.iZakladCizi
            End Get
            Set(ByVal value As Double)
                Me.iZakladCizi = value
            End Set
        End Property

        Public Property DanCizi() As Double
            Get
                Return Me.iDanCizi
            End Get
            Set(ByVal value As Double)
                Me.iDanCizi = value
            End Set
        End Property

        Public Property SDaniCizi() As Double
            Get
                Return Me.iSDaniCizi
            End Get
            Set(ByVal value As Double)
                Me.iSDaniCizi = value
            End Set
        End Property

        Public Property Kurz() As Double
            Get
                Return Me.iKurz
            End Get
            Set(ByVal value As Double)
                ' Stored alongside the amounts but never applied to them in this class.
                Me.iKurz = value
            End Set
        End Property

        ''' <summary>
        ''' ID měny v relaci s iIDMena, na základě této vazby se dopočte kurz měny a počet jednotek.
        ''' </summary>
        Public Property IDMenaCizi() As Integer
            Get
                Return Me.iIdMenaCizi
            End Get
            Set(ByVal value As Integer)
                Me.iIdMenaCizi = value
            End Set
        End Property

        Public Property MenaCizi() As String
            Get
                Return Me.iMenaCizi
            End Get
            Set(ByVal value As String)
                Me.iMenaCizi = value
            End Set
        End Property
    End Class
End Namespace
