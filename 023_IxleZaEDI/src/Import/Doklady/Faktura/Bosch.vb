' Turns Bosch invoice files into FakturaData from two XML layouts. ImportXML reads a ROOT/FAKTURA
' export, and ImportXMLTecLocal reads an Archive/ArchivedDocument/Invoice export. Both readers
' follow the same path: load the file, count the invoices, let the user choose one through
' SelectDoklad when there are several, build a Faktura from header values, and call AddPolozka for
' each line item. The parameterless ImportXML only shows a file dialog and hands the chosen path
' to the ROOT/FAKTURA reader. Each reader wraps all its work in Try, so any load, date or
' missing-node error ends as Readed = False rather than an exception.
Imports System.Xml
Imports System.Windows.Forms
Imports IxleZa.EDI.Doklady.Faktura
Imports IxleZa.EDI.Doklady.Faktura.Faktura
Imports IxleZa.EDI.Doklady
Imports System.Globalization
Imports Ixleza.Controls
Imports Core.NETCore.Database


Namespace Import.Doklady.Faktura

    Public Class Bosch
        ''' <summary>
        ''' A cancelled dialog returns Readed = False. From here only the ROOT/FAKTURA reader is
        ''' reached; ImportXMLTecLocal has to be called with a path.
        ''' </summary>
        Public Shared Function ImportXML() As FakturaData

            Dim ofd As New OpenFileDialog
            ofd.Filter = "Bosch Faktura XML (*.xml) |*.xml|Všechny soubory (*.*) |*.*"

            If ofd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Return ImportXML(ofd.FileName)
            End If
            Dim f As New FakturaData
            f.Readed = False
            Return f

        End Function

#Region "XML"

        ''' <summary>
        ''' Reads the ROOT/FAKTURA layout. Header fields come from the chosen HEADER, and items come
        ''' from the ITEM children of the FAKTURA at the same index. The delivery-note numbers those
        ''' items refer to are collected as well.
        ''' </summary>
        Public Shared Function ImportXML(ByVal File As String) As FakturaData
            Dim ff As New FakturaData

            Try
                Dim i As Integer
                Dim CenaBezDPH As Double
                Dim Puvodni As Double
                Dim KusyBezSlev As Double
                Dim Kod As String
                Dim Nazev As String
                Dim Cislo As String
                Dim cislovp As String 'Cislo vnejsiho docladu
                Dim DatumVystaveni As Date
                Dim DatumVP As Date
                Dim fak As IxleZa.EDI.Doklady.Faktura.Faktura
                Dim cnt As Integer
                Dim coll As Collection
                Dim HeadRow As Integer

                Dim mena As String
                Dim BeznaCena As Double
                Dim prodano As Boolean


                Dim xmldoc As New XmlDocument() 'Loading of BOSCH xml file
                ' file is being picked as a parameter to the function, where u call it, w8 for a while
                xmldoc.Load(File) 'HERE WE ARE NOW

                coll = New Collection
                Dim text As String

                'pocet faktur v xml
                cnt = xmldoc.SelectNodes("/ROOT/FAKTURA/HEADER").Count
                ' No HEADER returns Readed = False without any message, unlike the delivery-note
                ' import. One HEADER is used directly, and several are offered for selection.
                Select Case cnt
                    Case 0
                        ff.Readed = False
                        Return ff
                    Case 1
                        HeadRow = 0
                    Case Else

                        For i = 0 To xmldoc.SelectNodes("/ROOT/FAKTURA/HEADER").Count - 1
                            text = xmldoc.SelectNodes("/ROOT/FAKTURA/HEADER").Item(i).SelectSingleNode("VBELN").InnerText.ToString
                            ' Positions are used as keys, so two invoices with the same VBELN do
                            ' not clash. Every HEADER must contain VBELN at this point, or the
                            ' chained InnerText call throws and the Catch returns Readed = False.
                            coll.Add(text, i.ToString, , )

                        Next

                        Dim sel As New SelectDoklad(coll, SelectDoklad.TypDokladu.Faktura)
                        sel.ShowDialog()
                        If sel.DialogResult <> Windows.Forms.DialogResult.OK Then
                            ff.Readed = False
                            Return ff

                        End If
                        ' DokladID is taken as the zero-based index into both the HEADER list and
                        ' the FAKTURA list read in the item loop.
                        HeadRow = sel.DokladID
                End Select
                'end pocet faktur v xml

                If xmldoc.SelectNodes("/ROOT/FAKTURA/HEADER").Item(HeadRow).SelectSingleNode("VBELN") IsNot Nothing Then
                    ' A missing VBELN or WAERK leaves the invoice number or currency empty instead
                    ' of failing.
                    Cislo = xmldoc.SelectNodes("/ROOT/FAKTURA/HEADER").Item(HeadRow).SelectSingleNode("VBELN").InnerText

                Else : Cislo = ""
                End If

                If xmldoc.SelectNodes("/ROOT/FAKTURA/HEADER").Item(HeadRow).SelectSingleNode("WAERK") IsNot Nothing Then
                    mena = xmldoc.SelectNodes("/ROOT/FAKTURA/HEADER").Item(HeadRow).SelectSingleNode("WAERK").InnerText
                Else : mena = ""
                End If

                ' FKDAT becomes the issue date and AUDAT_VAUF the last date given to the
                ' constructor. Both must be yyyyMMdd. A missing element falls back to Now, while a
                ' malformed one throws and ends in the Catch.
                If xmldoc.SelectNodes("/ROOT/FAKTURA/HEADER").Item(HeadRow).SelectSingleNode("FKDAT") IsNot Nothing Then
                    DatumVystaveni = Date.ParseExact(xmldoc.SelectNodes("/ROOT/FAKTURA/HEADER").Item(HeadRow).SelectSingleNode("FKDAT").InnerText, "yyyyMMdd", System.Globalization.CultureInfo.CurrentCulture)
                Else : DatumVystaveni = Now
                End If


                If xmldoc.SelectNodes("/ROOT/FAKTURA/HEADER").Item(HeadRow).SelectSingleNode("AUDAT_VAUF") IsNot Nothing Then
                    DatumVP = Date.ParseExact(xmldoc.SelectNodes("/ROOT/FAKTURA/HEADER").Item(HeadRow).SelectSingleNode("AUDAT_VAUF").InnerText, "yyyyMMdd", System.Globalization.CultureInfo.CurrentCulture)
                Else : DatumVP = Now
                End If


                ' The header-level NETWR is passed to the constructor as Puvodni. It is separate
                ' from the per-item NETWR read in the loop, and defaults to 0 when absent.
                If xmldoc.SelectNodes("/ROOT/FAKTURA/HEADER").Item(HeadRow).SelectSingleNode("NETWR") IsNot Nothing Then
                    Puvodni = cSysnum(xmldoc.SelectNodes("/ROOT/FAKTURA/HEADER").Item(HeadRow).SelectSingleNode("NETWR").InnerText)
                Else : Puvodni = 0
                End If

                fak = New IxleZa.EDI.Doklady.Faktura.Faktura(Cislo, DatumVystaveni, mena, Puvodni, DatumVP)
                ' Every one of these variables is assigned again on each ITEM, in both branches of
                ' its If, so no value carries over from one item to the next.
                Kod = ""
                Nazev = ""
                KusyBezSlev = 0
                CenaBezDPH = 0
                BeznaCena = 0
                mena = ""
                cislovp = ""
                prodano = False


                ' Items come from the FAKTURA at HeadRow. Header and items therefore refer to the
                ' same invoice only while each FAKTURA holds a single HEADER.
                For i = 0 To xmldoc.SelectNodes("ROOT/FAKTURA").Item(HeadRow).SelectNodes("ITEM").Count - 1
                    'prodano
                    If xmldoc.SelectNodes("ROOT/FAKTURA").Item(HeadRow).SelectNodes("ITEM").Item(i).SelectSingleNode("EAN11") IsNot Nothing Then
                        prodano = False
                    Else : prodano = True
                    End If
                    'Kod
                    If xmldoc.SelectNodes("ROOT/FAKTURA").Item(HeadRow).SelectNodes("ITEM").Item(i).SelectSingleNode("MATNR") IsNot Nothing Then
                        ' MATNR is padded with spaces and cut to exactly 10 characters, so "98765"
                        ' gives "98765" plus five spaces, the same rule as in the delivery-note
                        ' import.
                        Kod = Mid(xmldoc.SelectNodes("ROOT/FAKTURA").Item(HeadRow).SelectNodes("ITEM").Item(i).SelectSingleNode("MATNR").InnerText.PadRight(10, " "), 1, 10)
                    Else : Kod = ""
                    End If
                    'Nazev
                    If xmldoc.SelectNodes("ROOT/FAKTURA").Item(HeadRow).SelectNodes("ITEM").Item(i).SelectSingleNode("ARKTX") IsNot Nothing Then
                        Nazev = xmldoc.SelectNodes("ROOT/FAKTURA").Item(HeadRow).SelectNodes("ITEM").Item(i).SelectSingleNode("ARKTX").InnerText
                    Else : Nazev = ""
                    End If
                    'MNOZSTVI
                    If xmldoc.SelectNodes("ROOT/FAKTURA").Item(HeadRow).SelectNodes("ITEM").Item(i).SelectSingleNode("FKIMG") IsNot Nothing Then
                        ' A missing FKIMG counts as one piece, while a missing KZWI1 or item NETWR
                        ' below defaults to zero.
                        KusyBezSlev = cSysnum(xmldoc.SelectNodes("ROOT/FAKTURA").Item(HeadRow).SelectNodes("ITEM").Item(i).SelectSingleNode("FKIMG").InnerText)
                    Else : KusyBezSlev = 1
                    End If
                    'netto
                    If xmldoc.SelectNodes("ROOT/FAKTURA").Item(HeadRow).SelectNodes("ITEM").Item(i).SelectSingleNode("KZWI1") IsNot Nothing Then
                        CenaBezDPH = cSysnum(xmldoc.SelectNodes("ROOT/FAKTURA").Item(HeadRow).SelectNodes("ITEM").Item(i).SelectSingleNode("KZWI1").InnerText)
                    Else : CenaBezDPH = 0
                    End If
                    'brutto
                    If xmldoc.SelectNodes("ROOT/FAKTURA").Item(HeadRow).SelectNodes("ITEM").Item(i).SelectSingleNode("NETWR") IsNot Nothing Then
                        BeznaCena = cSysnum(xmldoc.SelectNodes("ROOT/FAKTURA").Item(HeadRow).SelectNodes("ITEM").Item(i).SelectSingleNode("NETWR").InnerText)
                    Else : BeznaCena = 0
                    End If
                    ' MENA
                    If xmldoc.SelectNodes("ROOT/FAKTURA").Item(HeadRow).SelectNodes("ITEM").Item(i).SelectSingleNode("WAERK") IsNot Nothing Then
                        mena = xmldoc.SelectNodes("ROOT/FAKTURA").Item(HeadRow).SelectNodes("ITEM").Item(i).SelectSingleNode("WAERK").InnerText
                    Else : mena = ""
                    End If


                    ' Argument order here is code, name, KZWI1 value, NETWR value, quantity, item
                    ' currency, flag. This differs from the order used by DodaciList.AddPolozka,
                    ' so keep the two separate when editing.
                    fak.AddPolozka(Kod, Nazev, CenaBezDPH, BeznaCena, KusyBezSlev, mena, prodano)

                    ' Each item's VBELN_VL is recorded in DodaciListy only once. The Contains
                    ' check skips numbers already added by earlier items, so an invoice with five
                    ' items from one delivery note lists that note a single time. Items without
                    ' VBELN_VL add nothing.
                    If xmldoc.SelectNodes("ROOT/FAKTURA").Item(HeadRow).SelectNodes("ITEM").Item(i).SelectSingleNode("VBELN_VL") IsNot Nothing Then
                        cislovp = xmldoc.SelectNodes("ROOT/FAKTURA").Item(HeadRow).SelectNodes("ITEM").Item(i).SelectSingleNode("VBELN_VL").InnerText
                        If fak.DodaciListy.Contains(cislovp) = False Then
                            fak.AddDodaciList(cislovp)
                        End If

                    Else : cislovp = ""
                    End If
                Next


                ' This is reached only when every item was processed without an exception.
                ff.Readed = True
                ff.Faktura = fak

            Catch ex As Exception
                ' Any exception ends here as Readed = False, including a failed Load, a malformed
                ' date or a missing node in a chained lookup. The exception details are not passed
                ' on.
                ff.Readed = False
            End Try

            Return ff

        End Function

#End Region

#Region "Uni"

        ''' <summary>
        ''' Reads the Archive/ArchivedDocument/Invoice layout. Header values come from InvoiceHeader
        ''' and InvoiceSummary, and item values from each InvoiceDetail. AllowOrCharge entries
        ''' marked as Charge are gathered across all details and appended as extra items at the end.
        ''' </summary>
        Public Shared Function ImportXMLTecLocal(ByVal File As String) As FakturaData
            Dim ff As New FakturaData

            Try
                Dim i, j, k As Integer
                Dim CenaBezDPH As Double
                Dim Puvodni As Double
                Dim KusyBezSlev As Double
                Dim Kod As String
                Dim Nazev As String
                Dim Cislo As String
                Dim cislovp As String 'Cislo vnejsiho docladu
                Dim DatumVystaveni As Date
                Dim DatumVP As Date
                Dim fak As IxleZa.EDI.Doklady.Faktura.Faktura
                Dim cnt As Integer
                Dim coll As Collection
                Dim HeadRow As Integer

                Dim mena As String
                Dim BeznaCena As Double
                Dim prodano As Boolean

                Dim PriplatekList As Uni.Priplatek


                Dim xmldoc As New XmlDocument() 'Loading of BOSCH xml file
                ' file is being picked as a parameter to the function, where u call it, w8 for a while
                xmldoc.Load(File) 'HERE WE ARE NOW

                coll = New Collection
                Dim text As String

                'pocet faktur v xml
                cnt = xmldoc.SelectNodes("/Archive/ArchivedDocument/Invoice").Count
                ' Uses the same selection rule as ImportXML. No invoice gives Readed = False, one
                ' is used directly, and several are listed through SelectDoklad, each stored under
                ' its position.
                Select Case cnt
                    Case 0
                        ff.Readed = False
                        Return ff
                    Case 1
                        HeadRow = 0
                    Case Else

                        For i = 0 To xmldoc.SelectNodes("/Archive/ArchivedDocument/Invoice").Count - 1
                            text = xmldoc.SelectNodes("/Archive/ArchivedDocument/Invoice").Item(i).SelectSingleNode("InvoiceHeader").SelectSingleNode("InvoiceID").InnerText.ToString
                            coll.Add(text, i.ToString, , )

                        Next

                        Dim sel As New SelectDoklad(coll, SelectDoklad.TypDokladu.Faktura)
                        sel.ShowDialog()
                        If sel.DialogResult <> Windows.Forms.DialogResult.OK Then
                            ff.Readed = False
                            Return ff

                        End If
                        HeadRow = sel.DokladID
                End Select
                'end pocet faktur v xml

                If xmldoc.SelectNodes("/Archive/ArchivedDocument/Invoice").Item(HeadRow).SelectSingleNode("InvoiceHeader").SelectSingleNode("InvoiceId") IsNot Nothing Then
                    Cislo = xmldoc.SelectNodes("/Archive/ArchivedDocument/Invoice").Item(HeadRow).SelectSingleNode("InvoiceHeader").SelectSingleNode("InvoiceId").InnerText

                Else : Cislo = ""
                End If

                ' In each chain only the last element is tested for Nothing. If an intermediate
                ' element such as InvoiceHeader, InvoiceIssueDate or InvoiceSummary is absent, the
                ' chained call throws and the Catch returns Readed = False.
                If xmldoc.SelectNodes("/Archive/ArchivedDocument/Invoice").Item(HeadRow).SelectSingleNode("InvoiceHeader").SelectSingleNode("Currency") IsNot Nothing Then
                    mena = xmldoc.SelectNodes("/Archive/ArchivedDocument/Invoice").Item(HeadRow).SelectSingleNode("InvoiceHeader").SelectSingleNode("Currency").InnerText
                Else : mena = ""
                End If

                ' The issue date must be yyyyMMdd. If the Date element is absent, the current time
                ' is used.
                If xmldoc.SelectNodes("/Archive/ArchivedDocument/Invoice").Item(HeadRow).SelectSingleNode("InvoiceHeader").SelectSingleNode("InvoiceIssueDate").SelectSingleNode("Date") IsNot Nothing Then
                    DatumVystaveni = Date.ParseExact(xmldoc.SelectNodes("/Archive/ArchivedDocument/Invoice").Item(HeadRow).SelectSingleNode("InvoiceHeader").SelectSingleNode("InvoiceIssueDate").SelectSingleNode("Date").InnerText, "yyyyMMdd", System.Globalization.CultureInfo.CurrentCulture)
                Else : DatumVystaveni = Now
                End If

                ' No second date is read from this layout, so the issue date fills both date
                ' arguments of the Faktura.
                DatumVP = DatumVystaveni



                If xmldoc.SelectNodes("/Archive/ArchivedDocument/Invoice").Item(HeadRow).SelectSingleNode("InvoiceSummary").SelectSingleNode("InvoiceTotals").SelectSingleNode("InvoiceGrossValue").SelectSingleNode("Amount") IsNot Nothing Then
                    ' The InvoiceGrossValue Amount becomes Puvodni, or 0 when that Amount is
                    ' absent.
                    Puvodni = cSysnum(xmldoc.SelectNodes("/Archive/ArchivedDocument/Invoice").Item(HeadRow).SelectSingleNode("InvoiceSummary").SelectSingleNode("InvoiceTotals").SelectSingleNode("InvoiceGrossValue").SelectSingleNode("Amount").InnerText)
                Else : Puvodni = 0
                End If

                fak = New IxleZa.EDI.Doklady.Faktura.Faktura(Cislo, DatumVystaveni, mena, Puvodni, DatumVP)
                Kod = ""
                Nazev = ""
                KusyBezSlev = 0
                CenaBezDPH = 0
                BeznaCena = 0
                mena = ""
                cislovp = ""
                prodano = False


                ' Created once before the loop and filled across all InvoiceDetail elements, so
                ' charges from every detail end up in one list.
                PriplatekList = New Uni.Priplatek



                For i = 0 To xmldoc.SelectNodes("/Archive/ArchivedDocument/Invoice").Item(HeadRow).SelectNodes("InvoiceDetail").Count - 1
                    'Kod
                    If xmldoc.SelectNodes("/Archive/ArchivedDocument/Invoice").Item(HeadRow).SelectNodes("InvoiceDetail").Item(i).SelectSingleNode("ProductId").SelectSingleNode("ProductNumber") IsNot Nothing Then
                        ' ProductNumber is padded or cut to exactly 10 characters, the same rule
                        ' as MATNR in the ROOT/FAKTURA reader.
                        Kod = Mid(xmldoc.SelectNodes("/Archive/ArchivedDocument/Invoice").Item(HeadRow).SelectNodes("InvoiceDetail").Item(i).SelectSingleNode("ProductId").SelectSingleNode("ProductNumber").InnerText.PadRight(10, " "), 1, 10)
                    Else : Kod = ""
                    End If
                    'Nazev
                    If xmldoc.SelectNodes("/Archive/ArchivedDocument/Invoice").Item(HeadRow).SelectNodes("InvoiceDetail").Item(i).SelectSingleNode("ProductDescription").SelectSingleNode("ProductName1") IsNot Nothing Then
                        Nazev = xmldoc.SelectNodes("/Archive/ArchivedDocument/Invoice").Item(HeadRow).SelectNodes("InvoiceDetail").Item(i).SelectSingleNode("ProductDescription").SelectSingleNode("ProductName1").InnerText
                    Else : Nazev = ""
                    End If
                    'MNOZSTVI
                    If xmldoc.SelectNodes("/Archive/ArchivedDocument/Invoice").Item(HeadRow).SelectNodes("InvoiceDetail").Item(i).SelectSingleNode("Quantity") IsNot Nothing Then
                        ' A missing Quantity counts as one, while a missing UnitPrice or
                        ' TotalValue Amount defaults to zero.
                        KusyBezSlev = cSysnum(xmldoc.SelectNodes("/Archive/ArchivedDocument/Invoice").Item(HeadRow).SelectNodes("InvoiceDetail").Item(i).SelectSingleNode("Quantity").InnerText)
                    Else : KusyBezSlev = 1
                    End If

                    'netto
                    If xmldoc.SelectNodes("/Archive/ArchivedDocument/Invoice").Item(HeadRow).SelectNodes("InvoiceDetail").Item(i).SelectSingleNode("UnitPrice").SelectSingleNode("Amount") IsNot Nothing Then
                        CenaBezDPH = cSysnum(xmldoc.SelectNodes("/Archive/ArchivedDocument/Invoice").Item(HeadRow).SelectNodes("InvoiceDetail").Item(i).SelectSingleNode("UnitPrice").SelectSingleNode("Amount").InnerText)
                    Else : CenaBezDPH = 0
                    End If
                    'brutto
                    If xmldoc.SelectNodes("/Archive/ArchivedDocument/Invoice").Item(HeadRow).SelectNodes("InvoiceDetail").Item(i).SelectSingleNode("TotalValue").SelectSingleNode("Amount") IsNot Nothing Then
                        BeznaCena = cSysnum(xmldoc.SelectNodes("/Archive/ArchivedDocument/Invoice").Item(HeadRow).SelectNodes("InvoiceDetail").Item(i).SelectSingleNode("TotalValue").SelectSingleNode("Amount").InnerText)
                    Else : BeznaCena = 0
                    End If

                    ' Only entries whose AllowOrChargeIdentifier has Value = "Charge" are kept,
                    ' together with their description and Amount. Other values are skipped and do
                    ' not change the item's prices. An identifier without a Value attribute
                    ' throws, which ends in the Catch.
                    For j = 0 To xmldoc.SelectNodes("/Archive/ArchivedDocument/Invoice").Item(HeadRow).SelectNodes("InvoiceDetail").Item(i).SelectNodes("AllowOrCharge").Count - 1
                        If xmldoc.SelectNodes("/Archive/ArchivedDocument/Invoice").Item(HeadRow).SelectNodes("InvoiceDetail").Item(i).SelectNodes("AllowOrCharge").Item(j).SelectSingleNode("AllowOrChargeIdentifier").Attributes("Value").Value = "Charge" Then
                            PriplatekList.Add(xmldoc.SelectNodes("/Archive/ArchivedDocument/Invoice").Item(HeadRow).SelectNodes("InvoiceDetail").Item(i).SelectNodes("AllowOrCharge").Item(j).SelectSingleNode("AllowOrChargeDescription").InnerText, cSysnum(xmldoc.SelectNodes("/Archive/ArchivedDocument/Invoice").Item(HeadRow).SelectNodes("InvoiceDetail").Item(i).SelectNodes("AllowOrCharge").Item(j).SelectSingleNode("Amount").InnerText))

                        End If
                    Next

                    ' MENA
                    mena = fak.MenaDokladu


                    ' Every product item gets the header currency through MenaDokladu and False as
                    ' its last flag, unlike the charge items appended below.
                    fak.AddPolozka(Kod, Nazev, CenaBezDPH, BeznaCena, KusyBezSlev, mena, False)

                Next

                ' Charges are added only after all product items. Each one uses its description as
                ' both code and name, its amount as both price arguments, quantity 1 and flag
                ' True. For example, a charge of 12.5 becomes an item priced 12.5 twice. The list
                ' is walked from 1 to Count.
                If PriplatekList.Count > 0 Then
                    For k = 1 To PriplatekList.Count
                        fak.AddPolozka(PriplatekList.Item(k).Nazev, PriplatekList.Item(k).Nazev, PriplatekList.Item(k).Castka, PriplatekList.Item(k).Castka, 1, fak.MenaDokladu, True)
                    Next
                End If


                ' As in ImportXML, True here means every detail and every charge was added.
                ff.Readed = True
                ff.Faktura = fak

            Catch ex As Exception
                ' Errors surface to the caller only as Readed = False.
                ff.Readed = False
            End Try

            Return ff

        End Function

#End Region


    End Class


End Namespace
