Option Strict Off
Option Explicit On

Imports ADODB
Imports Ixleza.Controls
Imports Core.NETCore
Imports Core.NETCore.Database
Imports Core.CurrentConnection
Imports Core.Utils
Imports Core.Setting
Imports Core.Ciselniky

''' <summary>
''' Most Save_ functions follow one pattern: look the value up, return the existing ID, or else
''' create a row with an ID from NewID tagged with the import ID. Save_Vyrobce and Save_Vlastnost
''' only look up and never create. A result of -1 means empty input or not found.
''' </summary>
Module mdi

    ''' <summary>
    ''' Get_TypVyrobce reads these values straight from ID_Typ in CROSS_Vyrobci, so they have to
    ''' stay equal to the numbers stored there.
    ''' </summary>
    Public Enum crs_TypVyrobce
        crs_OemCislo = 1 'Cross cislo (oem)
        crs_AfmCislo = 2 'Vyrobce vyrobi FORD, AUDI, ..
        crs_Neurcene = 3 'neni urceno
    End Enum

    ''' <summary>
    ''' Stored in ID_Typ_Celek and ID_Typ_Dil of CROSS_Rozklady to tell which table an ID belongs
    ''' to, so the numbers must not change.
    ''' </summary>
    Public Enum imp_TypCisla
        imp_VlastniCislo = 1 'Core.TypeCisel.Skladove_zbozi
        imp_Cislo_Vyrobce = 2 'Crs cislo OemCislo, AfmCislo
    End Enum

    ''' <summary>
    ''' Any other value leaves the field unchanged in SavePoznamka_Vlastni, SavePoznamka_OEM and
    ''' SaveUmisteni_Vlastni, though the row is still updated.
    ''' </summary>
    Public Enum MoznostAktualizace
        Sloucit = 1
        Prepsat = 2
    End Enum

    '-----------------------------------------------------------------------------------------
    'kdyz je ulozene cislo vlastni (skladove), pak vraci jeho ID
    'cCislo = cislo produktu
    '-----------------------------------------------------------------------------------------
    Public Function Save_VlastniCislo(ByVal cCislo As String, ByVal cNazev As String, ByVal ZnackaVyrobce As String, ByVal IDImport As Integer, Optional ByVal VytvoritKdyzNeni As Boolean = True, Optional ByVal NahraditNazev As Boolean = False, Optional ByVal IDNahraditNazev As Integer = -1, Optional ByVal PrepsatNazev As Boolean = False) As Integer
        'jestly je zadane prazdne, nebudu nic ukladat
        If Trim(cCislo) = "" Then Return -1

        ' The number and the maker (Reference) together identify a product, so the same number
        ' under another maker is a different product.
        Dim rbl As New Recordset
        'overeni jestli v cisleniku uz toto vlastni cislo je z danym vyrobcem
        rbl.Open("SELECT * from SKLAD_Produkty where Kod_Zbozi like '" & Replace(cCislo, "'", "''") & "' and Reference Like '" & Replace(ZnackaVyrobce, "'", "''") & "'", _
                 ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rbl.EOF = False Then
            ' PrepsatNazev is checked first and wins over NahraditNazev. Either way the name is
            ' only replaced when the current one is not marked Je_Spravny = 1, and a missing name
            ' (ID_Nazev below 1) always counts as replaceable. The NahraditNazev branch also needs
            ' the current ID_Nazev to equal IDNahraditNazev, so only that one known name is
            ' swapped. It goes through the conversion table via Save_Nazev, while PrepsatNazev
            ' stores the raw text via Save_Nazev_Hard.
            If PrepsatNazev And Not JeNazevSpravny(Val(rbl.Fields("ID_Nazev").Value & "")) Then
                'vlastni cislo sice uz existuje (ma dany vyrobce), ale pokud je lepsi nazev, pak se nahradi (v pripade, ze stary nazev je prazdny nebo 
                'ze nazev je zjevne spatne napsany napr. ventil pn16 vs. ventil pn 16
                rbl.Fields("ID_Nazev").Value = Save_Nazev_Hard(cNazev, IDImport)
                rbl.Update()
            ElseIf NahraditNazev And Not JeNazevSpravny(Val(rbl.Fields("ID_Nazev").Value & "")) AndAlso Val(rbl.Fields("ID_Nazev").Value & "") = IDNahraditNazev Then
                'vlastni cislo sice uz existuje (ma dany vyrobce), ale pokud je lepsi nazev, pak se nahradi (v pripade, ze stary nazev je prazdny)
                rbl.Fields("ID_Nazev").Value = Save_Nazev(cNazev, IDImport)
                rbl.Update()
            End If
            ' An existing product's ID is returned whatever VytvoritKdyzNeni says; that flag only
            ' stops creation.
            Dim IDNalezene As Integer = Val(rbl.Fields("ID").Value)
            rbl.Close()
            Return IDNalezene
        End If
        rbl.Close()
        ' When creation is off, a number that was not found returns -1, the same value as an empty
        ' number.
        If VytvoritKdyzNeni = False Then
            Return -1
        End If

        'pokud neexistuje pak, jestli uz existuje jinambe
        rbl.Open("SELECT * from SKLAD_Produkty where ID=" & Core.NETCore.Database.NewID("SKLAD_Produkty"), ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' The row for the ID from NewID is expected to exist already, and fields are filled only
        ' when it is found.
        If rbl.EOF = False Then
            rbl.Fields("Kod_Zbozi").Value = Trim(cCislo)
            rbl.Fields("Reference").Value = Trim(ZnackaVyrobce)
            If PrepsatNazev Then
                rbl.Fields("ID_Nazev").Value = Save_Nazev_Hard(cNazev, IDImport)
            Else
                rbl.Fields("ID_Nazev").Value = Save_Nazev(cNazev, IDImport)
            End If
            rbl.Fields("ID_Import").Value = IDImport
            ' New products take their VAT rate and units from the product card settings. One unit
            ' setting serves the base, purchase and sales units.
            rbl.Fields("ID_SazbaDPH").Value = Core.Setting.SettingForSkladProdukty.KartaProduktuDPHSazba
            rbl.Fields("ID_MJ_Zakladni").Value = Core.Setting.SettingForSkladProdukty.KartaProduktuMerneJednotky
            rbl.Fields("ID_MJ_Nakupni").Value = Core.Setting.SettingForSkladProdukty.KartaProduktuMerneJednotky
            rbl.Fields("ID_MJ_Prodejni").Value = Core.Setting.SettingForSkladProdukty.KartaProduktuMerneJednotky
            ' New products are placed at the top level (level 1, no parent) and typed as a product
            ' card.
            rbl.Fields("ID_Level").Value = 1
            rbl.Fields("ID_Parent").Value = -1
            rbl.Fields("Nazev_2").Value = ""
            rbl.Fields("Have_Image").Value = 0
            rbl.Fields("ID_Typ").Value = Core.NETCore.Produkty.Enums.TypKarty.Produkt 'produkt
            rbl.Update()
        End If

        'vraceni vysledku
        Dim IDNove As Integer = Val(rbl.Fields("ID").Value)
        rbl.Close()
        Return IDNove
    End Function

    '-----------------------------------------------------------------------------------------
    'ulozi OEM cislo vyrobce do databaze a vraci pote ID zaznamu
    'cCislo = cislo oem/afm...
    'IDImport = aktualni import, pouzije se, kdyby se input pouzil pro vytvoreni
    'Vyrobce = nepovinny parametr, kdyz neni vypnut, tak se promenna vyrobci spojuje i v podminkach
    'VytvorKdyzNeni => zakazuje vkladani do databaze (pouziva se napriklad pro testovani
    '-----------------------------------------------------------------------------------------
    Public Function Save_CisloVyrobce(ByVal cCislo As String, ByVal IDImport As Integer, Optional ByVal Vyrobce As String = "", Optional ByVal cNazev As String = "", Optional ByVal VytvoritKdyzNeni As Boolean = True, Optional ByVal PrepisovatNazvy As Boolean = False) As Integer
        'jestly je zadane prazdne, nebudu nic ukladat
        If Trim(cCislo) = "" Then Return -1
        Dim IDControl As Integer
        Dim rbl As New Recordset
        'overeni jestli uz jeden zaznam neni zadany
        If Trim(Vyrobce) <> "" Then
            ' With a maker given, the number only matches under that maker's ID. An unknown maker
            ' gives -1 from Save_Vyrobce, so the search is then for rows stored with ID_Vyrobce =
            ' -1. Without a maker, a row with this number under any maker is taken.
            rbl.Open("SELECT * from CROSS_Oem where OEM_Cislo_EX1 like '" & Replace(UtilsString.Normalize(cCislo), "'", "''") & "' AND ID_Vyrobce=" & Save_Vyrobce(Vyrobce, IDImport), ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        Else
            rbl.Open("SELECT * from CROSS_Oem where OEM_Cislo_EX1 like '" & Replace(UtilsString.Normalize(cCislo), "'", "''") & "'", ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        End If


        If rbl.EOF = False Then
            If PrepisovatNazvy Then
                ' This overwrites whatever name the row has. An empty cNazev makes Save_Nazev
                ' return -1, which unlinks the name.
                rbl.Fields("ID_Nazev").Value = Save_Nazev(cNazev, IDImport)
                rbl.Update()
            End If
            IDControl = Val(rbl.Fields("ID").Value)
            rbl.Close()
            Return IDControl
        End If

        rbl.Close()

        If VytvoritKdyzNeni = False Then
            Return -1
        End If

        'pokud neexistuje pak, jestli uz existuje jinambe
        IDControl = Core.NETCore.Database.NewID("CROSS_Oem")
        ' The ID from NewID is kept in IDControl and returned directly, since the recordset is
        ' closed before the return.
        rbl.Open("SELECT * from CROSS_Oem where ID=" & IDControl, ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        rbl.Fields("OEM_Cislo").Value = UtilsString.Normalize(cCislo)
        ' The lookup matches on OEM_Cislo_EX1, so the normalized form has to be written there for
        ' a later import to find this row; OEM_Cislo gets the same normalized value.
        rbl.Fields("OEM_Cislo_EX1").Value = UtilsString.Normalize(cCislo)
        ' Save_Vyrobce never creates a maker, so an unknown or empty maker is stored as -1.
        rbl.Fields("ID_Vyrobce").Value = Save_Vyrobce(Vyrobce, IDImport)
        rbl.Fields("ID_Nazev").Value = Save_Nazev(cNazev, IDImport)
        rbl.Fields("ID_Import").Value = IDImport
        rbl.Update()
        rbl.Close()

        'vraceni vysledku
        Return IDControl
    End Function

    '-----------------------------------------------------------------------------------------
    'kdyz je ulozene cislo vlastni (skladove), pak vraci jeho ID
    '-----------------------------------------------------------------------------------------
    Public Function Save_SpojeniVlastniOem(ByVal cVlastniID As Integer, ByVal cOemID As Integer, ByVal IDImport As Integer) As Integer
        'jestly je zadane jako jedno cislo vyrobci prazdne, nebudu nic ukladat
        If cVlastniID = -1 Or cOemID = -1 Then Return -1

        Dim rbl As New Recordset
        'overeni jestli uz tento zaznam neni zadan
        rbl.Open("SELECT * from CROSS_Connection where ID_Produkt=" & cVlastniID & " AND ID_Oem=" & cOemID, ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rbl.EOF = False Then
            Dim IDNalezene As Integer = Val(rbl.Fields("ID").Value)
            rbl.Close()
            Return IDNalezene
        End If
        rbl.Close()

        'pokud neexistuje pak, jestli uz existuje jinambe
        rbl.Open("SELECT * from CROSS_Connection where ID=" & Core.NETCore.Database.NewID("CROSS_Connection"), ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        rbl.Fields("ID_Produkt").Value = cVlastniID
        rbl.Fields("ID_Oem").Value = cOemID
        rbl.Fields("ID_Import").Value = IDImport
        rbl.Update()

        'vraceni vysledku
        Dim IDNove As Integer = Val(rbl.Fields("ID").Value)
        rbl.Close()
        Return IDNove
    End Function

    '-----------------------------------------------------------------------------------------
    'kdyz je ulozene cislo vlastni (skladove), pak vraci jeho ID
    '-----------------------------------------------------------------------------------------
    Public Function Save_SpojeniOemAfm(ByVal cOemID As Integer, ByVal cAfmID As Integer, ByVal IDImport As Integer) As Integer
        'jestly je zadane jako jedno cislo vyrobci prazdne, nebudu nic ukladat
        If cOemID = -1 Or cAfmID = -1 Then Return -1

        Dim rbl As New Recordset
        'overeni jestli uz tento zaznam neni zadan
        rbl.Open("SELECT * from CROSS_Related where ID_Parent =" & cOemID & " AND ID_Child=" & cAfmID, ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rbl.EOF = False Then
            Return Val(rbl.Fields("ID").Value)
        End If
        rbl.Close()

        'pokud neexistuje pak, jestli uz existuje jinambe
        rbl.Open("SELECT * from CROSS_Related where ID=" & Core.NETCore.Database.NewID("CROSS_Related"), ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        rbl.Fields("ID_Parent").Value = cOemID
        rbl.Fields("ID_Child").Value = cAfmID
        rbl.Fields("ID_Import").Value = IDImport
        rbl.Update()

        'vraceni vysledku
        Return Val(rbl.Fields("ID").Value)
    End Function

    '-----------------------------------------------------------------------------------------
    'ulozi vyrobce a vraci jeho ID
    '-----------------------------------------------------------------------------------------
    Public Function Save_Vyrobce(ByVal cVyrobce As String, ByVal IDImport As Integer) As Integer
        'jestly je zadane jako jeden z nazvu vyrobci doslova prazdne, nebudu nic ukladat
        If cVyrobce = "" Then Return -1

        'uprava zadaneho nazvu na spravny (muze i zustat beze zmeny, pokud nebude uvedene spravne jmeno
        'v prevodni tabulce)
        cVyrobce = PrevedVyrobce(cVyrobce)

        Dim rbl As New Recordset
        'overeni jestli uz tento zaznam neni zadan
        rbl.Open("SELECT * from CROSS_Vyrobci where Nazev like '" & Replace(cVyrobce, "'", "''") & "'", ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rbl.EOF = False Then
            Dim IDVyrobce As Integer = Val(rbl.Fields("ID").Value)
            rbl.Close()
            Return IDVyrobce
        End If
        rbl.Close()

        'vyrobce je pouze ve ciselniku, nikdy se nedoplnuje, existuje pevny Cross Code
        Return -1
    End Function

    '-----------------------------------------------------------------------------------------
    'vrati typ vyrobce, Aplikuje se pouze na skladove zbozi, Cross a Afm, nastavuje se
    've ciselniku CROSS_Vyrobci, kde pro ne by mel byt zaznamenan typ ID_Typ
    'Na zaklade nastavenych pravidel, se podle typu removi nazev v Save_Nazev funkci
    ' - afm vyrobky nemaji nazvy, pri importu by se mel nazev vybrat, pokud je nazev
    '   chybny, pak se nemeni
    '-1 = neni nastaven
    ' 1 = Cross typ
    ' 2 = Afm typ
    '-----------------------------------------------------------------------------------------
    Public Function Get_TypVyrobce(ByVal cVyrobceID As Integer) As crs_TypVyrobce
        Dim rbl As New Recordset
        'overeni jestli uz tento zaznam neni zadan
        rbl.Open("SELECT * from CROSS_Vyrobci where ID=" & cVyrobceID, ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rbl.EOF = False Then
            ' A row with an empty ID_Typ yields 0, which is none of the crs_TypVyrobce values; a
            ' missing maker yields crs_Neurcene (3).
            Dim Typ As Integer = Val(rbl.Fields("ID_Typ").Value & "")
            rbl.Close()
            Return Typ
        End If
        rbl.Close()
        Return crs_TypVyrobce.crs_Neurcene
    End Function

    '-----------------------------------------------------------------------------------------
    'ulozi nazev a vraci jeho ID
    'cNazev - nazev zbozi, 90% je to nazev jako u produktu
    'IDImport = aktualni import
    '-----------------------------------------------------------------------------------------
    Public Function Save_Nazev(ByVal cNazev As String, ByVal IDImport As Integer) As Integer
        'jestly je zadane jako jeden z nazvu vyrobci doslova prazdne, nebudu nic ukladat
        If cNazev = "" Then Return -1

        'pokus o prevedeni na spravny nazev
        Dim SpravnyNazev As String = PrevedNazevSpravny(cNazev)
        ' PrevedNazevSpravny returns the input when it is already a known name, the corrected name
        ' from CROSS_PD_Nazvy, or "" when neither table knows it. Only in the last case is the
        ' input kept as given.
        If SpravnyNazev <> "" Then cNazev = SpravnyNazev

        Dim rbl As New Recordset
        'overeni jestli uz jeden zaznam neni zadany
        rbl.Open("SELECT * from SKLAD_CIS_Nazvy where Nazev like '" & Replace(cNazev, "'", "''") & "'", ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rbl.EOF = False Then
            Dim IDNalezene As Integer = Val(rbl.Fields("ID").Value)
            rbl.Close()
            Return IDNalezene
        End If
        rbl.Close()

        'pokud neexistuje pak, jestli uz existuje jinambe
        rbl.Open("SELECT * FROM SKLAD_CIS_Nazvy WHERE ID=" & Core.NETCore.Database.NewID("SKLAD_CIS_Nazvy"), _
                 ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        If rbl.EOF = False Then
            rbl.Fields("Nazev").Value = Trim(cNazev)
            rbl.Fields("ID_Import").Value = IDImport
            ' Every new name gets sortiment 22, in Save_Nazev_Hard as well.
            rbl.Fields("ID_Sortiment").Value = 22
            rbl.Update()
        End If

        'vytvoreni navratove hodnoty
        Dim ID As Integer = Val(rbl.Fields("ID").Value & "")

        'vykraceni odpamatovaneho recordsetu
        rbl.Close()
        rbl = Nothing

        'vraceni vysledku
        Return ID
    End Function

    '-----------------------------------------------------------------------------------------
    'ulozi nazev a vraci jeho ID
    'cNazev - nazev zbozi, 90% je to nazev jako u produktu
    'toto je natvrdo vnucena funkce, protoze je vypnuta moznost prevodu na spravny
    'format a vkladani privlastku
    'IDImport = aktualni import
    '-----------------------------------------------------------------------------------------
    Public Function Save_Nazev_Hard(ByVal cNazev As String, ByVal IDImport As Integer) As Integer
        'jestly je zadane jako jeden z nazvu vyrobci doslova prazdne, nebudu nic ukladat
        If cNazev = "" Then
            Return -1
        End If

        ' Unlike Save_Nazev, no conversion table is consulted here, so the text is stored as given
        ' apart from trimming.
        Dim rbl As New Recordset
        'overeni jestli uz jeden zaznam neni zadany
        rbl.Open("SELECT * from SKLAD_CIS_Nazvy where Nazev like '" & Replace(cNazev, "'", "''") & "'", ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rbl.EOF = False Then
            Dim IDNalezene As Integer = Val(rbl.Fields("ID").Value)
            rbl.Close()
            Return IDNalezene
        End If
        rbl.Close()

        'pokud neexistuje pak, jestli uz existuje jinambe
        rbl.Open("SELECT * FROM SKLAD_CIS_Nazvy WHERE ID=" & Core.NETCore.Database.NewID("SKLAD_CIS_Nazvy"), ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rbl.EOF = False Then
            rbl.Fields("Nazev").Value = Trim(cNazev)
            rbl.Fields("ID_Import").Value = IDImport
            rbl.Fields("ID_Sortiment").Value = 22
            rbl.Update()
        End If

        'vytvoreni navratove hodnoty
        Dim ID As Integer = Val(rbl.Fields("ID").Value & "")

        'vykraceni odpamatovaneho recordsetu
        rbl.Close()
        rbl = Nothing

        'vraceni vysledku
        Return ID
    End Function

    Public Function Save_Vlastnost(ByVal Vlastnost As String, ByVal IDImport As Integer) As Integer
        If Vlastnost = "" Then
            Return -1
        Else
            ' An unknown property becomes "" and is then looked up as such. Properties are never
            ' created here, so the result is -1 unless the property or its conversion is already
            ' listed.
            Vlastnost = PrevedVlastnostSpravnou(Vlastnost)
        End If

        Dim rbl As New Recordset
        'overeni jestli uz jeden zaznam neni zadany
        rbl.Open("SELECT * from SKLAD_CIS_Vlastnosti where Nazev like '" & Replace(Vlastnost, "'", "''") & "'", ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rbl.EOF = False Then
            Return Val(rbl.Fields("ID").Value)
        Else
            Return -1
        End If

    End Function

    Public Function Get_Vlastnost_IDMerneJednotky(ByVal IDVlastnost As Integer) As Integer
        If IDVlastnost = -1 Then
            Return -1
        End If

        Dim rbl As New Recordset
        'overeni jestli uz jeden zaznam neni zadany
        rbl.Open("SELECT * from SKLAD_CIS_Vlastnosti where ID=" & IDVlastnost, ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rbl.EOF = False Then
            Return Val(rbl.Fields("ID_MernaJadnotka").Value)
        Else
            Return -1
        End If


    End Function

    '-----------------------------------------------------------------------------------------
    'ulozi Vazbu Celek a Dily a vraci ID, musi byt zadany ID
    '-----------------------------------------------------------------------------------------
    Public Function Save_Rozklad(ByVal CelekID As Integer, ByVal CelekTyp As imp_TypCisla, ByVal dilID As Integer, ByVal DilTyp As imp_TypCisla, ByVal PrivlastekID As Integer, ByVal IDImport As Integer) As Integer
        ' A -1 for either ID means there is nothing to link, and -1 is returned.
        If CelekID = -1 Or dilID = -1 Then Return -1

        Dim rbl As New Recordset, Rozklad As Integer
        'overeni jestli uz jeden zaznam neni zadany
        'Tady laziji testuji typ, jestli se shoduje
        rbl.Open("SELECT * from CROSS_Rozklady where ID_Celek=" & CelekID & " AND ID_Typ_Celek=" & CelekTyp & " AND ID_Dil=" & dilID & " AND ID_Typ_Dil=" & DilTyp & " ", ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rbl.EOF = False Then
            Rozklad = rbl.Fields("ID").Value
        Else
            rbl.Close()

            'pokud neexistuje pak, jestli uz existuje jinambe
            rbl.Open("SELECT * from CROSS_Rozklady where ID=" & Core.NETCore.Database.NewID("CROSS_Rozklady"), ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            rbl.Fields("ID_Celek").Value = CelekID
            rbl.Fields("ID_Typ_Celek").Value = CelekTyp
            rbl.Fields("ID_Dil").Value = dilID
            rbl.Fields("ID_Typ_Dil").Value = DilTyp
            rbl.Fields("ID_Privlastek").Value = PrivlastekID
            rbl.Fields("ID_Import").Value = IDImport
            rbl.Update()
            Rozklad = rbl.Fields("ID").Value
        End If

        rbl.Close()
        rbl = Nothing

        Return Rozklad
    End Function

    Public Function Save_Privlastek(ByVal cPrivlastek As String, ByVal IDImport As Integer) As Integer
        ' There is no empty check: an empty qualifier is looked up and, if absent, created like
        ' any other. PrevedPrivlastek returns its input unchanged.
        cPrivlastek = PrevedPrivlastek(cPrivlastek)

        Dim rbl As New Recordset
        'overeni jestli uz jeden zaznam neni zadany
        rbl.Open("SELECT * from SKLAD_CIS_Nazvy_Privlastky where Privlastek like '" & Replace(cPrivlastek, "'", "''") & "'", ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rbl.EOF = False Then
            Return Val(rbl.Fields("ID").Value)
        End If
        rbl.Close()

        'pokud neexistuje pak, jestli uz existuje jinambe
        rbl.Open("SELECT * from SKLAD_CIS_Nazvy_Privlastky where ID=" & Core.NETCore.Database.NewID("SKLAD_CIS_Nazvy_Privlastky"), ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' A new qualifier is not tied to any name (ID_Nazev -1).
        rbl.Fields("ID_Nazev").Value = -1
        rbl.Fields("Privlastek").Value = Trim(cPrivlastek)
        rbl.Fields("ID_Import").Value = IDImport
        rbl.Update()

        'vraceni vysledku
        Return Val(rbl.Fields("ID").Value)
    End Function

    Public Function Save_Nahrada(ByVal VlastniCisloID As Integer, ByVal NahradaID As Integer, ByVal IDImport As Integer, Optional SmerNahrazeniID As Integer = 1) As Integer
        'jestly je zadane jako jedno cislo vyrobci prazdne, nebudu nic ukladat
        If VlastniCisloID = -1 Or NahradaID = -1 Then Return -1

        Dim rbl As New Recordset
        'overeni jestli uz tento zaznam neni zadan
        rbl.Open("SELECT * from SKLAD_Produkty_Nahrady where ID_Produkt =" & VlastniCisloID & " AND ID_Nahrada=" & NahradaID, ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rbl.EOF = False Then
            Return Val(rbl.Fields("ID").Value)
        End If
        rbl.Close()

        'pokud neexistuje pak, jestli uz existuje jinambe
        rbl.Open("SELECT * from SKLAD_Produkty_Nahrady where ID=" & Core.NETCore.Database.NewID("SKLAD_Produkty_Nahrady"), ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        rbl.Fields("ID_Produkt").Value = VlastniCisloID
        rbl.Fields("ID_Nahrada").Value = NahradaID
        rbl.Fields("ID_TypNahrady").Value = SmerNahrazeniID
        rbl.Fields("ID_Import").Value = IDImport
        rbl.Update()

        'vraceni vysledku
        Return Val(rbl.Fields("ID").Value)


    End Function

    Public Function Save_Nahrada_Typ(ByVal cTypNahrady As String, ByVal IDImport As Integer) As Integer
        If cTypNahrady = "" Then Return -1

        Dim rbl As New Recordset
        'overeni jestli uz jeden zaznam neni zadany
        rbl.Open("SELECT * from SKLAD_CIS_Nahrady where Nazev='" & Replace(cTypNahrady, "'", "''") & "'", ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rbl.EOF = False Then
            Return Val(rbl.Fields("ID").Value)
        End If
        rbl.Close()

        'pokud neexistuje pak, jestli uz existuje jinambe
        rbl.Open("SELECT * from SKLAD_CIS_Nahrady where ID=" & Core.NETCore.Database.NewID("SKLAD_CIS_Nahrady"), ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        rbl.Fields("Nazev").Value = Trim(cTypNahrady)
        rbl.Fields("ID_Import").Value = IDImport
        rbl.Update()

        'vraceni vysledku
        Return Val(rbl.Fields("ID").Value)
    End Function


    Public Function PrevedNazevSpravny(ByVal cNazev As String) As String
        PrevedNazevSpravny = ""

        'dve vyhledavani, drive se hledaval nazev z prevodni tabulky, pokud tam nebyl
        'pak nebyl prevod, Ted se nejprve projde tabulka vsech nazvu, pokud tam
        'prekladovy nazev bude, pak se prevod neprovadi.
        Dim rbl As New Recordset
        ' A name already present in SKLAD_CIS_Nazvy is returned as is, so a conversion rule cannot
        ' rename a name that already exists.
        rbl.Open("SELECT * from SKLAD_CIS_Nazvy where Nazev like '" & Replace(cNazev, "'", "''") & "'", ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rbl.EOF = False Then
            rbl.Close()
            Return cNazev
        End If
        rbl.Close()

        'overeni jestli uz na vstupu neni spravny forma cisla
        rbl.Open("SELECT * from CROSS_PD_Nazvy where Nazev_Original like '" & Replace(cNazev, "'", "''") & "'", ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rbl.EOF = False Then
            PrevedNazevSpravny = Trim(rbl.Fields("Nazev_Spravny").Value & "")
        Else
            PrevedNazevSpravny = ""
        End If

        rbl.Close()
        rbl = Nothing
    End Function

    Public Function PrevedVlastnostSpravnou(ByVal Vlastnost As String) As String
        PrevedVlastnostSpravnou = ""

        'aspon dve vyhledavani
        Dim rbl As New Recordset
        ' The first check is an exact "=" match, while the conversion table is matched with LIKE.
        rbl.Open("SELECT * from SKLAD_CIS_Vlastnosti where Nazev = '" & Replace(Vlastnost, "'", "''") & "'", ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rbl.EOF = False Then
            Return Vlastnost
        End If
        rbl.Close()

        rbl.Open("SELECT * from CROSS_PD_Vlastnosti where Puvodni_Vlastnost like '" & Replace(Vlastnost, "'", "''") & "'", ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rbl.EOF = False Then
            PrevedVlastnostSpravnou = Trim(rbl.Fields("Spravna_Vlastnost").Value & "")
        Else
            PrevedVlastnostSpravnou = ""
        End If


        rbl.Close()
        rbl = Nothing
    End Function

    '--------------------------------------------------------------------------------------------
    'Funkce vraci ID originalniho vyrobce, z neceho vyrabi Vyrobce, vrati ID Opakovaného vyrobce.
    'nejprve se v prevodni tabulce vyhleda puvodni Vyrobce, pokud se najde, ve sloupec spravny vyrobce
    'je nazev spravneho vyrobce. Jestli se tento opraveny nazev vyskytuje v tabulce vyrobce, pak se
    'vezme jeho ID a ulozi do tabulky
    '--------------------------------------------------------------------------------------------
    Public Function PrevedVyrobce(ByVal cVyrobce As String) As String
        'beru nvrat na ""
        PrevedVyrobce = ""


        Dim rbl As New Recordset
        rbl.Open("SELECT * from CROSS_Vyrobci where Nazev like '" & Replace(cVyrobce, "'", "''") & "'", ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rbl.EOF = False Then
            rbl.Close()
            Return cVyrobce
        End If
        rbl.Close()

        'overeni jestli uz na vstupu neni spravny forma cisla
        rbl.Open("SELECT * from CROSS_PD_Vyrobci where Vyrobce_Puvodni like '" & Replace(cVyrobce, "'", "''") & "'", ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rbl.EOF = False Then
            PrevedVyrobce = Trim(rbl.Fields("Vyrobce_Spravny").Value & "")
        Else
            PrevedVyrobce = ""
        End If


        rbl.Close()
        rbl = Nothing
    End Function

    Private Function PrevedPrivlastek(ByVal cPrivlastek As String) As String
        'zatim neni prevod privlastku retezce
        PrevedPrivlastek = cPrivlastek
    End Function

    '-----------------------------------------------------------------------------------------
    'probemu s nevalidnim nazvem jsou pak donuceni pozdeji
    ' - pokud se naimportuje vlastni cislo, ktere ma mit spatny nazev (dajme tomu Zvonek 1) a pak 
    '   se naimportuje OEM, ktery nema nazev, ale v souborouch se vyskytuje Zvonek 2
    ' - pokud se naimportuje vlastni cislo se spravnym nazvem, pak najde afm a opet Zvonek 1
    ' - pokud se naimportuje afm s cislem, ktere je v databazi, ktere ma nevalidni nazev
    '   a na tomto ho najde, pak nahradi nazev
    '-----------------------------------------------------------------------------------------
    Public Function SaveImport(ByVal Nazev As String, ByVal Poznamka As String, ByVal DBFile As String) As Integer
        Try
            Dim rbl As New Recordset
            rbl.Open("SELECT * from CROSS_Import where ID=" & Core.NETCore.Database.NewID("CROSS_Import"), ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            rbl.Fields("Nazev").Value = Nazev
            rbl.Fields("Soubor").Value = DBFile
            rbl.Fields("Poznamka").Value = Poznamka
            ' Datum and Zacatek both take the server time, not the client clock. SaveImportEnd
            ' fills Konec the same way, so start and end are comparable.
            rbl.Fields("Datum").Value = Core.DateTime.ServerDateTime.ServerDate

            rbl.Fields("ID_Uzivatel").Value = mdCurrent.User.ID
            rbl.Fields("Zacatek").Value = Core.DateTime.ServerDateTime.ServerDate

            rbl.Update()
            ' On any error the message is shown and the function returns 0, which callers then
            ' receive as the import ID.
            SaveImport = rbl.Fields("ID").Value

            rbl.Close()
            rbl = Nothing

        Catch ex As Exception
            UI.MsgboxTranslated(Err.Number & " " & Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Function

    '-----------------------------------------------------------------------------------------
    'zapise konec importu
    '-----------------------------------------------------------------------------------------
    Public Sub SaveImportEnd(ByVal IDImport As Integer)
        Try
            Dim rbl As New Recordset
            ' Errors here, including a missing import row, are caught and only shown as a message.
            rbl.Open("SELECT * from CROSS_Import where ID=" & IDImport, ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            rbl.Fields("Konec").Value = Core.DateTime.ServerDateTime.ServerDate
            rbl.Update()
            rbl.Close()
            rbl = Nothing

        Catch ex As Exception
            UI.MsgboxTranslated(Err.Number & " " & Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    '-----------------------------------------------------------------------------------------
    'funkce ulozi do zaznamu, v prikladne nasledujici metodou je, zda se prepise, slouci nebo
    'nechat ty puvodni
    '-----------------------------------------------------------------------------------------
    Public Sub SavePoznamka_Vlastni(ByVal IDProdukt As Integer, ByVal Poznamka As String, ByVal Moznosti As MoznostAktualizace)
        Dim rbl As New Recordset
        rbl.Open("SELECT * from SKLAD_Produkty where ID=" & IDProdukt, ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If Not rbl.EOF Then
            Select Case Moznosti
                Case MoznostAktualizace.Sloucit
                    ' Merging appends with no separator: "abc" plus "def" gives "abcdef". Only the
                    ' old text is trimmed.
                    rbl.Fields("Popis").Value = Trim(rbl.Fields("Popis").Value & "") & Poznamka
                Case MoznostAktualizace.Prepsat
                    rbl.Fields("Popis").Value = Poznamka
            End Select
            rbl.Update()
        End If

        rbl.Close()
        rbl = Nothing
    End Sub

    '-----------------------------------------------------------------------------------------
    'slouceni dvou polozek do vlastnostiikdyz je ulozene cislo vlastni (skladove), pak vraci jeho ID
    'celek nemusi mit ID, proto je pri prepsani vlastnosti v duplikatech nahrazeno az v tuto chvili
    '-----------------------------------------------------------------------------------------
    Public Sub SaveNazev2_Vlastni(ByVal IDProdukt As Integer, ByVal Nazev2 As String)
        Dim rbl As New Recordset
        rbl.Open("SELECT * from SKLAD_Produkty where ID=" & IDProdukt, ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If Not rbl.EOF Then
            ''ztraceni privlastku a spojeni oem parenta nahrazeni privlatku
            rbl.Fields("Nazev_2").Value = Nazev2
            rbl.Update()
        End If

        rbl.Close()
        rbl = Nothing
    End Sub

    '-----------------------------------------------------------------------------------------
    'funkce ulozi do zaznamu, v prikladne nasledujici metodou je, zda se prepise, slouci nebo
    'nechat ty puvodni
    '-----------------------------------------------------------------------------------------
    Public Sub SavePoznamka_OEM(ByVal IDOem As Integer, ByVal Poznamka As String, ByVal Moznosti As MoznostAktualizace)
        Dim rbl As New Recordset
        rbl.Open("SELECT * from CROSS_Oem where ID=" & IDOem, ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If Not rbl.EOF Then
            Select Case Moznosti
                Case MoznostAktualizace.Sloucit
                    ' As in SavePoznamka_Vlastni, the note is appended with no separator.
                    rbl.Fields("Poznamka").Value = Trim(rbl.Fields("Poznamka").Value & "") & Poznamka
                Case MoznostAktualizace.Prepsat
                    rbl.Fields("Poznamka").Value = Poznamka
            End Select
            rbl.Update()
        End If

        rbl.Close()
        rbl = Nothing
    End Sub

    '-----------------------------------------------------------------------------------------
    'funkce ulozi do zaznamu, v prikladne nasledujici metodou je, zda se prepise, slouci nebo
    'nechat ty puvodni
    '-----------------------------------------------------------------------------------------
    Public Sub SaveUmisteni_Vlastni(ByVal IDProdukt As Integer, ByVal Umisteni As String, ByVal Moznosti As MoznostAktualizace)
        Dim rbl As New Recordset
        rbl.Open("SELECT * from SKLAD_Produkty where ID=" & IDProdukt, ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If Not rbl.EOF Then
            Select Case Moznosti
                Case MoznostAktualizace.Sloucit
                    ' Parts are joined with a comma: "B1" plus "A3" gives "B1,A3". An empty old
                    ' value gives ",A3".
                    rbl.Fields("Umisteni").Value = Trim(rbl.Fields("Umisteni").Value & "") & "," & Umisteni
                Case MoznostAktualizace.Prepsat
                    rbl.Fields("Umisteni").Value = Umisteni
            End Select
            rbl.Update()
        End If

        rbl.Close()
        rbl = Nothing
    End Sub

    Private Function JeNazevSpravny(ByVal IDNazev As Integer) As Boolean
        ' IDs below 1 (-1 means no name) count as not correct, so a product with no name can
        ' always have one set.
        If IDNazev < 1 Then Return False
        Dim rbl As New Recordset
        rbl.Open("SELECT * FROM SKLAD_CIS_Nazvy WHERE ID=" & IDNazev, ADO, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If Not rbl.EOF Then
            ' Only the value 1 marks a name as correct; null or any other value counts as not
            ' correct.
            If Val(rbl.Fields("Je_Spravny").Value & "") = 1 Then
                JeNazevSpravny = True
            Else
                JeNazevSpravny = False
            End If
        Else
            JeNazevSpravny = False
        End If
        rbl.Close()
        rbl = Nothing
    End Function

End Module
