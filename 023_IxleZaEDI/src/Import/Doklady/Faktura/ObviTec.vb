' Imports a semicolon-separated invoice CSV into FakturaData. The enums fix the layout.
' HeaderColumnsToProcessing lists the fields read from the header row, InvoiceColumnsToProcessing
' lists the fields read from each item row, and RowsToProcessing gives the LineNumber values that
' mark those rows. ImportCsv without arguments asks for a file and delegates to the overload. The
' overload reads the file row by row, creates the Faktura when the header row arrives and adds one
' item for each later row. Any error yields Readed = False.
Imports IxleZa.EDI.Doklady.Faktura
Imports IxleZa.EDI.Doklady.Faktura.Faktura
Imports IxleZa.EDI.Doklady
Imports Ixleza.Controls
Imports System.IO
Imports Microsoft.VisualBasic.FileIO
Imports Core.NETCore.Database

Namespace Import.Doklady.Faktura
    Public Class ObviTec
        ''' <summary>
        ''' Values are zero-based field indexes into the split row, and GetValues returns them in
        ''' ascending order: 0, 5, 6, 14, 15.
        ''' </summary>
        Public Enum HeaderColumnsToProcessing
            CisloDokladu = 0
            DatumVystaveni = 5
            DUZP = 6
            Mena = 14
            CelkovaCastka = 15
        End Enum
        Public Enum InvoiceColumnsToProcessing
            ''' <summary>
            ''' Column 9 supplies both price arguments of each item. A row needs at least ten
            ''' fields, or the indexing throws and the import returns Readed = False.
            ''' </summary>
            CiziKod = 1
            CiziNazev = 2
            CenaCelkemBezDPHbezSlevy = 9
            Mnozstvi = 5
        End Enum
        'Invoice must be within 2 rows at least
        Public Enum RowsToProcessing
            ''' <summary>
            ''' These values are compared with TextFieldParser.LineNumber read after ReadFields.
            ''' LineNumber is -1 once no more characters remain, so IvoiceItemsLineEnd lets the
            ''' final row count as an item.
            ''' </summary>
            HeaderRow = 3
            IvoiceItemsLine = 6
            IvoiceItemsLineEnd = -1
        End Enum

        ''' <summary>
        ''' The Using block disposes the dialog on every path, including the early Return.
        ''' </summary>
        Public Shared Function ImportCsv() As FakturaData
            Using ofd As New OpenFileDialog
            ofd.Filter = "Auto Partner Faktura (*.csv) |*.csv|Všechny soubory (*.*) |*.*"

            If ofd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Return ImportCsv(ofd.FileName)
            End If
            Dim d As New FakturaData
            d.Readed = False
            Return d
            End Using

        End Function

        Public Shared Function ImportCsv(ByVal File As String) As FakturaData
            Dim d As New FakturaData
            ' Declared outside Try so that Finally can close the parser after both success and
            ' failure.
            Dim allData As TextFieldParser = Nothing

            Try

                Dim delimitersArray As String() = {";"}
                Dim currentLine As Integer
                Dim textline As String()


                Dim dokument As IxleZa.EDI.Doklady.Faktura.Faktura = Nothing
                Dim validro As New System.Text.StringBuilder

                'Header
                Dim DokladId As String = ""
                Dim DokladMena As String = ""
                Dim DokladCastka As Double = 0
                'Invoice items
                Dim CiziKod As String = ""
                Dim CiziNazev As String = ""
                Dim CenaCelkem As Double = 0
                Dim DatumVystaveni As Date = New Date
                Dim KMnozstvi As Double = 0
                Dim Mnozstvi As Double = 0
                Dim DuzpDokladu As Date = New Date
                Dim PolozkaMena As String = ""
                Dim DPHyn As Boolean = False

                allData = FileSystem.OpenTextFieldParser(File, delimitersArray)


                While allData.EndOfData = False 'Reading line by line
                    textline = allData.ReadFields()
                    currentLine = allData.LineNumber
                    ' Lines that match neither Case are skipped: those before the header row and
                    ' those between it and the first item row.
                    Select Case currentLine
                        Case RowsToProcessing.HeaderRow 'Loading of Header
                            ' Both currency variables take column 14, so every item carries the
                            ' header currency. Columns 5 and 6 must be yyyy/MM/dd, or ParseExact
                            ' throws.
                            For Each pos As HeaderColumnsToProcessing In [Enum].GetValues(GetType(HeaderColumnsToProcessing))
                                Select Case pos
                                    Case HeaderColumnsToProcessing.CisloDokladu
                                        DokladId = textline(CInt(pos))
                                    Case HeaderColumnsToProcessing.Mena
                                        DokladMena = textline(CInt(pos))
                                        PolozkaMena = textline(CInt(pos))
                                    Case HeaderColumnsToProcessing.DatumVystaveni
                                        DatumVystaveni = Date.ParseExact(textline(CInt(pos)), "yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture)
                                    Case HeaderColumnsToProcessing.CelkovaCastka
                                        DokladCastka = cSysnum(textline(CInt(pos)))
                                    Case HeaderColumnsToProcessing.DUZP
                                        DuzpDokladu = Date.ParseExact(textline(CInt(pos)), "yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture)
                                End Select
                            Next
                            'Header
                            dokument = New IxleZa.EDI.Doklady.Faktura.Faktura(DokladId, DatumVystaveni, DokladMena, DokladCastka, DuzpDokladu)

                        Case Is >= RowsToProcessing.IvoiceItemsLine, RowsToProcessing.IvoiceItemsLineEnd
                            For Each pos As Integer In [Enum].GetValues(GetType(InvoiceColumnsToProcessing))
                                Select Case pos
                                    Case InvoiceColumnsToProcessing.CiziKod
                                        CiziKod = textline(CInt(pos))
                                    Case InvoiceColumnsToProcessing.CiziNazev
                                        CiziNazev = textline(CInt(pos))
                                    Case InvoiceColumnsToProcessing.Mnozstvi
                                        Mnozstvi = cSysnum(textline(CInt(pos)))
                                    Case InvoiceColumnsToProcessing.CenaCelkemBezDPHbezSlevy
                                        CenaCelkem = cSysnum(textline(CInt(pos)))
                                        ' KMnozstvi receives the same column-9 value as
                                        ' CenaCelkem, so a row with 150 there passes 150 as both
                                        ' price arguments.
                                        KMnozstvi = cSysnum(textline(CInt(pos)))
                                End Select
                            Next
                            'Polozka

                            dokument.AddPolozka(CiziKod, CiziNazev, CenaCelkem, KMnozstvi, Mnozstvi, PolozkaMena, DPHyn)
                    End Select

                End While

                ' Readed becomes True once every row was read. If the file never reached the
                ' header row and had no item rows, Faktura is Nothing despite Readed = True.
                d.Readed = True
                d.Faktura = dokument

            Catch ex As Exception
                d.Readed = False
            Finally
                ' Releases the file whether reading ended normally or with an exception.
                If allData IsNot Nothing Then allData.Close()
            End Try
            Return d
        End Function
    End Class
End Namespace
