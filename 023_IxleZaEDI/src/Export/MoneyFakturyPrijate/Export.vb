' Exports received supplier invoices or received corrective tax documents from the database into
' an XML file, shaped by an XSLT stylesheet kept in settings. One method does the whole job in a
' single pass. It builds a SQL query filtered by document kind, cost centre, either an internal
' number range or a date range, and domestic or foreign supplier. It reads each row into a Faktura
' object collected in Faktury, then writes one dodfak element per object into an intermediate
' VFPData document. That document goes through the stylesheet for its kind and is written to the
' target file as UTF-8, with progress and the outcome reported to the caller.
Imports System.IO
Imports System.Xml
Imports System.Xml.Xsl
Imports System.Xml.XPath
Imports System.Text
Imports Core
Imports Core.NETCore
Imports Core.NETCore.Database
Imports Core.NETCore.Doklady.Enums
Imports Core.NETCore.Doklady.Vydane.Enums
Imports Core.NETCore.Accounting.VAT
Imports Core.NETCore.Doklady
Imports Core.NETCore.Skupiny
Imports Core.Utils.Enums

Namespace Export.MoneyFakturyPrijate
    ''' <summary>
    ''' Keeps no state between calls, so each ExportToXML run is self-contained. It reaches callers
    ''' only through the events it raises and the ExportResponse it returns.
    ''' </summary>
    Public Class Export

#Region "Events"

        ''' <summary>
        ''' Carries the overall step count and index plus the current sub-step's maximum and value.
        ''' ExportToXML reports step 1 once at the start and step 2 once per document, for example
        ''' value 2 with maximum 5 while the second of five documents is written.
        ''' </summary>
        Public Event OnProgress(ByVal TotalSteps As Integer, ByVal TotalStepsIndex As Integer, ByVal TotalStepsText As String, ByVal StepMax As Integer, ByVal StepValue As Integer, ByVal StepText As String)

        Public Event OnCheckCancel(ByRef Cancel As Boolean)

        ''' <summary>
        ''' Raised only after the output file has been written and closed. If the export fails
        ''' anywhere, this event is skipped and a failed response is returned instead.
        ''' </summary>
        Public Event WorkCompleted()

#End Region

        ''' <summary>
        ''' DruhDokladu drives the SQL kind filter and the choice of settings, loop branches and
        ''' stylesheet. An IDStredisko of -1 or less means no cost centre filter. A non-empty
        ''' DokladOd replaces the date range with an inclusive range of internal numbers bounded by
        ''' DokladDo, and DatumOd and DatumDo are then ignored. The response holds True and an empty
        ''' message on success, or False and the full exception text on failure.
        ''' </summary>
        Public Function ExportToXML(ByVal IDStredisko As Integer, ByVal File As String, ByVal DruhDokladu As NETCore.Doklady.Prijate.Enums.Druhy, ByVal IsZahranicni As Boolean, Optional ByVal DatumOd As Date = Nothing, Optional ByVal DatumDo As Date = Nothing, Optional ByVal DokladOd As String = "", Optional ByVal DokladDo As String = "") As IxleZa.EDI.Export.Export.ExportResponse


            ' First progress report, raised before any database work: overall step 1 of 3,
            ' sub-step 1 of 2.
            RaiseEvent OnProgress(3, 1, "Export dokladů", 2, 1, "Inicializace dat")
            Try
                ' The standard and reduced VAT rates are written into the batch as SQL variables,
                ' so the DPH1 and DPH2 subqueries and the sazbDphZ and sazbaDphS columns all use
                ' the same values. The inner select is wrapped as derived table DTBL so the WHERE
                ' clauses appended below can filter on computed aliases such as cislointerni,
                ' ID_STAT_ODB and ID_STAT_OWNER. A document whose VAT lines are all at the reduced
                ' rate gets zero standard-rate sums through isnull and a NULL pdph1.
                Dim sql As String = "DECLARE @Sazba1 decimal(18,2) ; SET @Sazba1 = " & NETCore.Accounting.VAT.UI.DPHSazbaZakladni & " " &
                                    "DECLARE @Sazba2 decimal(18,2) ; SET @Sazba2 = " & NETCore.Accounting.VAT.UI.DPHSazbaSnizena & " " &
                                    " SELECT * FROM ( " &
                                        "select " &
                                        "(SELECT stat FROM SYSTEM_Kontakty WHERE DOKLADY.ID_Kontakt=SYSTEM_Kontakty.ID) as ID_STAT_ODB, " &
                                        "(SELECT TOP 1 ADR_IDStat FROM GLOBAL_SidloFirmy) as ID_STAT_OWNER, " &
                                        "v_KONTAKTY_Nazev.Nazev as nazevdod , " &
                                        "v_KONTAKTY_Nazev.ADR_Ulice as ulicedod, " &
                                        "v_KONTAKTY_Nazev.ADR_Mesto as mestodod, " &
                                        "v_KONTAKTY_Nazev.ADR_PSC as pscdod, " &
                                        "v_KONTAKTY_Nazev.ADR_Stat as statdod, " &
                                        "v_KONTAKTY_Nazev.ICO as icodod, " &
                                        "v_KONTAKTY_Nazev.DIC as dicdod, " &
                                        "DOKLADY.Kurz as kurzmena, " &
                                        "DOKLADY.Poznamka as poznamka, " &
                                        "DOKLADY.Castka_Zaokrouhleni as castkazaokrouhleni, " &
                                        "DOKLADY.Cislo_Interni as cislointerni, " &
                                        "DOKLADY.Castka_Zaklad as castkazaklad, " &
                                        "DOKLADY.Castka_DPH as castkadph, " &
                                        "DOKLADY.Castka_Celkem as castkacelkem, " &
                                        "DOKLADY.Castka_Zaloha as castkazaloha, " &
                                        "DOKLADY.Castka as castka, " &
                                        "DOKLADY.Datum as fakturazmena, " &
                                        "DOKLADY.Datum as datum, " &
                                        "DOKLADY.Datum_Vytvoreni as vytvorenie, " &
                                        "isnull(DOKLADY.Datum_Odeslani,DOKLADY.Datum_Vytvoreni) as uplatneniDPH, " &
                                        "(SELECT count(DISTINCT ID_Doklad_2) FROM DOKLADY_Polozky WHERE ID_Doklad=DOKLADY.ID) as uplatneniDPHPolozky, " &
                                        "isnull((SELECT VariabilniSymbol FROM DOKLADY as DD1 WHERE ID=(SELECT TOP 1 ID_Doklad_2 FROM DOKLADY_Polozky WHERE ID_Doklad=DOKLADY.ID)),'0') as ParovaciSymbol, " &
                                        "isnull((SELECT Datum_ZdanPlneni FROM DOKLADY as DD2 WHERE ID=(SELECT TOP 1 ID_Doklad_2 FROM DOKLADY_Polozky WHERE ID_Doklad=DOKLADY.ID)),'1900-01-01') as uplatneniDPH2, " &
                                        "isnull(DOKLADY.Datum_Splatnost,DOKLADY.Datum_Vytvoreni)  as datumSplatnosti, " &
                                        "isnull(DOKLADY.Datum_ZdanPlneni,DOKLADY.Datum_Vytvoreni) as datumDUZP, " &
                                        "DOKLADY.VariabilniSymbol as vsymbol, " &
                                        "DOKLADY.KonstantniSymbol as ksymbol, " &
                                        "DOKLADY.Cislo_Dokladu as cislo, " &
                                        "CASE WHEN DOKLADY.ID_DruhDokladu = 1 THEN 'receivedInvoice' WHEN DOKLADY.ID_DruhDokladu = 8 THEN 'receivedCorrectiveTax' WHEN DOKLADY.ID_DruhDokladu = 6 THEN 'receivedCorrectiveTax' ELSE '--' END as typ, " &
                                        "CASE WHEN DOKLADY.ID_DruhDokladu = 1 THEN 'Faktura dodavatele' WHEN DOKLADY.ID_DruhDokladu = 8 THEN 'Oprávaný daň. doklad dodavatele' ELSE '--' END as typtext, " &
                                        "DOKLADY.ID as id, " &
                                        "DOKLADY.ID_Kontakt as firmaid, " &
                                        "DOKLADY.Adresa_ODB_Nazev as [text], " &
                                        "'P'  as pz, " &
                                        "'A' as zauctovana, " &
                                        "isnull(DOKLADY.Castka_Celkem_Cizi,0.000) as kuhradecm, " &
                                        "isnull(DOKLADY.Castka_Celkem,0.000) as kuhrade, " &
                                        "isnull(DOKLADY.Castka,0.000) as cena, " &
                                        "isnull(DPH1.Sdani,0.0) as cenasdph1," &
                                        "isnull(DPH1.Dan,0.0) as cenadph1, " &
                                        "isnull(DPH1.Zaklad,0.0) as cenabezdph1, " &
                                        "DPH1.Sazba as pdph1, " &
                                        "isnull(DPH2.Sdani,0.0) as cenasdph2, " &
                                        "isnull(DPH2.Dan,0.0) as cenadph2, " &
                                        "isnull(DPH2.Zaklad,0.0) as cenabezdph2, " &
                                        "DPH2.Sazba as pdph2, " &
                                        "mena.Val_2 as mena, " &
                                        "menacizi.Val_2 as menacizi, " &
                                        "1 as firucet, " &
                                        "isnull(upper(LEFT(DOPRAVA_CIS_SeznamDoprav.NazevDopravy,2)),'') as sposobdopravy, " &
                                        "CASE WHEN DOKLADY.ID_FormaUhrady = 1 THEN 'Z1' WHEN DOKLADY.ID_FormaUhrady = 2 THEN 'Z2' WHEN DOKLADY.ID_FormaUhrady = 3 THEN 'Z3' WHEN DOKLADY.ID_FormaUhrady = 4 THEN 'Z4' WHEN DOKLADY.ID_FormaUhrady = 5 THEN 'Z5' WHEN DOKLADY.ID_FormaUhrady = 6 THEN 'Z6' ELSE 'Z6' END as zpusobuhrady, " &
                                        "1 as zmenaid, " &
                                        "region.ID as cleneniDPH, " &
                                        "@Sazba1 as sazbDphZ, " &
                                        "@Sazba2 as sazbaDphS, " &
                                        "SYSTEM_Kontakty.Stat as IDStat " &
                                        "FROM Doklady " &
                                        "LEFT JOIN " &
                                        "v_KONTAKTY_Nazev ON DOKLADY.ID_Kontakt = v_KONTAKTY_Nazev.ID " &
                                        "Left Join " &
                                        "(SELECT ID_Doklad,Sazba, SUM(Zaklad) as Zaklad, SUM(Dan) as Dan, SUM(sDani) as Sdani from DOKLADY_DPH WHERE Sazba=@Sazba1 GROUP BY ID_Doklad,Sazba) DPH1 ON DOKLADY.ID=DPH1.ID_Doklad " &
                                        "Left Join " &
                                        "(SELECT ID_Doklad,Sazba, SUM(Zaklad) as Zaklad, SUM(Dan) as Dan, SUM(sDani) as Sdani from DOKLADY_DPH WHERE Sazba=@Sazba2  GROUP BY ID_Doklad,Sazba) DPH2 ON DOKLADY.ID=DPH2.ID_Doklad " &
                                        "Left Join " &
                                        "a_Ciselnik Mena on Mena.ID=DOKLADY.ID_Mena " &
                                        "Left Join " &
                                        "a_Ciselnik MenaCizi on MenaCizi.ID=DOKLADY.ID_Mena_Cizi " &
                                        "Left Join " &
                                        "DOPRAVA_CIS_SeznamDoprav ON DOKLADY.ID_Doprava = DOPRAVA_CIS_SeznamDoprav.ID " &
                                        "Left Join " &
                                        "DOKLADY_CIS_FormyUhrady ON DOKLADY.ID_FormaUhrady = DOKLADY_CIS_FormyUhrady.ID" & vbTab &
                                        "Left join " &
                                        "SYSTEM_Kontakty ON DOKLADY.ID_Kontakt = SYSTEM_Kontakty.ID " &
                                        "Left join " &
                                        "(SELECT a_Ciselnik_CIS_SkupinyStatu.ID, a_Ciselnik_Staty_Skupiny.ID_Stat FROM a_Ciselnik_CIS_SkupinyStatu JOIN a_Ciselnik_Staty_Skupiny ON a_Ciselnik_CIS_SkupinyStatu.ID = a_Ciselnik_Staty_Skupiny.ID_Skupina) region ON SYSTEM_Kontakty.Stat = region.ID_Stat " &
                                        "WHERE ID_TypDokladu=1 AND ID_DruhDokladu =" & DruhDokladu & IIf(IDStredisko > -1, " AND DOKLADY.ID_Stredisko=" & IDStredisko & " ", "") & " ) DTBL "
                ' In number-range mode the bounds are added as the parameters @DokladOd and
                ' @DokladDo further down, after trimming. The comparison runs on cislointerni as
                ' stored, so its ordering follows that column's type.
                If DokladOd <> "" Then
                    sql = sql & "WHERE cislointerni >= @DokladOd AND cislointerni <= @DokladDo "
                Else
                    ' In date mode the bounds are formatted as dd.MM.yyyy text, running from
                    ' DatumOd at midnight through DatumDo at 23:59:59. A one-day export therefore
                    ' passes the same date twice. If both are left at their Nothing default, the
                    ' formatted value is the minimum Date.
                    sql = sql & "WHERE Datum>='" & Format(DatumOd, "dd.MM.yyyy") & " 00:00:00' AND Datum<='" & Format(DatumDo, "dd.MM.yyyy") & " 23:59:59'"
                End If
                ' Foreign mode keeps documents whose contact's state differs from the state of the
                ' first company seat row; domestic mode keeps those where the two match. When the
                ' contact has no state, both comparisons yield NULL, so such documents appear in
                ' neither export.
                If IsZahranicni Then
                    sql = sql & " AND ID_STAT_ODB<>ID_STAT_OWNER"
                Else
                    sql = sql & " AND ID_STAT_ODB=ID_STAT_OWNER"
                End If
                ' Ordering by internal number is requested only in number-range mode. Date-range
                ' rows come back in whatever order the server returns them.
                If DokladOd <> "" Then
                    sql = sql & " order by cislointerni asc "
                End If

                Dim StylZaokrouhleni As RoundStyle = Nothing
                Select Case DruhDokladu

                    Case NETCore.Doklady.Prijate.Enums.Druhy.Faktura
                        If IsZahranicni Then
                            StylZaokrouhleni = Settings.Export.Money.Shared.StylZaokrouhleniZ(ExportType.MoneyPrijateFakturyXML)
                        Else
                            StylZaokrouhleni = Settings.Export.Money.Shared.StylZaokrouhleni(ExportType.MoneyPrijateFakturyXML)
                        End If
                    Case NETCore.Doklady.Prijate.Enums.Druhy.OpravnyDanovyDoklad
                        If IsZahranicni Then
                            StylZaokrouhleni = Settings.Export.Money.Shared.StylZaokrouhleniDPZ(ExportType.MoneyPrijateFakturyXML)
                        Else
                            StylZaokrouhleni = Settings.Export.Money.Shared.StylZaokrouhleniDP(ExportType.MoneyPrijateFakturyXML)
                        End If
                End Select

                Dim TypZaokrouhleni As RoundType = Nothing
                Select Case DruhDokladu

                    Case NETCore.Doklady.Prijate.Enums.Druhy.Faktura
                        If IsZahranicni Then
                            TypZaokrouhleni = Settings.Export.Money.Shared.TypZaokrouhleniZ(ExportType.MoneyPrijateFakturyXML)
                        Else
                            TypZaokrouhleni = Settings.Export.Money.Shared.TypZaokrouhleni(ExportType.MoneyPrijateFakturyXML)
                        End If
                    Case NETCore.Doklady.Prijate.Enums.Druhy.OpravnyDanovyDoklad
                        If IsZahranicni Then
                            TypZaokrouhleni = Settings.Export.Money.Shared.TypZaokrouhleniDPZ(ExportType.MoneyPrijateFakturyXML)
                        Else
                            TypZaokrouhleni = Settings.Export.Money.Shared.TypZaokrouhleniDP(ExportType.MoneyPrijateFakturyXML)
                        End If
                End Select

                ' The pre-posting code comes from one of four settings, chosen by document kind
                ' and by domestic or foreign. For any other kind it stays an empty string. Every
                ' document in the run gets the same value.
                Dim Predkontace As String = ""
                Select Case DruhDokladu

                    Case NETCore.Doklady.Prijate.Enums.Druhy.Faktura
                        If IsZahranicni Then
                            Predkontace = Settings.Export.Money.Shared.PredkontaceZ(ExportType.MoneyPrijateFakturyXML)
                        Else
                            Predkontace = Settings.Export.Money.Shared.Predkontace(ExportType.MoneyPrijateFakturyXML)
                        End If
                    Case NETCore.Doklady.Prijate.Enums.Druhy.OpravnyDanovyDoklad
                        If IsZahranicni Then
                            Predkontace = Settings.Export.Money.Shared.PredkontaceDPZ(ExportType.MoneyPrijateFakturyXML)
                        Else
                            Predkontace = Settings.Export.Money.Shared.PredkontaceDP(ExportType.MoneyPrijateFakturyXML)
                        End If
                End Select

                ' The constant symbol follows the same four-way choice by kind and domestic or
                ' foreign. It also stays empty for other kinds and is shared by all documents in
                ' the run.
                Dim KonstantniSymbol As String = ""
                Select Case DruhDokladu

                    Case NETCore.Doklady.Prijate.Enums.Druhy.Faktura
                        If IsZahranicni Then
                            KonstantniSymbol = Settings.Export.Money.Shared.KonstatniSymbolZ(ExportType.MoneyPrijateFakturyXML)
                        Else
                            KonstantniSymbol = Settings.Export.Money.Shared.KonstatniSymbol(ExportType.MoneyPrijateFakturyXML)
                        End If
                    Case NETCore.Doklady.Prijate.Enums.Druhy.OpravnyDanovyDoklad
                        If IsZahranicni Then
                            KonstantniSymbol = Settings.Export.Money.Shared.KonstatniSymbolDPZ(ExportType.MoneyPrijateFakturyXML)
                        Else
                            KonstantniSymbol = Settings.Export.Money.Shared.KonstatniSymbolDP(ExportType.MoneyPrijateFakturyXML)
                        End If
                End Select
                ' UcetDobropis stays empty and is passed unchanged into each Faktura.
                Dim UcetDobropis As String = ""
                Dim UcetYesText As String = ""
                ' Collects every row read below. The XML loop later walks it by index from 1
                ' through Count.
                Dim Faktury As New Faktury
                ' The command runs on the shared Database.Connection, which must already be open
                ' for ExecuteReader to succeed.
                Dim SqlCmdData As New SqlClient.SqlCommand(sql, Database.Connection)
                ' The two parameters exist only in number-range mode, matching the placeholders
                ' appended to the SQL above.
                If DokladOd <> "" Then
                    SqlCmdData.Parameters.AddWithValue("@DokladOd", Microsoft.VisualBasic.Trim(DokladOd))
                    SqlCmdData.Parameters.AddWithValue("@DokladDo", Microsoft.VisualBasic.Trim(DokladDo))
                End If
                ' The reader is read to the end and disposed before any XML is built, so the
                ' connection is released before the document and file are produced.
                Using dtrData As SqlClient.SqlDataReader = SqlCmdData.ExecuteReader()
                Dim PuvodniDoklad As Integer = 0
                Dim UplatneniDPHPolozky As Integer = 0
                Dim Datum As Date
                Dim DatumDUZP As Date
                Dim DatumSplatnosti As Date
                Dim DatumUct As Date
                Dim UplatneniDPH As Date
                ' The two branches build identical Faktura objects except for the linked-document
                ' fields. Corrective documents take the link count, pairing symbol and VAT date
                ' from the linked original. Every other kind uses zero for both numbers and its
                ' own VAT date.
                Select Case DruhDokladu
                    Case NETCore.Doklady.Prijate.Enums.Druhy.OpravnyDanovyDoklad
                        While dtrData.Read
                            ' Each date column is joined with an empty string, trimmed and
                            ' converted implicitly to Date, so the text must parse in the current
                            ' culture. datumDUZP and datumSplatnosti already fall back to the
                            ' creation date in SQL. The accounting date reuses the document date.
                            Datum = Trim(dtrData("datum") & "")
                            DatumDUZP = Trim(dtrData("datumDUZP") & "")
                            DatumSplatnosti = Trim(dtrData("datumSplatnosti") & "")
                            DatumUct = Trim(dtrData("datum") & "")
                            ' uplatneniDPHPolozky counts the distinct linked documents referenced
                            ' by this document's items. It is 0 when no item points elsewhere and
                            ' 2 when items point to two different documents.
                            UplatneniDPHPolozky = Val(dtrData("uplatneniDPHPolozky") & "")
                            ' ParovaciSymbol is the variable symbol of one linked document picked
                            ' by TOP 1, or '0' when none exists. Val turns it into a number:
                            ' '12345' becomes 12345, while text with no leading digits becomes 0,
                            ' which later suppresses ParSymbol and the invoice number in popis.
                            PuvodniDoklad = Val(dtrData("ParovaciSymbol") & "")
                            ' For corrective documents the VAT application date is the taxable
                            ' supply date of that same linked document. When no linked document
                            ' exists, SQL supplies '1900-01-01'.
                            UplatneniDPH = Trim(dtrData("uplatneniDPH2") & "")
                            ' Text columns are trimmed, with an empty string in place of NULL, and
                            ' numeric text passes through cSysnum. Six amount positions are the
                            ' literal zero, the count after the foreign currency code is fixed at
                            ' 1, and kuhradecm fills two positions. KonstantniSymbol, UcetDobropis
                            ' and Predkontace are the run-wide values, not row data.
                            Faktury.Add(New Faktura(Microsoft.VisualBasic.Trim(dtrData("cislointerni") & ""),
                                                    Microsoft.VisualBasic.Trim(dtrData("poznamka") & ""),
                                                   Datum,
                                                   DatumDUZP,
                                                   DatumSplatnosti,
                                                   DatumUct,
                                                   UplatneniDPH,
                                                   PuvodniDoklad,
                                                   UplatneniDPHPolozky,
                                                   Microsoft.VisualBasic.Trim(KonstantniSymbol & ""),
                                                    Microsoft.VisualBasic.Trim(UcetDobropis & ""),
                                                    Microsoft.VisualBasic.Trim(dtrData("vsymbol") & ""),
                                                    Microsoft.VisualBasic.Trim(dtrData("zpusobuhrady") & ""),
                                                    Microsoft.VisualBasic.Trim(Predkontace & ""),
                                                    cSysnum(Microsoft.VisualBasic.Trim(dtrData("sazbaDphS") & "")),
                                                    cSysnum(Microsoft.VisualBasic.Trim(dtrData("sazbDphZ") & "")),
                                                    cSysnum(Microsoft.VisualBasic.Trim("0")),
                                                    cSysnum(Microsoft.VisualBasic.Trim(dtrData("castkazaklad") & "")),
                                                    cSysnum(Microsoft.VisualBasic.Trim(dtrData("castkazaokrouhleni") & "")),
                                                    cSysnum(Microsoft.VisualBasic.Trim("0")),
                                                    cSysnum(Microsoft.VisualBasic.Trim(dtrData("castkadph") & "")),
                                                    cSysnum(Microsoft.VisualBasic.Trim(dtrData("castkacelkem") & "")),
                                                    Microsoft.VisualBasic.Trim(dtrData("typ") & ""),
                                                    Microsoft.VisualBasic.Trim(dtrData("menacizi") & ""),
                                                    CInt(Microsoft.VisualBasic.Trim("1")),
                                                    cSysnum(Microsoft.VisualBasic.Trim(dtrData("kurzmena") & "")),
                                                    cSysnum(Microsoft.VisualBasic.Trim("0")),
                                                    cSysnum(Microsoft.VisualBasic.Trim(dtrData("kuhradecm") & "")),
                                                    cSysnum(Microsoft.VisualBasic.Trim("0")),
                                                    cSysnum(Microsoft.VisualBasic.Trim("0")),
                                                    cSysnum(Microsoft.VisualBasic.Trim("0")),
                                                    cSysnum(Microsoft.VisualBasic.Trim(dtrData("kuhradecm") & "")),
                                                    Microsoft.VisualBasic.Trim(dtrData("nazevdod") & ""),
                                                    Microsoft.VisualBasic.Trim(dtrData("ulicedod") & ""),
                                                    Microsoft.VisualBasic.Trim(dtrData("mestodod") & ""),
                                                    Microsoft.VisualBasic.Trim(dtrData("pscdod") & ""),
                                                    Microsoft.VisualBasic.Trim(dtrData("statdod") & ""),
                                                    Microsoft.VisualBasic.Trim(dtrData("icodod") & ""),
                                                    Microsoft.VisualBasic.Trim(dtrData("dicdod") & ""),
                                                    Microsoft.VisualBasic.Trim(dtrData("cislo") & ""))
                                )
                        End While

                    ' Covers Faktura and any other kind passed in. These rows get no
                    ' linked-document data.
                    Case Else
                        While dtrData.Read
                            Datum = Trim(dtrData("datum") & "")
                            DatumDUZP = Trim(dtrData("datumDUZP") & "")
                            DatumSplatnosti = Trim(dtrData("datumSplatnosti") & "")
                            DatumUct = Trim(dtrData("datum") & "")
                            ' Zero in both numbers makes the XML loop use the plain popis text and
                            ' omit ParSymbol.
                            UplatneniDPHPolozky = 0
                            PuvodniDoklad = 0
                            ' Here the VAT application date is the sending date, or the creation
                            ' date when the document was never sent.
                            UplatneniDPH = Trim(dtrData("uplatneniDPH") & "")
                            Faktury.Add(New Faktura(Microsoft.VisualBasic.Trim(dtrData("cislointerni") & ""),
                                                    Microsoft.VisualBasic.Trim(dtrData("poznamka") & ""),
                                                   Datum,
                                                   DatumDUZP,
                                                   DatumSplatnosti,
                                                   DatumUct,
                                                   UplatneniDPH,
                                                   PuvodniDoklad,
                                                   UplatneniDPHPolozky,
                                                   Microsoft.VisualBasic.Trim(KonstantniSymbol & ""),
                                                    Microsoft.VisualBasic.Trim(UcetDobropis & ""),
                                                    Microsoft.VisualBasic.Trim(dtrData("vsymbol") & ""),
                                                    Microsoft.VisualBasic.Trim(dtrData("zpusobuhrady") & ""),
                                                    Microsoft.VisualBasic.Trim(Predkontace & ""),
                                                    cSysnum(Microsoft.VisualBasic.Trim(dtrData("sazbaDphS") & "")),
                                                    cSysnum(Microsoft.VisualBasic.Trim(dtrData("sazbDphZ") & "")),
                                                    cSysnum(Microsoft.VisualBasic.Trim("0")),
                                                    cSysnum(Microsoft.VisualBasic.Trim(dtrData("castkazaklad") & "")),
                                                    cSysnum(Microsoft.VisualBasic.Trim(dtrData("castkazaokrouhleni") & "")),
                                                    cSysnum(Microsoft.VisualBasic.Trim("0")),
                                                    cSysnum(Microsoft.VisualBasic.Trim(dtrData("castkadph") & "")),
                                                    cSysnum(Microsoft.VisualBasic.Trim(dtrData("castkacelkem") & "")),
                                                    Microsoft.VisualBasic.Trim(dtrData("typ") & ""),
                                                    Microsoft.VisualBasic.Trim(dtrData("menacizi") & ""),
                                                    CInt(Microsoft.VisualBasic.Trim("1")),
                                                    cSysnum(Microsoft.VisualBasic.Trim(dtrData("kurzmena") & "")),
                                                    cSysnum(Microsoft.VisualBasic.Trim("0")),
                                                    cSysnum(Microsoft.VisualBasic.Trim(dtrData("kuhradecm") & "")),
                                                    cSysnum(Microsoft.VisualBasic.Trim("0")),
                                                    cSysnum(Microsoft.VisualBasic.Trim("0")),
                                                    cSysnum(Microsoft.VisualBasic.Trim("0")),
                                                    cSysnum(Microsoft.VisualBasic.Trim(dtrData("kuhradecm") & "")),
                                                    Microsoft.VisualBasic.Trim(dtrData("nazevdod") & ""),
                                                    Microsoft.VisualBasic.Trim(dtrData("ulicedod") & ""),
                                                    Microsoft.VisualBasic.Trim(dtrData("mestodod") & ""),
                                                    Microsoft.VisualBasic.Trim(dtrData("pscdod") & ""),
                                                    Microsoft.VisualBasic.Trim(dtrData("statdod") & ""),
                                                    Microsoft.VisualBasic.Trim(dtrData("icodod") & ""),
                                                    Microsoft.VisualBasic.Trim(dtrData("dicdod") & ""),
                                                    Microsoft.VisualBasic.Trim(dtrData("cislo") & ""))
                                )
                        End While
                End Select
                End Using


                ' The intermediate document is only fed to the stylesheet and never saved, so its
                ' WINDOWS-1250 declaration does not set the output file's encoding.
                Dim Doc As New XmlDocument()

                ' Account codes for the ucet element, with a source and a target code for each
                ' mode. The NA defaults are always overwritten by one of the two branches.
                Dim CibovyStatUcet As String = "NA"
                Dim ZdrojovyStatUcet As String = "NA"

                If IsZahranicni Then
                    CibovyStatUcet = "BEUR"
                    ZdrojovyStatUcet = "PEUR"
                Else
                    CibovyStatUcet = "BAN"
                    ZdrojovyStatUcet = "POK"
                End If

                Dim declaration As XmlDeclaration = Doc.CreateXmlDeclaration("1.0", "WINDOWS-1250", Nothing)

                Doc.AppendChild(declaration)

                Dim xrel As XmlElement = Doc.CreateElement("VFPData")

                Doc.AppendChild(xrel)

                ' Each Faktura becomes one dodfak element under the VFPData root. Its child
                ' elements are appended in a fixed order, which defines the intermediate format
                ' the stylesheet receives.
                Dim i As Integer = 1
                While i <= Faktury.Count
                    ' Reports sub-step value i out of Faktury.Count before each document is built.
                    ' With an empty result, no report for this step is raised.
                    RaiseEvent OnProgress(3, 2, "Export dokladů", Faktury.Count, i, "Generování exportního souboru")
                    Dim dodfak As XmlNode = Doc.CreateElement("dodfak")
                    xrel.AppendChild(dodfak)

                    Dim doklad As XmlElement = Doc.CreateElement("doklad")
                    Dim xtextdoklad As XmlText = Doc.CreateTextNode(Faktury.Item(i).Doklad.Trim)
                    doklad.AppendChild(xtextdoklad)
                    dodfak.AppendChild(doklad)

                    ' Invoices get a fixed description. Other kinds name the paired invoice when
                    ' the pairing symbol is positive, so ParovaciSymbol 12345 gives 'XML Import -
                    ' Dobropis k faktuře č.12345'; otherwise they get the short credit-note text.
                    Dim popis As XmlElement = Doc.CreateElement("popis")
                    Dim xtextpopis As XmlText
                    Select Case DruhDokladu
                        Case NETCore.Doklady.Prijate.Enums.Druhy.Faktura
                            xtextpopis = Doc.CreateTextNode("XML Import - Faktura")
                        Case Else
                            If Faktury.Item(i).ParovaciSymbol > 0 Then
                                xtextpopis = Doc.CreateTextNode("XML Import - Dobropis k faktuře č." & Faktury.Item(i).ParovaciSymbol.ToString)
                            Else
                                xtextpopis = Doc.CreateTextNode("XML Import - Dobropis")
                            End If
                    End Select

                    popis.AppendChild(xtextpopis)
                    dodfak.AppendChild(popis)

                    Dim datumnode As XmlElement = Doc.CreateElement("datum")
                    ' Dates are written in the yyyy-MM-dd pattern whatever the current culture,
                    ' because the hyphens are literal characters in the format.
                    Dim datumnodet As XmlText = Doc.CreateTextNode(Faktury.Item(i).Datum.ToString("yyyy-MM-dd").Trim)
                    datumnode.AppendChild(datumnodet)
                    dodfak.AppendChild(datumnode)

                    Dim plneninode As XmlElement = Doc.CreateElement("plneni")
                    Dim plnenit As XmlText = Doc.CreateTextNode(Faktury.Item(i).Plneni.ToString("yyyy-MM-dd").Trim)
                    plneninode.AppendChild(plnenit)
                    dodfak.AppendChild(plneninode)

                    Dim splatnostnode As XmlElement = Doc.CreateElement("splatnost")
                    Dim splatnostt As XmlText = Doc.CreateTextNode(Faktury.Item(i).Splatnost.ToString("yyyy-MM-dd").Trim)
                    splatnostnode.AppendChild(splatnostt)
                    dodfak.AppendChild(splatnostnode)

                    Dim udatnode As XmlElement = Doc.CreateElement("dat_uc")
                    Dim datutt As XmlText = Doc.CreateTextNode(Faktury.Item(i).DatUct.ToString("yyyy-MM-dd").Trim)
                    udatnode.AppendChild(datutt)
                    dodfak.AppendChild(udatnode)

                    ' For corrective documents, dat_uplatneni is written only when there is
                    ' exactly one linked document and its pairing symbol is positive. With two
                    ' linked documents, or none, the element is left out entirely. Every other
                    ' kind always gets it, from the sending or creation date.
                    Dim duplatneninode As XmlElement = Doc.CreateElement("dat_uplatneni")
                    Dim duplnedatutt As XmlText
                    Select Case DruhDokladu
                        Case NETCore.Doklady.Prijate.Enums.Druhy.OpravnyDanovyDoklad
                            If Faktury.Item(i).UplatneniDPHPolozky = 1 Then
                                If Val(Faktury.Item(i).ParovaciSymbol & "") > 0 Then
                                    duplnedatutt = Doc.CreateTextNode(Faktury.Item(i).UplatneniDPH.ToString("yyyy-MM-dd").Trim)
                                    duplatneninode.AppendChild(duplnedatutt)
                                    dodfak.AppendChild(duplatneninode)
                                End If
                            End If
                        Case Else
                            duplnedatutt = Doc.CreateTextNode(Faktury.Item(i).UplatneniDPH.ToString("yyyy-MM-dd").Trim)
                            duplatneninode.AppendChild(duplnedatutt)
                            dodfak.AppendChild(duplatneninode)
                    End Select

                    Dim ParovaciSymbol As XmlElement = Doc.CreateElement("ParSymbol")
                    ' ParSymbol appears only for a positive pairing symbol. Invoices carry 0 and
                    ' never get it.
                    If Faktury.Item(i).ParovaciSymbol > 0 Then
                        Dim ParovaciSymbolT As XmlText = Doc.CreateTextNode(Faktury.Item(i).ParovaciSymbol.ToString)
                        ParovaciSymbol.AppendChild(ParovaciSymbolT)
                        dodfak.AppendChild(ParovaciSymbol)
                    End If

                    Dim ksnode As XmlElement = Doc.CreateElement("ks")
                    Dim ksnodet As XmlText = Doc.CreateTextNode(Faktury.Item(i).KonstSymbol.Trim)
                    ksnode.AppendChild(ksnodet)
                    dodfak.AppendChild(ksnode)

                    Dim vsnode As XmlElement = Doc.CreateElement("vs")
                    Dim vsnodet As XmlText = Doc.CreateTextNode(Faktury.Item(i).VarSymbol.Trim)
                    vsnode.AppendChild(vsnodet)
                    dodfak.AppendChild(vsnode)

                    Dim poddnode As XmlElement = Doc.CreateElement("puvodniDoklad")
                    Dim poddnodet As XmlText = Doc.CreateTextNode(Faktury.Item(i).PuvodniDoklad.Trim)
                    poddnode.AppendChild(poddnodet)
                    dodfak.AppendChild(poddnode)


                    ' The payment code from SQL selects the account. Z1 and Z3 take the source
                    ' account; Z2, Z4, Z5, Z6 and anything else take the target account. For
                    ' example, a foreign document paid Z1 gets PEUR and a domestic one paid Z2
                    ' gets BAN.
                    Dim ucetnode As XmlElement = Doc.CreateElement("ucet")
                    Dim ucetnodet As XmlText
                    Select Case Faktury.Item(i).UhradaText
                        Case "Z1"
                            ucetnodet = Doc.CreateTextNode(ZdrojovyStatUcet)
                        Case "Z2"
                            ucetnodet = Doc.CreateTextNode(CibovyStatUcet)
                        Case "Z3"
                            ucetnodet = Doc.CreateTextNode(ZdrojovyStatUcet)
                        Case "Z4"
                            ucetnodet = Doc.CreateTextNode(CibovyStatUcet)
                        Case "Z5"
                            ucetnodet = Doc.CreateTextNode(CibovyStatUcet)
                        Case "Z6"
                            ucetnodet = Doc.CreateTextNode(CibovyStatUcet)
                        Case Else
                            ucetnodet = Doc.CreateTextNode(CibovyStatUcet)
                    End Select
                    ucetnode.AppendChild(ucetnodet)
                    dodfak.AppendChild(ucetnode)

                    ' The payment text follows the same code. SQL turns a missing or unlisted
                    ' payment form into Z6, so such documents are written as 'dobírkou'.
                    Dim uhrtextnode As XmlElement = Doc.CreateElement("uhrtext")
                    Dim uhrtextnodet As XmlText
                    Select Case Faktury.Item(i).UhradaText
                        Case "Z1"
                            uhrtextnodet = Doc.CreateTextNode("hotově")
                        Case "Z2"
                            uhrtextnodet = Doc.CreateTextNode("převodem")
                        Case "Z3"
                            uhrtextnodet = Doc.CreateTextNode("plat. kart.")
                        Case "Z4"
                            uhrtextnodet = Doc.CreateTextNode("zápočtem")
                        Case "Z5"
                            uhrtextnodet = Doc.CreateTextNode("složenkou")
                        Case "Z6"
                            uhrtextnodet = Doc.CreateTextNode("dobírkou")
                        Case Else
                            uhrtextnodet = Doc.CreateTextNode("převodem")
                    End Select
                    uhrtextnode.AppendChild(uhrtextnodet)
                    dodfak.AppendChild(uhrtextnode)

                    Dim cleneninode As XmlElement = Doc.CreateElement("cleneni")
                    Dim cleneninodet As XmlText
                    ' The VAT classification comes from settings, chosen by domestic or foreign
                    ' mode, and is the same for every document in the run rather than taken from
                    ' the query's region column.
                    If IsZahranicni Then
                        cleneninodet = Doc.CreateTextNode(Settings.Export.Money.Shared.CleneniDphZahranici(ExportType.MoneyPrijateFakturyXML))
                    Else
                        cleneninodet = Doc.CreateTextNode(Settings.Export.Money.Shared.CleneniDphTuzemsko(ExportType.MoneyPrijateFakturyXML))
                    End If
                    cleneninode.AppendChild(cleneninodet)
                    dodfak.AppendChild(cleneninode)


                    Dim predkontacenode As XmlElement = Doc.CreateElement("predkontac")
                    Dim predkontacenodet As XmlText = Doc.CreateTextNode(Faktury.Item(i).Predkontace.Trim)
                    predkontacenode.AppendChild(predkontacenodet)
                    dodfak.AppendChild(predkontacenode)

                    ' dobropis is 0 for invoices and 1 for corrective documents. For any other
                    ' kind the element is omitted.
                    Select Case DruhDokladu
                        Case NETCore.Doklady.Prijate.Enums.Druhy.Faktura
                            Dim dobropisnode As XmlElement = Doc.CreateElement("dobropis")
                            Dim dobropisnodet As XmlText = Doc.CreateTextNode("0")
                            dobropisnode.AppendChild(dobropisnodet)
                            dodfak.AppendChild(dobropisnode)
                        Case NETCore.Doklady.Prijate.Enums.Druhy.OpravnyDanovyDoklad
                            Dim dobropisnode As XmlElement = Doc.CreateElement("dobropis")
                            Dim dobropisnodet As XmlText = Doc.CreateTextNode("1")
                            dobropisnode.AppendChild(dobropisnodet)
                            dodfak.AppendChild(dobropisnode)
                    End Select

                    ' The two rates are written as the Faktura exposes them, without the
                    ' comma-to-dot replacement applied to the amounts that follow.
                    Dim sazbadphsniznode As XmlElement = Doc.CreateElement("sazbadphs")
                    Dim sazbadphsniznodet As XmlText = Doc.CreateTextNode(Faktury.Item(i).SazbaDphSnizena)
                    sazbadphsniznode.AppendChild(sazbadphsniznodet)
                    dodfak.AppendChild(sazbadphsniznode)

                    Dim sazbadphznode As XmlElement = Doc.CreateElement("sazbadphz")
                    Dim sazbadphznodet As XmlText = Doc.CreateTextNode(Faktury.Item(i).SazbaDphZakladni)
                    sazbadphznode.AppendChild(sazbadphznodet)
                    dodfak.AppendChild(sazbadphznode)

                    ' Each comma in an amount is replaced by a dot, so 1234,50 rendered under a
                    ' comma-decimal culture is written as 1234.50.
                    Dim zaklad0node As XmlElement = Doc.CreateElement("zaklad0")
                    Dim zaklad0nodet As XmlText = Doc.CreateTextNode(Microsoft.VisualBasic.Replace(Faktury.Item(i).ZakladDphNulova, ",", "."))
                    zaklad0node.AppendChild(zaklad0nodet)
                    dodfak.AppendChild(zaklad0node)

                    Dim zakladsnode As XmlElement = Doc.CreateElement("zaklads")
                    Dim zakladsnodet As XmlText = Doc.CreateTextNode(Microsoft.VisualBasic.Replace(Faktury.Item(i).ZakladDphSnizena, ",", "."))
                    zakladsnode.AppendChild(zakladsnodet)
                    dodfak.AppendChild(zakladsnode)

                    Dim zakladznode As XmlElement = Doc.CreateElement("zakladz")
                    Dim zakladznodet As XmlText = Doc.CreateTextNode(Microsoft.VisualBasic.Replace(Faktury.Item(i).ZakladDphZakladni, ",", "."))
                    zakladznode.AppendChild(zakladznodet)
                    dodfak.AppendChild(zakladznode)

                    Dim dphsnode As XmlElement = Doc.CreateElement("dphs")
                    Dim dphsnodet As XmlText = Doc.CreateTextNode(Microsoft.VisualBasic.Replace(Faktury.Item(i).DphSnizena, ",", "."))
                    dphsnode.AppendChild(dphsnodet)
                    dodfak.AppendChild(dphsnode)

                    Dim dphznode As XmlElement = Doc.CreateElement("dphz")
                    Dim dphznodet As XmlText = Doc.CreateTextNode(Microsoft.VisualBasic.Replace(Faktury.Item(i).DphZakladni, ",", "."))
                    dphznode.AppendChild(dphznodet)
                    dodfak.AppendChild(dphznode)

                    Dim celkemnode As XmlElement = Doc.CreateElement("celkem")
                    Dim celkemnodet As XmlText = Doc.CreateTextNode(Microsoft.VisualBasic.Replace(Faktury.Item(i).CenaCelkem, ",", "."))
                    celkemnode.AppendChild(celkemnodet)
                    dodfak.AppendChild(celkemnode)

                    ' typ comes from the SQL CASE on the document kind code: receivedInvoice or
                    ' receivedCorrectiveTax for the listed codes, and '--' for any other.
                    Dim typnode As XmlElement = Doc.CreateElement("typ")
                    Dim typnodet As XmlText = Doc.CreateTextNode(Faktury.Item(i).Typ)
                    typnode.AppendChild(typnodet)
                    dodfak.AppendChild(typnode)

                    ' Domestic exports still emit an empty mena element, so the element sequence
                    ' is the same in both modes. Only foreign exports fill in the foreign currency
                    ' code.
                    If IsZahranicni Then
                        Dim menanode As XmlElement = Doc.CreateElement("mena")
                        Dim menanodet As XmlText = Doc.CreateTextNode(Faktury.Item(i).Mena)
                        menanode.AppendChild(menanodet)
                        dodfak.AppendChild(menanode)
                    Else
                        Dim menanode As XmlElement = Doc.CreateElement("mena")
                        dodfak.AppendChild(menanode)
                    End If

                    ' mena_pocet and kurz are written as the Faktura exposes them, with no
                    ' comma-to-dot replacement.
                    Dim mena_pocetnode As XmlElement = Doc.CreateElement("mena_pocet")
                    Dim mena_pocetnodet As XmlText = Doc.CreateTextNode(Faktury.Item(i).MenaPocet)
                    mena_pocetnode.AppendChild(mena_pocetnodet)
                    dodfak.AppendChild(mena_pocetnode)

                    Dim kurznode As XmlElement = Doc.CreateElement("kurz")
                    Dim kurznodet As XmlText = Doc.CreateTextNode(Faktury.Item(i).Kurz)
                    kurznode.AppendChild(kurznodet)
                    dodfak.AppendChild(kurznode)

                    Dim vzaklad0node As XmlElement = Doc.CreateElement("vzaklad0")
                    Dim vzaklad0nodet As XmlText = Doc.CreateTextNode(Microsoft.VisualBasic.Replace(Faktury.Item(i).ZakladDphNulovaZ, ",", "."))
                    vzaklad0node.AppendChild(vzaklad0nodet)
                    dodfak.AppendChild(vzaklad0node)

                    Dim vzakladsnode As XmlElement = Doc.CreateElement("vzaklads")
                    Dim vzakladsnodet As XmlText = Doc.CreateTextNode(Microsoft.VisualBasic.Replace(Faktury.Item(i).ZakladDphSnizenaZ, ",", "."))
                    vzakladsnode.AppendChild(vzakladsnodet)
                    dodfak.AppendChild(vzakladsnode)

                    Dim vzakladznode As XmlElement = Doc.CreateElement("vzakladz")
                    ' When the exchange rate is exactly 1, vzakladz, and vcelkem further down, are
                    ' written as 0 instead of the foreign-currency amounts. Any other rate, for
                    ' example 25.3, writes the actual values.
                    If Faktury.Item(i).Kurz = 1 Then
                        Dim vzakladznodet As XmlText = Doc.CreateTextNode("0")
                        vzakladznode.AppendChild(vzakladznodet)
                        dodfak.AppendChild(vzakladznode)
                    Else
                        Dim vzakladznodet As XmlText = Doc.CreateTextNode(Microsoft.VisualBasic.Replace(Faktury.Item(i).ZakladDphZakladniZ, ",", "."))
                        vzakladznode.AppendChild(vzakladznodet)
                        dodfak.AppendChild(vzakladznode)
                    End If

                    Dim vdphsnode As XmlElement = Doc.CreateElement("vdphs")
                    Dim vdphsnodet As XmlText = Doc.CreateTextNode(Microsoft.VisualBasic.Replace(Faktury.Item(i).DphSnizenaZ, ",", "."))
                    vdphsnode.AppendChild(vdphsnodet)
                    dodfak.AppendChild(vdphsnode)

                    Dim vdphznode As XmlElement = Doc.CreateElement("vdphz")
                    Dim vdphznodet As XmlText = Doc.CreateTextNode(Microsoft.VisualBasic.Replace(Faktury.Item(i).DphZakladniZ, ",", "."))
                    vdphznode.AppendChild(vdphznodet)
                    dodfak.AppendChild(vdphznode)

                    ' Same exchange-rate rule as vzakladz: a rate of 1 writes vcelkem as 0.
                    If Faktury.Item(i).Kurz = 1 Then
                        Dim vcelkemnode As XmlElement = Doc.CreateElement("vcelkem")
                        Dim vcelkemnodet As XmlText = Doc.CreateTextNode("0")
                        vcelkemnode.AppendChild(vcelkemnodet)
                        dodfak.AppendChild(vcelkemnode)
                    Else
                        Dim vcelkemnode As XmlElement = Doc.CreateElement("vcelkem")
                        Dim vcelkemnodet As XmlText = Doc.CreateTextNode(Microsoft.VisualBasic.Replace(Faktury.Item(i).CenaCelkemZ, ",", "."))
                        vcelkemnode.AppendChild(vcelkemnodet)
                        dodfak.AppendChild(vcelkemnode)
                    End If


                    ' Supplier name, address and identifiers are written from the contact view as
                    ' read, trimmed, with empty text where the column was NULL.
                    Dim firmanode As XmlElement = Doc.CreateElement("firma")
                    Dim firmanodet As XmlText = Doc.CreateTextNode(Faktury.Item(i).Firma)
                    firmanode.AppendChild(firmanodet)
                    dodfak.AppendChild(firmanode)

                    Dim ulicenode As XmlElement = Doc.CreateElement("ulice")
                    Dim ulicenodet As XmlText = Doc.CreateTextNode(Faktury.Item(i).Ulice)
                    ulicenode.AppendChild(ulicenodet)
                    dodfak.AppendChild(ulicenode)

                    Dim mestonode As XmlElement = Doc.CreateElement("mesto")
                    Dim mestonodet As XmlText = Doc.CreateTextNode(Faktury.Item(i).Mesto)
                    mestonode.AppendChild(mestonodet)
                    dodfak.AppendChild(mestonode)

                    Dim pscnode As XmlElement = Doc.CreateElement("psc")
                    Dim pscnodet As XmlText = Doc.CreateTextNode(Faktury.Item(i).Psc)
                    pscnode.AppendChild(pscnodet)
                    dodfak.AppendChild(pscnode)

                    Dim zemenode As XmlElement = Doc.CreateElement("zeme")
                    Dim zemenodet As XmlText = Doc.CreateTextNode(Faktury.Item(i).Zeme)
                    zemenode.AppendChild(zemenodet)
                    dodfak.AppendChild(zemenode)

                    Dim iconode As XmlElement = Doc.CreateElement("ico")
                    Dim iconodet As XmlText = Doc.CreateTextNode(Faktury.Item(i).Ico)
                    iconode.AppendChild(iconodet)
                    dodfak.AppendChild(iconode)

                    Dim dicnode As XmlElement = Doc.CreateElement("dic")
                    Dim dicnodet As XmlText = Doc.CreateTextNode(Faktury.Item(i).Dic)
                    dicnode.AppendChild(dicnodet)
                    dodfak.AppendChild(dicnode)
                    ' Advancing i is the loop's only exit; without it the first document would be
                    ' processed forever.
                    i = i + 1
                End While

                ' The navigator lets the compiled transform read the in-memory document directly,
                ' without serialising it first.
                Dim Nav As XPathNavigator = Doc.CreateNavigator()

                Dim Transformator As New XslCompiledTransform()
                Dim Xslt As XmlReader


                ' The stylesheet text comes from settings: XsltDP for corrective documents and
                ' XsltFP for every other kind, including invoices.
                Select Case DruhDokladu
                    Case NETCore.Doklady.Prijate.Enums.Druhy.OpravnyDanovyDoklad
                        Xslt = XmlReader.Create(New StringReader(Settings.Export.Money.Shared.XsltDP))
                    Case Else
                        Xslt = XmlReader.Create(New StringReader(Settings.Export.Money.Shared.XsltFP))
                End Select


                Transformator.Load(Xslt)

                ' The transform writes into a StringWriter, so any XML declaration the stylesheet
                ' emits names utf-16 as its encoding.
                Dim sw As New StringWriter()
                Transformator.Transform(Nav, Nothing, sw)
                Dim xmlstring As String = sw.ToString
                ' These four replacements remove the utf-16 encoding attribute in each spacing
                ' variant, so <?xml version="1.0" encoding="utf-16"?> becomes <?xml version="1.0"
                ' ?>. A declaration with no encoding is read as UTF-8, which matches the bytes
                ' written below.
                xmlstring = xmlstring.Replace("encoding=""utf-16""", "")
                xmlstring = xmlstring.Replace("encoding =""utf-16""", "")
                xmlstring = xmlstring.Replace("encoding = ""utf-16""", "")
                xmlstring = xmlstring.Replace("encoding= ""utf-16""", "")

                ' FileMode.Create replaces any existing file at the path. The UTF-8 StreamWriter
                ' writes a byte-order mark before the content.
                Using result As System.IO.FileStream = New FileStream(File, FileMode.Create)
                Using resultSw As System.IO.StreamWriter = New System.IO.StreamWriter(result, System.Text.Encoding.UTF8)
                resultSw.Write(xmlstring)
                End Using
                End Using

                sw.Close()

                RaiseEvent WorkCompleted()

                Return New IxleZa.EDI.Export.Export.ExportResponse(True, "")
            Catch ex As Exception
                ' Any exception from SQL, date conversion, settings, the stylesheet or file I/O
                ' ends the export here. WorkCompleted is not raised, and the full exception text
                ' becomes the response message.
                Return New IxleZa.EDI.Export.Export.ExportResponse(False, ex.ToString)
            End Try


        End Function
    End Class

End Namespace
