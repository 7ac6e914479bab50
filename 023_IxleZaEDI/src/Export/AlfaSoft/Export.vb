' Writes the issued documents of kinds 1, 6 and 8 that fall in a date range, optionally for one
' cost centre, to a semicolon-separated UTF-8 file with a fixed header. ExportToCSV builds a
' single SQL query with the current VAT rates placed in its text, reads it row by row, formats
' each row as one line, and passes it through RemoveVBCRLF. Errors are caught and returned in an
' ExportResponse rather than thrown. The Finally block closes the reader, command and writer on
' both paths. GetAlfanumericChars and GetOnlyNumbers are standalone text filters that ExportToCSV
' does not call.
Imports System.IO
Imports System.Data.SqlClient
Imports IxleZa.EDI.Export.Export

Namespace Export.AlfaSoft
Public Class Export
   ''' <summary>
   ''' An IDStredisko of -1 or less exports every cost centre. The range covers whole days, from
   ''' 00:00:00 on DatumOd to 23:59:59 on DatumDo. File is overwritten. The result is
   ''' ExportResponse(True, "") on success, or (False, ex.ToString()) on any exception.
   ''' </summary>
   Public Shared Function ExportToCSV(ByVal IDStredisko As Integer, ByVal DatumOd As Date, ByVal DatumDo As Date, ByVal File As String) As ExportResponse
      Dim SQL As New SqlCommand
      Dim reader As SqlDataReader = Nothing
      Dim sw As StreamWriter = Nothing
      Try

         ' Typ maps kind 1 to F, 6 to P and 8 to D, adding S for cancelled documents. The inner
         ' WHERE admits only these three kinds, so ELSE 'JINY' is not reached. Three joins to
         ' DOKLADY_DPH split base and tax by rate: standard, reduced and zero. A document with
         ' several matching rows in std_Uhrady, or several DOKLADY_DPH rows at one rate, appears
         ' once per match. Kurz is inverted: a stored rate of 25 exports as 0.04, and a null rate
         ' gives 1. The date filter is applied to the outer derived table DTBL.
         SQL.CommandText = "DECLARE @SazbaZakladni decimal(18,2) ; SET @SazbaZakladni =" & Core.NETCore.Accounting.VAT.UI.DPHSazbaZakladni & " " +
         "DECLARE @SazbaSnizena decimal(18,2) ; SET @SazbaSnizena =" & Core.NETCore.Accounting.VAT.UI.DPHSazbaSnizena & " " +
         "DECLARE @SazbaOsvobozena decimal(18,2) ; SET @SazbaOsvobozena = 0 " +
         "SELECT * FROM (  " +
         "SELECT " +
         "DOKLADY.ID,  " +
         "CASE WHEN DOKLADY.ID_DruhDokladu = 1 AND ISNULL(DOKLADY.Je_Storno,0) =0 THEN 'F' WHEN DOKLADY.ID_DruhDokladu =1 AND ISNULL(DOKLADY.Je_Storno,0) =1 THEN 'FS' WHEN DOKLADY.ID_DruhDokladu = 6 AND ISNULL(DOKLADY.Je_Storno,0) =0 THEN 'P' WHEN  DOKLADY.ID_DruhDokladu =6 AND ISNULL(DOKLADY.Je_Storno,0) = 1 THEN 'PS' WHEN Doklady.ID_DruhDokladu =8 AND ISNULL(DOKLADY.Je_Storno,0) =0 THEN 'D' WHEN Doklady.ID_DruhDokladu = 8 AND ISNULL(DOKLADY.Je_Storno,0) =1 THEN 'DS' ELSE 'JINY' END as Typ, " +
         "ISNULL(DOKLADY.Cislo_Dokladu,'') as CisloDokladu, " +
         "DOKLADY.Datum , " +
         "DOKLADY.Datum_Splatnost , " +
         "DOKLADY.Datum_ZdanPlneni , " +
         "ISNULL(DOKLADY.Adresa_ODB_Nazev,'') as nazevodb, " +
         "ISNULL(DOKLADY.Adresa_ODB_Ulice,'') as uliceodb, " +
         "ISNULL(DOKLADY.Adresa_ODB_Mesto,'') as mestoodb, " +
         "ISNULL(DOKLADY.Adresa_ODB_PSC,'') as pscodb, " +
         "ISNULL(DOKLADY.Adresa_ODB_Stat,'') as statodb, " +
         "ISNULL(DOKLADY.Adresa_ODB_ICO,'') as icoodb, " +
         "ISNULL(DOKLADY.Adresa_ODB_DIC,'') as dicodb, " +
         "ISNULL(DOKLADY.Adresa_PRJ_Nazev,'') as nazevprj, " +
         "ISNULL(DOKLADY.Adresa_PRJ_Ulice,'') as uliceprj, " +
         "ISNULL(DOKLADY.Adresa_PRJ_Mesto,'') as mestoprj, " +
         "ISNULL(DOKLADY.Adresa_PRJ_PSC,'') as pscprj, " +
         "ISNULL(DOKLADY.VariabilniSymbol,'') as vsymbol, " +
         "ISNULL(CenaNak.Cena ,0) as CenaNakup, " +
         "ISNULL(DOKLADY.Castka_Zaklad,0) as CastkaZaklad , " +
         "ISNULL(DOKLADY.Castka,0) as Castka , " +
         "ISNULL(DOKLADY.Castka_Zaokrouhleni,0) as CastkaZaokrouhleni, " +
         "ISNULL(DPH_Zakladni.Zaklad,0) as DPH_ZZ, " +
         "ISNULL(DPH_Zakladni.Dan,0) as DPH_ZD, " +
         "ISNULL(DPH_Snizena.Zaklad,0) as DPH_SZ, " +
         "ISNULL(DPH_Snizena.Dan,0) as DPH_SD , " +
         "ISNULL(DPH_Osvobozeno.Zaklad,0) as DPH_OZ, " +
         "ISNULL(std_Uhrady.Castka ,0)as Uhrazeno, " +
         "MENA.Val_2 as mena, " +
         "1 / ISNULL(DOKLADY.Kurz,1) as Kurz,  " +
         "CASE WHEN ISNULL(Je_Zahranicni,0)=1 THEN menacizi.Val_2 ELSE mena.Val_2 END as menacizi, " +
         "ISNULL(DOKLADY.Castka_Cizi,0) as castkacizi, " +
         "ISNULL(DOKLADY.Je_Storno,0) as JeStorno, " +
         "ISNULL(DOKLADY_CIS_FormyUhrady.FormaUhrady,'') as FormaUhrady " +
         "FROM Doklady " +
         "LEFT JOIN a_Ciselnik Mena on Mena.ID=DOKLADY.ID_Mena " +
         "LEFT JOIN a_Ciselnik MenaCizi on MenaCizi.ID=DOKLADY.ID_Mena_Cizi " +
         "LEFT JOIN DOKLADY_CIS_FormyUhrady  ON DOKLADY.ID_FormaUhrady = DOKLADY_CIS_FormyUhrady.ID " +
         "LEFT JOIN (SELECT ID_Doklad,Zaklad,Dan FROM DOKLADY_DPH with (nolock) WHERE Sazba=@SazbaZakladni ) DPH_Zakladni ON DPH_Zakladni.ID_Doklad=DOKLADY.ID " +
         "LEFT JOIN (SELECT ID_Doklad,Zaklad,Dan FROM DOKLADY_DPH with (nolock) WHERE Sazba=@SazbaSnizena ) DPH_Snizena ON DPH_Snizena.ID_Doklad=DOKLADY.ID " +
         "LEFT JOIN (SELECT ID_Doklad,Zaklad,Dan FROM DOKLADY_DPH with (nolock) WHERE Sazba=@SazbaOsvobozena ) DPH_Osvobozeno ON DPH_Osvobozeno.ID_Doklad=DOKLADY.ID " +
         "LEFT JOIN std_Uhrady ON DOKLADY.ID = std_Uhrady.ID_Doklad  " +
         "LEFT JOIN (SELECT SUM(Cena_MJ_Nakupni * Mnozstvi_Vydej) as Cena ,ID_Doklad FROM DOKLADY_Polozky GROUP BY ID_Doklad) CenaNak ON CenaNak.ID_Doklad = DOKLADY.ID " +
         "WHERE ID_TypDokladu=2 AND (ID_DruhDokladu = 1 OR ID_DruhDokladu = 8 OR ID_DruhDokladu=6) " &
         IIf(IDStredisko > -1, " AND DOKLADY.ID_Stredisko=" & IDStredisko & " ", "") &
         " ) DTBL " &
         "WHERE Datum>='" & Format(DatumOd, "dd.MM.yyyy") & " 00:00:00' AND Datum<='" & Format(DatumDo, "dd.MM.yyyy") & " 23:59:59'"


         ' The file is created and the header written before the query runs, so a failing query
         ' leaves a file holding only the header.
         sw = New StreamWriter(File, False, System.Text.Encoding.UTF8)
         Dim Radek As String = "ID;Typ;CisloDokladu;Datum;DatumSplatnost;DUZP;ODB_Nazev;ODB_Ulice;ODB_Mesto;ODB_Psc;ODB_Stat;ODB_ICO;ODB_DIC;PRJ_Nazev;PRJ_Ulice;PRJ_Mesto;PRJ_Psc;Vsymbol;CastkaNakup;CastkaZaklad;CastkaCelkem;CastkaZaokrouhleni;DPH_ZZ;DPH_ZD;DPH_SZ;DPH_SD;DPH_OZ;CastkaUhrazeno;Mena;Kurz;MenaCizi;CastkaCizi;FormaUhrady"
         sw.WriteLine(Radek)
         SQL.Connection = Core.NETCore.Database.Connection

         reader = SQL.ExecuteReader()
         While reader.Read
            Dim STR As String
            Dim Storno As Boolean = False
            ' Appending "" turns DBNull into an empty string, and Val("") gives 0, so a null flag
            ' counts as not cancelled.
            If Val(reader("JeStorno") & "") = 1 Then
               Storno = True
            End If
            ' A cancelled row keeps its identifiers, addresses, currency codes and Kurz, but every
            ' amount is written as 0. Text fields are trimmed and dates use dd.MM.yyyy. IIf
            ' evaluates both branches, so cSysnum runs even when the value written is 0.
            STR = Val(reader("ID") & "") & ";" & Trim(reader("Typ") & "") & ";" & Trim(reader("CisloDokladu") & "") & ";" & Format(reader("Datum"), "dd.MM.yyyy") & ";" & Format(reader("Datum_Splatnost"), "dd.MM.yyyy") & ";" & Format(reader("Datum_ZdanPlneni"), "dd.MM.yyyy") & ";" & Trim(reader("nazevodb") & "") & ";" & Trim(reader("uliceodb") & "") & ";" & Trim(reader("mestoodb") & "") & ";" & Trim(reader("pscodb") & "") & ";" & Trim(reader("statodb") & "") & ";" & Trim(reader("icoodb") & "") & ";" & Trim(reader("dicodb") & "") & ";" & Trim(reader("nazevprj") & "") & ";" & Trim(reader("uliceprj") & "") & ";" & Trim(reader("mestoprj") & "") & ";" & Trim(reader("pscprj") & "") & ";" & Trim(reader("vsymbol") & "") & ";" & IIf(Storno, 0, Core.NETCore.Database.cSysnum(reader("CenaNakup"))) & ";" & IIf(Storno, 0, Core.NETCore.Database.cSysnum(reader("CastkaZaklad"))) & ";" & IIf(Storno, 0, Core.NETCore.Database.cSysnum(reader("Castka"))) & ";" & IIf(Storno, 0, Core.NETCore.Database.cSysnum(reader("CastkaZaokrouhleni"))) & ";" & IIf(Storno, 0, Core.NETCore.Database.cSysnum(reader("DPH_ZZ"))) & ";" & IIf(Storno, 0, Core.NETCore.Database.cSysnum(reader("DPH_ZD"))) & ";" & IIf(Storno, 0, Core.NETCore.Database.cSysnum(reader("DPH_SZ"))) & ";" & IIf(Storno, 0, Core.NETCore.Database.cSysnum(reader("DPH_SD"))) & ";" & IIf(Storno, 0, Core.NETCore.Database.cSysnum(reader("DPH_OZ"))) & ";" & IIf(Storno, 0, Core.NETCore.Database.cSysnum(reader("Uhrazeno"))) & ";" & Trim(reader("mena") & "") & ";" & Core.NETCore.Database.cSysnum(reader("Kurz")) & ";" & Trim(reader("menacizi") & "") & ";" & IIf(Storno, 0, Core.NETCore.Database.cSysnum(reader("castkacizi"))) & ";" & Trim(reader("FormaUhrady") & "")
            ' Line breaks inside values, such as a multi-line street, would split one document
            ' across several CSV lines. Stripping them keeps one document per line.
            sw.WriteLine(RemoveVBCRLF(STR))

         End While
         ' Closing here flushes the file before success is reported. The second Close in Finally
         ' then has no further effect.
         sw.Close()
         Return New IxleZa.EDI.Export.Export.ExportResponse(True, "")
      Catch ex As Exception
         Return New IxleZa.EDI.Export.Export.ExportResponse(False, ex.ToString())
      Finally
         ' Runs on success and on failure, so the reader, the command and the file are always closed.
         Core.NETCore.Database.Close(reader, SQL)
         If sw IsNot Nothing Then sw.Close()
      End Try
   End Function
   ''' <summary>
   ''' LF is removed first, then CR, and no space is put in their place. For example, "Main" &amp;
   ''' vbCrLf &amp; "1" becomes "Main1".
   ''' </summary>
   Public Shared Function RemoveVBCRLF(ByVal input As String) As String
      Return Replace(Replace(input, vbLf, ""), vbCr, "")
   End Function
   ''' <summary>
   ''' The input is trimmed, then each character is tested with Like against [0-9A-Za-z] and kept
   ''' only on a match. Mid is 1-based, hence the loop from 1 to Length. For example, " CZ-123 45 "
   ''' gives "CZ12345". Empty input returns "".
   ''' </summary>
   Public Shared Function GetAlfanumericChars(ByVal input As String) As String
      Dim i As Integer
      Dim output As String = ""
      Dim s As String = ""
      input = Trim(input)
      i = 0
      For i = 1 To input.Length
         s = Mid(input, i, 1)
         If s Like "[0-9A-Za-z]" Then
            output += s
         End If
      Next
      Return output
   End Function
   ''' <summary>
   ''' This works like GetAlfanumericChars but keeps only digits. For example, "+420 777 12" gives
   ''' "42077712", and input with no digits returns "".
   ''' </summary>
   Public Shared Function GetOnlyNumbers(ByVal input As String) As String
      Dim i As Integer
      Dim output As String = ""
      Dim s As String = ""
      input = Trim(input)
      i = 0
      For i = 1 To input.Length
         s = Mid(input, i, 1)
         If s Like "[0-9]" Then
            output += s
         End If
      Next
      Return output
   End Function

End Class
End Namespace
