' ExportToApsi picks a file name prefix and a title from the document's kind, loads the document
' through GetInvoiceList and writes H, T, L and S rows in fixed-width columns, closing the writer
' in a Finally block. Amounts pass through RepairPrice, which here turns dots into commas itself,
' so raw values can be handed to it. The XML methods load an InvoiceList and let SaveToXML_Ixleza
' build the document. The single-document function saves into the temp folder and signals failure
' with an empty string, while the two Subs write to a caller-given path and send errors to
' HandleErr.
Imports InterfaceDefinition

Namespace Export.IxlezaNET

    ''' <summary>
    ''' Exports issued invoices and receipts as fixed-width text or Ixleza EDI XML. All members
    ''' are shared and keep no state between calls.
    ''' </summary>
    Public Class VydaneDoklady

        ''' <summary>
        ''' No exception is caught here. The Finally block closes the writer, and an exception then
        ''' reaches the caller, which gets no path.
        ''' </summary>
        Public Shared Function ExportToApsi(IDDoklad As Integer) As String
            Dim Filename As String = ""
            Dim zahlavi As String = ""

            ' An invoice gives FA_<number>_<ddMMyyyyHHmmss>.txt with a FAKTURA title, and a
            ' receipt gives PG_ with a PARAGON title. Any other kind gets no prefix and leaves
            ' zahlavi empty, so its first row is just H;.
            Select Case Core.NETCore.Doklady.UniversalController.Druh(IDDoklad)
                Case Core.NETCore.Doklady.Vydane.Enums.Druhy.Faktura
                    Filename = My.Computer.FileSystem.SpecialDirectories.Temp & "\FA_" & Core.NETCore.Doklady.Vydane.Doklad.CisloDokladu(IDDoklad) & "_" & Format(Now(), "ddMMyyyyHHmmss") & ".txt"
                    zahlavi = "FAKTURA             ;vystavená programem Ixleza 7"
                    Exit Select
                Case Core.NETCore.Doklady.Vydane.Enums.Druhy.Paragon
                    Filename = My.Computer.FileSystem.SpecialDirectories.Temp & "\PG_" & Core.NETCore.Doklady.Vydane.Doklad.CisloDokladu(IDDoklad) & "_" & Format(Now(), "ddMMyyyyHHmmss") & ".txt"
                    zahlavi = "PARAGON             ;vystavený programem Ixleza 7"
                    Exit Select
                Case Else
                    Filename = My.Computer.FileSystem.SpecialDirectories.Temp & "\" & Core.NETCore.Doklady.Vydane.Doklad.CisloDokladu(IDDoklad) & "_" & Format(Now(), "ddMMyyyyHHmmss") & ".txt"
            End Select
            ' Row markers: H starts header rows, T the title and separator rows, L each item and S
            ' the sum row. The T and S markers get their semicolon from the row text.
            Dim header As String = "H;"
            Dim row As String = "T"
            Dim lineitem As String = "L;"
            Dim sumrow As String = "S"

            ' The writer opens with append False in code page 1252, overwriting a file of the same
            ' name. It is opened before Try, so if opening fails the Finally is never reached and
            ' there is nothing to close.
            Dim sw As IO.StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(Filename, False, System.Text.Encoding.GetEncoding(1252))
            Try
            Dim PoleFA As New List(Of Integer)
            PoleFA.Add(IDDoklad)

            ' GetInvoiceList takes a list of IDs, so the one ID is wrapped in a list, and every
            ' invoice it returns is written into this file.
            Dim DokladyList As RALMETECInformation.InvoiceList = [Shared].Functions.GetInvoiceList(PoleFA)
            For Each doklad As RALMETECInformation.Invoice In DokladyList
                sw.Write(header)
                sw.Write(zahlavi)
                sw.Write(ControlChars.NewLine)
                sw.Write(header)
                sw.Write(ControlChars.NewLine)
                sw.Write("H;Cislo dokladu       ;")
                sw.Write(doklad.Number)
                sw.Write(ControlChars.NewLine)
                sw.Write("H;Dodavatel           ;")
                sw.Write(doklad.DistributorName & "  " & doklad.DistributorAddress1)
                sw.Write(ControlChars.NewLine)
                sw.Write("H;Odberatel           ;")
                sw.Write(doklad.CustomerName & " " & doklad.CustomerAddress1)
                sw.Write(ControlChars.NewLine)
                sw.Write("H;Vystaveno           ;")
                sw.Write(doklad.DateCreated.ToString("dd.MM.yyyy"))
                sw.Write(ControlChars.NewLine)
                sw.Write("H;Splatnost           ;")
                ' Unlike delivery notes, invoices fill the due-date row, with DatePayment
                ' formatted as dd.MM.yyyy.
                sw.Write(doklad.DatePayment.ToString("dd.MM.yyyy"))
                sw.Write(ControlChars.NewLine)
                sw.Write("H;Mena                ;")
                sw.Write(doklad.CurrencyDefault)
                sw.Write(ControlChars.NewLine)
                sw.Write("H;Celkem b.dph        ;")
                ' A Value written as 1250.5 ends up as 1250,50.
                sw.Write(RepairPrice(Replace(doklad.Value, ".", ",")))
                sw.Write(ControlChars.NewLine)
                sw.Write(header)
                sw.Write(ControlChars.NewLine)
                ' The L and S rows pad to these column widths: 20, 40, 12, 5, 12, 12 and 12
                ' characters.
                sw.Write("T;Objednací cislo_____;Nazev___________________________________;Cena bez dph;__Dph;____Mnozstvi;______Celkem;__MO bez dph;")
                sw.Write(ControlChars.NewLine)
                ' The Integer sum of item quantities goes to the S row with a fixed ,00 appended.
                Dim Pocet As Integer
                For Each prvek As KeyValuePair(Of String, RALMETECInformation.InvoiceItem) In doklad.Items
                    ' The Minicross result must not be Nothing, because its Prefix and
                    ' CisloDodavatele are read without a check.
                    Dim PCP As Core.NETCore.Prevodniky.Minicross.MinicrossItem = Core.NETCore.Prevodniky.Minicross.FindItemWithExactionByGroupID(prvek.Value.GroupID, Core.NETCore.Produkty.Produkt.IDDodavatel(prvek.Value.ProductID), False)
                    sw.Write(lineitem)
                    ' A space joins prefix and number only when Prefix is not empty. PadRight to
                    ' 20 never cuts, so a longer code shifts the later columns.
                    sw.Write((PCP.Prefix & IIf(PCP.Prefix.Length > 0, " ", "") & PCP.CisloDodavatele).PadRight(20, " "c))
                    sw.Write(";")
                    ' Text longer than 40 characters is cut and shorter text is padded, so this
                    ' column is always 40 wide.
                    If prvek.Value.Text.Length > 40 Then
                        sw.Write(prvek.Value.Text.Substring(0, 40))
                    Else
                        sw.Write(prvek.Value.Text.PadRight(40, " "c))
                    End If
                    sw.Write(";")
                    ' Price and VAT together are padded to 18 characters, spanning the price
                    ' column, its semicolon and the VAT column. A VAT of 0 is written as 00,00, so
                    ' a unit price of 12.5 gives 12,50;00,00 with 7 leading spaces.
                    If prvek.Value.VAT = "0" Then
                        sw.Write((RepairPrice(Math.Abs(prvek.Value.UnitPriceAfterDiscount)) & ";00,00").PadLeft(18, " "c))
                    Else
                        ' Other rates are written as the rate plus ,00, so VAT 21 gives
                        ' 12,50;21,00. The outer Replace also turns any dot in the rate into a
                        ' comma.
                        sw.Write(Replace(RepairPrice(Math.Abs(prvek.Value.UnitPriceAfterDiscount)) & ";" & prvek.Value.VAT & ",00", ".", ",").PadLeft(18, " "c))
                    End If
                    sw.Write(";")
                    ' Quantity is right-aligned in 12 characters without RepairPrice.
                    sw.Write(CStr(prvek.Value.Quantity).PadLeft(12, " "c))
                    Pocet += prvek.Value.Quantity
                    sw.Write(";")
                    ' The line total keeps its sign, while the unit price and the MO total are
                    ' written as absolute values.
                    sw.Write(RepairPrice(prvek.Value.TotalPriceAfterDiscount).PadLeft(12, " "c))
                    sw.Write(";")
                    sw.Write(RepairPrice(Math.Abs(prvek.Value.TotalPriceMC)).PadLeft(12, " "c))
                    sw.Write(";")
                    sw.Write(ControlChars.NewLine)
                Next prvek
                sw.Write(row & ";____________________;________________________________________;____________;_____;____________;____________;____________;")
                sw.Write(ControlChars.NewLine)
                ' The summed quantity goes under Mnozstvi and the invoice Value under Celkem, each
                ' in 12 characters. The other columns are blank, and no line break follows.
                sw.Write(sumrow & ";                    ;                                        ;            ;     ;" & String.Concat(Pocet, ",00").PadLeft(12, " "c) & ";" & RepairPrice(doklad.Value).PadLeft(12, " "c) & ";            ;")
            Next doklad

            Finally
                ' Close runs whether or not writing failed, which releases the file before any
                ' exception leaves the method.
                sw.Close()
            End Try
            ' This line is reached only when writing finished without an exception.
            ExportToApsi = Filename
        End Function


        ''' <summary>
        ''' Makes a comma-decimal string end with at least two decimals: "12" gives "12,00" and
        ''' "12,5" gives "12,50". "12,50" and "12,505" stay as they are. The substring starts at the
        ''' comma, so a length of 2 means one decimal digit. An empty string becomes ",00". A dot
        ''' decimal is first turned into a comma, so "12.5" also gives "12,50".
        ''' </summary>
        Public Shared Function RepairPrice(retezec As String) As String
            retezec = Replace(retezec, ".", ",")
            If retezec.Contains(",") = False Then
                retezec = retezec & ",00"
            ElseIf retezec.Substring(retezec.IndexOf(",")).Length = 2 Then
                retezec = retezec & "0"
            End If

            Return retezec
        End Function

        ''' <summary>
        ''' Saves one document as Ixleza EDI XML in the temp folder and returns the path. Any
        ''' failure returns "", so callers must check for an empty string.
        ''' </summary>
        Public Shared Function ExportToIxlezaXML(IDDoklad As Integer, showprogress As Boolean) As String
            Try
                If showprogress Then
                    ' With showprogress the main form shows step 1 of 1, and the Finally block
                    ' calls RaiseProgress without arguments on either outcome.
                    Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(1, 1, "Generování Ixleza EDI")
                End If
                ' The name uses VD_ and the number from Doklad.CisloDokladu. It is built inside
                ' Try, so a failed lookup also gives an empty string.
                Dim Filename As String = My.Computer.FileSystem.SpecialDirectories.Temp & "\VD_" & Core.NETCore.Doklady.Vydane.Doklad.CisloDokladu(IDDoklad) & "_" & Format(Now(), "ddMMyyyyHHmmss") & ".xml"

                Dim Doklady As New List(Of Integer)
                Doklady.Add(IDDoklad)
                Dim InvoiceList As RALMETECInformation.InvoiceList = [Shared].Functions.GetInvoiceList(Doklady)
                ' SaveToXML_Ixleza builds the whole document, and Save writes it under the
                ' time-stamped temp name.
                Dim xml As Xml.XmlDocument = InvoiceList.SaveToXML_Ixleza()
                xml.Save(Filename)
                InvoiceList = Nothing
                xml = Nothing
                Doklady = Nothing
                Return Filename
            Catch ex As Exception
                ' The exception is dropped, and the caller sees only the empty string.
                Return ""
            Finally
                If showprogress Then
                    Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress()
                End If
            End Try
        End Function

        ''' <summary>
        ''' Exportuje data do Ixleza EDI Xml
        ''' </summary>
        ''' <param name="IDPartner">ID partnera</param>
        ''' <param name="DateFrom">Datum od</param>
        ''' <param name="DateTo">Datum do</param>
        ''' <param name="FilePath">Výstup souboru XML</param>
        Public Shared Sub ExportToIxlezaXML(IDPartner As Integer, DateFrom As DateTime, DateTo As DateTime, FilePath As String)
            ' Exceptions are shown to the user after TaskHide. TaskHide runs on both paths, so the
            ' task window closes either way.
            Try
                Core.NETCore.UserInterface.UI.TaskShow(Nothing, "EDI - Export dat (Vydané doklady) ", "Export dat", "Probíhá export dat do formátu IXLEZA EDI XML")
                ' Invoices are picked by partner and date range, and Save replaces any file
                ' already at FilePath.
                Dim DokladyList As RALMETECInformation.InvoiceList = [Shared].Functions.GetInvoiceList(IDPartner, DateFrom, DateTo)
                Dim xml As Xml.XmlDocument = DokladyList.SaveToXML_Ixleza()
                xml.Save(FilePath)
                DokladyList = Nothing
                xml = Nothing
                Core.NETCore.UserInterface.UI.TaskHide()
            Catch ex As Exception
                Core.NETCore.UserInterface.UI.TaskHide()
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            End Try
        End Sub

        ''' <summary>
        ''' Exportuje vybrané doklady do Ixleza EDI Xml
        ''' </summary>
        ''' <param name="DokladIDs">Seznam ID dokladů</param>
        ''' <param name="FilePath">Výstup souboru XML</param>
        Public Shared Sub ExportToIxlezaXML(DokladIDs As List(Of Integer), FilePath As String)
            Try
                Core.NETCore.UserInterface.UI.TaskShow(Nothing, "EDI - Export dat (Vydané doklady) ", "Export dat", "Probíhá export dat do formátu IXLEZA EDI XML")
                ' Same steps as the partner overload, but the documents are exactly the given IDs.
                Dim DokladyList As RALMETECInformation.InvoiceList = [Shared].Functions.GetInvoiceList(DokladIDs)
                Dim xml As Xml.XmlDocument = DokladyList.SaveToXML_Ixleza()
                xml.Save(FilePath)
                DokladyList = Nothing
                xml = Nothing
                Core.NETCore.UserInterface.UI.TaskHide()
            Catch ex As Exception
                Core.NETCore.UserInterface.UI.TaskHide()
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            End Try
        End Sub

    End Class

End Namespace
