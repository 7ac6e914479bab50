' Reads and writes stock-module settings. Each setting is text in SET_VALUE of one
' Z_SYSTEM_GLOBAL_SETTING row, picked by its SET_ID, and is accessed through the shared
' Connection. Getters run a scalar query and convert the text with Val or NUMERIC_GetFromString.
' Several getters map a missing row or a stored 0 to a per-setting default such as -1 or FIFO.
' Each setter calls VerifySetID with the SET_ID and a default text before its UPDATE. The
' order-release setting builds its SET_ID from the order type and warehouse, and the level-based
' reference-price rule hands its first level to the plain SET_ID 105 property.
Imports Core.Shared.Ciselniky
Imports Core.Shared.Setting.Enums
Imports Core.Shared.Setting.Structures
Imports Core.Shared.Partneri
Imports System.Data.SqlClient
Imports System.Web.HttpContext
Imports Core.Shared.WorldRegions
Imports Core.Shared.Strediska
Imports Core.Shared.Dokumenty
Imports InterfaceDefinition

Namespace Setting

''' <summary>
''' Zapouzdrení globálních nastavení firmy tykající se pouze modulu SKLAD PRODUKTY
''' </summary>
''' <remarks>Třída obsahuje pouze vlastnosti (Property) označené jako Shared, to znamená,
''' že na jejich hodnoty lze odkazovat přímo bez potřeby tvorby instance třídy (Clase.Property).</remarks>
Public Class SettingForSkladProdukty

#Region "Vlastnosti"

    ''' <summary>
    ''' Nastavení ID sazby DPH pro Kartu produktu. Vrací -1 pokud nestanoveno.
    ''' </summary>
    Public Shared Property KartaProduktuDPHSazba As Integer
        Get
            ' With no row, ExecuteScalar returns Nothing and appending "" gives "". Val then
            ' returns 0, so a missing row and a stored 0 both come back as -1.
            Dim cmScl As New SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=17", Connection)
            Dim Vysledek As Integer = Val(cmScl.ExecuteScalar & "")
            If Vysledek = 0 Then
                Vysledek = -1
            End If
            Close(cmScl)
            Return (Vysledek)
        End Get
        Set(value As Integer)
            ' VerifySetID runs first with default text "0", because the UPDATE alone changes
            ' nothing when no row has SET_ID 17.
            VerifySetID(17, "0")
            Dim cmScl As New SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE='" & Trim(value) & "' where SET_ID=17", Connection)
            cmScl.ExecuteNonQuery()
            Close(cmScl)
        End Set
    End Property
    ''' <summary>
    ''' Nastavení ID sazby DPH pro Kartu služby. Vrací -1 pokud nestanoveno.
    ''' </summary>
    Public Shared Property KartaSluzbyDPHSazba As Integer
        Get
            ' This follows the same pattern as SET_ID 17: a missing row or a stored 0 reads as -1.
            Dim cmScl As New SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=18", Connection)
            Dim Vysledek As Integer = Val(cmScl.ExecuteScalar & "")
            If Vysledek = 0 Then
                Vysledek = -1
            End If
            Close(cmScl)
            Return (Vysledek)
        End Get
        Set(value As Integer)
            VerifySetID(18, "0")
            Dim cmScl As New SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE='" & Trim(value) & "' where SET_ID=18", Connection)
            cmScl.ExecuteNonQuery()
            Close(cmScl)
        End Set
    End Property
    ''' <summary>
    ''' Nastavení minimálního zůstatku produktu ve skladě. Vrací 0 pokud nestanoveno.
    ''' </summary>
    Public Shared Property SkladovaKartaMinimum As Double
        Get
            Dim cmScl As New SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=19", Connection)
            ' NUMERIC_GetFromString parses the text instead of Val. The If that follows leaves the
            ' value unchanged, so an unset minimum reads as 0.
            Dim Vysledek As Double = NUMERIC_GetFromString("" & cmScl.ExecuteScalar)
            If Vysledek = 0 Then
                Vysledek = 0
            End If
            Close(cmScl)
            Return (Vysledek)
        End Get
        Set(value As Double)
            ' The default text for the minimum is "0", the same value the getter returns when
            ' nothing is set.
            VerifySetID(19, "0")

            Dim cmScl As New SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE='" & Trim(value) & "' where SET_ID=19", Connection)
            cmScl.ExecuteNonQuery()
            Close(cmScl)
        End Set
    End Property
    ''' <summary>
    ''' Nastavení maximálního zůstatku produktu ve skladě. Vrací 0 pokud nestanoveno.
    ''' </summary>
    Public Shared Property SkladovaKartaMaximum As Double
        Get
            Dim cmScl As New SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=20", Connection)
            ' This is the maximum under SET_ID 20, parsed like the minimum. Nothing here checks it
            ' against the minimum in SET_ID 19.
            Dim Vysledek As Double = NUMERIC_GetFromString("" & cmScl.ExecuteScalar)
            If Vysledek = 0 Then
                Vysledek = 0
            End If
            Close(cmScl)
            Return (Vysledek)
        End Get
        Set(value As Double)
            VerifySetID(20, "0")
            Dim cmScl As New SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE='" & Trim(value) & "' where SET_ID=20", Connection)
            cmScl.ExecuteNonQuery()
            Close(cmScl)
        End Set
    End Property
    ''' <summary>
    ''' Nastavení ID měrné jednotky pro fyzický produkt. Vrací -1 pokud nestanoveno.
    ''' </summary>
    Public Shared Property KartaProduktuMerneJednotky As Integer
        Get
            Dim cmScl As New SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=21", Connection)
            Dim Vysledek As Integer = Val(cmScl.ExecuteScalar & "")
            If Vysledek = 0 Then
                Vysledek = -1
            End If
            Close(cmScl)
            Return (Vysledek)
        End Get
        Set(value As Integer)
            ' The unit settings are verified with default text "-1" rather than "0", which matches
            ' the -1 the getter reports for an unset value.
            VerifySetID(21, "-1")
            Dim cmScl As New SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE='" & Trim(value) & "' where SET_ID=21", Connection)
            cmScl.ExecuteNonQuery()
            Close(cmScl)
        End Set
    End Property
    ''' <summary>
    ''' Nastavení ID měrné jednotky pro KS. Vrací -1 pokud nestanoveno.
    ''' </summary>
    Public Shared Property KartaSluzbyMerneJednotky As Integer
        Get
            Dim cmScl As New SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=22", Connection)
            ' Like the other unit setting, a missing row or a stored 0 comes back as -1.
            Dim Vysledek As Integer = Val(cmScl.ExecuteScalar & "")
            If Vysledek = 0 Then
                Vysledek = -1
            End If
            Close(cmScl)
            Return (Vysledek)
        End Get
        Set(value As Integer)
            VerifySetID(22, "-1")
            Dim cmScl As New SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE='" & Trim(value) & "' where SET_ID=22", Connection)
            cmScl.ExecuteNonQuery()
            Close(cmScl)
        End Set
    End Property
    ''' <summary>
    ''' Metody pro výpočet výdejní ceny
    ''' </summary>
    Public Enum MetodyVypoctuVydejniCeny
        ''' <summary>
        ''' FIFO is the only defined method. The getter turns 0 or a missing row into FIFO, but any
        ''' other stored number passes through as an unnamed enum value.
        ''' </summary>
        FIFO = 1
    End Enum
    ''' <summary>
    ''' Nastavení metody pro výpočet výdejní ceny
    ''' </summary>
    Public Shared Property VypocetVydejniCeny As MetodyVypoctuVydejniCeny
        Get
            Dim cmScl As New SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=14", Connection)
            Dim Vysledek As MetodyVypoctuVydejniCeny = Val(cmScl.ExecuteScalar & "")
            If Vysledek = 0 Then
                Vysledek = MetodyVypoctuVydejniCeny.FIFO
            End If
            Close(cmScl)
            Return (Vysledek)
        End Get
        Set(value As MetodyVypoctuVydejniCeny)
            ' The default text "1" is the FIFO value.
            VerifySetID(14, "1")
            Dim cmScl As New SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE='" & Trim(value) & "' where SET_ID=14", Connection)
            cmScl.ExecuteNonQuery()
            Close(cmScl)
        End Set
    End Property
    ''' <summary>
    ''' Nastavení pravidla pro přiřazení referenční skupiny do SK (nastavení se aplikuje pouze pokud nejsou anda vyplněnoé hodnoty FK SKU a FK SC)
    ''' </summary>
    Public Shared Property PravidloReferencniCenySkupiny As Integer
        Get
            ' SET_ID 105 is the first-level rule, which the level-based property below also uses.
            ' A stored 0 or a missing row reads as -1.
            Dim cmScl As New SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=105", Connection)
            Dim Vysledek As Integer = Val(cmScl.ExecuteScalar & "")
            If Vysledek = 0 Then
                Vysledek = -1
            End If
            Close(cmScl)
            Return (Vysledek)
        End Get
        Set(value As Integer)
            VerifySetID(105, "-1")
            Dim cmScl As New SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE='" & Trim(value) & "' where SET_ID=105", Connection)
            cmScl.ExecuteNonQuery()
            Close(cmScl)
        End Set
    End Property
    ''' <summary>
    ''' Nastavení poltiky min marže skupiny
    ''' </summary>
    Public Enum OchranaMinMarzeSkupiny
        ''' <summary>
        ''' Several names share numbers: ProtiNCDodavatele, Dodavatel and VychoziCena are all 1, and
        ''' ProtiNCSkupiny and ProjektovaCena are both 2. A stored value therefore matches every
        ''' name with that number.
        ''' </summary>
        ProtiNCDodavatele = 1
        ProtiNCSkupiny = 2
        Dodavatel = 1
        ' Jmena, jak je uklada cast Ceny (043).
        VychoziCena = 1
        ProjektovaCena = 2
    End Enum
    Public Shared Property OchranaMinimalniMarzeSkupiny As OchranaMinMarzeSkupiny
        Get
            Dim cmScl As New SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=999875602", Connection)
            Dim Vysledek As OchranaMinMarzeSkupiny = Val(cmScl.ExecuteScalar & "")
            If Vysledek = 0 Then
                ' A missing row or a stored 0 reads as ProtiNCDodavatele, which is 1.
                Vysledek = OchranaMinMarzeSkupiny.ProtiNCDodavatele
            End If
            Close(cmScl)
            Return (Vysledek)
        End Get
        Set(value As OchranaMinMarzeSkupiny)
            VerifySetID(999875602, "1")
            ' Val turns the enum into its number before Trim makes it text, so the stored text is
            ' numeric.
            Dim cmScl As New SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE='" & Trim(Val(value)) & "' where SET_ID=999875602", Connection)
            cmScl.ExecuteNonQuery()
            Close(cmScl)
        End Set
    End Property
    ''' <summary>
    ''' Typ umisteni ve sklade
    ''' </summary>
    Public Enum TypyUmisteniVeSkladu
        ''' <summary>
        ''' No member has the value 1. A stored -1 reads as _NA.
        ''' </summary>
        _NA = -1
        Zakladni = 0 'Sklad-Umisteni-Policka
        Zjednodusene = 2 'Sklad-Suprava-Patro-Policka
    End Enum
    Public Shared Property TypUmisteniVeSkladu As TypyUmisteniVeSkladu
        Get
            Dim cmScl As New SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=70000001", Connection)
            ' There is no default mapping here, so a missing row gives 0, which is Zakladni.
            Dim Vysledek As TypyUmisteniVeSkladu = Val(cmScl.ExecuteScalar & "")
            Close(cmScl)
            Return (Vysledek)
        End Get
        Set(value As TypyUmisteniVeSkladu)
            VerifySetID(70000001, "0")
            Dim cmScl As New SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE='" & Trim(value) & "' where SET_ID=70000001", Connection)
            cmScl.ExecuteNonQuery()
            Close(cmScl)
        End Set
    End Property

    ''' <summary>
    ''' nastavení priority pro min max zůstatků mezi IL a MaterialovouSkupinouVarianta
    ''' </summary>
    Public Enum PriorityMinMaxZustatkuSkladovaKarta
        SkupinovaKarta = 1 'MaterialoveSkupiny
        SkladovaKarta = 2 'Sklad
        BezPriority = 3 'zadna
        ' Karta skupiny (008): minimum a maximum nese skupina.
        SkupinaVariantyPodruh = SkupinovaKarta
        VariantyPodruh = 160
    End Enum
    Public Shared Property PrioritaMinMaxZustatkuSkladovaKarta As PriorityMinMaxZustatkuSkladovaKarta
        Get
            Dim cmScl As New SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=70000002", Connection)
            Dim Vysledek As PriorityMinMaxZustatkuSkladovaKarta = Val(cmScl.ExecuteScalar & "")
            ' Each Case assigns the value it just matched, so the result always equals Val of the
            ' stored text. A missing row gives 0, which is not a named member.
            Select Case Vysledek
                Case PriorityMinMaxZustatkuSkladovaKarta.SkladovaKarta
                    Vysledek = PriorityMinMaxZustatkuSkladovaKarta.SkladovaKarta
                Case PriorityMinMaxZustatkuSkladovaKarta.SkupinovaKarta
                    Vysledek = PriorityMinMaxZustatkuSkladovaKarta.SkupinovaKarta
                Case PriorityMinMaxZustatkuSkladovaKarta.BezPriority
                    Vysledek = PriorityMinMaxZustatkuSkladovaKarta.BezPriority
            End Select
            Close(cmScl)
            Return (Vysledek)
        End Get
        Set(value As PriorityMinMaxZustatkuSkladovaKarta)
            ' The default text "0" is a value the getter returns as 0, not as one of the named
            ' priorities.
            VerifySetID(70000002, "0")
            Dim cmScl As New SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE='" & Trim(value) & "' where SET_ID=70000002", Connection)
            cmScl.ExecuteNonQuery()
            Close(cmScl)
        End Set
    End Property

    ''' <summary>
    ''' Nastavení pravidla pro uvolneni objednavky
    ''' </summary>
    Public Enum OrderReleaseInterval
        _NA = -1
        Disabled = 0
        Immediate = 1
        Interval = 2
    End Enum
    Public Shared Property UvolneniObjednavky(IDTyp As InterfaceDefinition.Enums.DruhObjednavky, IDSklad As Integer) As OrderReleaseInterval
        Get
            ' The SET_ID is text made of the prefix 601177, then IDTyp, then IDSklad. For example,
            ' type 3 and warehouse 12 give SET_ID 601177312.
            Dim cmScl As New SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=601177" & IDTyp & IDSklad, Connection)
            ' A missing row gives 0, which is Disabled.
            Dim vysledek As OrderReleaseInterval = Val(cmScl.ExecuteScalar & "")
            Close(cmScl)
            Return vysledek
        End Get
        Set(value As OrderReleaseInterval)
            ' The key can pass the Integer range: with a one-digit IDTyp, an IDSklad of 100 or
            ' more makes ten digits (6011772100), so it is read as a Long.
            VerifySetID(CLng("601177" & IDTyp & IDSklad), "0")
            ' The same concatenated key is used here as in the VerifySetID call, so the verified
            ' row and the updated row match.
            Dim cmScl As New SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE='" & Trim(value) & "' where SET_ID=601177" & IDTyp & IDSklad, Connection)
            cmScl.ExecuteNonQuery()
            Close(cmScl)
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Pravidlo referencni ceny skupiny pro prvni (SET_ID 105, jako PravidloReferencniCenySkupiny) nebo
    ''' druhou referencni cenu (SET_ID 106), jak je nastavuje cast Ceny (043).
    ''' </summary>
    Public Shared Property PravidloReferencniCenySkupiny(ByVal Level As Core.Shared.NETCore.Ceny.Enums.RefferencePriceLevel) As Integer
        Get
            ' Any level other than ProjektovaCena is read through the plain property, from SET_ID
            ' 105.
            If Level <> Core.Shared.NETCore.Ceny.Enums.RefferencePriceLevel.ProjektovaCena Then Return PravidloReferencniCenySkupiny
            Dim cmScl As New SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=106", Connection)
            Dim Vysledek As Integer = Val(cmScl.ExecuteScalar & "")
            Close(cmScl)
            ' As with SET_ID 105, a stored 0 or a missing row comes back as -1.
            Return If(Vysledek = 0, -1, Vysledek)
        End Get
        Set(value As Integer)
            If Level <> Core.Shared.NETCore.Ceny.Enums.RefferencePriceLevel.ProjektovaCena Then
                ' Writes through the plain property, which verifies and updates SET_ID 105.
                PravidloReferencniCenySkupiny = value
                Return
            End If
            VerifySetID(106, "-1")
            ' Unlike the other setters, the value goes in as the string parameter @V rather than
            ' being joined into the SQL text.
            Dim cmScl As New SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE=@V where SET_ID=106", Connection)
            cmScl.Parameters.AddWithValue("@V", CStr(value))
            cmScl.ExecuteNonQuery()
            Close(cmScl)
        End Set
    End Property


End Class
End Namespace
