' Builds a fixed-width, space-separated text listing of documents from the database for a date
' range and writes it to a file. ExportToXML runs one SQL query on the shared database connection
' and reads its rows in order. For each row it appends one line to an in-memory StringBuilder,
' after two header lines. The target file is written only after the last row, so an error while
' querying or formatting returns a failed ExportResponse with the exception text and leaves the
' file untouched. Progress is reported once at the start, and WorkCompleted is raised only on
' success.
Imports Core.NETCore.Doklady.Vydane.Enums
Imports Core.Utils
Imports Core.Utils.UtilsString
Imports Core.Utils.Enums
Imports System.IO
Imports System.Text
Imports Ixleza.Controls
Imports Infragistics.Win
Imports System.Math
Imports Core.NETCore.Doklady
Imports Core.NETCore
Imports Core.NETCore.Doklady.Vydane
Imports System.Xml.Serialization
Imports Core.NETCore.Doklady.Interface
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.ServiceModel
Imports IxleZa.EDI.Export.PohodaEXml
Imports System.Data.SqlClient


Namespace Export.Caesar
    ''' <summary>
    ''' Keeps no data between calls. Callers subscribe to the events and then call ExportToXML,
    ''' which uses the shared connection in Core.NETCore.Database.
    ''' </summary>
    Public Class Export

#Region "Events"
        ''' <summary>
        ''' akrualizace údajů pro proškrtávátko v stavovém řádku
        ''' </summary>
        ''' <param name="TotalSteps">celkový počet kroků,pokud nastavuji pracuje,postupuji,nastavuji 1/10,pak tentř parametr roven 10</param>
        ''' <param name="TotalStepsIndex">celkové proškrtnuté kroky,první=1</param>
        ''' <param name="TotalStepsText">opis co se celkově provádí (pro zobrazeni pouze v konzolové aplikaci jinak je pokryté samotným stavovým řádkem)</param>
        ''' <param name="StepMax">počet kroků této akce</param>
        ''' <param name="StepValue">proškrtnuté kroky akce</param>
        ''' <param name="StepText">popis akce (počet polozek,stav-obdelniky,které se samy dokreslují tento text netřeba,pokud znova performance tak cobdelniky a počet kroků)</param>
        ''' <remarks></remarks>
        Public Event OnProgress(ByVal TotalSteps As Integer, ByVal TotalStepsIndex As Integer, ByVal TotalStepsText As String, ByVal StepMax As Integer, ByVal StepValue As Integer, ByVal StepText As String)
        ''' <summary>
        ''' proškrtávátko ve stavovém řádku vyvolalo požadavek na zrušení
        ''' </summary>
        ''' <param name="Cancel">true pokud akce zrušené pri vracení probehle akce zrušeny,false pokud akce pokračuje</param>
        ''' <remarks>volá se pouze na začátku akce</remarks>
        Public Event OnCheckCancel(ByRef Cancel As Boolean)
        ''' <summary>
        ''' pokud bez akce
        ''' </summary>
        ''' <remarks></remarks>
        Public Event WorkCompleted()
#End Region

        ''' <summary>
        ''' Returns ExportResponse(True, "") when the file was written, otherwise False with the
        ''' exception text. A date parameter left at DateTime's default value leaves that end of the
        ''' range open.
        ''' </summary>
        Public Function ExportToXML(ByVal IDStredisko As Integer, _
                 ByVal File As String, _
                 ByVal DruhDokladu As Core.NETCore.Doklady.Vydane.Enums.Druhy, _
                 Optional ByVal DatumOd As Date = #1/1/0001#, _
                 Optional ByVal DatumDo As Date = #1/1/0001#, _
                 Optional ByVal DokladOd As String = "", _
                 Optional ByVal DokladDo As String = ""
                 ) As Global.IxleZa.EDI.Export.Export.ExportResponse
            Dim bCancel As Boolean = False
            Dim reader As SqlClient.SqlDataReader = Nothing
            ' Raised only here: total step 1 of 3 and action step 1 of 2. No later progress is
            ' reported.
            RaiseEvent OnProgress(3, 1, "Export dokladů", 2, 1, "Inicializace dat")
            Try

                ' The query returns one row per document whose ID_DruhDokladu is 1, 2, 8 or 6, is
                ' not marked as storno, and whose Datum lies in the range. A row with a null Datum
                ' never matches, because both comparisons are false for null, so CDate on Datum
                ' below always gets a date.
                Dim sql As String
                ' Typ comes from the pair ID_TypDokladu/ID_DruhDokladu: 1/1 and 1/8 give PF, 1/6
                ' gives VP, 2/1 and 2/8 give VF, 2/6 gives PP, and any other pair gives null. For
                ' type 1 with Stat other than 15797, the tax is derived from the base; for
                ' example, base 100 gives 100*1.21-100 = 21, and a 15% base of 200 gives 30. Type
                ' 2 reads base and tax from the DOKLADY_DPH rows joined per Sazba. Every amount
                ' column is wrapped in isnull or has an else branch, so it is never null.
                sql = "select " & vbLf & _
"d.id, " & vbLf & _
"case " & vbLf & _
"when (d.ID_TypDokladu = 1 and d.ID_DruhDokladu = 1) then 'PF' " & vbLf & _
"when (d.ID_TypDokladu = 1 and d.ID_DruhDokladu = 8) then 'PF' " & vbLf & _
"when (d.ID_TypDokladu = 1 and d.ID_DruhDokladu = 6) then 'VP' " & vbLf & _
"when (d.ID_TypDokladu = 2 and d.ID_DruhDokladu = 1) then 'VF' " & vbLf & _
"when (d.ID_TypDokladu = 2 and d.ID_DruhDokladu = 8) then 'VF'" & vbLf & _
"when (d.ID_TypDokladu = 2 and d.ID_DruhDokladu = 6) then 'PP'" & vbLf & _
"end as Typ, " & vbLf & _
"d.Cislo_Dokladu, " & vbLf & _
"isnull(d.Cislo_Interni, '') as Cislo_Interni," & vbLf & _
"isnull(d.Datum,'')as Datum," & vbLf & _
"d.Datum_Splatnost as Datum_Splatnost," & vbLf & _
"isnull(d.Datum_ZdanPlneni,d.Datum) as Datum_ZdanPlneni," & vbLf & _
"REPLACE(k.ICO,' ','') as ICO," & vbLf & _
"isnull(d.Castka_Celkem,0) + isnull(dph0.Zaklad,0) as Celekm_fakt," & vbLf & _
"case " & vbLf & _
"when (d.ID_TypDokladu = 1)  then isnull(d.Castka_Zaklad,0)" & vbLf & _
"when (d.ID_TypDokladu = 2)  then isnull(DPH21.Zaklad,0) " & vbLf & _
"else 0.0" & vbLf & _
"end as Zaklad21," & vbLf & _
"case " & vbLf & _
"when (d.ID_TypDokladu = 1 and Stat = 15797 )  then isnull(d.Castka_DPH,0) " & vbLf & _
"when (d.ID_TypDokladu = 1 and Stat <> 15797) then isnull( (d.Castka_Zaklad * 1.21) - d.Castka_Zaklad ,0) " & vbLf & _
"when (d.ID_TypDokladu = 2)  then isnull(DPH21.Dan,0) " & vbLf & _
"else 0.0" & vbLf & _
"end as Dph21," & vbLf & _
"case " & vbLf & _
"when (d.ID_TypDokladu = 1)  then 0.0 " & vbLf & _
"when (d.ID_TypDokladu = 2)  then isnull(DPH15.Zaklad,0.0) " & vbLf & _
"else 0.0" & vbLf & _
"end as Zaklad15," & vbLf & _
"case " & vbLf & _
" when (d.ID_TypDokladu = 1 and Stat = 15797 )  then isnull(DPH15.Dan,0)" & vbLf & _
" when (d.ID_TypDokladu = 1 and Stat <> 15797) then isnull( (DPH15.Zaklad * 1.15) - DPH15.Zaklad ,0)" & vbLf & _
"when (d.ID_TypDokladu = 2)  then isnull(DPH15.Dan,0.0) " & vbLf & _
"else 0.0" & vbLf & _
"end as Dph15," & vbLf & _
"case " & vbLf & _
"when (d.ID_TypDokladu = 1)  then 0.0" & vbLf & _
"when (d.ID_TypDokladu = 2)  then 0.0 " & vbLf & _
"else 0.0" & vbLf & _
"end as Zaklad0," & vbLf & _
"case " & vbLf & _
"when (d.ID_TypDokladu = 1) then isnull(d.Castka_Zaklad,0)" & vbLf & _
"when (d.ID_TypDokladu = 2) then isnull((select SUM(dbo.fn_getAverageCostForStockIssue(ID_Produkt,ID) * Mnozstvi_Vydej) NC from DOKLADY_Polozky where ID_Doklad = d.ID and ID_Typ = 1  group by ID_Doklad ),0) " & vbLf & _
"else 0.0" & vbLf & _
"end as NC," & vbLf & _
"d.KonstantniSymbol," & vbLf & _
"case " & vbLf & _
"when (d.ID_FormaUhrady = 1) then 'H'" & vbLf & _
"when (d.ID_FormaUhrady = 2 ) then 'B'" & vbLf & _
"when (d.ID_FormaUhrady = 3) then 'B'" & vbLf & _
"when (d.ID_FormaUhrady = 6) then 'D'" & vbLf & _
"end as FU," & vbLf & _
"case " & vbLf & _
"when (Stat = 15797) then 'T'" & vbLf & _
"else 'Z'" & vbLf & _
"end as TZ," & vbLf & _
"case " & vbLf & _
"when (Stat = 15797) then 'T'" & vbLf & _
"else 'E1'" & vbLf & _
"end as TP, " & vbLf & _
" Mena.Val_2," & vbLf & _
"MenaCizi.Val_2," & vbLf & _
"d.Kurz2" & vbLf & _
"from doklady d " & vbLf & _
"left join SYSTEM_Kontakty k on k.ID = d.id_Kontakt " & vbLf & _
"left join (select * from DOKLADY_DPH where Sazba = 0 ) DPH0 on d.ID = DPH0.ID_Doklad " & vbLf & _
"left join (select * from DOKLADY_DPH where Sazba = 21) DPH21 on d.ID = DPH21.ID_Doklad " & vbLf & _
"left join (select * from DOKLADY_DPH where Sazba = 15) DPH15 on d.ID = DPH15.ID_Doklad " & vbLf & _
"left join (SELECT Sum(Cena_MJ_Nakupni * Mnozstvi_Vydej) as NC, ID_Doklad FROM DOKLADY_Polozky with (nolock) GROUP BY ID_Doklad) NC_Celkem on d.ID = NC_Celkem.ID_Doklad   " & vbLf & _
"left Join a_Ciselnik Mena on  d.ID_Mena = Mena.ID  " & vbLf & _
"left Join a_Ciselnik MenaCizi on d.ID_Mena_Cizi = MenaCizi.ID   " & vbLf & _
"where d.ID_DruhDokladu in (1,2,8,6) AND isnull(StornoDoklad,0) <> 1 and Datum>=@DatumOd AND Datum<=@DatumDo"

                Dim cmd As SqlClient.SqlCommand
                Dim cmd2 As SqlClient.SqlCommand
                cmd2 = New SqlClient.SqlCommand
                cmd2.Connection = Core.NETCore.Database.Connection

                ' The command runs on the shared connection, so the reader must be closed before
                ' that connection can serve another command. The Finally block does this.
                cmd = New SqlClient.SqlCommand(sql, Core.NETCore.Database.Connection)
                ' DateTime's default value is below the range of SQL Server datetime, so an open
                ' start becomes SqlDateTime.MinValue.
                cmd.Parameters.AddWithValue("@DatumOd", If(DatumOd = #1/1/0001#, System.Data.SqlTypes.SqlDateTime.MinValue.Value, DatumOd.Date))
                ' Adding 86399 seconds moves the end to 23:59:59 of DatumDo, so documents timed on
                ' that last day are included. An open end becomes SqlDateTime.MaxValue.
                cmd.Parameters.AddWithValue("@DatumDo", If(DatumDo = #1/1/0001#, System.Data.SqlTypes.SqlDateTime.MaxValue.Value, DatumDo.Date.AddSeconds(86399)))
                reader = cmd.ExecuteReader

                ' DodaciList is never assigned again, so each padded Append of it writes a blank
                ' field as wide as that column.
                Dim DodaciList As String, sb As System.Text.StringBuilder
                DodaciList = ""
                sb = New System.Text.StringBuilder
                ' The first header line holds the period, fixed text, and today's date as
                ' dd.MM.yy.
                sb.AppendLine(" OBDOBI: " & DatumOd.ToString("dd.MM.") & "-" & DatumDo.ToString("dd.MM.yy") & "  SKLAD: SRO11-13  DATUM: " & Date.Today.ToString("dd.MM.yy") & "  VERZE: 2015 (20.0)")

                sb.AppendLine("Typ  Dodaci list    Faktura  Int.cislo Pok.d.      Objednavka Zaloh.fakt Vystav.f Vystav.p Splatno  Zdan.pln ICO      Pob Celkem fakt Celkem p.d.  Zaklad 21%    DPH 21%  Zaklad 15%    DPH 15%   Zaklad 0% Celkem v NC    Zbozi PC    Zbozi NC   Sluzby PC   Sluzby NC  Vyrobky PC  Vyrobky NC Material PC Material NC      Zaloha K.S. FU TZ Typ PD Mena        Kurz V cizi mene Typ F Odpoc ICO FA   Pob ICO PD   Pob TP D.sazeb OD Dobropis f  Sluzby 21%  Sluzby 15% ZF-zakl.21%  ZF-DPH 21% ZF-zakl.15%  ZF-DPH 15%  ZF-zakl.0% T.Ł‡. Text na dokladu                          Celk.pd ciz  Zaklad 10%    DPH 10%  Sluzby 10% ZF-zakl.10%  ZF-DPH 10% PobDL PobFA PobPD")
                ' The runs in this separator line mark the column widths. Each pad width in the
                ' loop matches one run, with one space between fields.
                sb.AppendLine("ÄÄÄ ÄÄÄÄÄÄÄÄÄÄÄÄ ÄÄÄÄÄÄÄÄÄÄ ÄÄÄÄÄÄÄÄÄÄ ÄÄÄÄÄÄ ÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄ ÄÄÄÄÄÄÄÄÄÄ ÄÄÄÄÄÄÄÄ ÄÄÄÄÄÄÄÄ ÄÄÄÄÄÄÄÄ ÄÄÄÄÄÄÄÄ ÄÄÄÄÄÄÄÄ ÄÄÄ ÄÄÄÄÄÄÄÄÄÄÄ ÄÄÄÄÄÄÄÄÄÄÄ ÄÄÄÄÄÄÄÄÄÄÄ ÄÄÄÄÄÄÄÄÄÄ ÄÄÄÄÄÄÄÄÄÄÄ ÄÄÄÄÄÄÄÄÄÄ ÄÄÄÄÄÄÄÄÄÄÄ ÄÄÄÄÄÄÄÄÄÄÄ ÄÄÄÄÄÄÄÄÄÄÄ ÄÄÄÄÄÄÄÄÄÄÄ ÄÄÄÄÄÄÄÄÄÄÄ ÄÄÄÄÄÄÄÄÄÄÄ ÄÄÄÄÄÄÄÄÄÄÄ ÄÄÄÄÄÄÄÄÄÄÄ ÄÄÄÄÄÄÄÄÄÄÄ ÄÄÄÄÄÄÄÄÄÄÄ ÄÄÄÄÄÄÄÄÄÄÄ ÄÄÄÄ ÄÄ ÄÄ ÄÄÄÄÄÄ ÄÄÄÄ ÄÄÄÄÄÄÄÄÄÄÄ ÄÄÄÄÄÄÄÄÄÄÄ ÄÄÄÄÄ ÄÄÄÄÄ ÄÄÄÄÄÄÄÄ ÄÄÄ ÄÄÄÄÄÄÄÄ ÄÄÄ ÄÄ ÄÄÄÄÄÄÄ ÄÄ ÄÄÄÄÄÄÄÄÄÄ ÄÄÄÄÄÄÄÄÄÄÄ ÄÄÄÄÄÄÄÄÄÄÄ ÄÄÄÄÄÄÄÄÄÄÄ ÄÄÄÄÄÄÄÄÄÄÄ ÄÄÄÄÄÄÄÄÄÄÄ ÄÄÄÄÄÄÄÄÄÄÄ ÄÄÄÄÄÄÄÄÄÄÄ ÄÄÄÄÄ ÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄ ÄÄÄÄÄÄÄÄÄÄÄ ÄÄÄÄÄÄÄÄÄÄÄ ÄÄÄÄÄÄÄÄÄÄ ÄÄÄÄÄÄÄÄÄÄÄ ÄÄÄÄÄÄÄÄÄÄÄ ÄÄÄÄÄÄÄÄÄÄÄ ÄÄÄÄÄ ÄÄÄÄÄ ÄÄÄÄÄ")

                ' Each document becomes exactly one line, and the fields are appended left to
                ' right in header order.
                While reader.Read = True
                    ' A null Typ, from an unmapped type/kind pair, becomes an empty string and is
                    ' written as three spaces.
                    sb.Append(Trim(reader("Typ") & "").PadRight(3)) 'Typ
                    sb.Append(" ")
                    sb.Append(DodaciList.PadRight(12)) 'Dodaci list
                    sb.Append(" ")

                    ' For PP, the invoice and internal number columns stay blank, and the document
                    ' number is reshaped into the Pok.d. column instead.
                    If (Trim(reader("Typ") & "") = "PP") Then

                        sb.Append(DodaciList.PadLeft(10)) 'Faktura
                        sb.Append(" ")
                        sb.Append(DodaciList.PadLeft(10)) 'Int cislo
                        sb.Append(" ")
                        ' This branch needs a document number of at least 3 characters for the
                        ' check and takes the tail from index 5 on, so a shorter number throws and
                        ' the whole export ends with a failed response. For example, "ab0cd123" is
                        ' written as "1123" and "ab1cd123" as "2123", cut or right-aligned to the
                        ' 6-wide column. If the third character is neither "0" nor "1", the column
                        ' stays blank.
                        Dim PokDoklad As String = ""
                        If "0" = Trim(reader("Cislo_Dokladu") & "").Substring(2, 1) Then
                            PokDoklad = "1" & Trim(reader("Cislo_Dokladu") & "").Substring(5)
                        ElseIf "1" = Trim(reader("Cislo_Dokladu") & "").Substring(2, 1) Then
                            PokDoklad = "2" & Trim(reader("Cislo_Dokladu") & "").Substring(5)
                        End If
                        sb.Append(Mid(PokDoklad, 1, 6).PadLeft(6)) 'Pok

                        sb.Append(" ")
                    Else


                        ' The number is cut to its first 10 characters and right-aligned. For
                        ' example, "AB12345678XY" is written as "AB12345678".
                        sb.Append(Mid(Trim(reader("Cislo_Dokladu") & ""), 1, 10).PadLeft(10)) 'Faktura

                        sb.Append(" ")
                        ' A null Cislo_Interni is already turned into an empty string by the
                        ' query, so this writes 10 spaces.
                        sb.Append(Mid(Trim(reader("Cislo_Interni") & ""), 1, 10).PadLeft(10)) 'Int cislo

                        sb.Append(" ")
                        sb.Append(DodaciList.PadLeft(6)) 'Pok
                        sb.Append(" ")
                    End If

                    sb.Append(DodaciList.PadLeft(15)) 'Objednavka
                    sb.Append(" ")

                    sb.Append(DodaciList.PadLeft(10)) 'Zaloh fa
                    sb.Append(" ")

                    ' The issue date goes into the Vystav.p column for PP and into the Vystav.f
                    ' column for every other type. The other column is left blank.
                    If (Trim(reader("Typ") & "") = "PP") Then
                        sb.Append(DodaciList.PadLeft(8)) 'Vystav f
                        sb.Append(" ")

                        sb.Append(CDate(Trim(reader("Datum") & "")).ToString("dd.MM.yy").PadLeft(8)) 'Vystav pd
                        sb.Append(" ")

                    Else

                        sb.Append(CDate(Trim(reader("Datum") & "")).ToString("dd.MM.yy").PadLeft(8)) 'Vystav f
                        sb.Append(" ")
                        sb.Append(DodaciList.PadLeft(8)) 'Vystav pd
                        sb.Append(" ")

                    End If


                    ' Datum_Splatnost is not wrapped in isnull in the query, so a null value must
                    ' be caught here. CDate on an empty string would throw.
                    If IsDBNull(reader("Datum_Splatnost")) Then
                        sb.Append(DodaciList.PadLeft(8)) 'Splatno
                    Else
                        sb.Append(CDate(Trim(reader("Datum_Splatnost") & "")).ToString("dd.MM.yy").PadLeft(8)) 'Splatno
                    End If
                    sb.Append(" ")
                    ' The query falls back to Datum when Datum_ZdanPlneni is null, so this
                    ' conversion always has a value.
                    sb.Append(CDate(Trim(reader("Datum_ZdanPlneni") & "")).ToString("dd.MM.yy").PadLeft(8)) 'Zdan pln
                    sb.Append(" ")
                    ' ICO arrives with spaces removed by the query. PadLeft never cuts, so a value
                    ' longer than 8 characters widens the line and shifts every later column.
                    sb.Append(Trim(reader("ICO") & "").PadLeft(8)) 'ICO
                    sb.Append(" ")
                    sb.Append(DodaciList.PadLeft(3)) 'Pob
                    sb.Append(" ")
                    ' The invoice total goes into the Celkem p.d. column for PP and into Celkem
                    ' fakt for the other types.
                    If (Trim(reader("Typ") & "") = "PP") Then
                        sb.Append(DodaciList.PadLeft(11)) 'Celk. fa
                        sb.Append(" ")
                        ' The value is formatted to text and parsed back with CDbl, then rounded
                        ' to hundredths by UtilsNumeric.Round. Its Cislo_Zaokrouhlene result is
                        ' right-aligned in 11 characters.
                        sb.Append(UtilsNumeric.Round(CDbl(reader("Celekm_fakt") & ""), RoundStyle.Hundredths, RoundType.LessThenFive5Less).Cislo_Zaokrouhlene.ToString.PadLeft(11)) 'Celk. p.d
                        sb.Append(" ")
                    Else
                        sb.Append(UtilsNumeric.Round(CDbl(reader("Celekm_fakt") & ""), RoundStyle.Hundredths, RoundType.LessThenFive5Less).Cislo_Zaokrouhlene.ToString.PadLeft(11)) 'Celk. fa
                        sb.Append(" ")
                        sb.Append(DodaciList.PadLeft(11)) 'Celk. p.d
                        sb.Append(" ")
                    End If




                    ' These tax base and tax columns use the same rounding, with widths 11 for
                    ' bases and 10 for tax. This matches the separator runs.
                    sb.Append(UtilsNumeric.Round(CDbl(reader("Zaklad21") & ""), RoundStyle.Hundredths, RoundType.LessThenFive5Less).Cislo_Zaokrouhlene.ToString.PadLeft(11)) 'Zaklad21
                    sb.Append(" ")
                    sb.Append(UtilsNumeric.Round(CDbl(reader("Dph21") & ""), RoundStyle.Hundredths, RoundType.LessThenFive5Less).Cislo_Zaokrouhlene.ToString.PadLeft(10)) 'Dph21
                    sb.Append(" ")

                    sb.Append(UtilsNumeric.Round(CDbl(reader("Zaklad15") & ""), RoundStyle.Hundredths, RoundType.LessThenFive5Less).Cislo_Zaokrouhlene.ToString.PadLeft(11)) 'Zaklad15
                    sb.Append(" ")
                    sb.Append(UtilsNumeric.Round(CDbl(reader("Dph15") & ""), RoundStyle.Hundredths, RoundType.LessThenFive5Less).Cislo_Zaokrouhlene.ToString.PadLeft(10)) 'Dph15
                    sb.Append(" ")

                    sb.Append(UtilsNumeric.Round(CDbl(reader("Zaklad0") & ""), RoundStyle.Hundredths, RoundType.LessThenFive5Less).Cislo_Zaokrouhlene.ToString.PadLeft(11)) 'Zaklad0
                    sb.Append(" ")

                    ' The same NC value is written twice, once as Celkem v NC and again below as
                    ' Zbozi NC.
                    sb.Append(UtilsNumeric.Round(CDbl(reader("NC") & ""), RoundStyle.Hundredths, RoundType.LessThenFive5Less).Cislo_Zaokrouhlene.ToString.PadLeft(11)) 'Celk. v nc
                    sb.Append(" ")

                    sb.Append(DodaciList.PadLeft(11)) 'Zbozi PC
                    sb.Append(" ")

                    sb.Append(UtilsNumeric.Round(CDbl(reader("NC") & ""), RoundStyle.Hundredths, RoundType.LessThenFive5Less).Cislo_Zaokrouhlene.ToString.PadLeft(11)) 'Zbozi NC
                    ' Seven blank 11-wide fields cover the columns from Sluzby PC through Zaloha,
                    ' which the export does not fill.
                    For i = 1 To 7
                        sb.Append(" ")
                        sb.Append(DodaciList.PadLeft(11))
                    Next
                    sb.Append(" ")
                    ' Every row gets this fixed value, whatever KonstantniSymbol the query
                    ' returned.
                    sb.Append("0008") 'K.S.
                    sb.Append(" ")
                    ' FU is null for payment forms other than 1, 2, 3 and 6, and is then written
                    ' as two spaces.
                    sb.Append(Trim(reader("FU") & "").PadRight(2)) 'FU
                    sb.Append(" ")
                    sb.Append(Trim(reader("TZ") & "").PadRight(2)) 'TZ
                    sb.Append(" ")

                    sb.Append(DodaciList.PadLeft(6)) 'Typ pd
                    sb.Append(" ")
                    sb.Append(DodaciList.PadLeft(4)) 'Mena 
                    sb.Append(" ")
                    sb.Append(DodaciList.PadLeft(11)) 'Kurz 
                    sb.Append(" ")
                    sb.Append(DodaciList.PadLeft(11)) 'V cizi mene 
                    sb.Append(" ")
                    sb.Append(DodaciList.PadLeft(5)) 'Typ F
                    sb.Append(" ")
                    sb.Append(DodaciList.PadLeft(5)) 'Odpoc 
                    sb.Append(" ")
                    ' The same ICO is repeated in the ICO FA column, with the same 8-wide right
                    ' alignment.
                    sb.Append(Trim(reader("ICO") & "").PadLeft(8)) 'ICO Fa
                    sb.Append(" ")
                    sb.Append(DodaciList.PadLeft(3)) 'Pob 
                    sb.Append(" ")
                    sb.Append(DodaciList.PadLeft(8)) 'ICO PD
                    sb.Append(" ")
                    sb.Append(DodaciList.PadLeft(3)) 'Pob
                    sb.Append(" ")
                    ' TP is "T" when Stat equals 15797 and "E1" otherwise. A null Stat also yields
                    ' "E1", because the CASE falls to its else branch.
                    sb.Append(Trim(reader("TP") & "").PadRight(2)) 'TP 
                    sb.Append(" ")
                    ' Every row ends with this constant value and a CRLF.
                    sb.Append("09/2015") 'D.sazeb
                    sb.Append(vbCrLf)
                End While

                ' StreamWriter overwrites any existing file and writes UTF-8 by default.
                Dim sw As New StreamWriter(File)
                sw.Write(sb.ToString)
                sw.Close()

                RaiseEvent WorkCompleted()
                ' Reached only when every row was formatted and the file written.
                Return New Global.IxleZa.EDI.Export.Export.ExportResponse(True, "")
            Catch ex As Exception
                ' Any failure, such as a document number too short for the PP branch, ends the
                ' whole export with False and the full exception text.
                Return New Global.IxleZa.EDI.Export.Export.ExportResponse(False, ex.ToString)
            Finally
                ' Runs on success and on failure, releasing the shared connection.
                If reader IsNot Nothing Then reader.Close()
            End Try
        End Function

    End Class

End Namespace
