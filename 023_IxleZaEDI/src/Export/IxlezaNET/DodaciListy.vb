' Writes delivery notes in two forms: a semicolon-separated text file with fixed-width columns,
' and Ixleza EDI XML. ExportToApsi loads notes through GetDeliveryNoteList and writes, for each
' note, header rows marked H, a title row T, one L row per item, a T separator and an S row with
' totals, then returns the temp path it wrote. RepairPrice pads comma-decimal amounts to two
' decimals and leaves dots alone, so its callers turn dots into commas before calling it. Each XML
' method loads a DeliveryNoteList and lets its SaveToXML_Ixleza build the document. They differ in
' how the notes are chosen, where the file goes and how a failure is reported.
Imports InterfaceDefinition

Namespace Export.IxlezaNET

    Public Class DodaciListy

        ''' <summary>
        ''' The file name is DL_, the number from Vydejka.Cislo, an underscore and the current time
        ''' as ddMMyyyyHHmmss. Two exports of one note in the same second therefore get the same
        ''' name, and because the writer opens with append False in code page 1252, the later export
        ''' overwrites the earlier file.
        ''' </summary>
        Public Shared Function ExportToApsi(IDDoklad As Integer) As String
            Dim header As String = "H;"
            Dim Filename As String = My.Computer.FileSystem.SpecialDirectories.Temp & "\DL_" & Core.NETCore.Warehouse.Vydejka.Cislo(IDDoklad) & "_" & Format(Now(), "ddMMyyyyHHmmss") & ".txt"
            Using sw As IO.StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(Filename, False, System.Text.Encoding.GetEncoding(1252))

            ' GetDeliveryNoteList takes a list of IDs, so the single ID is wrapped in one, and
            ' every note the call returns is written into the same file.
            Dim PoleDokladu As New List(Of Integer)
            PoleDokladu.Add(IDDoklad)
            Dim DokladyList As RALMETECInformation.DeliveryNoteList = [Shared].Functions.GetDeliveryNoteList(PoleDokladu)
            For Each doklad As RALMETECInformation.DeliveryNote In DokladyList

                sw.Write(header)
                sw.Write("DODACÍ LIST         ;vystavený programem Ixleza 7")
                sw.Write(ControlChars.NewLine)
                sw.Write(header)
                sw.Write(ControlChars.NewLine)
                ' Each H row pads its label to 20 characters before the semicolon, and the value
                ' follows unpadded.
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
                ' Delivery notes put no due date here, so this row has its label and an empty
                ' value.
                sw.Write("H;Splatnost           ;")
                sw.Write(ControlChars.NewLine)
                sw.Write("H;Mena                ;")
                sw.Write(doklad.CurrencyDefault)
                sw.Write(ControlChars.NewLine)
                sw.Write("H;Celkem b.dph        ;")
                ' Value is turned to text, a dot becomes a comma and RepairPrice pads the
                ' decimals, so a value written as 1250.5 comes out as 1250,50.
                sw.Write(RepairPrice(Replace(CStr(doklad.Value), ".", ",")))
                sw.Write(ControlChars.NewLine)
                sw.Write(header)
                sw.Write(ControlChars.NewLine)
                ' The widths between the semicolons in this title row (20, 40, 12, 5, 12, 12 and
                ' 12) are the widths that the L and S rows pad to.
                sw.Write("T;Objednací cislo_____;Nazev___________________________________;Cena bez dph;__Dph;____Mnozstvi;______Celkem;__MO bez dph;")
                sw.Write(ControlChars.NewLine)
                ' Pocet adds up the item quantities for the S row and is an Integer, so the sum is
                ' written with a fixed ,00.
                Dim Pocet As Integer
                For Each prvek As KeyValuePair(Of String, RALMETECInformation.DeliveryNoteItem) In doklad.Items
                    ' The Minicross lookup uses the item's group and the product's supplier. The
                    ' result must not be Nothing, because its Prefix and CisloDodavatele are read
                    ' directly.
                    Dim PCP As Core.NETCore.Prevodniky.Minicross.MinicrossItem = Core.NETCore.Prevodniky.Minicross.FindItemWithExactionByGroupID(prvek.Value.GroupID, Core.NETCore.Produkty.Produkt.IDDodavatel(prvek.Value.ProductID), False)
                    sw.Write("L;")
                    ' A space joins prefix and number only when Prefix is not empty. PadRight
                    ' never cuts, so a code longer than 20 characters widens this column.
                    sw.Write((PCP.Prefix & IIf(PCP.Prefix.Length > 0, " ", "") & PCP.CisloDodavatele).PadRight(20, " "c))
                    sw.Write(";")
                    ' Text longer than 40 characters is cut to its first 40, and shorter text is
                    ' padded, so the name column is exactly 40 wide.
                    If prvek.Value.Text.Length > 40 Then
                        sw.Write(prvek.Value.Text.Substring(0, 40))
                    Else
                        sw.Write(prvek.Value.Text.PadRight(40, " "c))
                    End If
                    sw.Write(";")
                    ' Price and VAT are built as one string padded to 18 characters, which covers
                    ' the 12-wide price column, its semicolon and the 5-wide VAT column. For a
                    ' unit price of 12.5 and VAT 0 the text is 12,50;00,00 with 7 leading spaces,
                    ' and VAT 0 is written as 00,00 to fill five characters.
                    If prvek.Value.VAT = "0" Then
                        sw.Write(Replace((RepairPrice(Replace(Math.Abs(prvek.Value.UnitPriceAfterDiscount), ".", ",")) & ";00,00").PadLeft(18, " "c), ".", ","))
                    Else
                        sw.Write(Replace(RepairPrice(Replace(Math.Abs(prvek.Value.UnitPriceAfterDiscount), ".", ",")) & ";" & prvek.Value.VAT & ",00", ".", ",").PadLeft(18, " "c))
                    End If
                    sw.Write(";")
                    ' Quantity is right-aligned in 12 characters as CStr gives it, without
                    ' RepairPrice.
                    sw.Write(CStr(prvek.Value.Quantity).PadLeft(12, " "c))
                    Pocet += prvek.Value.Quantity
                    sw.Write(";")
                    ' The line total keeps its sign, while the unit price and the MO total go
                    ' through Math.Abs.
                    sw.Write(RepairPrice(Replace(prvek.Value.TotalPriceAfterDiscount, ".", ",")).PadLeft(12, " "c))
                    sw.Write(";")
                    sw.Write(RepairPrice(Replace(Math.Abs(prvek.Value.TotalPriceMC), ".", ",")).PadLeft(12, " "c))
                    sw.Write(";")
                    sw.Write(ControlChars.NewLine)
                Next prvek
                sw.Write("T;____________________;________________________________________;____________;_____;____________;____________;____________;")
                sw.Write(ControlChars.NewLine)
                ' The S row leaves the code, name, price and VAT columns blank and puts the summed
                ' quantity under Mnozstvi and the note's Value under Celkem. No line break follows
                ' it.
                sw.Write("S;                    ;                                        ;            ;     ;" & String.Concat(Pocet, ",00").PadLeft(12, " "c) & ";" & RepairPrice(Replace(CStr(doklad.Value), ".", ",")).PadLeft(12, " "c) & ";            ;")
            Next doklad
            sw.Close()
            End Using
            ExportToApsi = Filename
        End Function

        ''' <summary>
        ''' Turns 12 into 12,00 and 12,5 into 12,50, and leaves 12,50 and 12,505 unchanged. A dot is
        ''' not treated as a decimal mark here, so 12.5 has no comma and becomes 12.5,00.
        ''' </summary>
        Public Shared Function RepairPrice(retezec As String) As String
            If retezec.Contains(",") = False Then
                retezec = retezec & ",00"
            ElseIf retezec.Substring(retezec.IndexOf(",")).Length = 2 Then
                retezec = retezec & "0"
            End If

            Return retezec
        End Function

        ''' <summary>
        ''' Returns the path of the XML file in the temp folder, or an empty string if any step
        ''' fails, including the number lookup for the file name, so callers must check for an empty
        ''' string.
        ''' </summary>
        Public Shared Function ExportToIxlezaXML(IDDoklad As Integer, showprogress As Boolean) As String
            Try
                If showprogress Then
                    ' With showprogress the main form shows step 1 of 1. The parameterless
                    ' RaiseProgress in Finally runs on both success and failure.
                    Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(1, 1, "Generování Ixleza EDI")
                End If
                Dim Filename As String = My.Computer.FileSystem.SpecialDirectories.Temp & "\DL_" & Core.NETCore.Warehouse.Vydejka.Cislo(IDDoklad) & "_" & Format(Now(), "ddMMyyyyHHmmss") & ".xml"

                Dim Doklady As New List(Of Integer)
                Doklady.Add(IDDoklad)
                Dim InvoiceList As RALMETECInformation.DeliveryNoteList = [Shared].Functions.GetDeliveryNoteList(Doklady)
                ' SaveToXML_Ixleza on the list builds the whole document; this method only picks
                ' the file name and saves it there.
                Dim xml As Xml.XmlDocument = InvoiceList.SaveToXML_Ixleza()
                xml.Save(Filename)
                InvoiceList = Nothing
                xml = Nothing
                Doklady = Nothing
                Return Filename

            Catch ex As Exception
                ' The exception is dropped here, so the empty string is all the caller learns
                ' about the failure.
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
                ' Notes are picked by partner and date range, and XmlDocument.Save replaces any
                ' file already at FilePath.
                Dim DokladyList As RALMETECInformation.DeliveryNoteList = [Shared].Functions.GetDeliveryNoteList(IDPartner, DateFrom, DateTo)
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
                ' Same steps as the partner overload, but the notes are exactly the given IDs,
                ' written to the caller's FilePath.
                Dim DokladyList As RALMETECInformation.DeliveryNoteList = [Shared].Functions.GetDeliveryNoteList(DokladIDs)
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
