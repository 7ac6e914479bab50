' Answers TecDoc vehicle lookups from two sources: the TECDOC_Cars table, read through the shared
' Nacist helper, and the catalogue web services, whose record arrays are copied into DataTables or
' lists of TecDocManufacturer. Nacist binds its values as @p0, @p1 and so on and can cap the row
' count. Service calls take provider, language and country from SettingForTecDoc and build a new
' client on every call; every method is Shared and nothing is kept between calls.
' NacistTDVozModely and NacistTDVozTypy both go through VozidlaRady, so they send the same request
' and only shape its result differently.
Imports System.Data.SqlClient
Imports Core.Shared.DAO
Imports Core.TecDocProxy
Imports SettingForTecDoc = Core.Setting.SettingForTecDoc

''' <summary>
''' Vozidla katalogu TecDoc pro automaticke doplnovani (Autodoplnovani): modelove rady, modely a typy
''' ze sluzby katalogu (Core TecDoc), vozidla clanku z vazeb clanku na vozidla, rychle hledani,
''' konstrukce a vyber podle atributu z tabulky vozidel TECDOC_Cars (Core DataUpdate.UpdateCarTable).
''' </summary>
Public Class TecdocManager

    ''' <summary>Typ vozidla katalogu: osobni.</summary>
    Private Const CarTypeOsobni As Integer = 1

    Private Shared Function Nacist(ByVal Sql As String, ByVal MaxRadku As Integer, ByVal ParamArray Hodnoty() As Object) As DataTable
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter(Sql, Core.NETCore.Database.Connection)
        Try
            For i As Integer = 0 To Hodnoty.Length - 1
                da.SelectCommand.Parameters.AddWithValue("@p" & i, If(Hodnoty(i), DBNull.Value))
            Next
            If MaxRadku > 0 Then da.Fill(0, MaxRadku, dt) Else da.Fill(dt)
        Finally
            Core.NETCore.Database.Close(da)
        End Try
        Return dt
    End Function

    ''' <summary>
    ''' Vozidla, jejichz vyrobce, model, motorizace nebo kod motoru je value (exact) nebo ho obsahuje;
    ''' nejvyse limit radku (0 bez omezeni).
    ''' </summary>
    Public Shared Function TecDocVozidla(ByVal value As String, ByVal exact As Boolean, ByVal limit As Integer) As DataTable
        ' One value is bound once as @p0 and reused by all four LIKE tests. With exact False,
        ' 'golf' becomes '%golf%' and matches Model 'Golf IV'; with exact True the value goes
        ' unchanged, so only its own % or _ act as wildcards. A Nothing value with exact False
        ' becomes '%%' and matches every non-NULL column.
        Return Nacist("SELECT ID, ManuID, ModelID, EngID, Manu, Model, Eng, ModelFrom, ModelTo, EngLit, EngKw, EngPS, EngMCode, EngFuel FROM TECDOC_Cars " &
                      "WHERE Manu LIKE @p0 OR Model LIKE @p0 OR Eng LIKE @p0 OR EngMCode LIKE @p0 ORDER BY Manu, Model, ModelFrom, Eng", limit,
                      If(exact, value, "%" & value & "%"))
    End Function

    ''' <summary>
    ''' Vozidla pripojena ke clankum podminky (kazde jednou), jejichz vyrobce, model nebo nazev obsahuje
    ''' containsString (prazdny = vsechna). Bez podminky Nothing.
    ''' </summary>
    Public Shared Function TecDocVozidlaPodlePoloz(ByVal searchConditions As SearchConditions, ByVal containsString As String) As List(Of TecDocManufacturer)
        ' Returns Nothing, not an empty list, when conditions or articleIds are missing; an empty
        ' articleIds collection gives an empty list.
        If searchConditions Is Nothing OrElse searchConditions.articleIds Is Nothing Then Return Nothing
        Dim ws As New TecdocToCatService(SettingForTecDoc.IxlezaCustomURL)
        Dim Vozidla As New List(Of TecDocManufacturer)
        For Each ArticleId In searchConditions.articleIds
            Dim Vazby = ws.getArticleLinkedAllLinkingTarget2(New ArticleLinkedAllLinkingTarget2Request With {.articleId = ArticleId, .linkingTargetType = "P", .provider = SettingForTecDoc.Provider, .lang = SettingForTecDoc.Lang, .country = SettingForTecDoc.Country}).data.array
            ' An article with no links is skipped before the second service call.
            If Vazby.Length = 0 Then Continue For
            ' Each link becomes an (articleLinkId, linkingTargetId) pair; a Nothing id becomes 0
            ' through GetValueOrDefault.
            Dim Pary As New LinkedArticlePairSeq With {.array = Vazby.Select(Function(v) New LinkedArticlePair With {.articleLinkId = v.articleLinkId.GetValueOrDefault, .linkingTargetId = v.linkingTargetId.GetValueOrDefault}).ToArray}
            For Each Zaznam In ws.getArticleLinkedAllLinkingTargetsByIds2(New ArticleLinkedAllLinkingTargetsByIds2Request With {.articleId = ArticleId, .linkedArticlePairs = Pary, .linkingTargetType = "P", .provider = SettingForTecDoc.Provider, .lang = SettingForTecDoc.Lang, .country = SettingForTecDoc.Country}).data.array
                For Each V In Zaznam.linkedVehicles.array
                    ' Deduplicates across all articles by carId, so a car linked to two articles
                    ' is added once, with the details from the first article that reached it.
                    If Vozidla.Exists(Function(x) x.cVehicleId = V.carId) Then Continue For
                    ' Matches against the three descriptions joined with spaces, ignoring case.
                    ' With manuDesc 'VW' and modelDesc 'GOLF IV', the joined text 'VW GOLF IV …'
                    ' matches 'vw golf' even though that phrase spans two fields.
                    If Not String.IsNullOrEmpty(containsString) AndAlso (V.manuDesc & " " & V.modelDesc & " " & V.carDesc).IndexOf(containsString, StringComparison.CurrentCultureIgnoreCase) < 0 Then Continue For
                    Vozidla.Add(New TecDocManufacturer With {.manufacturerId = V.manuId.GetValueOrDefault, .manufacturerName = V.manuDesc, .modelSeries = V.modelDesc, .cVehicleId = V.carId,
                                                             .constructionIntervalStart = V.yearOfConstructionFrom, .constructionIntervalEnd = V.yearOfConstructionTo})
                Next
            Next
        Next
        Return Vozidla
    End Function

    ''' <summary>
    ''' Vozidla z TECDOC_Cars podle atributu: sloupce pdtAtributy jsou sloupce TECDOC_Cars (ManuID,
    ''' ModelID, EngKw, EngMCode, ...), kazdy radek jedna varianta; vozidlo vyhovuje, kdyz se shoduje
    ''' ve vsech vyplnenych bunkach nektereho radku. Bez atributu vsechna vozidla.
    ''' </summary>
    Public Shared Function GetTecDocVozidlaPodleAttributu(Optional ByVal pdtAtributy As DataTable = Nothing) As List(Of TecDocManufacturer)
        ' Loads the whole table with no row cap and filters in memory.
        Dim Cars = Nacist("SELECT * FROM TECDOC_Cars ORDER BY Manu, Model, ModelFrom, Eng", 0)
        Dim Vozidla As New List(Of TecDocManufacturer)
        For Each R As DataRow In Cars.Rows
            ' Nothing keeps every car. A table with zero rows keeps none, because Any over no rows
            ' is False.
            If pdtAtributy IsNot Nothing AndAlso Not pdtAtributy.Rows.Cast(Of DataRow).Any(Function(a) Vyhovuje(R, a)) Then Continue For
            ' NULL ManuID and EngID become 0, and NULL Manu or Model become ''. cVehicleId comes
            ' from EngID, the same key NacistTDVozKonstrukceDleModAUzId filters on.
            Vozidla.Add(New TecDocManufacturer With {.manufacturerId = CLng(If(IsDBNull(R("ManuID")), 0, R("ManuID"))), .manufacturerName = R("Manu") & "", .modelSeries = R("Model") & "",
                                                     .cVehicleId = CLng(If(IsDBNull(R("EngID")), 0, R("EngID"))),
                                                     .constructionIntervalStart = If(IsDBNull(R("ModelFrom")), Nothing, CType(R("ModelFrom"), Integer?)),
                                                     .constructionIntervalEnd = If(IsDBNull(R("ModelTo")), Nothing, CType(R("ModelTo"), Integer?))})
        Next
        Return Vozidla
    End Function

    ''' <summary>
    ''' DBNull cells in the attribute row act as wildcards, so an all-DBNull row matches every
    ''' vehicle. An attribute column missing from TECDOC_Cars rejects the vehicle outright. Cells
    ''' are compared as text, ignoring case: 'golf' matches 'GOLF', but a decimal 85.0 and an
    ''' integer 85 give different text and do not match.
    ''' </summary>
    Private Shared Function Vyhovuje(ByVal Vozidlo As DataRow, ByVal Atributy As DataRow) As Boolean
        For Each C As DataColumn In Atributy.Table.Columns
            If IsDBNull(Atributy(C)) Then Continue For
            If Not Vozidlo.Table.Columns.Contains(C.ColumnName) Then Return False
            If String.Compare(Vozidlo(C.ColumnName) & "", Atributy(C) & "", StringComparison.CurrentCultureIgnoreCase) <> 0 Then Return False
        Next
        Return True
    End Function

    ''' <summary>Modelove rady vyrobce (ModelId, ModelName, YearFrom, YearTo yyyymm).</summary>
    Public Shared Function NacistTDVozModeloveRady(ByVal pintIMfaID As Integer) As DataTable
        Dim dt As New DataTable
        dt.Columns.Add("ModelId", GetType(Long)) : dt.Columns.Add("ModelName", GetType(String))
        dt.Columns.Add("YearFrom", GetType(Integer)) : dt.Columns.Add("YearTo", GetType(Integer))
        For Each M In New Core.NETCore.Catalogs.Tecdoc.TecDoc().getVehicleModels2(pintIMfaID, CarTypeOsobni, False).data.array
            ' Nullable construction years that are Nothing are stored as DBNull, which the Integer
            ' columns accept.
            dt.Rows.Add(M.modelId, M.modelname, If(M.yearOfConstrFrom, DBNull.Value), If(M.yearOfConstrTo, DBNull.Value))
        Next
        Return dt
    End Function

    ''' <summary>Vozidla modelove rady ze sluzby katalogu.</summary>
    Private Shared Function VozidlaRady(ByVal manufacturerId As Integer, ByVal modelSeriesId As Integer) As VehicleSimplifiedSelection4Record()
        ' Passes CarTypeOsobni before manufacturer and series, so both callers receive passenger
        ' cars only.
        Return New Core.NETCore.Catalogs.Tecdoc.TecDoc().getVehicleSimplifiedSelection4(CarTypeOsobni, manufacturerId, modelSeriesId, False).data.array
    End Function

    ''' <summary>Modely modelove rady: nazvy vozidel (Model) s prvnim a poslednim rokem vyroby.</summary>
    Public Shared Function NacistTDVozModely(ByVal manufacturerId As Integer, ByVal modelSeriesId As Integer) As DataTable
        Dim dt As New DataTable
        dt.Columns.Add("Model", GetType(String)) : dt.Columns.Add("YearFrom", GetType(Integer)) : dt.Columns.Add("YearTo", GetType(Integer))
        ' Groups cars by carName. Min and Max over Nullable values skip Nothing: three cars named
        ' '1.6' with starts 2001, 2003, 2000 and ends 2004, Nothing, Nothing give YearFrom 2000
        ' and YearTo 2004, so an open end is not kept. If every value is Nothing, the cell is
        ' DBNull.
        For Each G In VozidlaRady(manufacturerId, modelSeriesId).Select(Function(v) v.carDetails).GroupBy(Function(d) d.carName)
            dt.Rows.Add(G.Key, If(G.Min(Function(d) d.yearOfConstrFrom), DBNull.Value), If(G.Max(Function(d) d.yearOfConstrTo), DBNull.Value))
        Next
        Return dt
    End Function

    ''' <summary>Typy modelove rady: kazde vozidlo s vykonem, objemem a kody motoru.</summary>
    Public Shared Function NacistTDVozTypy(ByVal manufacturerId As Integer, ByVal modelSeriesId As Integer) As DataTable
        Dim dt As New DataTable
        For Each C In {"CarId", "YearFrom", "YearTo", "PowerKw", "PowerHp", "Capacity"}
            dt.Columns.Add(C, GetType(Long))
        Next
        dt.Columns.Add("CarName", GetType(String)) : dt.Columns.Add("MotorCode", GetType(String))
        For Each V In VozidlaRady(manufacturerId, modelSeriesId)
            Dim D = V.carDetails
            ' PowerKw and PowerHp take only the lower end (powerKwFrom, powerHpFrom). Motor codes
            ' A1 and B2 give 'A1, B2', and missing motorCodes or a missing array gives ''.
            dt.Rows.Add(D.carId, If(D.yearOfConstrFrom, DBNull.Value), If(D.yearOfConstrTo, DBNull.Value), If(D.powerKwFrom, DBNull.Value), If(D.powerHpFrom, DBNull.Value), If(D.cylinderCapacity, DBNull.Value), D.carName,
                        If(V.motorCodes Is Nothing OrElse V.motorCodes.array Is Nothing, "", String.Join(", ", V.motorCodes.array.Select(Function(m) m.motorCode))))
        Next
        Return dt
    End Function

    ''' <summary>Konstrukce vozidla vyrobce z TECDOC_Cars: roky vyroby, objem, vykon, palivo, kod motoru.</summary>
    Public Shared Function NacistTDVozKonstrukceDleModAUzId(ByVal manufacturerId As Integer, ByVal vehicleId As Integer) As DataTable
        ' Filters on both keys, so a vehicle id paired with the wrong manufacturer gives an empty
        ' table, not an error.
        Return Nacist("SELECT EngID, Manu, Model, Eng, ModelFrom, ModelTo, EngLit, EngKw, EngPS, EngFuel, EngMCode FROM TECDOC_Cars WHERE ManuID = @p0 AND EngID = @p1", 0, manufacturerId, vehicleId)
    End Function

    ''' <summary>Pocet clanku (vyrobku) katalogu.</summary>
    Public Shared Function VratitPocetVyrobkuTecDoc() As Integer
        ' COUNT(*) always returns exactly one row, so Rows(0) exists and an empty table gives 0.
        Return CInt(Nacist("SELECT COUNT(*) AS Pocet FROM TECDOC_Articles", 0).Rows(0)("Pocet"))
    End Function

    ''' <summary>
    ''' Vyrobci vozidel katalogu typu pintTypKlienta (typ vozidla, 1 osobni) jako ID, Nazev: ciselny
    ''' pstrKod hleda kod vyrobce, text cast nazvu, prazdny vsechny.
    ''' </summary>
    Public Shared Function NacistKlientAutoVyrobce(ByVal pintTypKlienta As Integer, ByVal pstrKod As String) As DataTable
        Dim dt As New DataTable
        dt.Columns.Add("ID", GetType(Long)) : dt.Columns.Add("Nazev", GetType(String))
        Dim ws As New TecdocToCatService(SettingForTecDoc.IxlezaCustomURL)
        ' Appending "" turns Nothing into '' before Trim, so Nothing, '' and blanks all list every
        ' manufacturer.
        Dim Kod As String = Trim(pstrKod & "")
        For Each M In ws.getVehicleManufacturers2(New VehicleManufacturers2Request With {.carType = pintTypKlienta, .provider = SettingForTecDoc.Provider, .lang = SettingForTecDoc.Lang, .countriesCarSelection = SettingForTecDoc.Country}).data.array
            If Kod.Length > 0 Then
                ' A whole number is compared with manuId, so '16' finds only manufacturer 16, not
                ' names containing 16. Other text is a case-insensitive substring test on
                ' manuName.
                If Core.NF.VariantTools.IsInteger(Kod) Then
                    If M.manuId.GetValueOrDefault <> CLng(Kod) Then Continue For
                ElseIf (M.manuName & "").IndexOf(Kod, StringComparison.CurrentCultureIgnoreCase) < 0 Then
                    Continue For
                End If
            End If
            ' A Nothing manuId is stored as 0.
            dt.Rows.Add(M.manuId.GetValueOrDefault, M.manuName)
        Next
        Return dt
    End Function

End Class
