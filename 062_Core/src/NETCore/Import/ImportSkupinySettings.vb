' Keeps the options of the product group import as public read/write properties and moves them to
' and from an XML file with XmlSerializer. SaveSettings serializes the whole object as UTF-8.
' LoadSettings deserializes a separate instance, copies its writable properties onto this one by
' reflection, and then raises SettingsLoaded. Both directions find members by reflection, so a new
' property is saved and loaded without further work, but the long constructor must be extended by
' hand.
Imports System.Xml.Serialization

Namespace NETCore.Import
Partial Public Class Skupiny
''' <summary>
''' Nastaveni importu skupin produktu (Import_Skupiny): soubor, prirazeni sloupcu a volby, ulozene
''' do souboru XML a z nej nactene; parametry konstruktoru jsou ve stejnem poradi jako vlastnosti.
''' </summary>
Public Class ImportSkupinySettings
    ''' <summary>
    ''' String properties start as empty text, so a new instance, or one read from an XML file that
    ''' lacks the element, reports an empty value instead of Nothing.
    ''' </summary>
    Public Property NazevDatabazovehoSouboru As String = ""
    Public Property NazevDatabazeZeSouboru As String = ""
    ''' <summary>
    ''' XmlSerializer stores each property as an element named after it. Renaming a property makes
    ''' files saved earlier load without that value, and the property keeps its default (empty text,
    ''' False or zero).
    ''' </summary>
    Public Property TypDatabaze As Integer
    Public Property FieldName_CisloSkupiny As String = ""
    ''' <summary>
    ''' Boolean options default to False, so an option missing from a loaded file is off.
    ''' </summary>
    Public Property Chk_OdstranitMezery As Boolean
    Public Property FieldName_VyrobceZnacka As String = ""
    Public Property Chk_ImportovatCisloSkupinyTecDoc As Boolean
    Public Property FieldName_CisloSkupinyTecDoc As String = ""
    Public Property Chk_ImportovatIDVyrobceTecdoc As Boolean
    Public Property FieldName_IDVyrobceTecDoc As String = ""
    Public Property Chk_DoplnitTecDocIDDleNazvuVyrobce As Boolean
    Public Property Chk_JednotnyNazevProNoveKartySkupin As Boolean
    Public Property Value_JednotnyNazev_Nazev As String = ""
    Public Property Value_JednotnyNazev_Sortiment As String = ""
    Public Property Value_JednotnyNazev_ProduktovaPodskupina As String = ""
    Public Property Value_JednotnyNazev_ProduktovaSkupina As String = ""
    Public Property Chk_ImportovatNazevProNoveKartySkupin As Boolean
    Public Property FieldName_ImportovatNazev_Nazev As String = ""
    Public Property FieldName_ImportovatNazev_Sortiment As String = ""
    Public Property FieldName_ImportovatNazev_ProduktovaPodskupina As String = ""
    Public Property FieldName_ImportovatNazev_ProduktovaSkupina As String = ""
    Public Property Chk_ImportovatNazevSkupinyDodatecny As Boolean
    Public Property FieldName_NazevskupinyDodatecny As String = ""
    Public Property Chk_ImportovatPoznamku As Boolean
    Public Property FieldName_Poznamka As String = ""
    Public Property Chk_ProvestImportKaretSkupin As Boolean
    Public Property Chk_AktualizovatJizExistujiciKarty As Boolean
    Public Property Chk_OznacitNoveVytvoreneKartyJakoNove As Boolean
    Public Property Chk_VytvoreniRozdilovouDatabaze As Boolean
    ''' <summary>
    ''' The path and the file name are kept as given; nothing here checks them or combines them into
    ''' a full path.
    ''' </summary>
    Public Property Value_CestaProRozdilovouDatabazi As String = ""
    Public Property Value_NazevSouboruRozdiloveDatabaze As String = ""
    Public Property Value_FormatRozdiloveDatabaze As Integer
    Public Property Chk_VytvoritKartyProduktuProDodavatele As Boolean
    ''' <summary>
    ''' The ID and the name are two independent properties, and nothing here keeps the stored name
    ''' in step with the ID.
    ''' </summary>
    Public Property Value_VytvorirKartyProduktuProDodavateleID As Integer
    Public Property Value_VytvorirKartyProduktuProDodavateleNazev As String = ""
    Public Property Chk_AktualizovatObjednaciKodyMiniCross As Boolean
    Public Property FieldName_AktualizovatObjednaciKodyMiniCross As String = ""
    Public Property Chk_AktualizovatObjednaciKodyMiniCrossVyrobce As Boolean
    Public Property FieldName_AktualizovatObjednaciKodyMiniCrossVyrobce As String = ""
    Public Property Chk_ObjednaciKodJeStejnyJakoCisloSkupiny As Boolean
    Public Property Chk_AktualizovatNakupniCenikDodavatele As Boolean
    Public Property FieldName_AktualizovatNakupniCenikDodavatele As String = ""
    Public Property Chk_AktualizovatPevneNakupniCeny As Boolean
    ''' <summary>
    ''' XmlSerializer writes doubles in a culture-independent form, so a file saved under one
    ''' decimal separator loads the same number under another.
    ''' </summary>
    Public Property Value_Kurz As Double
    Public Property Chk_PrepocitatPoImportuMOCDodavatele As Boolean
    Public Property Chk_JenVybranyRegionalniCenik As Boolean
    ''' <summary>
    ''' This number and Value_JenVybranyRegionalniCenikNazev at the end are likewise stored
    ''' separately and are not checked against each other.
    ''' </summary>
    Public Property Value_JenVybranyRegionalniCenik As Integer
    Public Property Chk_ProvestRekonstrukciIndexu As Boolean
    Public Property Chk_PrepsatZamceneKarty As Boolean
    Public Property Chk_SendResultsByEmail As Boolean
    Public Property Value_EmailRecipient As String = ""
    Public Property Value_EmailSubject As String = ""
    Public Property Chk_ImportovatMinicrossPrefix As Boolean
    Public Property Value_JenVybranyRegionalniCenikNazev As String = ""
    ''' <summary>True, kdyz posledni LoadSettings nastaveni nacetl.</summary>
    <XmlIgnore> Public Property SettingsLoaded As Boolean

    ''' <summary>
    ''' XmlSerializer needs a parameterless constructor to build the instance it fills. Without it,
    ''' constructing the serializer in LoadSettings and SaveSettings throws.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Sets every property from the argument in the same position and leaves SettingsLoaded False.
    ''' Many neighbouring parameters share a type, so two arguments given in swapped positions still
    ''' compile. Callers must follow the order exactly.
    ''' </summary>
    Public Sub New(ByVal _NazevDatabazovehoSouboru As String, ByVal _NazevDatabazeZeSouboru As String, ByVal _TypDatabaze As Integer, ByVal _FieldName_CisloSkupiny As String, ByVal _Chk_OdstranitMezery As Boolean, ByVal _FieldName_VyrobceZnacka As String, ByVal _Chk_ImportovatCisloSkupinyTecDoc As Boolean, ByVal _FieldName_CisloSkupinyTecDoc As String, ByVal _Chk_ImportovatIDVyrobceTecdoc As Boolean, ByVal _FieldName_IDVyrobceTecDoc As String, ByVal _Chk_DoplnitTecDocIDDleNazvuVyrobce As Boolean, ByVal _Chk_JednotnyNazevProNoveKartySkupin As Boolean, ByVal _Value_JednotnyNazev_Nazev As String, ByVal _Value_JednotnyNazev_Sortiment As String, ByVal _Value_JednotnyNazev_ProduktovaPodskupina As String, ByVal _Value_JednotnyNazev_ProduktovaSkupina As String, ByVal _Chk_ImportovatNazevProNoveKartySkupin As Boolean, ByVal _FieldName_ImportovatNazev_Nazev As String, ByVal _FieldName_ImportovatNazev_Sortiment As String, ByVal _FieldName_ImportovatNazev_ProduktovaPodskupina As String, ByVal _FieldName_ImportovatNazev_ProduktovaSkupina As String, ByVal _Chk_ImportovatNazevSkupinyDodatecny As Boolean, ByVal _FieldName_NazevskupinyDodatecny As String, ByVal _Chk_ImportovatPoznamku As Boolean, ByVal _FieldName_Poznamka As String, ByVal _Chk_ProvestImportKaretSkupin As Boolean, ByVal _Chk_AktualizovatJizExistujiciKarty As Boolean, ByVal _Chk_OznacitNoveVytvoreneKartyJakoNove As Boolean, ByVal _Chk_VytvoreniRozdilovouDatabaze As Boolean, ByVal _Value_CestaProRozdilovouDatabazi As String, ByVal _Value_NazevSouboruRozdiloveDatabaze As String, ByVal _Value_FormatRozdiloveDatabaze As Integer, ByVal _Chk_VytvoritKartyProduktuProDodavatele As Boolean, ByVal _Value_VytvorirKartyProduktuProDodavateleID As Integer, ByVal _Value_VytvorirKartyProduktuProDodavateleNazev As String, ByVal _Chk_AktualizovatObjednaciKodyMiniCross As Boolean, ByVal _FieldName_AktualizovatObjednaciKodyMiniCross As String, ByVal _Chk_AktualizovatObjednaciKodyMiniCrossVyrobce As Boolean, ByVal _FieldName_AktualizovatObjednaciKodyMiniCrossVyrobce As String, ByVal _Chk_ObjednaciKodJeStejnyJakoCisloSkupiny As Boolean, ByVal _Chk_AktualizovatNakupniCenikDodavatele As Boolean, ByVal _FieldName_AktualizovatNakupniCenikDodavatele As String, ByVal _Chk_AktualizovatPevneNakupniCeny As Boolean, ByVal _Value_Kurz As Double, ByVal _Chk_PrepocitatPoImportuMOCDodavatele As Boolean, ByVal _Chk_JenVybranyRegionalniCenik As Boolean, ByVal _Value_JenVybranyRegionalniCenik As Integer, ByVal _Chk_ProvestRekonstrukciIndexu As Boolean, ByVal _Chk_PrepsatZamceneKarty As Boolean, ByVal _Chk_SendResultsByEmail As Boolean, ByVal _Value_EmailRecipient As String, ByVal _Value_EmailSubject As String, ByVal _Chk_ImportovatMinicrossPrefix As Boolean, ByVal _Value_JenVybranyRegionalniCenikNazev As String)
        ' Values are stored unchecked: Nothing passed for a string replaces the empty-text
        ' default, and zero or negative numbers are kept as they are.
        NazevDatabazovehoSouboru = _NazevDatabazovehoSouboru
        NazevDatabazeZeSouboru = _NazevDatabazeZeSouboru
        TypDatabaze = _TypDatabaze
        FieldName_CisloSkupiny = _FieldName_CisloSkupiny
        Chk_OdstranitMezery = _Chk_OdstranitMezery
        FieldName_VyrobceZnacka = _FieldName_VyrobceZnacka
        Chk_ImportovatCisloSkupinyTecDoc = _Chk_ImportovatCisloSkupinyTecDoc
        FieldName_CisloSkupinyTecDoc = _FieldName_CisloSkupinyTecDoc
        Chk_ImportovatIDVyrobceTecdoc = _Chk_ImportovatIDVyrobceTecdoc
        FieldName_IDVyrobceTecDoc = _FieldName_IDVyrobceTecDoc
        Chk_DoplnitTecDocIDDleNazvuVyrobce = _Chk_DoplnitTecDocIDDleNazvuVyrobce
        Chk_JednotnyNazevProNoveKartySkupin = _Chk_JednotnyNazevProNoveKartySkupin
        Value_JednotnyNazev_Nazev = _Value_JednotnyNazev_Nazev
        Value_JednotnyNazev_Sortiment = _Value_JednotnyNazev_Sortiment
        Value_JednotnyNazev_ProduktovaPodskupina = _Value_JednotnyNazev_ProduktovaPodskupina
        Value_JednotnyNazev_ProduktovaSkupina = _Value_JednotnyNazev_ProduktovaSkupina
        Chk_ImportovatNazevProNoveKartySkupin = _Chk_ImportovatNazevProNoveKartySkupin
        FieldName_ImportovatNazev_Nazev = _FieldName_ImportovatNazev_Nazev
        FieldName_ImportovatNazev_Sortiment = _FieldName_ImportovatNazev_Sortiment
        FieldName_ImportovatNazev_ProduktovaPodskupina = _FieldName_ImportovatNazev_ProduktovaPodskupina
        FieldName_ImportovatNazev_ProduktovaSkupina = _FieldName_ImportovatNazev_ProduktovaSkupina
        Chk_ImportovatNazevSkupinyDodatecny = _Chk_ImportovatNazevSkupinyDodatecny
        FieldName_NazevskupinyDodatecny = _FieldName_NazevskupinyDodatecny
        Chk_ImportovatPoznamku = _Chk_ImportovatPoznamku
        FieldName_Poznamka = _FieldName_Poznamka
        Chk_ProvestImportKaretSkupin = _Chk_ProvestImportKaretSkupin
        Chk_AktualizovatJizExistujiciKarty = _Chk_AktualizovatJizExistujiciKarty
        Chk_OznacitNoveVytvoreneKartyJakoNove = _Chk_OznacitNoveVytvoreneKartyJakoNove
        Chk_VytvoreniRozdilovouDatabaze = _Chk_VytvoreniRozdilovouDatabaze
        Value_CestaProRozdilovouDatabazi = _Value_CestaProRozdilovouDatabazi
        Value_NazevSouboruRozdiloveDatabaze = _Value_NazevSouboruRozdiloveDatabaze
        Value_FormatRozdiloveDatabaze = _Value_FormatRozdiloveDatabaze
        Chk_VytvoritKartyProduktuProDodavatele = _Chk_VytvoritKartyProduktuProDodavatele
        Value_VytvorirKartyProduktuProDodavateleID = _Value_VytvorirKartyProduktuProDodavateleID
        Value_VytvorirKartyProduktuProDodavateleNazev = _Value_VytvorirKartyProduktuProDodavateleNazev
        Chk_AktualizovatObjednaciKodyMiniCross = _Chk_AktualizovatObjednaciKodyMiniCross
        FieldName_AktualizovatObjednaciKodyMiniCross = _FieldName_AktualizovatObjednaciKodyMiniCross
        Chk_AktualizovatObjednaciKodyMiniCrossVyrobce = _Chk_AktualizovatObjednaciKodyMiniCrossVyrobce
        FieldName_AktualizovatObjednaciKodyMiniCrossVyrobce = _FieldName_AktualizovatObjednaciKodyMiniCrossVyrobce
        Chk_ObjednaciKodJeStejnyJakoCisloSkupiny = _Chk_ObjednaciKodJeStejnyJakoCisloSkupiny
        Chk_AktualizovatNakupniCenikDodavatele = _Chk_AktualizovatNakupniCenikDodavatele
        FieldName_AktualizovatNakupniCenikDodavatele = _FieldName_AktualizovatNakupniCenikDodavatele
        Chk_AktualizovatPevneNakupniCeny = _Chk_AktualizovatPevneNakupniCeny
        Value_Kurz = _Value_Kurz
        Chk_PrepocitatPoImportuMOCDodavatele = _Chk_PrepocitatPoImportuMOCDodavatele
        Chk_JenVybranyRegionalniCenik = _Chk_JenVybranyRegionalniCenik
        Value_JenVybranyRegionalniCenik = _Value_JenVybranyRegionalniCenik
        Chk_ProvestRekonstrukciIndexu = _Chk_ProvestRekonstrukciIndexu
        Chk_PrepsatZamceneKarty = _Chk_PrepsatZamceneKarty
        Chk_SendResultsByEmail = _Chk_SendResultsByEmail
        Value_EmailRecipient = _Value_EmailRecipient
        Value_EmailSubject = _Value_EmailSubject
        Chk_ImportovatMinicrossPrefix = _Chk_ImportovatMinicrossPrefix
        Value_JenVybranyRegionalniCenikNazev = _Value_JenVybranyRegionalniCenikNazev
    End Sub

    ''' <summary>Nacte nastaveni ze souboru XML; SettingsLoaded rika, zda se to povedlo.</summary>
    Public Sub LoadSettings(ByVal Soubor As String)
        ' Cleared first so that the flag reads False if reading or deserializing throws. No
        ' exception is caught here, so the caller also receives it.
        SettingsLoaded = False
        Dim Nactene As ImportSkupinySettings
        ' A missing or unreadable file throws here, before any property is touched, so the current
        ' values survive a failed load.
        Using sr As New System.IO.StreamReader(Soubor)
            ' Deserializes into a second instance rather than into Me, because the serializer
            ' always creates its own object. That object starts from the defaults above and takes
            ' the values present in the file.
            Nactene = CType(New XmlSerializer(GetType(ImportSkupinySettings)).Deserialize(sr), ImportSkupinySettings)
        End Using
        ' Walks the public properties of the type, so a property added later is copied with no
        ' change here. CanWrite skips any read-only property, which the serializer would not have
        ' filled either.
        For Each p In GetType(ImportSkupinySettings).GetProperties
            ' SettingsLoaded is excluded because it is not part of the file: XmlIgnore leaves it
            ' False in the loaded copy, and its value is set after the loop.
            If p.CanWrite AndAlso p.Name <> "SettingsLoaded" Then p.SetValue(Me, p.GetValue(Nactene))
        Next
        ' Reached only when opening, deserializing and copying all succeeded. If a SetValue call
        ' throws midway, some properties already hold loaded values while the flag stays False.
        SettingsLoaded = True
    End Sub

    ''' <summary>Ulozi nastaveni do souboru XML.</summary>
    Public Sub SaveSettings(ByVal Soubor As String)
        ' False for append truncates an existing file. Encoding.UTF8 writes a byte order mark, and
        ' the serializer declares UTF-8 in the XML header to match the writer.
        Using sw As New System.IO.StreamWriter(Soubor, False, System.Text.Encoding.UTF8)
            ' Call is needed because a Visual Basic statement cannot begin with New. Everything
            ' public and writable is written except SettingsLoaded.
            Call New XmlSerializer(GetType(ImportSkupinySettings)).Serialize(sw, Me)
        End Using
    End Sub
End Class
End Class
End Namespace
