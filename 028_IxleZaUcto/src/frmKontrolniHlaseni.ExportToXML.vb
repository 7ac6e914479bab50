' Builds one statement's XML export file and returns whether the export succeeded. ExportToXML
' runs a series of queries one after another over a single shared connection. Detail queries come
' from CtlA1, CtlA2, CtlA4, CtlB1 and CtlB2, per-rate sum queries from CtlA5 and CtlB3, and header
' and totals from the UCTO_Kontrolni_Hlaseni tables. Each reader is closed before the next one
' opens, and the rows are buffered in typed lists. VetaD, VetaP, the A and B sections and VetaC
' are then emitted under DPHKH1 in a fixed order. The form's IDKh is bound once as a parameter
' that the later queries and the closing UPDATE reuse, and the output path comes from substituting
' header values into the caller's template.
Partial Public Class frmKontrolniHlaseni
    Inherits Ixleza.Controls.IForm


    ''' <summary>
    ''' Builds the DPHKH1 XML for the statement IDKh and writes it to File, which is a name template
    ''' rather than a final path. All rows are read into lists first and the document is assembled
    ''' afterwards. Returns False when a DIC is shorter than two characters (with a message; then
    ''' neither the file is saved nor the UPDATE run) and when any other step fails (the error is
    ''' reported).
    ''' </summary>
    Public Function ExportToXML(ByVal File As String) As Boolean
        ' Declared outside the Try and set to Nothing so the Finally block can test it even when
        ' the failure comes before the first ExecuteReader.
        Dim rEx As SqlClient.SqlDataReader = Nothing

        Try
            Dim LcA1 As New List(Of DokladA1)
            Dim LcA2 As New List(Of DokladA2)
            Dim lcA4 As New List(Of DokladA4)
            Dim lcA5 As New List(Of DokladA5)
            Dim lcB1 As New List(Of DokladB1)
            Dim lcB2 As New List(Of DokladB2)
            Dim lcB3 As New List(Of DokladB3)
            Dim cmd2 As New SqlClient.SqlCommand
            cmd2.Connection = Core.NETCore.Database.Connection
            ' Both commands use Core.NETCore.Database.Connection, which must already be open;
            ' ExecuteReader on a closed connection throws and ends in the general handler.
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = Core.NETCore.Database.Connection
            cmd.CommandText = CtlA1.GetViewQuery()
            ' Each section's reader is closed before the next ExecuteReader, because a
            ' SqlConnection without multiple active result sets allows only one open reader at a
            ' time; moving an ExecuteReader ahead of the preceding Close would make it throw.
            rEx = cmd.ExecuteReader
            ' A1 rows are numbered purely by position starting from 1, so the third row read gets
            ' Cislo 3, which is later written out as c_radku.
            Dim cn As Integer = 1
            While rEx.Read

                Dim dA1 As New DokladA1
                dA1.Cislo = cn
                dA1.EvidencniCisloDokladu = Trim(rEx("Cislo_Dokladu") & "")
                ' Substring(2) drops the first two characters of the trimmed DIC, so "AB123"
                ' becomes "123" and a value of exactly two characters becomes empty. A NULL, empty
                ' or one-character DIC throws ArgumentOutOfRangeException, which the first Catch
                ' turns into the missing-DIC message.
                dA1.DicOdberatele = Trim(rEx("DIC") & "").Substring(2)
                ' The trimmed text is converted on assignment to the type of DUZP; the XML loop
                ' later renders it with the "dd.MM.yyyy" pattern.
                dA1.DUZP = Trim(rEx("Datum_ZdanPlneni") & "")
                dA1.KodPredmetuPlneni = Trim(rEx("Kod") & "")
                dA1.ZakladDane = Trim(rEx("Zaklad") & "")
                LcA1.Add(dA1)

                cn += 1
            End While
            rEx.Close()
            cmd.CommandText = CtlA2.GetViewQuery(1)
            rEx = cmd.ExecuteReader
            ' A2 numbering restarts at 1 but is only a fallback: a non-empty Poradi is used
            ' instead. The counter advances on every row, so a third row with empty Poradi gets 3
            ' even if the earlier rows took their own Poradi values.
            cn = 1
            While rEx.Read

                Dim dA2 As New DokladA2
                If Trim(rEx("Poradi") & "") = "" Then
                    dA2.Cislo = cn
                Else
                    dA2.Cislo = Trim(rEx("Poradi"))
                End If

                dA2.EvidencniCisloDokladu = Trim(rEx("Cislo_Dokladu") & "")
                ' VatID gets the same two-character strip as the other DIC fields, so a short DIC
                ' here also aborts the whole export.
                dA2.VatID = Trim(rEx("DIC") & "").Substring(2)
                dA2.DPPD = Trim(rEx("DPPD") & "")
                dA2.KodStatu = Trim(rEx("ZkratkaStat") & "")
                ' "& """ turns a NULL amount into an empty attribute instead of raising on DBNull.
                ' Slot 1 takes the zero-rate base and its tax computed at 21 %, the grid's "Daň 1
                ' (dopočtená)".
                dA2.ZakladDane1 = rEx("Zaklad0") & ""
                ' Slots 2 and 3 take the 15 and 10 columns, the same slot order the per-rate sums
                ' below use.
                dA2.ZakladDane2 = rEx("Zaklad15") & ""
                dA2.ZakladDane3 = rEx("Zaklad10") & ""
                dA2.Dan1 = rEx("Dan0") & ""
                dA2.Dan2 = rEx("Dan15") & ""
                dA2.Dan3 = rEx("Dan10") & ""
                LcA2.Add(dA2)

                cn += 1
            End While
            rEx.Close()

            cmd.CommandText = CtlA4.GetViewQuery()
            rEx = cmd.ExecuteReader
            ' The A4, B1 and B2 counters start at 0, unlike A1 and A2, so a fallback-numbered
            ' first row is written with c_radku 0 and the third with 2.
            cn = 0
            While rEx.Read
                Dim d4 As New DokladA4
                If Trim(rEx("Poradi") & "") = "" Then
                    d4.Cislo = cn
                Else
                    d4.Cislo = Trim(rEx("Poradi"))
                End If

                d4.EvidencniCisloDokladu = Trim(rEx("Cislo_Dokladu") & "")
                d4.DicOdberatele = Trim(rEx("DIC") & "").Substring(2)
                ' The A4 date is read from Datum_ZdanPlneni but stored in the DPPD field and
                ' written out as dppd.
                d4.DPPD = Trim(rEx("Datum_ZdanPlneni") & "")
                d4.KodRezimuPlneni = Trim(rEx("Kod") & "")
                d4.zDph44 = Trim(rEx("ZDPH") & "")
                d4.Zaklad1 = rEx("Zaklad21") & ""
                d4.Zaklad2 = rEx("Zaklad15") & ""
                d4.Zaklad3 = rEx("Zaklad10") & ""
                d4.Dan1 = rEx("Dan21") & ""
                d4.Dan2 = rEx("Dan15") & ""
                d4.Dan3 = rEx("Dan10") & ""
                lcA4.Add(d4)

                cn += 1
            End While
            rEx.Close()

            ' The A5 query returns rows per rate, and they are folded into a single DokladA5 whose
            ' three slots are filled by rate, so only one A5 record is ever built.
            cmd.CommandText = CtlA5.GetViewQuerySum()
            rEx = cmd.ExecuteReader
            Dim sumA5 As New DokladA5
            cn = 0
            While rEx.Read
                ' The rate is compared as text, so the match depends on how the value converts to
                ' a string. Under a culture with a comma decimal separator, a rate rendered as
                ' "21,00" lands in slot 1, while one rendered as "21.00" or "21" matches no branch
                ' and its amounts are dropped. Rates other than these three are ignored, and a
                ' later row with the same rate overwrites an earlier one.
                Dim jm As String = rEx("Sazba") & ""
                If jm = "10,00" Then
                    sumA5.Zaklad3 = rEx("Zaklad") & ""
                    sumA5.Dan3 = rEx("Dan") & ""
                ElseIf jm = "15,00" Then
                    sumA5.Zaklad2 = rEx("Zaklad") & ""
                    sumA5.Dan2 = rEx("Dan") & ""
                ElseIf jm = "21,00" Then
                    sumA5.Zaklad1 = rEx("Zaklad") & ""
                    sumA5.Dan1 = rEx("Dan") & ""
                End If
            End While
            ' The sum record is added even when the query returned no rows, so exactly one VetaA5
            ' element is always written, carrying whatever DokladA5 holds for unset slots.
            lcA5.Add(sumA5)
            rEx.Close()
            cmd.CommandText = CtlB1.GetViewQuery(1)
            rEx = cmd.ExecuteReader
            cn = 0
            While rEx.Read

                Dim dB1 As New DokladB1
                ' B1 uses the plain position counter with no Poradi override, starting at 0.
                dB1.Cislo = cn
                dB1.EvidencniCisloDokladu = Trim(rEx("Cislo_Dokladu") & "")
                dB1.DIC = Trim(rEx("DIC") & "").Substring(2)
                ' Here the DUZP field is filled from the DPPD column, not from Datum_ZdanPlneni as
                ' in A1.
                dB1.DUZP = Trim(rEx("DPPD") & "")
                dB1.KodPredmetuPlneni = Trim(rEx("Kod") & "")
                dB1.Zaklad1 = rEx("Zaklad21") & ""
                dB1.Zaklad2 = rEx("Zaklad15") & ""
                dB1.Zaklad3 = rEx("Zaklad10") & ""
                dB1.Dan1 = rEx("Dan21") & ""
                dB1.Dan2 = rEx("Dan15") & ""
                dB1.Dan3 = rEx("Dan10") & ""
                lcB1.Add(dB1)
                cn += 1
            End While
            rEx.Close()
            cmd.CommandText = CtlB2.GetViewQuery()
            rEx = cmd.ExecuteReader
            cn = 0
            While rEx.Read

                Dim dB2 As New DokladB2
                If Trim(rEx("Poradi") & "") = "" Then
                    dB2.Cislo = cn
                Else
                    dB2.Cislo = Trim(rEx("Poradi"))
                End If
                dB2.EvidencniCisloDokladu = Trim(rEx("Cislo_Dokladu") & "")
                dB2.DIC = Trim(rEx("DIC") & "").Substring(2)
                dB2.DPPD = Trim(rEx("DPPD") & "")
                dB2.zDph44 = Trim(rEx("ZDPH") & "")
                dB2.Pomer = Trim(rEx("Pomer") & "")
                dB2.Zaklad1 = rEx("Zaklad21") & ""
                dB2.Zaklad2 = rEx("Zaklad15") & ""
                dB2.Zaklad3 = rEx("Zaklad10") & ""
                dB2.Dan1 = rEx("Dan21") & ""
                dB2.Dan2 = rEx("Dan15") & ""
                dB2.Dan3 = rEx("Dan10") & ""
                lcB2.Add(dB2)
                cn += 1
            End While
            rEx.Close()


            ' B3 mirrors A5: one summary record is assembled from the per-rate rows using the same
            ' text comparison, so exactly one VetaB3 element is always written.
            cmd.CommandText = CtlB3.GetViewQuerySum()
            rEx = cmd.ExecuteReader
            Dim sumB3 As New DokladB3
            cn = 0
            While rEx.Read

                Dim jm As String = rEx("Sazba") & ""
                If jm = "10,00" Then
                    sumB3.Zaklad3 = rEx("Zaklad") & ""
                    sumB3.Dan3 = rEx("Dan") & ""
                ElseIf jm = "15,00" Then
                    sumB3.Zaklad2 = rEx("Zaklad") & ""
                    sumB3.Dan2 = rEx("Dan") & ""
                ElseIf jm = "21,00" Then
                    sumB3.Zaklad1 = rEx("Zaklad") & ""
                    sumB3.Dan1 = rEx("Dan") & ""
                End If
            End While
            lcB3.Add(sumB3)
            rEx.Close()

            ' XML building starts only after every section reader is closed. Element order in the
            ' file follows the order of the AppendChild calls below: D, P, A1, A2, A4, A5, B1, B2,
            ' B3, then C.
            Dim xdoc As New Xml.XmlDocument
            Dim xdec As Xml.XmlDeclaration
            ' Declaring UTF-8 here makes XmlDocument.Save write the file in that encoding; passing
            ' Nothing for standalone leaves that attribute out of the declaration.
            xdec = xdoc.CreateXmlDeclaration("1.0", "UTF-8", Nothing)
            xdoc.AppendChild(xdec)
            Dim xelPis As Xml.XmlElement
            Dim xeaPis As Xml.XmlAttribute

            xelPis = xdoc.CreateElement("Pisemnost")
            xeaPis = xdoc.CreateAttribute("nazevSW")
            xeaPis.Value = "Ixleza 7"
            xelPis.Attributes.Append(xeaPis)
            xeaPis = xdoc.CreateAttribute("verzeSW")
            ' verzeSW carries the running application's assembly version in its ToString form, so
            ' it follows whatever version the build is stamped with.
            xeaPis.Value = My.Application.Info.Version.ToString
            xelPis.Attributes.Append(xeaPis)
            xdoc.AppendChild(xelPis)

            Dim xelHe As Xml.XmlNode

            xelHe = xdoc.CreateElement("DPHKH1")
            xeaPis = xdoc.CreateAttribute("verzePis")
            xeaPis.Value = "01.02"
            xelHe.Attributes.Append(xeaPis)
            xelPis.AppendChild(xelHe)

            'veta d
            cmd.CommandText = "select * from UCTO_Kontrolni_Hlaseni where ID = @IDKh"
            ' The parameter added here stays in cmd.Parameters for the rest of the method, so the
            ' VetaC query and the final UPDATE reuse @IDKh and must not add it again.
            cmd.Parameters.AddWithValue("@IDKh", IDKh)
            rEx = cmd.ExecuteReader
            ' If no header row exists, File keeps its template text and the first field read for
            ' VetaD throws because the reader has no current row; the general handler then reports
            ' it.
            If rEx.Read Then
                ' Each Replace swaps every case-sensitive occurrence of its token, one step after
                ' another, so a template "DIC_ROK.xml" with DIC "AB12" and Rok "9" becomes
                ' "AB12_9.xml". Because the steps run in order, text inserted by an earlier step
                ' can itself be matched by a later token. The full DIC, including its first two
                ' characters, goes into the name.
                File = Replace(File, "DIC", Trim(rEx("DIC") & ""))
                File = Replace(File, "CISLO", Trim(rEx("Cislo_Jed_Vyzvy") & ""))
                File = Replace(File, "ROK", Trim(rEx("Rok") & ""))
                File = Replace(File, "MESIC", Trim(rEx("Mesic") & ""))
                File = Replace(File, "DRUH", Trim(rEx("Druh_Kont_Hlaseni") & ""))
            End If

            Dim xelVD, xelVP, xelVA1, xelVA2, xelVA4, xelVA5, xelVB1, xelVB2, xeb3, xelVC As Xml.XmlNode
            Dim xeaAttd, xeaAttp, xeaAtta1, xeaAtta2, xeaAtta4, xeaAtta5, xeaAttb1, xeaAttb2, xeaAttb3 As Xml.XmlAttribute
            ' The same header row, still current on rEx, feeds both VetaD and VetaP; the reader is
            ' closed only after VetaP is complete.
            xelVD = xdoc.CreateElement("VetaD")

            ' Every value gets its own attribute object from CreateAttribute; the variable is only
            ' a holder reused across them, and the same pattern runs through all the elements
            ' below.
            xeaAttd = xdoc.CreateAttribute("c_jed_vyzvy")
            xeaAttd.Value = Trim(rEx("Cislo_Jed_Vyzvy") & "")
            xelVD.Attributes.Append(xeaAttd)

            xeaAttd = xdoc.CreateAttribute("ctvrt")
            xeaAttd.Value = Trim(rEx("Ctvrtleti") & "")
            xelVD.Attributes.Append(xeaAttd)

            xeaAttd = xdoc.CreateAttribute("d_poddp")
            xeaAttd.Value = Trim(rEx("Datum_Vyhotoveni") & "")
            xelVD.Attributes.Append(xeaAttd)

            xeaAttd = xdoc.CreateAttribute("d_zjist")
            xeaAttd.Value = Trim(rEx("Datum_Nasledneho") & "")
            xelVD.Attributes.Append(xeaAttd)

            xeaAttd = xdoc.CreateAttribute("dokument")
            xeaAttd.Value = "KH1"
            xelVD.Attributes.Append(xeaAttd)

            xeaAttd = xdoc.CreateAttribute("k_uladis")
            xeaAttd.Value = "DPH"
            xelVD.Attributes.Append(xeaAttd)

            xeaAttd = xdoc.CreateAttribute("khdph_forma")
            xeaAttd.Value = Trim(rEx("Druh_Kont_Hlaseni") & "")
            xelVD.Attributes.Append(xeaAttd)

            xeaAttd = xdoc.CreateAttribute("mesic")
            xeaAttd.Value = Trim(rEx("Mesic") & "")
            xelVD.Attributes.Append(xeaAttd)

            xeaAttd = xdoc.CreateAttribute("rok")
            xeaAttd.Value = Trim(rEx("Rok") & "")
            xelVD.Attributes.Append(xeaAttd)

            xeaAttd = xdoc.CreateAttribute("vyzva_odp")
            xeaAttd.Value = Trim(rEx("Odpoved_Na_Vyzvu") & "")
            xelVD.Attributes.Append(xeaAttd)

            xelHe.AppendChild(xelVD)

            'veta p
            xelVP = xdoc.CreateElement("VetaP")

            xeaAttp = xdoc.CreateAttribute("c_orient")
            xeaAttp.Value = Trim(rEx("Cislo_Orientacni") & "")
            xelVP.Attributes.Append(xeaAttp)

            xeaAttp = xdoc.CreateAttribute("c_pop")
            xeaAttp.Value = Trim(rEx("Cislo_Popisne") & "")
            xelVP.Attributes.Append(xeaAttp)

            xeaAttp = xdoc.CreateAttribute("c_pracufo")
            xeaAttp.Value = Trim(rEx("Uzemni_Pracoviste") & "")
            xelVP.Attributes.Append(xeaAttp)

            xeaAttp = xdoc.CreateAttribute("c_telef")
            xeaAttp.Value = Trim(rEx("Telefon") & "")
            xelVP.Attributes.Append(xeaAttp)

            xeaAttp = xdoc.CreateAttribute("c_ufo")
            xeaAttp.Value = Trim(rEx("Cislo_Fin_Uradu") & "")
            xelVP.Attributes.Append(xeaAttp)

            xeaAttp = xdoc.CreateAttribute("dic")
            ' The header DIC gets the same two-character strip as the document DICs, so a short
            ' DIC on the statement itself also brings up the missing-DIC message.
            xeaAttp.Value = Trim(rEx("DIC") & "").Substring(2)
            xelVP.Attributes.Append(xeaAttp)

            xeaAttp = xdoc.CreateAttribute("email")
            xeaAttp.Value = Trim(rEx("Email") & "")
            xelVP.Attributes.Append(xeaAttp)

            xeaAttp = xdoc.CreateAttribute("id_dats")
            xeaAttp.Value = Trim(rEx("ID_Dat_Schranky") & "")
            xelVP.Attributes.Append(xeaAttp)

            xeaAttp = xdoc.CreateAttribute("jmeno")
            xeaAttp.Value = Trim(rEx("Jmeno_Fyz_Osoby") & "")
            xelVP.Attributes.Append(xeaAttp)

            xeaAttp = xdoc.CreateAttribute("naz_obce")
            xeaAttp.Value = Trim(rEx("Mesto") & "")
            xelVP.Attributes.Append(xeaAttp)
            xeaAttp = xdoc.CreateAttribute("opr_jmeno")
            xeaAttp.Value = Trim(rEx("Jmeno_Oprav_Osoby") & "")
            xelVP.Attributes.Append(xeaAttp)

            xeaAttp = xdoc.CreateAttribute("opr_postaveni")
            xeaAttp.Value = Trim(rEx("Vztah_Prav_Osobe") & "")
            xelVP.Attributes.Append(xeaAttp)

            xeaAttp = xdoc.CreateAttribute("opr_prijmeni")
            xeaAttp.Value = Trim(rEx("Prijmeni_Oprav_Osoby") & "")
            xelVP.Attributes.Append(xeaAttp)

            xeaAttp = xdoc.CreateAttribute("prijmeni")
            xeaAttp.Value = Trim(rEx("Prijmeni_Fyz_Osoby") & "")
            xelVP.Attributes.Append(xeaAttp)

            xeaAttp = xdoc.CreateAttribute("psc")
            xeaAttp.Value = Trim(rEx("PSC") & "")
            xelVP.Attributes.Append(xeaAttp)

            xeaAttp = xdoc.CreateAttribute("sest_jmeno")
            xeaAttp.Value = Trim(rEx("Jmeno_Sest_Osoby") & "")
            xelVP.Attributes.Append(xeaAttp)

            xeaAttp = xdoc.CreateAttribute("sest_prijmeni")
            xeaAttp.Value = Trim(rEx("Prijmeni_Sest_Osoby") & "")
            xelVP.Attributes.Append(xeaAttp)

            xeaAttp = xdoc.CreateAttribute("sest_telef")
            xeaAttp.Value = Trim(rEx("Tel_Sest_Osoby") & "")
            xelVP.Attributes.Append(xeaAttp)

            xeaAttp = xdoc.CreateAttribute("stat")
            xeaAttp.Value = Trim(rEx("Stat") & "")
            xelVP.Attributes.Append(xeaAttp)

            xeaAttp = xdoc.CreateAttribute("titul")
            xeaAttp.Value = Trim(rEx("Titul") & "")
            xelVP.Attributes.Append(xeaAttp)

            xeaAttp = xdoc.CreateAttribute("typ_ds")
            xeaAttp.Value = Trim(rEx("Typ_Dan_Subj") & "")
            xelVP.Attributes.Append(xeaAttp)

            xeaAttp = xdoc.CreateAttribute("ulice")
            xeaAttp.Value = Trim(rEx("Ulice") & "")
            xelVP.Attributes.Append(xeaAttp)

            xeaAttp = xdoc.CreateAttribute("zast_dat_nar")
            xeaAttp.Value = Trim(rEx("Datum_Narozeni") & "")
            xelVP.Attributes.Append(xeaAttp)

            xeaAttp = xdoc.CreateAttribute("zast_ev_cislo")
            xeaAttp.Value = Trim(rEx("Cislo_Evid_Poradce") & "")
            xelVP.Attributes.Append(xeaAttp)

            xeaAttp = xdoc.CreateAttribute("zast_ic")
            xeaAttp.Value = Trim(rEx("ICO") & "")
            xelVP.Attributes.Append(xeaAttp)

            xeaAttp = xdoc.CreateAttribute("zast_jmeno")
            xeaAttp.Value = Trim(rEx("Jmeno_Pod_Osoby") & "")
            xelVP.Attributes.Append(xeaAttp)

            xeaAttp = xdoc.CreateAttribute("zast_kod")
            xeaAttp.Value = Trim(rEx("Kod_Pod_Osoby") & "")
            xelVP.Attributes.Append(xeaAttp)

            xeaAttp = xdoc.CreateAttribute("zast_nazev")
            xeaAttp.Value = Trim(rEx("Jmeno_Prav_Osoby") & "")
            xelVP.Attributes.Append(xeaAttp)

            xeaAttp = xdoc.CreateAttribute("zast_prijmeni")
            xeaAttp.Value = Trim(rEx("Prijmeni_Pod_Osoby") & "")
            xelVP.Attributes.Append(xeaAttp)

            xeaAttp = xdoc.CreateAttribute("zast_typ")
            xeaAttp.Value = Trim(rEx("Typ_Pod_Osoby") & "")
            xelVP.Attributes.Append(xeaAttp)

            xeaAttp = xdoc.CreateAttribute("zkrobchjm")
            xeaAttp.Value = Trim(rEx("Jmeno_Prav_Osoby_Obchodni") & "")
            xelVP.Attributes.Append(xeaAttp)
            xelHe.AppendChild(xelVP)
            ' Closing here frees the connection for the VetaC query; the A and B sections below
            ' are built only from the buffered lists and run no SQL.
            rEx.Close()


            'veta a1
            For Each dA1 As DokladA1 In LcA1
                ' One VetaA1 is written per buffered row, in the order the query returned them;
                ' Cislo becomes the c_radku text through implicit conversion.
                xelVA1 = xdoc.CreateElement("VetaA1")
                xeaAtta1 = xdoc.CreateAttribute("c_radku")
                xeaAtta1.Value = dA1.Cislo
                xelVA1.Attributes.Append(xeaAtta1)
                xeaAtta1 = xdoc.CreateAttribute("dic_odb")
                xeaAtta1.Value = dA1.DicOdberatele
                xelVA1.Attributes.Append(xeaAtta1)
                xeaAtta1 = xdoc.CreateAttribute("duzp")
                xeaAtta1.Value = dA1.DUZP.ToString("dd.MM.yyyy")
                xelVA1.Attributes.Append(xeaAtta1)
                xeaAtta1 = xdoc.CreateAttribute("c_evid_dd")
                xeaAtta1.Value = dA1.EvidencniCisloDokladu
                xelVA1.Attributes.Append(xeaAtta1)
                xeaAtta1 = xdoc.CreateAttribute("kod_pred_pl")
                xeaAtta1.Value = dA1.KodPredmetuPlneni
                xelVA1.Attributes.Append(xeaAtta1)
                xeaAtta1 = xdoc.CreateAttribute("zakl_dane1")
                xeaAtta1.Value = dA1.ZakladDane
                xelVA1.Attributes.Append(xeaAtta1)
                xelHe.AppendChild(xelVA1)
            Next

            'veta a2
            For Each dA2 As DokladA2 In LcA2
                ' A2 writes its stripped DIC as vatid_dod and the country code as k_stat, next to
                ' the three base and three tax slots.
                xelVA2 = xdoc.CreateElement("VetaA2")
                xeaAtta2 = xdoc.CreateAttribute("c_radku")
                xeaAtta2.Value = dA2.Cislo
                xelVA2.Attributes.Append(xeaAtta2)
                xeaAtta2 = xdoc.CreateAttribute("dppd")
                xeaAtta2.Value = dA2.DPPD.ToString("dd.MM.yyyy")
                xelVA2.Attributes.Append(xeaAtta2)
                xeaAtta2 = xdoc.CreateAttribute("c_evid_dd")
                xeaAtta2.Value = dA2.EvidencniCisloDokladu
                xelVA2.Attributes.Append(xeaAtta2)
                xeaAtta2 = xdoc.CreateAttribute("vatid_dod")
                xeaAtta2.Value = dA2.VatID
                xelVA2.Attributes.Append(xeaAtta2)
                xeaAtta2 = xdoc.CreateAttribute("zakl_dane1")
                xeaAtta2.Value = dA2.ZakladDane1
                xelVA2.Attributes.Append(xeaAtta2)
                xeaAtta2 = xdoc.CreateAttribute("zakl_dane2")
                xeaAtta2.Value = dA2.ZakladDane2
                xelVA2.Attributes.Append(xeaAtta2)
                xeaAtta2 = xdoc.CreateAttribute("zakl_dane3")
                xeaAtta2.Value = dA2.ZakladDane3
                xelVA2.Attributes.Append(xeaAtta2)
                xeaAtta2 = xdoc.CreateAttribute("dan1")
                xeaAtta2.Value = dA2.Dan1
                xelVA2.Attributes.Append(xeaAtta2)
                xeaAtta2 = xdoc.CreateAttribute("dan2")
                xeaAtta2.Value = dA2.Dan2
                xelVA2.Attributes.Append(xeaAtta2)
                xeaAtta2 = xdoc.CreateAttribute("dan3")
                xeaAtta2.Value = dA2.Dan3
                xelVA2.Attributes.Append(xeaAtta2)
                xeaAtta2 = xdoc.CreateAttribute("k_stat")
                xeaAtta2.Value = dA2.KodStatu
                xelVA2.Attributes.Append(xeaAtta2)
                xelHe.AppendChild(xelVA2)
            Next
            'veta a4
            For Each dA4 As DokladA4 In lcA4
                ' A4 writes the per-slot amounts together with the zdph_44 and kod_rezim_pl codes
                ' taken from the ZDPH and Kod columns.
                xelVA4 = xdoc.CreateElement("VetaA4")
                xeaAtta4 = xdoc.CreateAttribute("c_radku")
                xeaAtta4.Value = dA4.Cislo
                xelVA4.Attributes.Append(xeaAtta4)
                xeaAtta4 = xdoc.CreateAttribute("dppd")
                xeaAtta4.Value = dA4.DPPD.ToString("dd.MM.yyyy")
                xelVA4.Attributes.Append(xeaAtta4)
                xeaAtta4 = xdoc.CreateAttribute("c_evid_dd")
                xeaAtta4.Value = dA4.EvidencniCisloDokladu
                xelVA4.Attributes.Append(xeaAtta4)
                xeaAtta4 = xdoc.CreateAttribute("dic_odb")
                xeaAtta4.Value = dA4.DicOdberatele
                xelVA4.Attributes.Append(xeaAtta4)
                xeaAtta4 = xdoc.CreateAttribute("zakl_dane1")
                xeaAtta4.Value = dA4.Zaklad1
                xelVA4.Attributes.Append(xeaAtta4)
                xeaAtta4 = xdoc.CreateAttribute("zakl_dane2")
                xeaAtta4.Value = dA4.Zaklad2
                xelVA4.Attributes.Append(xeaAtta4)
                xeaAtta4 = xdoc.CreateAttribute("zakl_dane3")
                xeaAtta4.Value = dA4.Zaklad3
                xelVA4.Attributes.Append(xeaAtta4)
                xeaAtta4 = xdoc.CreateAttribute("dan1")
                xeaAtta4.Value = dA4.Dan1
                xelVA4.Attributes.Append(xeaAtta4)
                xeaAtta4 = xdoc.CreateAttribute("dan2")
                xeaAtta4.Value = dA4.Dan2
                xelVA4.Attributes.Append(xeaAtta4)
                xeaAtta4 = xdoc.CreateAttribute("dan3")
                xeaAtta4.Value = dA4.Dan3
                xelVA4.Attributes.Append(xeaAtta4)
                xeaAtta4 = xdoc.CreateAttribute("zdph_44")
                xeaAtta4.Value = dA4.zDph44
                xelVA4.Attributes.Append(xeaAtta4)
                xeaAtta4 = xdoc.CreateAttribute("kod_rezim_pl")
                xeaAtta4.Value = dA4.KodRezimuPlneni
                xelVA4.Attributes.Append(xeaAtta4)

                xelHe.AppendChild(xelVA4)
            Next
            'veta a5
            For Each dA5 As DokladA5 In lcA5
                ' This loop runs once, since lcA5 holds only the single sum record; VetaA5 carries
                ' no c_radku.
                xelVA5 = xdoc.CreateElement("VetaA5")
                xeaAtta5 = xdoc.CreateAttribute("zakl_dane1")
                xeaAtta5.Value = dA5.Zaklad1
                xelVA5.Attributes.Append(xeaAtta5)
                xeaAtta5 = xdoc.CreateAttribute("zakl_dane2")
                xeaAtta5.Value = dA5.Zaklad2
                xelVA5.Attributes.Append(xeaAtta5)
                xeaAtta5 = xdoc.CreateAttribute("zakl_dane3")
                xeaAtta5.Value = dA5.Zaklad3
                xelVA5.Attributes.Append(xeaAtta5)
                xeaAtta5 = xdoc.CreateAttribute("dan1")
                xeaAtta5.Value = dA5.Dan1
                xelVA5.Attributes.Append(xeaAtta5)
                xeaAtta5 = xdoc.CreateAttribute("dan2")
                xeaAtta5.Value = dA5.Dan2
                xelVA5.Attributes.Append(xeaAtta5)
                xeaAtta5 = xdoc.CreateAttribute("dan3")
                xeaAtta5.Value = dA5.Dan3
                xelVA5.Attributes.Append(xeaAtta5)
                xelHe.AppendChild(xelVA5)
            Next


            'veta b1
            For Each dB1 As DokladB1 In lcB1
                ' B1 writes its stripped DIC as dic_dod and its DPPD-based date as duzp.
                xelVB1 = xdoc.CreateElement("VetaB1")
                xeaAttb1 = xdoc.CreateAttribute("c_radku")
                xeaAttb1.Value = dB1.Cislo
                xelVB1.Attributes.Append(xeaAttb1)
                xeaAttb1 = xdoc.CreateAttribute("c_evid_dd")
                xeaAttb1.Value = dB1.EvidencniCisloDokladu
                xelVB1.Attributes.Append(xeaAttb1)
                xeaAttb1 = xdoc.CreateAttribute("dan1")
                xeaAttb1.Value = dB1.Dan1
                xelVB1.Attributes.Append(xeaAttb1)
                xeaAttb1 = xdoc.CreateAttribute("dan2")
                xeaAttb1.Value = dB1.Dan2
                xelVB1.Attributes.Append(xeaAttb1)
                xeaAttb1 = xdoc.CreateAttribute("dan3")
                xeaAttb1.Value = dB1.Dan3
                xelVB1.Attributes.Append(xeaAttb1)
                xeaAttb1 = xdoc.CreateAttribute("dic_dod")
                xeaAttb1.Value = dB1.DIC
                xelVB1.Attributes.Append(xeaAttb1)
                xeaAttb1 = xdoc.CreateAttribute("duzp")
                xeaAttb1.Value = dB1.DUZP.ToString("dd.MM.yyyy")
                xelVB1.Attributes.Append(xeaAttb1)
                xeaAttb1 = xdoc.CreateAttribute("kod_pred_pl")
                xeaAttb1.Value = dB1.KodPredmetuPlneni
                xelVB1.Attributes.Append(xeaAttb1)

                xeaAttb1 = xdoc.CreateAttribute("zakl_dane1")
                xeaAttb1.Value = dB1.Zaklad1
                xelVB1.Attributes.Append(xeaAttb1)

                xeaAttb1 = xdoc.CreateAttribute("zakl_dane2")
                xeaAttb1.Value = dB1.Zaklad2
                xelVB1.Attributes.Append(xeaAttb1)

                xeaAttb1 = xdoc.CreateAttribute("zakl_dane3")
                xeaAttb1.Value = dB1.Zaklad3
                xelVB1.Attributes.Append(xeaAttb1)

                xelHe.AppendChild(xelVB1)
            Next
            'veta b2

            For Each dB2 As DokladB2 In lcB2
                ' B2 carries the Pomer text as pomer and zdph_44, alongside the same amount slots
                ' as B1.
                xelVB2 = xdoc.CreateElement("VetaB2")
                xeaAttb2 = xdoc.CreateAttribute("c_radku")
                xeaAttb2.Value = dB2.Cislo
                xelVB2.Attributes.Append(xeaAttb2)
                xeaAttb2 = xdoc.CreateAttribute("dppd")
                xeaAttb2.Value = dB2.DPPD.ToString("dd.MM.yyyy")
                xelVB2.Attributes.Append(xeaAttb2)

                xeaAttb2 = xdoc.CreateAttribute("c_evid_dd")
                xeaAttb2.Value = dB2.EvidencniCisloDokladu
                xelVB2.Attributes.Append(xeaAttb2)

                xeaAttb2 = xdoc.CreateAttribute("dic_dod")
                xeaAttb2.Value = dB2.DIC
                xelVB2.Attributes.Append(xeaAttb2)


                xeaAttb2 = xdoc.CreateAttribute("pomer")
                xeaAttb2.Value = dB2.Pomer
                xelVB2.Attributes.Append(xeaAttb2)

                xeaAttb2 = xdoc.CreateAttribute("zakl_dane1")
                xeaAttb2.Value = dB2.Zaklad1
                xelVB2.Attributes.Append(xeaAttb2)

                xeaAttb2 = xdoc.CreateAttribute("zakl_dane2")
                xeaAttb2.Value = dB2.Zaklad2
                xelVB2.Attributes.Append(xeaAttb2)

                xeaAttb2 = xdoc.CreateAttribute("zakl_dane3")
                xeaAttb2.Value = dB2.Zaklad3
                xelVB2.Attributes.Append(xeaAttb2)
                xeaAttb2 = xdoc.CreateAttribute("dan1")
                xeaAttb2.Value = dB2.Dan1
                xelVB2.Attributes.Append(xeaAttb2)

                xeaAttb2 = xdoc.CreateAttribute("dan2")
                xeaAttb2.Value = dB2.Dan2
                xelVB2.Attributes.Append(xeaAttb2)

                xeaAttb2 = xdoc.CreateAttribute("dan3")
                xeaAttb2.Value = dB2.Dan3
                xelVB2.Attributes.Append(xeaAttb2)

                xeaAttb2 = xdoc.CreateAttribute("zdph_44")
                xeaAttb2.Value = dB2.zDph44
                xelVB2.Attributes.Append(xeaAttb2)

                xelHe.AppendChild(xelVB2)
            Next

            'veta b3

            For Each dB3 As DokladB3 In lcB3
                ' Single iteration over the one B3 sum record.
                xeb3 = xdoc.CreateElement("VetaB3")
                xeaAttb3 = xdoc.CreateAttribute("zakl_dane1")
                xeaAttb3.Value = dB3.Zaklad1
                xeb3.Attributes.Append(xeaAttb3)
                xeaAttb3 = xdoc.CreateAttribute("zakl_dane2")
                xeaAttb3.Value = dB3.Zaklad2
                xeb3.Attributes.Append(xeaAttb3)
                xeaAttb3 = xdoc.CreateAttribute("zakl_dane3")
                xeaAttb3.Value = dB3.Zaklad3
                xeb3.Attributes.Append(xeaAttb3)

                xeaAttb3 = xdoc.CreateAttribute("dan1")
                xeaAttb3.Value = dB3.Dan1
                xeb3.Attributes.Append(xeaAttb3)
                xeaAttb3 = xdoc.CreateAttribute("dan2")
                xeaAttb3.Value = dB3.Dan2
                xeb3.Attributes.Append(xeaAttb3)
                xeaAttb3 = xdoc.CreateAttribute("dan3")
                xeaAttb3.Value = dB3.Dan3
                xeb3.Attributes.Append(xeaAttb3)

                xelHe.AppendChild(xeb3)
            Next
            'veta c
            cmd.CommandText = "select isnull(Zaklady_Dane_A1,0) as Zaklady_Dane_A1, isnull(Zaklady_Dane_A2,0) as Zaklady_Dane_A2, " &
                                "isnull(Zaklady_Dane_B1_ZS,0) as Zaklady_Dane_B1_ZS, isnull(Zaklady_Dane_B1_SS,0) as Zaklady_Dane_B1_SS, " &
                                "isnull(Zaklady_Dane_A4_A5_ZS,0) as Zaklady_Dane_A4_A5_ZS, isnull(Zaklady_Dane_A4_A5_ZS_Rucni,0) as Zaklady_Dane_A4_A5_ZS_Rucni, " &
                                "isnull(Zaklady_Dane_A4_A5_SS_Rucni,0) as Zaklady_Dane_A4_A5_SS_Rucni, isnull(Zaklady_Dane_A4_A5_SS,0) as Zaklady_Dane_A4_A5_SS, " &
                                "isnull(Zaklady_Dane_B2_B3_ZS,0) as Zaklady_Dane_B2_B3_ZS, isnull(Zaklady_Dane_B2_B3_ZS_Rucni,0) as Zaklady_Dane_B2_B3_ZS_Rucni, " &
                                "isnull(Zaklady_Dane_B2_B3_SS,0) as Zaklady_Dane_B2_B3_SS, isnull(Zaklady_Dane_B2_B3_SS_Rucni,0) as Zaklady_Dane_B2_B3_SS_Rucni" &
                                " from UCTO_Kontrolni_Hlaseni_Polozka where ID_Kontrolni_Hlaseni = @IDKh and ID_Sekce  = " & 9
            ' ISNULL in the query turns missing totals into 0, so each VetaC attribute gets a
            ' number rather than empty text. Only the ID_Sekce 9 row of this statement is read,
            ' through the @IDKh parameter bound earlier. The Read result is not checked, so when
            ' no such row exists the first field access throws and the general handler reports it
            ' before anything is saved.
            rEx = cmd.ExecuteReader
            rEx.Read()


            xelVC = xdoc.CreateElement("VetaC")
            xeaAttd = xdoc.CreateAttribute("celk_zd_a2")
            xeaAttd.Value = rEx("Zaklady_Dane_A2") & ""
            xelVC.Attributes.Append(xeaAttd)
            xeaAttd = xdoc.CreateAttribute("obrat23")
            ' A manually entered total wins whenever it is non-zero; otherwise the computed one is
            ' used. With a manual value of 0 and a computed value of 1500, obrat23 is 1500; with a
            ' manual value of 200, it is 200. A manual value of exactly 0 therefore cannot
            ' override a non-zero computed total. The text produced by & "" is converted back to a
            ' number for the comparison, both steps using the current culture.
            If rEx("Zaklady_Dane_A4_A5_ZS_Rucni") & "" <> 0 Then 'rucne zadane
                xeaAttd.Value = rEx("Zaklady_Dane_A4_A5_ZS_Rucni") & ""
            Else
                xeaAttd.Value = rEx("Zaklady_Dane_A4_A5_ZS") & "" 'pomocny udaj
            End If
            xelVC.Attributes.Append(xeaAttd)

            xeaAttd = xdoc.CreateAttribute("obrat5")
            If rEx("Zaklady_Dane_A4_A5_SS_Rucni") & "" <> 0 Then
                xeaAttd.Value = rEx("Zaklady_Dane_A4_A5_SS_Rucni") & ""

            Else
                xeaAttd.Value = rEx("Zaklady_Dane_A4_A5_SS") & "" 'pomocny udaj
            End If
            xelVC.Attributes.Append(xeaAttd)

            xeaAttd = xdoc.CreateAttribute("pln23")
            ' pln23 and pln5 follow the same manual-over-computed rule for the B2/B3 totals.
            If rEx("Zaklady_Dane_B2_B3_ZS_Rucni") & "" <> 0 Then
                xeaAttd.Value = rEx("Zaklady_Dane_B2_B3_ZS_Rucni") & "" 'rucne zadane
            Else
                xeaAttd.Value = rEx("Zaklady_Dane_B2_B3_ZS") & "" 'pomocny udaj
            End If
            xelVC.Attributes.Append(xeaAttd)

            xeaAttd = xdoc.CreateAttribute("pln5")
            If rEx("Zaklady_Dane_B2_B3_SS_Rucni") & "" <> 0 Then
                xeaAttd.Value = rEx("Zaklady_Dane_B2_B3_SS_Rucni") & "" 'rucne zadane
            Else
                xeaAttd.Value = rEx("Zaklady_Dane_B2_B3_SS") & "" 'pomocny udaj
            End If

            xelVC.Attributes.Append(xeaAttd)

            xeaAttd = xdoc.CreateAttribute("pln_rez_pren")
            ' pln_rez_pren and the two rez_pren attributes have no manual override and take the A1
            ' and B1 totals as read.
            xeaAttd.Value = rEx("Zaklady_Dane_A1") & ""
            xelVC.Attributes.Append(xeaAttd)

            xeaAttd = xdoc.CreateAttribute("rez_pren23")
            xeaAttd.Value = rEx("Zaklady_Dane_B1_ZS") & ""
            xelVC.Attributes.Append(xeaAttd)

            xeaAttd = xdoc.CreateAttribute("rez_pren5")
            xeaAttd.Value = rEx("Zaklady_Dane_B1_SS") & ""
            xelVC.Attributes.Append(xeaAttd)

            xelHe.AppendChild(xelVC)

            ' The file is written before the reader is closed and before the UPDATE runs. If the
            ' UPDATE then fails, the saved file stays on disk while the method returns False. A
            ' path that cannot be written after substitution fails here, and the statement row is
            ' left unchanged.
            xdoc.Save(File)

            rEx.Close()

            ' Sets Datum_Smazani to the server's current time and ID_Smazal to the current user's
            ' ID on the statement row, matched through the @IDKh parameter that is still bound.
            cmd.CommandText = "UPDATE UCTO_Kontrolni_Hlaseni set Datum_Smazani = getdate() ,ID_Smazal = @IDSmazal WHERE ID = @IDKh"
            cmd.Parameters.AddWithValue("@IDSmazal", Core.CurrentConnection.mdCurrent.User.ID)
            cmd.ExecuteNonQuery()

        Catch ex1 As ArgumentOutOfRangeException
            ' Reached from any Substring(2) on a DIC shorter than two characters, but also from
            ' any other ArgumentOutOfRangeException raised inside the Try, all shown with this
            ' same message.
            MsgBox("U nektereho z dokladu neni uveden DIC")
            Return False
        Catch ex2 As Exception
            ' Every other failure, such as a missing header or VetaC row, a conversion error, a
            ' save error or a failed UPDATE, is passed to the shared handler together with this
            ' method's identity.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex2, System.Reflection.MethodBase.GetCurrentMethod)
            Return False
        Finally
            ' Also runs after either Catch, so a reader left open by an exception partway through
            ' a section is closed before the method returns.
            If rEx IsNot Nothing AndAlso Not rEx.IsClosed Then rEx.Close()
        End Try

        ' Reached only when every step, including the save and the UPDATE, completed without an
        ' exception.
        Return True

    End Function

End Class
