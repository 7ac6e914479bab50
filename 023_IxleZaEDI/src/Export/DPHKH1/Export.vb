' Reads sales documents and their VAT amounts for a date range from the SQL Server database and
' writes them to an XML file built from Pisemnost and DPHKH1 elements. Seven SQL queries share one
' command and one date-range parameter pair and run one after another. Each result set fills one
' typed list: the A1, A2, A4 and B2 lists get one object per row, and the A5 and B3 lists each get
' one object holding sums per rate. After every query has been read, the lists are turned into
' Veta* elements in a fixed order, together with fixed header and footer elements. Any exception
' ends the export with a failure response instead of a saved file.
Imports System.IO
Imports System.Xml
Imports System.Globalization
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Documents.Excel
Imports Infragistics.Win.UltraWinGrid
Imports IxleZa.EDI.XML.DPHKH1
Imports Core.NETCore.Doklady.Vydane.Enums

Namespace Export.DPHKH1
''' <summary>
''' The class holds no state between calls, so each ExportToXML call is independent and can be made
''' on any instance.
''' </summary>
Public Class Export
    ''' <summary>
    ''' Reports progress in two levels: an overall stage (step count, current index, caption) and a
    ''' position inside that stage (maximum, value, caption).
    ''' </summary>
    Public Event OnProgress(ByVal TotalSteps As Integer, TotalStepsIndex As Integer, TotalStepsText As String, StepMax As Integer, StepValue As Integer, StepText As String)
    ''' <summary>
    ''' The flag is passed ByRef, so a handler can set it to True to ask for cancellation.
    ''' </summary>
    Public Event OnCheckCancel(ByRef Cancel As Boolean)
    ''' <summary>
    ''' Raised only after the XML file has been saved, so listeners never see it for an export that
    ''' failed.
    ''' </summary>
    Public Event WorkCompleted()

    ''' <summary>
    ''' Needs Core.NETCore.Database.Connection to be open before the call. An omitted DatumOd or
    ''' DatumDo defaults to Date.MinValue, so leaving out DatumDo makes the range end on the first
    ''' day of year 1. The result is ExportResponse(True, "") on success, or False with the
    ''' exception text on failure.
    ''' </summary>
    Public Function ExportToXML(IDStredisko As Integer, File As String, ByVal DruhDokladu As Druhy, Optional DatumOd As Date = Nothing, Optional DatumDo As Date = Nothing, Optional DokladOd As String = "", Optional DokladDo As String = "") As IxleZa.EDI.Export.Export.ExportResponse
        Dim Cancel As Boolean = False
        ' Declared outside the Try so that the Catch block can still close a reader that is open
        ' when a query or a conversion fails.
        Dim rd As SqlClient.SqlDataReader = Nothing
        ' Raised once before any database work, as stage 1 of 3 and step 1 of 2.
        RaiseEvent OnProgress(3, 1, "Export dokladů", 2, 1, "Inicializace dat")
        Try
            ' There is one list per output section. A1, A2, A4 and B2 grow one element per result
            ' row, while A5 and B3 end up holding a single summary element each.
            Dim A1 As New List(Of DokladA1)
            Dim A1Select As String = ""
            Dim A2 As New List(Of DokladA2)
            Dim A2Select As String = ""
            Dim A4 As New List(Of DokladA4)
            Dim A4Select As String = ""
            Dim A5 As New List(Of DokladA5)
            Dim A5Select As String = ""

            Dim B1 As New List(Of DokladB1)
            Dim B1Select As String = ""
            Dim B2 As New List(Of DokladB2)
            Dim B2Select As String = ""
            Dim B3 As New List(Of DokladB3)
            Dim B3Select As String = ""

            ' The query selects non-cancelled documents of kinds 1, 6 and 8 with type 2 and price
            ' type 2, dated within the range. Zaklad adds the SDani values of the 21, 15 and 10 %
            ' rate rows, and a missing rate counts as 0. Rows are ordered by the tax date, or by
            ' Datum when the tax date is null.
            A1Select = "select " & vbLf &
            "d.Cislo_Dokladu, " & vbLf &
            "isnull(d.Datum_ZdanPlneni,d.Datum) as Datum_ZdanPlneni, " & vbLf &
            "REPLACE(k.DIC,' ','') as DIC, " & vbLf &
            "(isnull(DPH21.SDani,0) + isnull(DPH15.SDani,0) + isnull(DPH10.SDani,0)) as Zaklad " & vbLf &
            "from doklady d " & vbLf &
            "left join SYSTEM_Kontakty k on k.ID = d.id_Kontakt " & vbLf &
            "left join (select * from DOKLADY_DPH where Sazba = 0 ) DPH0 on  d.ID = DPH0.ID_Doklad " & vbLf &
            "left join (select * from DOKLADY_DPH where Sazba = 10) DPH10 on d.ID = DPH10.ID_Doklad " & vbLf &
            "left join (select * from DOKLADY_DPH where Sazba = 15) DPH15 on d.ID = DPH15.ID_Doklad " & vbLf &
            "left join (select * from DOKLADY_DPH where Sazba = 21) DPH21 on d.ID = DPH21.ID_Doklad " & vbLf &
            "where d.ID_DruhDokladu in (1,6,8) and d.ID_TypDokladu = 2 and d.ID_TypCeny = 2 and isnull(StornoDoklad,0) <> 1 and Datum>=@DatumOd AND Datum<=@DatumDo" & vbLf &
            " order by Datum_ZdanPlneni"
            ' The query covers type-1 documents whose price type is not 2 and whose contact's
            ' country is in group 2. Per-rate amounts are summed from item lines, with base =
            ' PoSleve − DPH and tax = DPH. For example, PoSleve 1210 with DPH 210 gives a base of
            ' 1000. For the zero-rate block, the base is the full PoSleve and the tax is computed
            ' as 21 % of it.
            A2Select = "select " & vbLf &
            "d.Cislo_Dokladu, " & vbLf &
            "d.Datum as DPPD, " & vbLf &
            "REPLACE(k.DIC,' ','') as DIC, " & vbLf &
            "a_Ciselnik.Val_3 as ZkratkaStat, " & vbLf &
            "a_Ciselnik_CIS_SkupinyStatu.Nazev AS Lokace," & vbLf &
            "isnull(DPH0.Zaklad,0) as Zaklad0, " & vbLf &
            "isnull(DPH0.dan,0) as Dan0, " & vbLf &
            "isnull(DPH10.Zaklad,0) as Zaklad10, " & vbLf &
            "isnull(DPH10.dan,0) as Dan10, " & vbLf &
            "isnull(DPH15.Zaklad,0) as Zaklad15," & vbLf &
            "isnull(DPH15.dan,0.0) as Dan15," & vbLf &
            "isnull(DPH21.Zaklad,0) as Zaklad21, " & vbLf &
            "isnull(DPH21.dan,0) as Dan21 " & vbLf &
            "from doklady d  " & vbLf &
            "left join SYSTEM_Kontakty k on k.ID = d.id_Kontakt " & vbLf &
            "left join a_Ciselnik on a_Ciselnik.ID  = k.Stat" & vbLf &
            "left join a_Ciselnik_Staty_Skupiny on a_Ciselnik_Staty_Skupiny.ID_Stat = k.Stat" & vbLf &
            "left join a_Ciselnik_CIS_SkupinyStatu on a_Ciselnik_CIS_SkupinyStatu.ID = a_Ciselnik_Staty_Skupiny.ID_Skupina" & vbLf &
            "left join (select id_Doklad, sum(Cena_Celkem_PoSleve) - sum(Cena_Celkem_DPH) as zaklad, sum(Cena_Celkem_DPH) as dan  from DOKLADY_Polozky where DPHSazba = 21 group by id_doklad ) DPH21 on d.ID = DPH21.ID_Doklad " & vbLf &
            "left join (select id_Doklad, sum(Cena_Celkem_PoSleve) - sum(Cena_Celkem_DPH) as zaklad, sum(Cena_Celkem_DPH) as dan from DOKLADY_Polozky where DPHSazba = 15 group by id_doklad ) DPH15 on d.ID = DPH15.ID_Doklad " & vbLf &
            "left join (select id_Doklad, sum(Cena_Celkem_PoSleve) - sum(Cena_Celkem_DPH) as zaklad, sum(Cena_Celkem_DPH) as dan from DOKLADY_Polozky where DPHSazba = 10 group by id_doklad ) DPH10 on d.ID = DPH10.ID_Doklad  " & vbLf &
            "left join (select id_Doklad, sum(Cena_Celkem_PoSleve) as Zaklad, ((sum(Cena_Celkem_PoSleve) / 100) * 21) as Dan from DOKLADY_Polozky where DPHSazba = 0 group by id_doklad ) DPH0 on d.ID = DPH0.ID_Doklad  " & vbLf &
            "where d.ID_DruhDokladu in (1,6,8) and d.ID_TypDokladu = 1 and d.ID_TypCeny <> 2 and a_Ciselnik_CIS_SkupinyStatu.ID = 2 and isnull(StornoDoklad,0) <> 1 and Datum>=@DatumOd AND Datum<=@DatumDo" & vbLf &
            " order by Datum_ZdanPlneni"

            ' Rows qualify when the SDani values at 21 % and 15 % add up to more than 10000; the
            ' 10 % amount does not count toward this test. For example, 8000 + 3000 = 11000 is
            ' included, while 8000 + 2000 with 5000 at 10 % is not. No price-type filter applies
            ' here.
            A4Select = "select " & vbLf &
            "d.Cislo_Dokladu, " & vbLf &
            "isnull(d.Datum_ZdanPlneni,d.Datum) as Datum_ZdanPlneni, " & vbLf &
            "REPLACE(k.DIC,' ','') as DIC, " & vbLf &
            "isnull(DPH21.Zaklad,0) as Zaklad21, " & vbLf &
            "isnull(DPH21.Dan,0) as Dan21, " & vbLf &
            "isnull(DPH15.Zaklad,0.0) as Zaklad15, " & vbLf &
            "isnull(DPH15.Dan,0.0) as Dan15, " & vbLf &
            "isnull(DPH10.Zaklad,0.0) as Zaklad10, " & vbLf &
            "isnull(DPH10.Dan,0.0) as Dan10 " & vbLf &
            "from doklady d " & vbLf &
            "left join SYSTEM_Kontakty k on k.ID = d.id_Kontakt " & vbLf &
            "left join (select * from DOKLADY_DPH where Sazba = 0 ) DPH0 on d.ID = DPH0.ID_Doklad " & vbLf &
            "left join (select * from DOKLADY_DPH where Sazba = 21) DPH21 on d.ID = DPH21.ID_Doklad " & vbLf &
            "left join (select * from DOKLADY_DPH where Sazba = 15) DPH15 on d.ID = DPH15.ID_Doklad " & vbLf &
            "left join (select * from DOKLADY_DPH where Sazba = 10) DPH10 on d.ID = DPH10.ID_Doklad " & vbLf &
            "where d.ID_DruhDokladu in (1,6,8) and d.ID_TypDokladu = 2 and (isnull(DPH21.SDani,0) + isnull(DPH15.SDani,0)) > 10000 and isnull(StornoDoklad,0) <> 1 and Datum>=@DatumOd AND Datum<=@DatumDo" & vbLf &
            " order by Datum_ZdanPlneni"

            ' This returns one row per rate, summed over documents that have a non-empty DIC and
            ' country group 1 and whose absolute SDani total is at most 10000.
            A5Select = " select " & vbLf &
            " Sazba ," & vbLf &
            " Sum(Zaklad) as Zaklad," & vbLf &
            " Sum(Dan) as Dan " & vbLf &
            " from DOKLADY_DPH q " & vbLf &
            " join (select  " & vbLf &
            " d.ID, d.Cislo_Dokladu" & vbLf &
            " from Doklady d" & vbLf &
            " left join SYSTEM_Kontakty k on k.ID = d.id_Kontakt " & vbLf &
            " left join a_Ciselnik on a_Ciselnik.ID  = k.Stat " & vbLf &
            " left join a_Ciselnik_Staty_Skupiny on a_Ciselnik_Staty_Skupiny.ID_Stat = k.Stat " & vbLf &
            " left join a_Ciselnik_CIS_SkupinyStatu on a_Ciselnik_CIS_SkupinyStatu.ID = a_Ciselnik_Staty_Skupiny.ID_Skupina   " & vbLf &
            " left join (select * from DOKLADY_DPH where Sazba = 0 ) DPH0 on  d.ID = DPH0.ID_Doklad " & vbLf &
            " left join (select * from DOKLADY_DPH where Sazba = 10) DPH10 on d.ID = DPH10.ID_Doklad " & vbLf &
            " left join (select * from DOKLADY_DPH where Sazba = 15) DPH15 on d.ID = DPH15.ID_Doklad " & vbLf &
            " left join (select * from DOKLADY_DPH where Sazba = 21) DPH21 on d.ID = DPH21.ID_Doklad " & vbLf &
            " where ID_DruhDokladu in (1,6,8) and ID_TypDokladu = 2 and isnull(k.DIC,'') <> ''  and a_Ciselnik_CIS_SkupinyStatu.ID = 1 and (isnull(Abs(DPH21.SDani),0) + isnull(abs(DPH15.SDani),0) + isnull(abs(DPH10.SDani),0)) <= 10000 and isnull(StornoDoklad,0) <> 1 and Datum>=@DatumOd AND Datum<=@DatumDo) IDs on q.ID_Doklad = IDs.ID group by Sazba "

            ' The threshold is computed per document as the PoSleve sum over the three rates. For
            ' example, 10500 passes the strict "> 10000" test.
            B2Select = "select " & vbLf &
            " d.Cislo_Dokladu, " & vbLf &
            " d.Datum as DPPD, " & vbLf &
            " REPLACE(k.DIC,' ','') as DIC, " & vbLf &
            " isnull(DPH10.Zaklad,0) as Zaklad10, " & vbLf &
            " isnull(DPH15.Zaklad,0) as Zaklad15, " & vbLf &
            " isnull(DPH21.Zaklad,0) as Zaklad21, " & vbLf &
            " isnull(DPH10.dan,0) as Dan10, " & vbLf &
            " isnull(DPH15.dan,0) as Dan15, " & vbLf &
            " isnull(DPH21.dan,0) as Dan21 " & vbLf &
            " from doklady d  " & vbLf &
            " left join SYSTEM_Kontakty k on k.ID = d.id_Kontakt " & vbLf &
            " left join a_Ciselnik on a_Ciselnik.ID  = k.Stat" & vbLf &
            " left join a_Ciselnik_Staty_Skupiny on a_Ciselnik_Staty_Skupiny.ID_Stat = k.Stat " & vbLf &
            " left join a_Ciselnik_CIS_SkupinyStatu on a_Ciselnik_CIS_SkupinyStatu.ID = a_Ciselnik_Staty_Skupiny.ID_Skupina " & vbLf &
            " left join (select id_Doklad, sum(Cena_Celkem_PoSleve) - sum(Cena_Celkem_DPH) as zaklad, sum(Cena_Celkem_DPH) as dan, sum(Cena_Celkem_PoSleve) as CelekmsDph from DOKLADY_Polozky where DPHSazba = 21 group by id_doklad ) DPH21 on d.ID = DPH21.ID_Doklad " & vbLf &
            " left join (select id_Doklad, sum(Cena_Celkem_PoSleve) - sum(Cena_Celkem_DPH) as zaklad, sum(Cena_Celkem_DPH) as dan, sum(Cena_Celkem_PoSleve)  as CelekmsDph from DOKLADY_Polozky where DPHSazba = 15 group by id_doklad ) DPH15 on d.ID = DPH15.ID_Doklad " & vbLf &
            " left join (select id_Doklad, sum(Cena_Celkem_PoSleve) - sum(Cena_Celkem_DPH) as zaklad, sum(Cena_Celkem_DPH) as dan, sum(Cena_Celkem_PoSleve) as CelekmsDph from DOKLADY_Polozky where DPHSazba = 10 group by id_doklad ) DPH10 on d.ID = DPH10.ID_Doklad " & vbLf &
            " where d.ID_DruhDokladu in (1,6,8) and d.ID_TypDokladu = 1 and d.ID_TypCeny <> 2 and a_Ciselnik_CIS_SkupinyStatu.ID = 1 and (isnull(DPH21.CelekmsDph,0) + isnull(DPH15.CelekmsDph,0) + isnull(DPH10.CelekmsDph,0)) > 10000  and isnull(StornoDoklad,0) <> 1 and Datum>=@DatumOd AND Datum<=@DatumDo" & vbLf &
            " order by DPPD "

            ' Sums item lines per rate over type-1 documents whose header Castka_Celkem is
            ' strictly below 10000, so 9999.99 qualifies and 10000 does not. Unlike B2, it applies
            ' no country-group filter and needs no DIC.
            B3Select =
            "select " & vbLf &
            " p.DPHSazba as Sazba ," & vbLf &
            " sum(Cena_Celkem_PoSleve) - sum(Cena_Celkem_DPH) as Zaklad, " & vbLf &
            " sum(Cena_Celkem_DPH) as Dan," & vbLf &
            " sum(Cena_Celkem_PoSleve) + sum(Cena_Celkem_DPH) as CelekmsDph" & vbLf &
            " from DOKLADY_Polozky p " & vbLf &
            " join (select ID from DOKLADY d where d.ID_DruhDokladu in (1,6,8) and d.ID_TypDokladu = 1 and d.ID_TypCeny <> 2 and  Castka_Celkem < 10000 and isnull(StornoDoklad,0) <> 1 and Datum>=@DatumOd AND Datum<=@DatumDo) ids on ids.ID = p.ID_Doklad" & vbLf &
            " group by p.DPHSazba"

            Dim csel As New SqlClient.SqlCommand
            csel.Connection = Core.NETCore.Database.Connection
            ' The same command object runs all seven queries in turn. Only CommandText changes, so
            ' the two date parameters added here stay attached and are reused by every query.
            Dim cmd As New SqlClient.SqlCommand(A1Select, Core.NETCore.Database.Connection)
            ' .Date drops the time part, so the range starts at midnight of DatumOd.
            cmd.Parameters.Add("@DatumOd", SqlDbType.DateTime2).Value = DatumOd.Date
            ' 86399 seconds is 24 × 3600 − 1, so the upper bound is 23:59:59 on DatumDo's day and
            ' documents stamped at any time that day match.
            cmd.Parameters.Add("@DatumDo", SqlDbType.DateTime2).Value = DatumDo.Date.AddSeconds(86399)
            rd = cmd.ExecuteReader
            ' Row numbers start at 1 and restart for each section, so the c_radku values begin at
            ' 1 again in every section.
            Dim idx As Integer = 1
            While rd.Read
                Dim radek As New DokladA1
                radek.Cislo = idx
                ' Concatenating with "" turns a database NULL into an empty string before CStr, so
                ' a missing document number or DIC becomes "".
                radek.EvidencniCisloDokladu = CStr(rd("Cislo_Dokladu") & "")
                radek.DicOdberatele = CStr(rd("DIC") & "")
                ' The date goes through its text form and CDate, so it round-trips in the current
                ' culture. If both dates are NULL, the empty string fails to convert and the whole
                ' export returns a failure.
                radek.DUZP = CDate(rd("Datum_ZdanPlneni") & "")
                ' The subject code is always a single space here; it is not read from the data.
                radek.KodPredmetuPlneni = " "
                ' Despite the column name, this value is the SDani total from the A1 query, not a
                ' base without tax.
                radek.ZakladDane = CDbl(rd("Zaklad") & "")
                A1.Add(radek)
                idx += 1
            End While
            ' The reader must be closed before the next ExecuteReader on the same connection,
            ' because an open reader blocks further commands on it.
            rd.Close()
            cmd.CommandText = A2Select
            rd = cmd.ExecuteReader
            idx = 1
            While rd.Read
                Dim radek As New DokladA2
                radek.Cislo = CStr(idx)
                radek.EvidencniCisloDokladu = CStr(rd("Cislo_Dokladu") & "")
                radek.VatID = CStr(rd("DIC") & "")
                radek.DPPD = CDate(rd("DPPD") & "")
                radek.KodStatu = CStr(rd("ZkratkaStat") & "")
                ' The zero-rate block and the 21 % amounts share slot 1. For example, Zaklad0 1000
                ' plus Zaklad21 500 gives ZakladDane1 = 1500.
                radek.ZakladDane1 = CDbl(rd("Zaklad0") & "") + CDbl(rd("Zaklad21") & "")
                ' The slots map as follows: 1 is the zero-rate block plus 21 %, 2 is 15 % and 3 is 10 %.
                radek.ZakladDane2 = CDbl(rd("Zaklad15") & "")
                radek.ZakladDane3 = CDbl(rd("Zaklad10") & "")
                ' Continuing that example, Dan0 is 1000 / 100 × 21 = 210, and adding Dan21 105
                ' gives Dan1 = 315.
                radek.Dan1 = CDbl(rd("Dan0") & "") + CDbl(rd("Dan21") & "")
                radek.Dan2 = CDbl(rd("Dan15") & "")
                radek.Dan3 = CDbl(rd("Dan10") & "")
                A2.Add(radek)
                idx += 1
            End While
            rd.Close()

            cmd.CommandText = A4Select
            rd = cmd.ExecuteReader
            idx = 1
            While rd.Read
                Dim radek As New DokladA4
                radek.Cislo = CStr(idx)
                radek.EvidencniCisloDokladu = CStr(rd("Cislo_Dokladu") & "")
                radek.DicOdberatele = CStr(rd("DIC") & "")
                radek.DPPD = CDate(rd("Datum_ZdanPlneni") & "")
                ' The regime code and the zDph44 flag below are the fixed text "Konfigurace"; they
                ' are not taken from the document.
                radek.KodRezimuPlneni = "Konfigurace"
                radek.zDph44 = "Konfigurace"
                radek.Zaklad1 = CDbl(rd("Zaklad21") & "")
                radek.Zaklad2 = CDbl(rd("Zaklad15") & "")
                radek.Zaklad3 = CDbl(rd("Zaklad10") & "")
                radek.Dan1 = CDbl(rd("Dan21") & "")
                radek.Dan2 = CDbl(rd("Dan15") & "")
                radek.Dan3 = CDbl(rd("Dan10") & "")
                A4.Add(radek)
                idx += 1
            End While
            rd.Close()

            cmd.CommandText = A5Select
            rd = cmd.ExecuteReader
            ' A single object collects all the grouped rows, so each rate's sums land in their own
            ' slot on the same record.
            Dim radekA5 As New DokladA5
            idx = 0
            While rd.Read
                ' The rate is read as text and compared with numeric Case values, so a rate such
                ' as 21.00 still matches 21. Rate 0 and any other rate match no Case and are
                ' dropped.
                Select Case rd("Sazba") & ""
                    Case 10
                        radekA5.Zaklad3 = CDbl(rd("Zaklad") & "")
                        radekA5.Dan3 = CDbl(rd("Dan") & "")
                    Case 15
                        radekA5.Zaklad2 = CDbl(rd("Zaklad") & "")
                        radekA5.Dan2 = CDbl(rd("Dan") & "")
                    Case 21
                        radekA5.Zaklad1 = CDbl(rd("Zaklad") & "")
                        radekA5.Dan1 = CDbl(rd("Dan") & "")
                End Select
            End While
            ' Added after the loop whatever the row count, so A5 holds exactly one element even
            ' when no document qualifies. Slots with no matching row keep the object's defaults.
            A5.Add(radekA5)
            rd.Close()

            cmd.CommandText = B2Select
            rd = cmd.ExecuteReader
            idx = 1
            While rd.Read
                Dim radek As New DokladB2
                radek.Cislo = idx
                radek.EvidencniCisloDokladu = CStr(rd("Cislo_Dokladu") & "")
                radek.DIC = CStr(rd("DIC") & "")
                ' DPPD in B2 is the plain document Datum, whereas A1 and A4 use the tax date with
                ' Datum as the fallback.
                radek.DPPD = CDate(rd("DPPD") & "")
                radek.zDph44 = "Konfigurace"
                radek.Zaklad1 = CDbl(rd("Zaklad21") & "")
                radek.Zaklad2 = CDbl(rd("Zaklad15") & "")
                radek.Zaklad3 = CDbl(rd("Zaklad10") & "")
                radek.Dan1 = CDbl(rd("Dan21") & "")
                radek.Dan2 = CDbl(rd("Dan15") & "")
                radek.Dan3 = CDbl(rd("Dan10") & "")
                B2.Add(radek)
                idx += 1
            End While
            rd.Close()

            cmd.CommandText = B3Select
            rd = cmd.ExecuteReader
            ' Works like A5: one record per export, with 21 % in slot 1, 15 % in slot 2 and 10 %
            ' in slot 3.
            Dim radekB3 As New DokladB3
            idx = 0
            While rd.Read
                Select Case rd("Sazba") & ""
                    Case 10
                        radekB3.Zaklad3 = CDbl(rd("Zaklad") & "")
                        radekB3.Dan3 = CDbl(rd("Dan") & "")
                    Case 15
                        radekB3.Zaklad2 = CDbl(rd("Zaklad") & "")
                        radekB3.Dan2 = CDbl(rd("Dan") & "")
                    Case 21
                        radekB3.Zaklad1 = CDbl(rd("Zaklad") & "")
                        radekB3.Dan1 = CDbl(rd("Dan") & "")
                End Select
            End While
            ' Added unconditionally, so one VetaB3 element is written even when the query returns
            ' no rows.
            B3.Add(radekB3)
            rd.Close()

            ' XML building starts only after every query has been read into memory, so a database
            ' or conversion failure stops the export before any file is written.
            Dim Xml As New XmlDocument()
            Dim Declaration As XmlDeclaration = Xml.CreateXmlDeclaration("1.0", "UTF-8", Nothing)
            Xml.AppendChild(Declaration)
            ' Pisemnost is the document root. It gets two children: DPHKH1 with all the data
            ' sections, and Kontrola with the trailer.
            Dim pisemnost As XmlElement = Xml.CreateElement("Pisemnost")

            Dim popis As XmlAttribute = Xml.CreateAttribute("nazevSW")
            popis.Value = "Ixleza 7"
            pisemnost.Attributes.Append(popis)

            popis = Xml.CreateAttribute("verzeSW")
            popis.Value = "7.2015.109"
            pisemnost.Attributes.Append(popis)

            Xml.AppendChild(pisemnost)

            ' The sections are appended under this node in a fixed sequence: VetaD, VetaP, A1, A2,
            ' A4, A5, B2, B3.
            Dim r As XmlNode = Xml.CreateElement("DPHKH1") 'hlavicka
            Dim hlavicka As XmlAttribute = Xml.CreateAttribute("verzePis")
            hlavicka.Value = "01.02"
            r.Attributes.Append(hlavicka)
            pisemnost.AppendChild(r)

            Dim VetaDr As XmlNode = Xml.CreateElement("VetaD")
            hlavicka = Xml.CreateAttribute("mesic")
            ' The month and year come from DatumOd alone. A range starting in March gives mesic
            ' "3", with no leading zero.
            hlavicka.Value = DatumOd.Month.ToString()
            VetaDr.Attributes.Append(hlavicka)
            hlavicka = Xml.CreateAttribute("khdph_forma")
            hlavicka.Value = "B"
            VetaDr.Attributes.Append(hlavicka)
            hlavicka = Xml.CreateAttribute("rok")
            hlavicka.Value = DatumOd.Year.ToString()
            VetaDr.Attributes.Append(hlavicka)
            hlavicka = Xml.CreateAttribute("d_poddp")
            ' The filing date is the day the export runs, not a date from the range. The dots in
            ' the format are literal, so the day, month and year are always separated by dots.
            hlavicka.Value = Date.Today.ToString("dd.MM.yyyy")
            VetaDr.Attributes.Append(hlavicka)
            hlavicka = Xml.CreateAttribute("k_uladis")
            hlavicka.Value = "DPH"
            VetaDr.Attributes.Append(hlavicka)
            hlavicka = Xml.CreateAttribute("dokument")
            hlavicka.Value = "KH1"
            VetaDr.Attributes.Append(hlavicka)
            r.AppendChild(VetaDr)

            ' Every filer attribute in VetaP is a constant string; none is read from the database
            ' or from the parameters.
            Dim VetaPr As XmlNode = Xml.CreateElement("VetaP")
            hlavicka = Xml.CreateAttribute("sest_jmeno")
            hlavicka.Value = "Jan"
            VetaPr.Attributes.Append(hlavicka)
            hlavicka = Xml.CreateAttribute("email")
            hlavicka.Value = "jan.novak@company.example"
            VetaPr.Attributes.Append(hlavicka)
            hlavicka = Xml.CreateAttribute("c_telef")
            hlavicka.Value = "000000000"
            VetaPr.Attributes.Append(hlavicka)
            hlavicka = Xml.CreateAttribute("sest_prijmeni")
            hlavicka.Value = "Novak"
            VetaPr.Attributes.Append(hlavicka)
            hlavicka = Xml.CreateAttribute("psc")
            hlavicka.Value = "10000"
            VetaPr.Attributes.Append(hlavicka)
            hlavicka = Xml.CreateAttribute("c_orient")
            hlavicka.Value = "1/1"
            VetaPr.Attributes.Append(hlavicka)
            hlavicka = Xml.CreateAttribute("stat")
            hlavicka.Value = "CESKA REPUBLIKA"
            VetaPr.Attributes.Append(hlavicka)
            hlavicka = Xml.CreateAttribute("ulice")
            hlavicka.Value = "Ukazkova"
            VetaPr.Attributes.Append(hlavicka)
            hlavicka = Xml.CreateAttribute("c_ufo")
            hlavicka.Value = "463"
            VetaPr.Attributes.Append(hlavicka)
            hlavicka = Xml.CreateAttribute("zkrobchjm")
            hlavicka.Value = "Ixleza s.r.o."
            VetaPr.Attributes.Append(hlavicka)
            hlavicka = Xml.CreateAttribute("naz_obce")
            hlavicka.Value = "Mesto"
            VetaPr.Attributes.Append(hlavicka)
            hlavicka = Xml.CreateAttribute("dic")
            hlavicka.Value = "00000000"
            VetaPr.Attributes.Append(hlavicka)
            hlavicka = Xml.CreateAttribute("id_dats")
            hlavicka.Value = "DATABOX_ID"
            VetaPr.Attributes.Append(hlavicka)
            hlavicka = Xml.CreateAttribute("typ_ds")
            hlavicka.Value = "P"
            VetaPr.Attributes.Append(hlavicka)
            hlavicka = Xml.CreateAttribute("sest_telef")
            hlavicka.Value = "000000000"
            VetaPr.Attributes.Append(hlavicka)
            hlavicka = Xml.CreateAttribute("opr_postaveni")
            hlavicka.Value = "plna moc"
            VetaPr.Attributes.Append(hlavicka)
            hlavicka = Xml.CreateAttribute("c_pracufo")
            hlavicka.Value = "3203"
            VetaPr.Attributes.Append(hlavicka)
            hlavicka = Xml.CreateAttribute("opr_jmeno")
            hlavicka.Value = "Jan"
            VetaPr.Attributes.Append(hlavicka)
            hlavicka = Xml.CreateAttribute("opr_prijmeni")
            hlavicka.Value = "Novak"
            VetaPr.Attributes.Append(hlavicka)
            hlavicka = Xml.CreateAttribute("c_pop")
            hlavicka.Value = "1"
            VetaPr.Attributes.Append(hlavicka)
            r.AppendChild(VetaPr)

            ' Each DokladA1 becomes one VetaA1 element, in the order the query returned the rows.
            For Each rec As DokladA1 In A1
                Dim a As XmlNode = Xml.CreateElement("VetaA1") 'radky
                hlavicka = Xml.CreateAttribute("c_radku")
                ' Amounts are written with the invariant culture, so 1234.5 is always "1234.5";
                ' row numbers use VB's implicit conversion.
                hlavicka.Value = rec.Cislo
                a.Attributes.Append(hlavicka)
                hlavicka = Xml.CreateAttribute("dic_odb")
                hlavicka.Value = rec.DicOdberatele
                a.Attributes.Append(hlavicka)
                hlavicka = Xml.CreateAttribute("duzp")
                ' The tax date is written in the same day.month.year form as d_poddp.
                hlavicka.Value = rec.DUZP.ToString("dd.MM.yyyy")
                a.Attributes.Append(hlavicka)
                hlavicka = Xml.CreateAttribute("c_evid_dd")
                hlavicka.Value = rec.EvidencniCisloDokladu
                a.Attributes.Append(hlavicka)
                hlavicka = Xml.CreateAttribute("kod_pred_pl")
                hlavicka.Value = rec.KodPredmetuPlneni
                a.Attributes.Append(hlavicka)
                hlavicka = Xml.CreateAttribute("zakl_dane1")
                hlavicka.Value = Convert.ToString(rec.ZakladDane, CultureInfo.InvariantCulture)
                a.Attributes.Append(hlavicka)
                r.AppendChild(a)
            Next

            ' One VetaA2 per row. Its three base/tax pairs follow the slot mapping set while
            ' reading, and k_stat carries the country abbreviation from the lookup table.
            For Each rec As DokladA2 In A2
                Dim a As XmlNode = Xml.CreateElement("VetaA2") 'radky
                hlavicka = Xml.CreateAttribute("c_radku")
                hlavicka.Value = rec.Cislo
                a.Attributes.Append(hlavicka)
                hlavicka = Xml.CreateAttribute("dppd")
                hlavicka.Value = rec.DPPD.ToString("dd.MM.yyyy")
                a.Attributes.Append(hlavicka)
                hlavicka = Xml.CreateAttribute("c_evid_dd")
                hlavicka.Value = rec.EvidencniCisloDokladu
                a.Attributes.Append(hlavicka)
                hlavicka = Xml.CreateAttribute("vatid_dod")
                hlavicka.Value = rec.VatID
                a.Attributes.Append(hlavicka)
                hlavicka = Xml.CreateAttribute("zakl_dane1")
                hlavicka.Value = Convert.ToString(rec.ZakladDane1, CultureInfo.InvariantCulture)
                a.Attributes.Append(hlavicka)
                hlavicka = Xml.CreateAttribute("zakl_dane2")
                hlavicka.Value = Convert.ToString(rec.ZakladDane2, CultureInfo.InvariantCulture)
                a.Attributes.Append(hlavicka)
                hlavicka = Xml.CreateAttribute("zakl_dane3")
                hlavicka.Value = Convert.ToString(rec.ZakladDane3, CultureInfo.InvariantCulture)
                a.Attributes.Append(hlavicka)
                hlavicka = Xml.CreateAttribute("dan1")
                hlavicka.Value = Convert.ToString(rec.Dan1, CultureInfo.InvariantCulture)
                a.Attributes.Append(hlavicka)
                hlavicka = Xml.CreateAttribute("dan2")
                hlavicka.Value = Convert.ToString(rec.Dan2, CultureInfo.InvariantCulture)
                a.Attributes.Append(hlavicka)
                hlavicka = Xml.CreateAttribute("dan3")
                hlavicka.Value = Convert.ToString(rec.Dan3, CultureInfo.InvariantCulture)
                a.Attributes.Append(hlavicka)
                hlavicka = Xml.CreateAttribute("k_stat")
                hlavicka.Value = rec.KodStatu
                a.Attributes.Append(hlavicka)
                r.AppendChild(a)
            Next

            ' One VetaA4 per row. The zdph_44 and kod_rezim_pl values are the fixed text set while
            ' reading.
            For Each rec As DokladA4 In A4
                Dim a As XmlNode = Xml.CreateElement("VetaA4") 'radky
                hlavicka = Xml.CreateAttribute("c_radku")
                hlavicka.Value = rec.Cislo
                a.Attributes.Append(hlavicka)
                hlavicka = Xml.CreateAttribute("dppd")
                hlavicka.Value = rec.DPPD.ToString("dd.MM.yyyy")
                a.Attributes.Append(hlavicka)
                hlavicka = Xml.CreateAttribute("c_evid_dd")
                hlavicka.Value = rec.EvidencniCisloDokladu
                a.Attributes.Append(hlavicka)
                hlavicka = Xml.CreateAttribute("dic_odb")
                hlavicka.Value = rec.DicOdberatele
                a.Attributes.Append(hlavicka)
                hlavicka = Xml.CreateAttribute("zakl_dane1")
                hlavicka.Value = Convert.ToString(rec.Zaklad1, CultureInfo.InvariantCulture)
                a.Attributes.Append(hlavicka)
                hlavicka = Xml.CreateAttribute("zakl_dane2")
                hlavicka.Value = Convert.ToString(rec.Zaklad2, CultureInfo.InvariantCulture)
                a.Attributes.Append(hlavicka)
                hlavicka = Xml.CreateAttribute("zakl_dane3")
                hlavicka.Value = Convert.ToString(rec.Zaklad3, CultureInfo.InvariantCulture)
                a.Attributes.Append(hlavicka)
                hlavicka = Xml.CreateAttribute("dan1")
                hlavicka.Value = Convert.ToString(rec.Dan1, CultureInfo.InvariantCulture)
                a.Attributes.Append(hlavicka)
                hlavicka = Xml.CreateAttribute("dan2")
                hlavicka.Value = Convert.ToString(rec.Dan2, CultureInfo.InvariantCulture)
                a.Attributes.Append(hlavicka)
                hlavicka = Xml.CreateAttribute("dan3")
                hlavicka.Value = Convert.ToString(rec.Dan3, CultureInfo.InvariantCulture)
                a.Attributes.Append(hlavicka)
                hlavicka = Xml.CreateAttribute("zdph_44")
                hlavicka.Value = rec.zDph44
                a.Attributes.Append(hlavicka)
                hlavicka = Xml.CreateAttribute("kod_rezim_pl")
                hlavicka.Value = rec.KodRezimuPlneni
                a.Attributes.Append(hlavicka)
                r.AppendChild(a)
            Next

            ' Summary elements carry no row number. The attributes are named zaklad_dane here, not
            ' zakl_dane as in the row sections.
            For Each rec As DokladA5 In A5
                Dim a As XmlNode = Xml.CreateElement("VetaA5") 'radky
                hlavicka = Xml.CreateAttribute("zaklad_dane1")
                hlavicka.Value = Convert.ToString(rec.Zaklad1, CultureInfo.InvariantCulture)
                a.Attributes.Append(hlavicka)
                hlavicka = Xml.CreateAttribute("zaklad_dane2")
                hlavicka.Value = Convert.ToString(rec.Zaklad2, CultureInfo.InvariantCulture)
                a.Attributes.Append(hlavicka)
                hlavicka = Xml.CreateAttribute("zaklad_dane3")
                hlavicka.Value = Convert.ToString(rec.Zaklad3, CultureInfo.InvariantCulture)
                a.Attributes.Append(hlavicka)
                hlavicka = Xml.CreateAttribute("dan1")
                hlavicka.Value = Convert.ToString(rec.Dan1, CultureInfo.InvariantCulture)
                a.Attributes.Append(hlavicka)
                hlavicka = Xml.CreateAttribute("dan2")
                hlavicka.Value = Convert.ToString(rec.Dan2, CultureInfo.InvariantCulture)
                a.Attributes.Append(hlavicka)
                hlavicka = Xml.CreateAttribute("dan3")
                hlavicka.Value = Convert.ToString(rec.Dan3, CultureInfo.InvariantCulture)
                a.Attributes.Append(hlavicka)
                r.AppendChild(a)
            Next

            ' One VetaB2 per row. The pomer attribute is a fixed string and is not stored on
            ' DokladB2.
            For Each rec As DokladB2 In B2
                Dim a As XmlNode = Xml.CreateElement("VetaB2") 'radky
                hlavicka = Xml.CreateAttribute("c_radku")
                hlavicka.Value = rec.Cislo
                a.Attributes.Append(hlavicka)
                hlavicka = Xml.CreateAttribute("dppd")
                hlavicka.Value = rec.DPPD.ToString("dd.MM.yyyy")
                a.Attributes.Append(hlavicka)
                hlavicka = Xml.CreateAttribute("c_evid_dd")
                hlavicka.Value = rec.EvidencniCisloDokladu
                a.Attributes.Append(hlavicka)
                hlavicka = Xml.CreateAttribute("dic_dod")
                hlavicka.Value = rec.DIC
                a.Attributes.Append(hlavicka)
                hlavicka = Xml.CreateAttribute("pomer")
                hlavicka.Value = "Konfigurace"
                a.Attributes.Append(hlavicka)
                hlavicka = Xml.CreateAttribute("zakl_dane1")
                hlavicka.Value = Convert.ToString(rec.Zaklad1, CultureInfo.InvariantCulture)
                a.Attributes.Append(hlavicka)
                hlavicka = Xml.CreateAttribute("zakl_dane2")
                hlavicka.Value = Convert.ToString(rec.Zaklad2, CultureInfo.InvariantCulture)
                a.Attributes.Append(hlavicka)
                hlavicka = Xml.CreateAttribute("zakl_dane3")
                hlavicka.Value = Convert.ToString(rec.Zaklad3, CultureInfo.InvariantCulture)
                a.Attributes.Append(hlavicka)
                hlavicka = Xml.CreateAttribute("dan1")
                hlavicka.Value = Convert.ToString(rec.Dan1, CultureInfo.InvariantCulture)
                a.Attributes.Append(hlavicka)
                hlavicka = Xml.CreateAttribute("dan2")
                hlavicka.Value = Convert.ToString(rec.Dan2, CultureInfo.InvariantCulture)
                a.Attributes.Append(hlavicka)
                hlavicka = Xml.CreateAttribute("dan3")
                hlavicka.Value = Convert.ToString(rec.Dan3, CultureInfo.InvariantCulture)
                a.Attributes.Append(hlavicka)
                hlavicka = Xml.CreateAttribute("zdph_44")
                hlavicka.Value = rec.zDph44
                a.Attributes.Append(hlavicka)
                r.AppendChild(a)
            Next

            ' Written like VetaA5, from the single per-rate summary record.
            For Each rec As DokladB3 In B3
                Dim a As XmlNode = Xml.CreateElement("VetaB3") 'radky
                hlavicka = Xml.CreateAttribute("zaklad_dane1")
                hlavicka.Value = Convert.ToString(rec.Zaklad1, CultureInfo.InvariantCulture)
                a.Attributes.Append(hlavicka)
                hlavicka = Xml.CreateAttribute("zaklad_dane2")
                hlavicka.Value = Convert.ToString(rec.Zaklad2, CultureInfo.InvariantCulture)
                a.Attributes.Append(hlavicka)
                hlavicka = Xml.CreateAttribute("zaklad_dane3")
                hlavicka.Value = Convert.ToString(rec.Zaklad3, CultureInfo.InvariantCulture)
                a.Attributes.Append(hlavicka)
                hlavicka = Xml.CreateAttribute("dan1")
                hlavicka.Value = Convert.ToString(rec.Dan1, CultureInfo.InvariantCulture)
                a.Attributes.Append(hlavicka)
                hlavicka = Xml.CreateAttribute("dan2")
                hlavicka.Value = Convert.ToString(rec.Dan2, CultureInfo.InvariantCulture)
                a.Attributes.Append(hlavicka)
                hlavicka = Xml.CreateAttribute("dan3")
                hlavicka.Value = Convert.ToString(rec.Dan3, CultureInfo.InvariantCulture)
                a.Attributes.Append(hlavicka)
                r.AppendChild(a)
            Next

            ' Kontrola is a second child of Pisemnost, next to DPHKH1, not inside it.
            Dim CheckR As XmlNode = Xml.CreateElement("Kontrola") 'hlavicka
            pisemnost.AppendChild(CheckR)

            Dim UziR As XmlNode = Xml.CreateElement("Uzivatel") 'hlavicka
            hlavicka = Xml.CreateAttribute("jmeno")
            ' The attributes hold the four-character text "null", not an empty or missing value.
            hlavicka.Value = "null"
            UziR.Attributes.Append(hlavicka)
            hlavicka = Xml.CreateAttribute("prijmeni")
            hlavicka.Value = "null"
            UziR.Attributes.Append(hlavicka)
            CheckR.AppendChild(UziR)

            Dim SouborR As XmlNode = Xml.CreateElement("Soubor") 'hlavicka

            ' Every Soubor attribute is a literal; none is computed from the document being saved.
            hlavicka = Xml.CreateAttribute("Delka")
            hlavicka.Value = "2583"
            SouborR.Attributes.Append(hlavicka)
            hlavicka = Xml.CreateAttribute("KC")
            hlavicka.Value = "c500e9695c4af7198b2975a4822ff6af"
            SouborR.Attributes.Append(hlavicka)
            hlavicka = Xml.CreateAttribute("Nazev")
            hlavicka.Value = "DPHKH1-0000000000-20151211-122928"
            SouborR.Attributes.Append(hlavicka)
            hlavicka = Xml.CreateAttribute("c_ufo")
            hlavicka.Value = "463"
            SouborR.Attributes.Append(hlavicka)
            CheckR.AppendChild(SouborR)


            ' Writes to the given path, replacing any existing file there, using the UTF-8
            ' encoding named in the declaration.
            Xml.Save(File)
            RaiseEvent WorkCompleted()
            ' Success is reported only after the save, so the caller gets True only when the file
            ' has been written.
            Return New IxleZa.EDI.Export.Export.ExportResponse(True, "")

        Catch ex As Exception
            ' Closes a reader left open by a failed read, so the shared connection can run later
            ' commands. The full exception text goes back to the caller in the response.
            If rd IsNot Nothing AndAlso Not rd.IsClosed Then rd.Close()
            Return New IxleZa.EDI.Export.Export.ExportResponse(False, ex.ToString)
        End Try
    End Function
End Class
End Namespace
