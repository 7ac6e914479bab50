' Wires three buttons of the partial frmKontrolniHlaseni form to the form's own loading routines,
' and declares seven plain record classes whose properties only store and return a private backing
' field. Button2 runs LoadItemsC with 1 and then NacistSekciC. Button3 runs LoadItemsC with 0
' alone, and Button4 calls NacistHlavickaVychozi. The record classes share no state, validate
' nothing and compute nothing. Each base amount and each tax amount is set on its own, so any
' agreement between a Zaklad and its Dan is left to the caller.
Imports System
Imports System.Drawing.Printing
Imports Ixleza.Controls.IReportViewer
Imports Ixleza.Controls
Imports Ixleza.Controls.Grids
Imports Ixleza.Controls.ListView
Imports Ixleza.Controls.TreeList
Imports System.Drawing
Imports System.Windows.Forms
Partial Public Class frmKontrolniHlaseni
    Inherits IForm


#Region " Eventy"

    ''' <summary>
    ''' Uses the same LoadItemsC routine as the Button3 handler; the only difference is the
    ''' argument, 1 here and 0 there, plus the follow-up call below.
    ''' </summary>
    Private Sub IStandardButton2_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles IStandardButton2.Click
        'Filtrovat
        LoadItemsC(1)
        ' The two calls run one after the other on the UI thread, so NacistSekciC starts only
        ' after LoadItemsC(1) returns, and an exception thrown by LoadItemsC skips it.
        NacistSekciC()

    End Sub

    ''' <summary>
    ''' Unlike the Button2 handler, no NacistSekciC call follows, so LoadItemsC with argument 0 is
    ''' the whole action.
    ''' </summary>
    Private Sub IStandardButton3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles IStandardButton3.Click
        'Ulozit sekci
        LoadItemsC(0)
    End Sub

    ''' <summary>
    ''' Uses neither sender nor e, so every click makes the same call.
    ''' </summary>
    Private Sub IStandardButton4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles IStandardButton4.Click
        'vychozi stav
        NacistHlavickaVychozi()
    End Sub


#End Region
End Class

''' <summary>
''' Record with a number, a customer DIC, a DUZP date, a document number, a code and a single base
''' amount; unlike the other classes it has no tax amounts.
''' </summary>
Public Class DokladA1

#Region " Promenné"
    ''' <summary>
    ''' Stored as a 32-bit integer although the Cislo property is typed String, so every read and
    ''' every write converts between text and number.
    ''' </summary>
    Private iCislo As Int32
    Private iDicOdberatele As String
    Private iDUZP As Date
    Private iEvidencniCisloDokladu As String
    Private ikodPredmetuPlneni As String
    Private iZakladDane As Double
#End Region

#Region " Vlastnosti"
    ''' <summary>
    ''' The getter turns the integer into decimal text, and the setter parses text into Int32 by
    ''' implicit conversion. Setting "042" reads back as "42". Text that is not a number throws
    ''' InvalidCastException at the assignment, and a number beyond the Int32 range throws
    ''' OverflowException.
    ''' </summary>
    Public Property Cislo() As String
        Get
            Return iCislo
        End Get
        Set(ByVal Value As String)
            iCislo = Value
        End Set
    End Property

    Public Property DicOdberatele() As String
        Get
            Return iDicOdberatele
        End Get
        Set(ByVal Value As String)
            iDicOdberatele = Value
        End Set
    End Property

    ''' <summary>
    ''' Until assigned, this holds Date.MinValue, the default of any Date field, which is
    ''' indistinguishable from a real date of that value.
    ''' </summary>
    Public Property DUZP() As Date
        Get
            Return iDUZP
        End Get
        Set(ByVal Value As Date)
            iDUZP = Value
        End Set
    End Property

    Public Property EvidencniCisloDokladu() As String
        Get
            Return iEvidencniCisloDokladu
        End Get
        Set(ByVal Value As String)
            iEvidencniCisloDokladu = Value
        End Set
    End Property

    Public Property KodPredmetuPlneni() As String
        Get
            Return ikodPredmetuPlneni
        End Get
        Set(ByVal Value As String)
            ikodPredmetuPlneni = Value
        End Set
    End Property
    ''' <summary>
    ''' Stored as Double, so amounts are subject to binary floating-point rounding rather than exact
    ''' decimal cents; an unset amount reads as 0.
    ''' </summary>
    Public Property ZakladDane() As Double
        Get
            Return iZakladDane
        End Get
        Set(ByVal Value As Double)
            iZakladDane = Value
        End Set
    End Property

#End Region

End Class

''' <summary>
''' Record keyed by Cislo and document number, with a VatID and KodStatu pair of strings, a DPPD
''' date and three base/tax amount pairs numbered 1 to 3.
''' </summary>
Public Class DokladA2

#Region " Promenné"
    ''' <summary>
    ''' Same Int32 backing behind a String property as in DokladA1, with the same conversion and the
    ''' same exceptions on every get and set.
    ''' </summary>
    Private iCislo As Int32
    Private iEvidencniCisloDokladu As String
    Private iVatId As String
    Private iDPPD As Date
    Private iZakladDane1 As Double
    Private iZakladDane2 As Double
    Private iZakladDane3 As Double
    Private iDan1 As Double
    Private iDan2 As Double
    Private iDan3 As Double
    Private iKodStatu As String

#End Region

#Region " Vlastnosti"
    Public Property Cislo() As String
        Get
            Return iCislo
        End Get
        Set(ByVal Value As String)
            iCislo = Value
        End Set
    End Property

    Public Property EvidencniCisloDokladu() As String
        Get
            Return iEvidencniCisloDokladu
        End Get
        Set(ByVal Value As String)
            iEvidencniCisloDokladu = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns Nothing until set, as does every String property in these classes, since String
    ''' fields start as Nothing.
    ''' </summary>
    Public Property VatID() As String
        Get
            Return iVatId
        End Get
        Set(ByVal Value As String)
            iVatId = Value
        End Set
    End Property

    Public Property DPPD() As Date
        Get
            Return iDPPD
        End Get
        Set(ByVal Value As Date)
            iDPPD = Value
        End Set
    End Property
    ''' <summary>
    ''' ZakladDane1 to ZakladDane3 and Dan1 to Dan3 are independent fields: setting a base does not
    ''' update its matching tax, and nothing here totals the three.
    ''' </summary>
    Public Property ZakladDane1() As Double
        Get
            Return iZakladDane1
        End Get
        Set(ByVal Value As Double)
            iZakladDane1 = Value
        End Set
    End Property
    Public Property ZakladDane2() As Double
        Get
            Return iZakladDane2
        End Get
        Set(ByVal Value As Double)
            iZakladDane2 = Value
        End Set
    End Property
    Public Property ZakladDane3() As Double
        Get
            Return iZakladDane3
        End Get
        Set(ByVal Value As Double)
            iZakladDane3 = Value
        End Set
    End Property

    Public Property Dan1() As Double
        Get
            Return iDan1
        End Get
        Set(ByVal Value As Double)
            iDan1 = Value
        End Set
    End Property

    Public Property Dan2() As Double
        Get
            Return iDan2
        End Get
        Set(ByVal Value As Double)
            iDan2 = Value
        End Set
    End Property

    Public Property Dan3() As Double
        Get
            Return iDan3
        End Get
        Set(ByVal Value As Double)
            iDan3 = Value
        End Set
    End Property

    Public Property KodStatu() As String
        Get
            Return iKodStatu
        End Get
        Set(ByVal Value As String)
            iKodStatu = Value
        End Set
    End Property


#End Region

End Class
''' <summary>
''' Shares Cislo, DPPD, the document number and three base/tax pairs with DokladA2. In place of
''' VatID and KodStatu it carries DicOdberatele, KodRezimuPlneni and zDph44. Its amounts are named
''' Zaklad1 to Zaklad3 rather than ZakladDane1 to ZakladDane3, so code copying between the two
''' classes must map the names itself.
''' </summary>
Public Class DokladA4

#Region " Promenné"
    Private iCislo As Int32
    Private iDPPD As Date
    Private iEvidencniCisloDokladu As String
    Private iDicOdberatele As String
    Private iZaklad1 As Double
    Private iZaklad2 As Double
    Private iZaklad3 As Double
    Private iDan1 As Double
    Private iDan2 As Double
    Private iDan3 As Double
    Private iKodRezimuPlneni As String
    Private izDph44 As String

#End Region

#Region " Vlastnosti"
    ''' <summary>
    ''' Converts through the Int32 backing field exactly as DokladA1.Cislo does.
    ''' </summary>
    Public Property Cislo() As String
        Get
            Return iCislo
        End Get
        Set(ByVal Value As String)
            iCislo = Value
        End Set
    End Property

    Public Property DPPD() As Date
        Get
            Return iDPPD
        End Get
        Set(ByVal Value As Date)
            iDPPD = Value
        End Set
    End Property

    Public Property EvidencniCisloDokladu() As String
        Get
            Return iEvidencniCisloDokladu
        End Get
        Set(ByVal Value As String)
            iEvidencniCisloDokladu = Value
        End Set
    End Property

    Public Property DicOdberatele() As String
        Get
            Return iDicOdberatele
        End Get
        Set(ByVal Value As String)
            iDicOdberatele = Value
        End Set
    End Property

    Public Property Zaklad1() As Double
        Get
            Return iZaklad1
        End Get
        Set(ByVal Value As Double)
            iZaklad1 = Value
        End Set
    End Property

    Public Property Zaklad2() As Double
        Get
            Return iZaklad2
        End Get
        Set(ByVal Value As Double)
            iZaklad2 = Value
        End Set
    End Property

    Public Property Zaklad3() As Double
        Get
            Return iZaklad3
        End Get
        Set(ByVal Value As Double)
            iZaklad3 = Value
        End Set
    End Property
    ''' <summary>
    ''' Dan1 to Dan3 pair with Zaklad1 to Zaklad3 by name only; the class never links or checks
    ''' them.
    ''' </summary>
    Public Property Dan1() As Double
        Get
            Return iDan1
        End Get
        Set(ByVal Value As Double)
            iDan1 = Value
        End Set
    End Property

    Public Property Dan2() As Double
        Get
            Return iDan2
        End Get
        Set(ByVal Value As Double)
            iDan2 = Value
        End Set
    End Property

    Public Property Dan3() As Double
        Get
            Return iDan3
        End Get
        Set(ByVal Value As Double)
            iDan3 = Value
        End Set
    End Property

    Public Property KodRezimuPlneni() As String
        Get
            Return iKodRezimuPlneni
        End Get
        Set(ByVal Value As String)
            iKodRezimuPlneni = Value
        End Set
    End Property

    ''' <summary>
    ''' Kept as free text with no check, so any string, including Nothing, is accepted and returned
    ''' unchanged.
    ''' </summary>
    Public Property zDph44() As String
        Get
            Return izDph44
        End Get
        Set(ByVal Value As String)
            izDph44 = Value
        End Set
    End Property

#End Region

End Class

''' <summary>
''' Holds only the three base/tax pairs, with no number, date or document identifier, so an instance
''' carries amounts alone.
''' </summary>
Public Class DokladA5

#Region " Promenné"
    Private iZaklad1 As Double
    Private iZaklad2 As Double
    Private iZaklad3 As Double
    Private iDan1 As Double
    Private iDan2 As Double
    Private iDan3 As Double

#End Region

#Region " Vlastnosti"

    ''' <summary>
    ''' Starts at 0 like every Double field here, so an unset amount and a real zero look the same.
    ''' </summary>
    Public Property Zaklad1() As Double
        Get
            Return iZaklad1
        End Get
        Set(ByVal Value As Double)
            iZaklad1 = Value
        End Set
    End Property

    Public Property Zaklad2() As Double
        Get
            Return iZaklad2
        End Get
        Set(ByVal Value As Double)
            iZaklad2 = Value
        End Set
    End Property

    Public Property Zaklad3() As Double
        Get
            Return iZaklad3
        End Get
        Set(ByVal Value As Double)
            iZaklad3 = Value
        End Set
    End Property
    Public Property Dan1() As Double
        Get
            Return iDan1
        End Get
        Set(ByVal Value As Double)
            iDan1 = Value
        End Set
    End Property

    Public Property Dan2() As Double
        Get
            Return iDan2
        End Get
        Set(ByVal Value As Double)
            iDan2 = Value
        End Set
    End Property

    Public Property Dan3() As Double
        Get
            Return iDan3
        End Get
        Set(ByVal Value As Double)
            iDan3 = Value
        End Set
    End Property

#End Region

End Class
''' <summary>
''' Like DokladA1 but with three base/tax pairs instead of one base amount, and with DIC in place of
''' DicOdberatele.
''' </summary>
Public Class DokladB1

#Region " Promenné"
    Private iEvidencniCisloDokladu As String
    ''' <summary>
    ''' Declared Integer to match its Integer property, so unlike Cislo in the A classes no text
    ''' conversion happens on get or set.
    ''' </summary>
    Private iCislo As Integer
    Private iDUZP As Date
    Private iDan1 As Double
    Private iDan2 As Double
    Private iDan3 As Double
    Private iDic As String
    Private iZaklad1 As Double
    Private iZaklad2 As Double
    Private iZaklad3 As Double
    Private iKodPredmetuPlneni As String
#End Region

#Region " Vlastnosti"
    Public Property EvidencniCisloDokladu() As String
        Get
            Return iEvidencniCisloDokladu
        End Get
        Set(ByVal Value As String)
            iEvidencniCisloDokladu = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns 0 until set, the default of an Integer field.
    ''' </summary>
    Public Property Cislo() As Integer
        Get
            Return iCislo
        End Get
        Set(ByVal Value As Integer)
            iCislo = Value
        End Set
    End Property
    Public Property DUZP() As Date
        Get
            Return iDUZP
        End Get
        Set(ByVal Value As Date)
            iDUZP = Value
        End Set
    End Property
    Public Property Dan1() As Double
        Get
            Return iDan1
        End Get
        Set(ByVal Value As Double)
            iDan1 = Value
        End Set
    End Property

    Public Property Dan2() As Double
        Get
            Return iDan2
        End Get
        Set(ByVal Value As Double)
            iDan2 = Value
        End Set
    End Property

    Public Property Dan3() As Double
        Get
            Return iDan3
        End Get
        Set(ByVal Value As Double)
            iDan3 = Value
        End Set
    End Property

    Public Property DIC() As String
        Get
            Return iDic
        End Get
        Set(ByVal Value As String)
            iDic = Value
        End Set
    End Property
    Public Property Zaklad1() As Double
        Get
            Return iZaklad1
        End Get
        Set(ByVal Value As Double)
            iZaklad1 = Value
        End Set
    End Property

    Public Property Zaklad2() As Double
        Get
            Return iZaklad2
        End Get
        Set(ByVal Value As Double)
            iZaklad2 = Value
        End Set
    End Property

    Public Property Zaklad3() As Double
        Get
            Return iZaklad3
        End Get
        Set(ByVal Value As Double)
            iZaklad3 = Value
        End Set
    End Property
    Public Property KodPredmetuPlneni() As String
        Get
            Return iKodPredmetuPlneni
        End Get
        Set(ByVal Value As String)
            iKodPredmetuPlneni = Value
        End Set
    End Property

#End Region

End Class

''' <summary>
''' Same layout as DokladB1, but with DPPD in place of DUZP, no KodPredmetuPlneni, and two extra
''' strings, Pomer and zDph44.
''' </summary>
Public Class DokladB2

#Region " Promenné"
    Private iEvidencniCisloDokladu As String
    Private iCislo As Integer
    Private iDPPD As Date
    Private iDan1 As Double
    Private iDan2 As Double
    Private iDan3 As Double
    Private iDic As String
    Private iZaklad1 As Double
    Private iZaklad2 As Double
    Private iZaklad3 As Double
    ''' <summary>
    ''' Held as String rather than a number, so no arithmetic or range check is applied to it in
    ''' this class.
    ''' </summary>
    Private iPomer As String
    Private izDph44 As String

#End Region

#Region " Vlastnosti"
    Public Property EvidencniCisloDokladu() As String
        Get
            Return iEvidencniCisloDokladu
        End Get
        Set(ByVal Value As String)
            iEvidencniCisloDokladu = Value
        End Set
    End Property
    Public Property Cislo() As Integer
        Get
            Return iCislo
        End Get
        Set(ByVal Value As Integer)
            iCislo = Value
        End Set
    End Property
    Public Property DPPD() As Date
        Get
            Return iDPPD
        End Get
        Set(ByVal Value As Date)
            iDPPD = Value
        End Set
    End Property

    Public Property Dan1() As Double
        Get
            Return iDan1
        End Get
        Set(ByVal Value As Double)
            iDan1 = Value
        End Set
    End Property

    Public Property Dan2() As Double
        Get
            Return iDan2
        End Get
        Set(ByVal Value As Double)
            iDan2 = Value
        End Set
    End Property

    Public Property Dan3() As Double
        Get
            Return iDan3
        End Get
        Set(ByVal Value As Double)
            iDan3 = Value
        End Set
    End Property


    Public Property DIC() As String
        Get
            Return iDic
        End Get
        Set(ByVal Value As String)
            iDic = Value
        End Set
    End Property
    Public Property Zaklad1() As Double
        Get
            Return iZaklad1
        End Get
        Set(ByVal Value As Double)
            iZaklad1 = Value
        End Set
    End Property

    Public Property Zaklad2() As Double
        Get
            Return iZaklad2
        End Get
        Set(ByVal Value As Double)
            iZaklad2 = Value
        End Set
    End Property

    Public Property Zaklad3() As Double
        Get
            Return iZaklad3
        End Get
        Set(ByVal Value As Double)
            iZaklad3 = Value
        End Set
    End Property
    Public Property Pomer() As String
        Get
            Return iPomer
        End Get
        Set(ByVal Value As String)
            iPomer = Value
        End Set
    End Property

    ''' <summary>
    ''' Free text, stored and returned as given, like zDph44 in DokladA4.
    ''' </summary>
    Public Property zDph44() As String
        Get
            Return izDph44
        End Get
        Set(ByVal Value As String)
            izDph44 = Value
        End Set
    End Property

#End Region

End Class

''' <summary>
''' Amount-only record like DokladA5, with the same six Double fields declared tax-first; the
''' declaration order has no effect on the properties.
''' </summary>
Public Class DokladB3

#Region " Promenné"
    Private iDan1 As Double
    Private iDan2 As Double
    Private iDan3 As Double
    Private iZaklad1 As Double
    Private iZaklad2 As Double
    Private iZaklad3 As Double

#End Region

#Region " Vlastnosti"

    Public Property Dan1() As Double
        Get
            Return iDan1
        End Get
        Set(ByVal Value As Double)
            iDan1 = Value
        End Set
    End Property

    Public Property Dan2() As Double
        Get
            Return iDan2
        End Get
        Set(ByVal Value As Double)
            iDan2 = Value
        End Set
    End Property

    Public Property Dan3() As Double
        Get
            Return iDan3
        End Get
        Set(ByVal Value As Double)
            iDan3 = Value
        End Set
    End Property

    Public Property Zaklad1() As Double
        Get
            Return iZaklad1
        End Get
        Set(ByVal Value As Double)
            iZaklad1 = Value
        End Set
    End Property

    Public Property Zaklad2() As Double
        Get
            Return iZaklad2
        End Get
        Set(ByVal Value As Double)
            iZaklad2 = Value
        End Set
    End Property

    Public Property Zaklad3() As Double
        Get
            Return iZaklad3
        End Get
        Set(ByVal Value As Double)
            iZaklad3 = Value
        End Set
    End Property

#End Region

End Class
