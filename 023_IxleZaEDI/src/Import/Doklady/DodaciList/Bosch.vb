' Reads a Bosch delivery-note XML file into a DodaciListData. The parameterless ImportXML lets the
' user pick a file and passes its path to the overload. The overload loads the document and
' chooses one HEADER, asking through SelectDoklad when there are several. It then builds a
' DodaciList from that header's number and date and adds one item for each ITEM of the matching
' DELIVERY. Readed tells the caller whether a document was produced: a cancelled dialog, a
' cancelled selection or a file with no HEADER all give Readed = False. Load and parse errors are
' not caught here, so they reach the caller.
Imports System.Xml
Imports IxleZa.EDI.Doklady.DodaciList.DodaciList
Imports IxleZa.EDI.Doklady.DodaciList
Imports System.IO
Imports IxleZa.EDI.Doklady
Imports Ixleza.Controls
Imports Core.NETCore.Database

Namespace Import.Doklady.DodaciList
    Public Class Bosch
        ''' <summary>
        ''' Returns Readed = False without opening any file when the dialog is cancelled, so callers
        ''' must check Readed before they use DodaciList.
        ''' </summary>
        Public Shared Function ImportXML() As DodaciListData
            Dim ofd As New OpenFileDialog
            ofd.Filter = "Bosch Dodací List XML (*.xml) |*.xml|Všechny soubory (*.*) |*.*"

            If ofd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Return ImportXML(ofd.FileName)
            End If

            Dim dd As New DodaciListData
            dd.Readed = False
            Return dd

        End Function


        ''' <summary>
        ''' Nothing here catches exceptions, so a file that fails to load, or an unparsable date,
        ''' throws to the caller instead of giving Readed = False.
        ''' </summary>
        Public Shared Function ImportXML(ByVal File As String) As DodaciListData

            Dim xmldoc = New XmlDocument()

            xmldoc.Load(File)


            'file is being picked as a parameter to the function, where u call it, w8 for a while


            Dim dd As New DodaciListData
            Dim i, k As Integer
            Dim Cislo As String
            Dim datum As Date
            Dim dokument As IxleZa.EDI.Doklady.DodaciList.DodaciList
            Dim text As String
            Dim coll As New Collection
            Dim cnt As Integer
            Dim head As Integer

            'pocet dodacích listů
            cnt = xmldoc.SelectNodes("/ROOT/DELIVERY/HEADER").Count
            ' With no HEADER the user sees a message through MsgboxTranslated and nothing is
            ' built. With exactly one HEADER it is used directly as index 0. With two or more, the
            ' user picks one from a list.
            Select Case cnt
                Case 0
                    MsgboxTranslated(1, MsgBoxStyle.Critical)
                    dd.Readed = False
                    Return dd
                Case 1
                    head = 0
                Case Else
                    ' Each VBELN is stored under its position as the key ("0", "1", ...), so equal
                    ' document numbers never clash as keys. Every HEADER needs a VBELN here,
                    ' because the chained InnerText call has no Nothing check.
                    For i = 0 To xmldoc.SelectNodes("/ROOT/DELIVERY/HEADER").Count - 1
                        text = xmldoc.SelectNodes("/ROOT/DELIVERY/HEADER").Item(i).SelectSingleNode("VBELN").InnerText.ToString
                        coll.Add(text, i.ToString, , )
                    Next
                    Dim sel As New SelectDoklad(coll, SelectDoklad.TypDokladu.DodaciList)
                    sel.ShowDialog()
                    If sel.DialogResult <> Windows.Forms.DialogResult.OK Then
                        dd.Readed = False
                        Return dd
                    Else
                        ' DokladID is used as the zero-based index into the HEADER list and,
                        ' further down, into the DELIVERY list.
                        head = sel.DokladID
                    End If
            End Select
            'end pocet dodacích listů
            If xmldoc.SelectNodes("/ROOT/DELIVERY/HEADER").Item(head).SelectSingleNode("VBELN") IsNot Nothing Then
                Cislo = xmldoc.SelectNodes("/ROOT/DELIVERY/HEADER").Item(head).SelectSingleNode("VBELN").InnerText
            Else : Cislo = ""
            End If

            ' AUDAT_VAUF must be eight digits in yyyyMMdd order, or ParseExact throws. If the
            ' element is absent, the current time is used.
            If xmldoc.SelectNodes("/ROOT/DELIVERY/HEADER").Item(head).SelectSingleNode("AUDAT_VAUF") IsNot Nothing Then
                datum = Date.ParseExact(xmldoc.SelectNodes("/ROOT/DELIVERY/HEADER").Item(head).SelectSingleNode("AUDAT_VAUF").InnerText, "yyyyMMdd", System.Globalization.CultureInfo.CurrentCulture)
            Else : datum = Now
            End If

            dokument = New IxleZa.EDI.Doklady.DodaciList.DodaciList(Cislo, datum)

            Dim kusy As Double
            Dim kod, nazev As String
            Dim cena, cenac As Double
            Dim mena As String

            ' The same index head picks the DELIVERY whose ITEM children are read. Header and
            ' items therefore correspond only while each DELIVERY holds exactly one HEADER, in
            ' document order.
            For k = 0 To xmldoc.SelectNodes("ROOT/DELIVERY").Item(head).SelectNodes("ITEM").Count - 1
                'Kod
                If xmldoc.SelectNodes("ROOT/DELIVERY").Item(head).SelectNodes("ITEM").Item(k).SelectSingleNode("MATNR") IsNot Nothing Then
                    ' The material number is forced to exactly 10 characters. "12345" becomes
                    ' "12345" followed by five spaces, and a 12-character value keeps only its
                    ' first 10.
                    kod = Mid(xmldoc.SelectNodes("ROOT/DELIVERY").Item(head).SelectNodes("ITEM").Item(k).SelectSingleNode("MATNR").InnerText.PadRight(10, " "), 1, 10)
                Else : kod = ""
                End If
                'Nazev
                If xmldoc.SelectNodes("ROOT/DELIVERY").Item(head).SelectNodes("ITEM").Item(k).SelectSingleNode("ARKTX") IsNot Nothing Then
                    nazev = xmldoc.SelectNodes("ROOT/DELIVERY").Item(head).SelectNodes("ITEM").Item(k).SelectSingleNode("ARKTX").InnerText
                Else : nazev = ""
                End If
                'MNOZSTVI
                If xmldoc.SelectNodes("ROOT/DELIVERY").Item(head).SelectNodes("ITEM").Item(k).SelectSingleNode("LFIMG") IsNot Nothing Then
                    ' A missing LFIMG counts as one piece, while a missing NETWR or NETPR below
                    ' defaults to zero.
                    kusy = cSysnum(xmldoc.SelectNodes("ROOT/DELIVERY").Item(head).SelectNodes("ITEM").Item(k).SelectSingleNode("LFIMG").InnerText)
                Else : kusy = 1
                End If
                'nettowert
                If xmldoc.SelectNodes("ROOT/DELIVERY").Item(head).SelectNodes("ITEM").Item(k).SelectSingleNode("NETWR") IsNot Nothing Then
                    cenac = cSysnum(xmldoc.SelectNodes("ROOT/DELIVERY").Item(head).SelectNodes("ITEM").Item(k).SelectSingleNode("NETWR").InnerText)
                Else : cenac = 0
                End If
                'nettocena
                If xmldoc.SelectNodes("ROOT/DELIVERY").Item(head).SelectNodes("ITEM").Item(k).SelectSingleNode("NETPR") IsNot Nothing Then
                    cena = cSysnum(xmldoc.SelectNodes("ROOT/DELIVERY").Item(head).SelectNodes("ITEM").Item(k).SelectSingleNode("NETPR").InnerText)
                Else : cena = 0
                End If
                'MENA
                If xmldoc.SelectNodes("ROOT/DELIVERY").Item(head).SelectNodes("ITEM").Item(k).SelectSingleNode("WAERK") IsNot Nothing Then
                    mena = xmldoc.SelectNodes("ROOT/DELIVERY").Item(head).SelectNodes("ITEM").Item(k).SelectSingleNode("WAERK").InnerText
                Else : mena = ""
                End If
                ' Arguments go in the order code, name, NETWR value, NETPR price, currency,
                ' quantity. Each ITEM passes its own WAERK, not one currency for the whole
                ' document.
                dokument.AddPolozka(kod, nazev, cenac, cena, mena, kusy)

            Next k

            ' Readed becomes True only after every ITEM has been added, so a True result always
            ' carries a built DodaciList.
            dd.Readed = True
            dd.DodaciList = dokument

            Return dd

        End Function


    End Class
End Namespace
