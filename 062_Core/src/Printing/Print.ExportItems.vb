Imports System.Data.SqlClient
Imports Core.Printing.Enums
Imports Core.NETCore.Hardware

Namespace Printing
Partial Public Module Print

    ''' <summary>
    ''' Nahled storna paragonu IDDoklad na fiskalni pokladne FM520: pokladne jde prikaz STORNO s ID
    ''' dokladu jako netisknuty (nefiskalni) doklad, u dokladu se nic neoznaci. Priznaky Nahled,
    ''' Original a Zprava jdou pokladne s prikazem (1/0).
    ''' </summary>
    Public Function PreviewParagonStornoOnFiskal_FM520(ByVal IDDoklad As Integer, ByVal Nahled As Boolean, ByVal Original As Boolean, ByVal Zprava As Boolean) As Boolean
        Return TiskniNaFiskal(IDDoklad, FiscalRegister.TypDatovehoStreamu.TypNofiskal, False, "STORNO", "NAHLED=" & If(Nahled, 1, 0), "ORIGINAL=" & If(Original, 1, 0), "ZPRAVA=" & If(Zprava, 1, 0))
    End Function

    ''' <summary>Radku sestavy na jedne strane (pocet stran sestavy v GetReportTotalPageCount).</summary>
    Private Const RadkuNaStranu As Integer = 40

    ''' <summary>
    ''' Pocet stran sestavy DocID pro zaznam Qry (ID prvni tabulky sestavy): jeji radky po
    ''' RadkuNaStranu na stranu, nejmene jedna strana.
    ''' </summary>
    Public Function GetReportTotalPageCount(ByVal DocID As Integer, ByVal Qry As String, Optional ByVal Qry2 As String = "") As Integer
        Using Report = IO.GetReport(DocID)
            If Report.Database.Tables.Count > 0 AndAlso Val(Qry) > 0 Then Report.RecordSelectionFormula = VyberID(Report, CInt(Val(Qry)))
            Dim Radky As Integer = Report.GetData.Rows.Count
            Return Math.Max(1, CInt(Math.Ceiling(Radky / RadkuNaStranu)))
        End Using
    End Function

    ''' <summary>
    ''' Polozky dokladu IDDoklad (kod, nazev, mnozstvi, ceny) do docasneho souboru: XML pro formaty
    ''' XML, jinak text oddeleny strednikem (s hlavickou, je-li SHlavickou). Vraci cestu k souboru.
    ''' </summary>
    Public Function CreateExportItems(ByVal IDDoklad As Integer, ByVal Typ As ExportItemsType, ByVal Format As NETCore.Exporting.DataExporter.ExportType, ByVal SHlavickou As Boolean) As String
        Dim t As New DataTable("Polozky")
        Using a As New SqlDataAdapter("SELECT P.ID, Pr.Kod_Zbozi, Pr.Nazev_2 AS Nazev, P.Mnozstvi_Vydej AS Mnozstvi, P.Cena_MJ_PoSleve AS CenaMJ, P.Cena_Celkem_PoSleve AS Celkem FROM DOKLADY_Polozky P LEFT JOIN SKLAD_Produkty Pr ON Pr.ID=P.ID_Produkt WHERE P.ID_Doklad=@ID ORDER BY P.ID", Global.Core.NETCore.Database.Connection)
            a.SelectCommand.Parameters.AddWithValue("@ID", IDDoklad)
            a.Fill(t)
            Global.Core.NETCore.Database.Close(a.SelectCommand)
        End Using
        Dim Cislo As String = NETCore.Doklady.Vydane.Doklad.CisloDokladu(IDDoklad)
        If Format = NETCore.Exporting.DataExporter.ExportType.XML_PDF1 Then
            Dim Soubor As String = System.IO.Path.Combine(System.IO.Path.GetTempPath, "Polozky_" & Cislo & ".xml")
            t.WriteXml(Soubor)
            Return Soubor
        End If
        Dim Radky As New List(Of String)
        If SHlavickou Then Radky.Add(String.Join(";", t.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName)))
        For Each r As DataRow In t.Rows
            Radky.Add(String.Join(";", r.ItemArray.Select(Function(v) (v & "").ToString.Replace(";", ","))))
        Next
        Dim Csv As String = System.IO.Path.Combine(System.IO.Path.GetTempPath, "Polozky_" & Cislo & ".csv")
        System.IO.File.WriteAllLines(Csv, Radky)
        Return Csv
    End Function

End Module
End Namespace
