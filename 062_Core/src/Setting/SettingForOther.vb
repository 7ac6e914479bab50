' Exposes the price-list print layout as shared read/write properties, each mapped through
' Globalni to one fixed SET_ID from 300041101 to 300041121 in the global settings table. Getters
' query the row on every access with no caching, so a value just written is seen by the next get.
' Setters go through Globalni.Zapsat, which creates a missing row before updating it. Integers and
' flags are stored as text and parsed back with Val, so a non-numeric value reads as 0 or False.
Namespace Setting
''' <summary>
''' Nastaveni tisku ceniku (041 TiskCeniku_Nastaveni): okraje, rozvrzeni, zahlavi a pisma, radky
''' Z_SYSTEM_GLOBAL_SETTING 300041101 az 300041121. Chybejici radek je 0, "" nebo False.
''' </summary>
Public Class SettingForOther

    ''' <summary>
    ''' Margins, column count and widths round-trip as integers: the setter stores CStr(value), and
    ''' the getter parses with Val and rounds with CInt, so a hand-edited "12.6" reads as 13 and
    ''' "12.5" reads as 12.
    ''' </summary>
    Public Shared Property seting_TiskCeniku_OkrajLevy() As Integer
        Get
            Return Globalni.CeleCislo(300041101)
        End Get
        Set(ByVal value As Integer)
            ' Writing creates the SET_ID row if it is missing, so the first save works even when
            ' the table has no row yet.
            Globalni.Zapsat(300041101, value)
        End Set
    End Property

    Public Shared Property seting_TiskCeniku_OkrajPravy() As Integer
        Get
            Return Globalni.CeleCislo(300041102)
        End Get
        Set(ByVal value As Integer)
            Globalni.Zapsat(300041102, value)
        End Set
    End Property

    Public Shared Property seting_TiskCeniku_OkrajHorni() As Integer
        Get
            Return Globalni.CeleCislo(300041103)
        End Get
        Set(ByVal value As Integer)
            Globalni.Zapsat(300041103, value)
        End Set
    End Property

    Public Shared Property seting_TiskCeniku_OkrajSpodni() As Integer
        Get
            Return Globalni.CeleCislo(300041104)
        End Get
        Set(ByVal value As Integer)
            Globalni.Zapsat(300041104, value)
        End Set
    End Property

    ''' <summary>
    ''' No bounds check is made here; 0 comes back both for a missing row and for a stored zero.
    ''' </summary>
    Public Shared Property seting_TiskCeniku_MaxPocetSloupceNaStrance() As Integer
        Get
            Return Globalni.CeleCislo(300041105)
        End Get
        Set(ByVal value As Integer)
            Globalni.Zapsat(300041105, value)
        End Set
    End Property

    Public Shared Property seting_TiskCeniku_SirkaOECisla() As Integer
        Get
            Return Globalni.CeleCislo(300041106)
        End Get
        Set(ByVal value As Integer)
            Globalni.Zapsat(300041106, value)
        End Set
    End Property

    Public Shared Property seting_TiskCeniku_SirkaSloupceCeny() As Integer
        Get
            Return Globalni.CeleCislo(300041107)
        End Get
        Set(ByVal value As Integer)
            Globalni.Zapsat(300041107, value)
        End Set
    End Property

    ''' <summary>
    ''' Header text is returned exactly as stored, without trimming; a missing row or NULL yields an
    ''' empty string.
    ''' </summary>
    Public Shared Property seting_TiskCeniku_TextZahlavi() As String
        Get
            Return Globalni.Text(300041108)
        End Get
        Set(ByVal value As String)
            ' Nothing is stored as an empty string, so clearing the header never writes NULL.
            Globalni.Zapsat(300041108, value)
        End Set
    End Property

    ''' <summary>
    ''' Flags read True only when the stored number is exactly 1; a hand-entered 2 reads as False,
    ''' while the setter only ever writes 1 or 0.
    ''' </summary>
    Public Shared Property seting_TiskCeniku_ZobrazitVZapatiCisloStranky() As Boolean
        Get
            Return Globalni.Priznak(300041109)
        End Get
        Set(ByVal value As Boolean)
            Globalni.Zapsat(300041109, value)
        End Set
    End Property

    ''' <summary>
    ''' The font name is kept as free text; the getter does not check that such a font exists.
    ''' </summary>
    Public Shared Property seting_TiskCeniku_TextOECislo_Font() As String
        Get
            Return Globalni.Text(300041110)
        End Get
        Set(ByVal value As String)
            Globalni.Zapsat(300041110, value)
        End Set
    End Property

    Public Shared Property seting_TiskCeniku_TextMCCena_Font() As String
        Get
            Return Globalni.Text(300041111)
        End Get
        Set(ByVal value As String)
            Globalni.Zapsat(300041111, value)
        End Set
    End Property

    Public Shared Property seting_TiskCeniku_TextZahlavi_Font() As String
        Get
            Return Globalni.Text(300041112)
        End Get
        Set(ByVal value As String)
            Globalni.Zapsat(300041112, value)
        End Set
    End Property

    ''' <summary>
    ''' Font sizes follow the same Val and CInt rounding as the margins, and a missing row gives
    ''' size 0.
    ''' </summary>
    Public Shared Property seting_TiskCeniku_TextOECislo_VelikostPisma() As Integer
        Get
            Return Globalni.CeleCislo(300041113)
        End Get
        Set(ByVal value As Integer)
            Globalni.Zapsat(300041113, value)
        End Set
    End Property

    Public Shared Property seting_TiskCeniku_TextMCCena_VelikostPisma() As Integer
        Get
            Return Globalni.CeleCislo(300041114)
        End Get
        Set(ByVal value As Integer)
            Globalni.Zapsat(300041114, value)
        End Set
    End Property

    Public Shared Property seting_TiskCeniku_TextZahlavi_VelikostPisma() As Integer
        Get
            Return Globalni.CeleCislo(300041115)
        End Get
        Set(ByVal value As Integer)
            Globalni.Zapsat(300041115, value)
        End Set
    End Property

    ''' <summary>
    ''' Bold and italic for each of the three text parts sit in separate rows, so each style is
    ''' saved without touching the others.
    ''' </summary>
    Public Shared Property seting_TiskCeniku_TextOECislo_Bold() As Boolean
        Get
            Return Globalni.Priznak(300041116)
        End Get
        Set(ByVal value As Boolean)
            Globalni.Zapsat(300041116, value)
        End Set
    End Property

    Public Shared Property seting_TiskCeniku_TextMCCena_Bold() As Boolean
        Get
            Return Globalni.Priznak(300041117)
        End Get
        Set(ByVal value As Boolean)
            Globalni.Zapsat(300041117, value)
        End Set
    End Property

    Public Shared Property seting_TiskCeniku_TextZahlavi_Bold() As Boolean
        Get
            Return Globalni.Priznak(300041118)
        End Get
        Set(ByVal value As Boolean)
            Globalni.Zapsat(300041118, value)
        End Set
    End Property

    Public Shared Property seting_TiskCeniku_TextOECislo_Italic() As Boolean
        Get
            Return Globalni.Priznak(300041119)
        End Get
        Set(ByVal value As Boolean)
            Globalni.Zapsat(300041119, value)
        End Set
    End Property

    Public Shared Property seting_TiskCeniku_TextMCCena_Italic() As Boolean
        Get
            Return Globalni.Priznak(300041120)
        End Get
        Set(ByVal value As Boolean)
            Globalni.Zapsat(300041120, value)
        End Set
    End Property

    Public Shared Property seting_TiskCeniku_TextZahlavi_Italic() As Boolean
        Get
            Return Globalni.Priznak(300041121)
        End Get
        Set(ByVal value As Boolean)
            ' Italic for the header is the last row of the range; each of the properties owns
            ' exactly one ID, and no two share one.
            Globalni.Zapsat(300041121, value)
        End Set
    End Property
End Class
End Namespace
