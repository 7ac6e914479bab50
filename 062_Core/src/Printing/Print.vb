Imports Core.Enums
Imports Core.Printing.Enums
Imports Core.NETCore.Hardware

Namespace Printing
''' <summary>
''' Tisk sestav. Sestavy tiskne tiskovy server: Print zaradi tiskovou ulohu do fronty
''' (OBROLIN_PrintSpooler, Core.Shared.Print.Print.PrintOnServer).
''' </summary>
Public Module Print

    ''' <summary>
    ''' Zaradi tiskopis DocID s vyberem Qry (Qry2 az Qry5) do tiskove fronty pro tiskarnu, pocet
    ''' kopii, kvalitu a zdroj papiru; uloha patri prihlasenemu uzivateli a jeho stredisku.
    ''' Vraci True, kdyz je uloha ve fronte; s NEtisknout se netiskne nic.
    ''' </summary>
    Public Function Print(ByVal DocID As Integer, Optional ByVal DocName As String = "", Optional ByVal Qry As String = "", Optional ByVal Qry2 As String = "", Optional ByVal Qry3 As String = "", Optional ByVal Qry4 As String = "", Optional ByVal Qry5 As String = "", Optional ByVal UserName As String = "", Optional ByVal Printer As String = "", Optional ByVal Copies As Integer = 1, Optional ByVal Quality As String = "", Optional ByVal PaperSource As String = "", Optional ByVal UseTCPServer As PrinterUseTCPServer = PrinterUseTCPServer.Default) As Boolean
        If UseTCPServer = PrinterUseTCPServer.NEtisknout Then Return False
        If Printer = UI.PrintServerName Then Printer = ""
        Dim Session = Global.Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo
        Return Global.Core.Shared.Print.Print.PrintOnServer(DocID, DocName, Qry, Qry2, Qry3, Qry4, Qry5, Printer, CStr(Copies), Quality, PaperSource, Session.IDStredisko, Global.Core.CurrentConnection.mdCurrent.User.ID)
    End Function

    ''' <summary>
    ''' Tisk tiskopisu DocID s vyberem Qry na tiskarnu teto stanice: uloha jde do tiskove fronty
    ''' (Print) s danou tiskarnou a poctem kopii. Druh vyberu Type urcuje tiskopis sam.
    ''' </summary>
    Public Function PrintOnLocal(ByVal DocID As Integer, ByVal Qry As String, Optional ByVal Qry2 As String = "", Optional ByVal Qry3 As String = "", Optional ByVal Qry4 As String = "", Optional ByVal Qry5 As String = "", Optional ByVal Printer As String = "", Optional ByVal Copies As Integer = 1, Optional ByVal Type As QryType = QryType.Report, Optional ByVal DocName As String = "", Optional ByVal OdStrany As Integer = 0, Optional ByVal DoStrany As Integer = 0) As Boolean
        ' Rozsah stran jde do nazvu ulohy; tiskovy server tiskne celou sestavu.
        If OdStrany > 0 Then DocName &= " (" & OdStrany & "-" & DoStrany & ")"
        Return Print(DocID, DocName, Qry, Qry2, Qry3, Qry4, Qry5, "", Printer, Copies)
    End Function

    ''' <summary>Vzorec vyberu zaznamu s ID v prvni tabulce sestavy Report.</summary>
    Friend Function VyberID(ByVal Report As CrystalDecisions.CrystalReports.Engine.ReportDocument, ByVal ID As Integer) As String
        Return "{" & Report.Database.Tables.Select(Function(t) t.Name).FirstOrDefault & ".ID}=" & ID
    End Function

    ''' <summary>
    ''' Nahled tiskopisu DocID s vyberem Qry v okne prohlizece. Hole ID vybere zaznam s timto ID
    ''' prvni tabulky sestavy (jako CreatePDF); vzorec vyberu zaznamu se pouzije, jak je.
    ''' </summary>
    Public Sub NahledTisk(ByVal DocID As Integer, ByVal Qry As String, Optional ByVal Qry2 As String = "", Optional ByVal Qry3 As String = "", Optional ByVal Qry4 As String = "", Optional ByVal Qry5 As String = "", Optional ByVal Printer As String = "", Optional ByVal Type As QryType = QryType.Report, Optional ByVal DocName As String = "")
        Dim Report = IO.GetReport(DocID)
        Dim ID As Integer
        Report.RecordSelectionFormula = If(Integer.TryParse(Trim(Qry & ""), ID), VyberID(Report, ID), Qry)
        Dim Viewer As New CrystalDecisions.Windows.Forms.CrystalReportViewer With {.Dock = DockStyle.Fill}
        Dim F As New Form With {.Text = DocName, .Width = 800, .Height = 600}
        F.Controls.Add(Viewer)
        Viewer.ReportSource = Report
        AddHandler F.FormClosed, Sub() Report.Close()
        F.Show()
    End Sub

#Region "Fiskalni pokladna"
    ' Pokladni doklad IDDoklad jde do fiskalni pokladny tohoto pocitace (FM520_SerialPortSettings):
    ' prikaz, ID dokladu, ucel a nenulove castky platidel (PLn=castka). Zapsany original se u dokladu
    ' oznaci (PrintedOnFiskal, FiskalPrintType = druh); kopie jen posle cislo dokladu a druh kopie.

    Private Function CastkaPlatidla(ByVal Platidlo As String, ByVal Castka As Object) As String
        If Castka Is Nothing OrElse IsDBNull(Castka) OrElse CDbl(Castka) = 0 Then Return Nothing
        Return Platidlo & "=" & CDbl(Castka).ToString("0.00", Globalization.CultureInfo.InvariantCulture)
    End Function

    Private Function TiskniNaFiskal(ByVal IDDoklad As Integer, ByVal Druh As FiscalRegister.TypDatovehoStreamu, ByVal Original As Boolean, ByVal Prikaz As String, ByVal ParamArray Pole() As Object) As Boolean
        Dim Linka As New FiskalniLinka(FM520_SerialPortSettings.LoadSerPortSettings)
        Dim Stav As FM520Control.NavratovyStav
        Try
            Stav = Linka.Posli(Prikaz, (New Object() {IDDoklad}).Concat(Pole.Where(Function(p) p IsNot Nothing)).ToArray)
        Finally
            Linka.Close()
        End Try
        If Stav <> FM520Control.NavratovyStav.OK_WithESC Then
            Ixleza.Controls.UI.MsgboxTranslated("Doklad se do fiskálního modulu nezapsal: " & FM520Control.GetErrorString(Stav) & " " & Linka.PosledniChyba, MsgBoxStyle.Exclamation, Nothing, "")
            Return False
        End If
        If Original Then
            Using cn = Global.Core.NETCore.Database.Connection
                Dim cm As New SqlCommand("UPDATE DOKLADY_PrijmoveDoklady SET PrintedOnFiskal=1, FiskalPrintType=@Druh WHERE ID=@ID", cn)
                cm.Parameters.AddWithValue("@Druh", CInt(Druh))
                cm.Parameters.AddWithValue("@ID", IDDoklad)
                cm.ExecuteNonQuery()
            End Using
        End If
        Return True
    End Function

    Public Function PrintVkladOnFiskal_BOWA(ByVal IDDoklad As Integer, ByVal PL1 As Object, ByVal PL2 As Object, ByVal PL3 As Object, ByVal PL4 As Object, ByVal PL5 As Object, ByVal PL6 As Object, ByVal PL7 As Object, ByVal PL8 As Object, ByVal PL16 As Object, ByVal Ucel As String) As Boolean
        Return TiskniNaFiskal(IDDoklad, FiscalRegister.TypDatovehoStreamu.VkladDoPokladny, True, "VKLAD", Ucel, CastkaPlatidla("PL1", PL1), CastkaPlatidla("PL2", PL2), CastkaPlatidla("PL3", PL3), CastkaPlatidla("PL4", PL4), CastkaPlatidla("PL5", PL5), CastkaPlatidla("PL6", PL6), CastkaPlatidla("PL7", PL7), CastkaPlatidla("PL8", PL8), CastkaPlatidla("PL16", PL16))
    End Function

    Public Function PrintVyberOnFiskal_BOWA(ByVal IDDoklad As Integer, ByVal PL1 As Object, ByVal PL2 As Object, ByVal PL3 As Object, ByVal PL4 As Object, ByVal PL5 As Object, ByVal PL6 As Object, ByVal PL7 As Object, ByVal PL8 As Object, ByVal PL16 As Object, ByVal Ucel As String) As Boolean
        Return TiskniNaFiskal(IDDoklad, FiscalRegister.TypDatovehoStreamu.VyberZPokladny, True, "VYBER", Ucel, CastkaPlatidla("PL1", PL1), CastkaPlatidla("PL2", PL2), CastkaPlatidla("PL3", PL3), CastkaPlatidla("PL4", PL4), CastkaPlatidla("PL5", PL5), CastkaPlatidla("PL6", PL6), CastkaPlatidla("PL7", PL7), CastkaPlatidla("PL8", PL8), CastkaPlatidla("PL16", PL16))
    End Function

    ''' <summary>Uhrada pohledavky (se zapornou castkou zavazku) se u dokladu oznaci druhem A_TSKopie, jehoz kopii BOWA tiskne.</summary>
    Public Function PrintUhradaPohledavkyOnFiskal_BOWA(ByVal IDDoklad As Integer, ByVal Castka As Object, ByVal Ucel As String) As Boolean
        Return TiskniNaFiskal(IDDoklad, FiscalRegister.TypDatovehoStreamu.A_TSKopie, True, "UHRADA", Ucel, CastkaPlatidla("PL16", Castka))
    End Function

    Public Function PrintKopieOnFiskal_BOWA(ByVal IDDoklad As Integer, ByVal Druh As FiscalRegister.TypDatovehoStreamu) As Boolean
        Return TiskniNaFiskal(IDDoklad, Druh, False, "KOPIE", Druh.ToString)
    End Function

    Public Function PrintVkladOnFiskal_FT4000(ByVal IDDoklad As Integer, ByVal Hotovost As Object, ByVal PlatebniKarta As Object, ByVal Stravenky As Object, ByVal Seky As Object, ByVal PL6 As Object, ByVal PL7 As Object, ByVal PL8 As Object, ByVal PL9 As Object, ByVal PL10 As Object, ByVal Ucel As String) As Boolean
        Return TiskniNaFiskal(IDDoklad, FiscalRegister.TypDatovehoStreamu.VkladDoPokladny, True, "VKLAD", Ucel, CastkaPlatidla("Hotovost", Hotovost), CastkaPlatidla("PlatebniKarta", PlatebniKarta), CastkaPlatidla("Stravenky", Stravenky), CastkaPlatidla("Seky", Seky), CastkaPlatidla("PL6", PL6), CastkaPlatidla("PL7", PL7), CastkaPlatidla("PL8", PL8), CastkaPlatidla("PL9", PL9), CastkaPlatidla("PL10", PL10))
    End Function

    Public Function PrintVyberOnFiskal_FT4000(ByVal IDDoklad As Integer, ByVal Hotovost As Object, ByVal PlatebniKarta As Object, ByVal Stravenky As Object, ByVal Seky As Object, ByVal PL6 As Object, ByVal PL7 As Object, ByVal PL8 As Object, ByVal PL9 As Object, ByVal PL10 As Object, ByVal Ucel As String) As Boolean
        Return TiskniNaFiskal(IDDoklad, FiscalRegister.TypDatovehoStreamu.VyberZPokladny, True, "VYBER", Ucel, CastkaPlatidla("Hotovost", Hotovost), CastkaPlatidla("PlatebniKarta", PlatebniKarta), CastkaPlatidla("Stravenky", Stravenky), CastkaPlatidla("Seky", Seky), CastkaPlatidla("PL6", PL6), CastkaPlatidla("PL7", PL7), CastkaPlatidla("PL8", PL8), CastkaPlatidla("PL9", PL9), CastkaPlatidla("PL10", PL10))
    End Function

    Public Function PrintUhradaOnFiskal_FT4000(ByVal IDDoklad As Integer, ByVal Castka As Object, ByVal Ucel As String) As Boolean
        Return TiskniNaFiskal(IDDoklad, FiscalRegister.TypDatovehoStreamu.UhradaFaktury, True, "UHRADA", Ucel, CastkaPlatidla("Hotovost", Castka))
    End Function

    Public Function PrintKopieOnFiskal_FT4000(ByVal IDDoklad As Integer, ByVal Druh As FiscalRegister.TypDatovehoStreamu) As Boolean
        Return TiskniNaFiskal(IDDoklad, Druh, False, "KOPIE", Druh.ToString)
    End Function

    Public Function PrintVkladOnFiskal_PosNet(ByVal IDDoklad As Integer, ByVal Castka As Object, ByVal Platidlo As PosNetControl.FiskalPaymentType, ByVal Ucel As String) As Boolean
        Return TiskniNaFiskal(IDDoklad, FiscalRegister.TypDatovehoStreamu.VkladDoPokladny, True, "VKLAD", Ucel, CastkaPlatidla("PL" & CInt(Platidlo), Castka))
    End Function

    Public Function PrintVyberOnFiskal_PosNet(ByVal IDDoklad As Integer, ByVal Castka As Object, ByVal Platidlo As PosNetControl.FiskalPaymentType, ByVal Ucel As String) As Boolean
        Return TiskniNaFiskal(IDDoklad, FiscalRegister.TypDatovehoStreamu.VyberZPokladny, True, "VYBER", Ucel, CastkaPlatidla("PL" & CInt(Platidlo), Castka))
    End Function

    Public Function PrintKopieOnFiskal_PosNet(ByVal IDDoklad As Integer, ByVal Druh As FiscalRegister.TypDatovehoStreamu) As Boolean
        Return TiskniNaFiskal(IDDoklad, Druh, False, "KOPIE", Druh.ToString)
    End Function
#End Region


    ''' <summary>
    ''' Vyexportuje tiskopis DocID pro zaznam ID do souboru v docasne slozce a vrati jeho cestu
    ''' (vyber zaznamu jako PrintDialog: ID prvni tabulky sestavy).
    ''' </summary>
    Public Function CreatePDF(ByVal DocID As Integer, ByVal ID As Integer, Optional ByVal Qry2 As String = "", Optional ByVal Qry3 As String = "", Optional ByVal Qry4 As String = "", Optional ByVal Qry5 As String = "", Optional ByVal Type As QryType = QryType.Report, Optional ByVal DocName As String = "") As String
        Dim Report = IO.GetReport(DocID)
        Report.RecordSelectionFormula = VyberID(Report, ID)
        Dim Soubor As String = System.IO.Path.Combine(System.IO.Path.GetTempPath, DocName & ".pdf")
        Report.ExportToDisk(Soubor)
        Return Soubor
    End Function

    ''' <summary>Doklady, jejichz polozky CreateExportItems vyvazi.</summary>
    Public Enum ExportItemsType
        ''' <summary>Polozky vydaneho dokladu (tisk faktury 052).</summary>
        qryItems = 0
        Doklad = 1
        Vydejka = 2
        Vydejky = 2
        ''' <summary>Polozky dokladu bez kontroly existence souboru (052 hromadny tisk, priloha e-mailu).</summary>
        NotCheckExist = qryItems
        ''' <summary>Polozky vydaneho dokladu a dodaciho listu (tisk paragonu a dobropisu 052).</summary>
        vydane = Doklad
        Dodsaci_List = Vydejka
    End Enum

    ''' <summary>
    ''' Vyvede polozky dokladu nebo vydejky ID (kod, mnozstvi, cena za MJ a celkem po sleve) do
    ''' souboru v docasne slozce jako text oddeleny strednikem (u CSV_delimiter_tab tabulatorem), s radkem
    ''' hlavicky, kdyz S_Hlavickou nebo format s hlavickou; vraci cestu k souboru. Nazev: jmeno souboru
    ''' (prazdne = dle dokladu).
    ''' </summary>
    Public Function CreateExportItems(ByVal ID As Integer, ByVal Typ As ExportItemsType, ByVal Format As NETCore.Exporting.DataExporter.ExportType, ByVal S_Hlavickou As Boolean, ByVal Nazev As String) As String
        Dim Oddelovac As String = If(Format = NETCore.Exporting.DataExporter.ExportType.CSV_delimiter_tab, vbTab, ";")
        If Trim(Nazev) = "" Then Nazev = If(Typ = ExportItemsType.Vydejka, "Vydejka_", "Doklad_") & ID
        Dim Soubor As String = System.IO.Path.Combine(System.IO.Path.GetTempPath, Nazev & ".csv")
        Dim cm As New SqlCommand("SELECT P.Kod_Zbozi, D.Mnozstvi_Vydej, D.Cena_MJ_PoSleve, D.Cena_Celkem_PoSleve FROM DOKLADY_Polozky D LEFT JOIN SKLAD_Produkty P ON P.ID=D.ID_Produkt WHERE " &
                                 If(Typ = ExportItemsType.Vydejka, "D.ID_Prijemka", "D.ID_Doklad") & "=@ID ORDER BY D.ID", Global.Core.NETCore.Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            cm.Parameters.AddWithValue("@ID", ID)
            rd = cm.ExecuteReader
            Using w As New System.IO.StreamWriter(Soubor, False, System.Text.Encoding.UTF8)
                If S_Hlavickou OrElse Format = NETCore.Exporting.DataExporter.ExportType.CSV_delimiter_semicolon_with_header_rows Then
                    w.WriteLine(String.Join(Oddelovac, {"Kod", "Mnozstvi", "Cena MJ", "Cena celkem"}))
                End If
                While rd.Read
                    w.WriteLine(String.Join(Oddelovac, {rd(0) & "", rd(1) & "", rd(2) & "", rd(3) & ""}))
                End While
            End Using
        Finally
            Global.Core.NETCore.Database.Close(rd, cm)
        End Try
        Return Soubor
    End Function

    ''' <summary>
    ''' Pocet stran sestavy DocID s vyberem Qry: stand-in sestav tiskne radek na radek, strana ma RadkuNaStranu
    ''' radku; sestava bez radku ma jednu stranu.
    ''' </summary>
    Public Function GetReportTotalPageCount(ByVal DocID As Integer, ByVal Qry As String, ByVal Qry2 As String, ByVal Qry3 As String, ByVal Qry4 As String, ByVal Qry5 As String, ByVal Type As QryType) As Integer
        Const RadkuNaStranu As Integer = 60
        Dim Report = IO.GetReport(DocID)
        Try
            Report.RecordSelectionFormula = Qry
            Return Math.Max(1, CInt(Math.Ceiling(Report.GetData.Rows.Count / RadkuNaStranu)))
        Finally
            Report.Close()
        End Try
    End Function

    ''' <summary>
    ''' Zapise paragon IDDoklad (vydany doklad) do fiskalniho modulu FM520: prikaz PARAGON s cislem a castkou
    ''' dokladu; pri uspechu oznaci doklad jako vytisteny pres fiskal (DOKLADY.PrintedOnFiskal). Vraci stav pokladny.
    ''' </summary>
    Public Function PrintParagonOnFiskal_FM520(ByVal IDDoklad As Integer, ByVal Kopie As Boolean, ByVal Hotovost As Boolean, ByVal ZapsatUhradu As Boolean) As FM520Control.NavratovyStav
        Dim c = Global.Core.NETCore.Doklady.UniversalController.Castka(IDDoklad)
        Dim Linka As New FiskalniLinka(FM520_SerialPortSettings.LoadSerPortSettings)
        Dim Stav As FM520Control.NavratovyStav
        Try
            Stav = Linka.Posli(If(Kopie, "KOPIE", "PARAGON"), IDDoklad, Global.Core.NETCore.Doklady.Vydane.Doklad.CisloDokladu(IDDoklad), CastkaPlatidla(If(Hotovost, "Hotovost", "PlatebniKarta"), c.Castka))
        Finally
            Linka.Close()
        End Try
        If Stav = FM520Control.NavratovyStav.OK_WithESC AndAlso Not Kopie Then
            Using cn = Global.Core.NETCore.Database.Connection
                Dim cm As New SqlCommand("UPDATE DOKLADY SET PrintedOnFiskal=1 WHERE ID=@ID", cn)
                cm.Parameters.AddWithValue("@ID", IDDoklad)
                cm.ExecuteNonQuery()
            End Using
        End If
        Return Stav
    End Function
End Module
End Namespace
