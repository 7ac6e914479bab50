' Prints stock labels for the rows selected in the grid Grd. A setting chooses between two modes.
' In the first, the user picks one report and printer, and each row's ID goes to the shared print
' routine with the copy count. In the second, each row gets its product's own label report, or the
' default one, and that report is opened first to check for a "Kod_Cizi" object. Reports that have
' it get label content built here and printed locally. Others go through the shared print routine
' with one call per copy.
Imports Infragistics.Win.UltraWinGrid
Imports Core.NETCore
Imports Core.NETCore.Produkty
Imports Core.NETCore.UI
Imports Core.NETCore.Partneri
Imports Core.NETCore.Sazby
Imports Core.NETCore.Sklady
Imports Core.NETCore.Ciselniky
Imports Core.NETCore.Doklady
Imports Core.NETCore.Doklady.Vystavene
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Core.Enums
Imports System.Drawing
Imports Core.Printing
Imports Core.Printing.Enums
Imports Core.CurrentConnection.mdCurrent
Imports Core.Setting
Imports Core.Printing.Print
Imports Core.Pomucky.ConvertTo
Imports Ixleza.FiskalniModul.Library
Imports Core.Enums.Skupiny

Partial Public Class ctlPolozkyDokladu
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Lets a handler set Cancel through ByRef to stop the operation that raises the event.
    ''' </summary>
    Public Delegate Sub NaskladneniEventHandler(ByRef Cancel As Boolean)
    Public Delegate Sub event_OnEditEventHandler(ItemsCount As Integer)

#Region "Enums"

    Public Enum ItemCurrencyView
        _Default = 1
        _Custom = 2
    End Enum

#End Region

#Region "Print"

    ''' <summary>
    ''' PocetKopii picks the source of each row's copy count. AmountColumnName names the grid column
    ''' holding that count and is read only in the Definovano_v_sestave case. Any other PocetKopii
    ''' value leaves the count as an empty string.
    ''' </summary>
    Private Sub PrintLabel(ByVal PocetKopii As PocetKopiiProTisk, Optional AmountColumnName As String = "")

        Try

            ' True shows a dialog so the user chooses one report and printer for every selected
            ' row. False resolves a report per row from the product's label settings.
            Select Case SettingForPrint.ShowReportSelectDialogForStockLabelPrint

                Case True

                    ' With no rows selected nothing happens, and no dialog is shown.
                    If Grd.Selected.Rows.Count > 0 Then

                        Dim MyIterator As Integer = 0
                        Dim IDReport As Integer = -1
                        Dim PrinterName As String = ""

                        Dim SelectLabelPrintType As New IxleZa.Prevod.TiskStitek

                        ' Cancelling the dialog leaves the method without printing anything.
                        If SelectLabelPrintType.ShowDialog() = Windows.Forms.DialogResult.OK Then
                            IDReport = SelectLabelPrintType.IDReport
                            PrinterName = SelectLabelPrintType.Printer
                        Else
                            Exit Sub
                        End If

                        ' Settings are looked up once for the chosen report and reused for every
                        ' row, so all labels share its document name, quality and paper source.
                        Dim _Setting As Core.Shared.Setting.Structures.PrintDocumentSetting = SettingForPrint.DocumentSetting(IDReport)

                        Dim PrintAmmount As String

                        For MyIterator = 0 To Grd.Selected.Rows.Count - 1

                            PrintAmmount = ""

                            Select Case PocetKopii

                                Case PocetKopiiProTisk.Definovano_v_sestave

                                    ' The cell value is converted implicitly to a string, which is
                                    ' later passed on as the copy count.
                                    PrintAmmount = Grd.Selected.Rows(MyIterator).Cells(AmountColumnName).Value

                                Case PocetKopiiProTisk.Jedna

                                    PrintAmmount = 1

                            End Select

                            ' The whole count goes in a single call. Val on the ID joined with ""
                            ' turns an empty or null cell into 0 instead of failing the
                            ' conversion.
                            Core.Printing.Print.Print(IDReport,
                                        _Setting.DocName,
                                        Val(Grd.Selected.Rows(MyIterator).Cells("ID").Value & ""),
                                        Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad,
                                        "",
                                        "",
                                        "",
                                        Core.CurrentConnection.mdCurrent.User.UserName,
                                        PrinterName,
                                        PrintAmmount,
                                        _Setting.Quality,
                                        _Setting.PaperSource,
                                        PrinterUseTCPServer.SettingRequired)

                        Next

                    End If

                Case False

                    If Grd.Selected.Rows.Count > 0 Then

                        Dim MyIterator As Integer = 0
                        Dim IDReport As Integer = -1
                        Dim PrinterName As String = ""

                        Dim ReportDoc As CrystalDecisions.CrystalReports.Engine.ReportDocument
                        Dim TextObject As CrystalDecisions.CrystalReports.Engine.TextObject

                        Dim IsCizi As Boolean

                        For MyIterator = 0 To Grd.Selected.Rows.Count - 1

                            ' A product-and-supplier record with an IDLabel above zero has its own
                            ' label report. Otherwise the default stock label is used. The lookup
                            ' runs twice, once for the test and once for the value.
                            If Core.NETCore.Produkty.Print.GetNastaveniSkladovyStitek(Core.NETCore.Produkty.Produkt.GetID(Grd.Selected.Rows(MyIterator).Cells("ID_Produkt").Value, Grd.Selected.Rows(MyIterator).Cells("ID_Dodavatel").Value, True)).IDLabel > 0 Then
                                IDReport = Core.NETCore.Produkty.Print.GetNastaveniSkladovyStitek(Core.NETCore.Produkty.Produkt.GetID(Grd.Selected.Rows(MyIterator).Cells("ID_Produkt").Value, Grd.Selected.Rows(MyIterator).Cells("ID_Dodavatel").Value, True)).IDLabel
                            Else
                                IDReport = Core.NETCore.Produkty.Print.GetDefaultNastaveniSkladovyStitek.IDLabel
                            End If

                            ' The report is loaded only to inspect its layout. It is closed again
                            ' before any printing happens.
                            ReportDoc = Core.Printing.IO.GetReport(IDReport)

                            IsCizi = False

                            Try

                                ' A failed lookup of the "Kod_Cizi" object is caught and taken to
                                ' mean the report lacks that field. This decides which printing
                                ' path is used.
                                TextObject = ReportDoc.ReportDefinition.ReportObjects("Kod_Cizi")
                                IsCizi = True

                            Catch ex As Exception

                                IsCizi = False

                            End Try


                            ' Closing here releases the inspected report. Both printing paths work
                            ' from IDReport, not from this document.
                            ReportDoc.Close()
                            ReportDoc = Nothing

                            If IsCizi Then

                                Dim CurrentLabelContent As Core.Printing.ObsahStitku

                                PrinterName = SettingForPrint.DocumentSetting(IDReport).Printer

                                CurrentLabelContent = New Core.Printing.ObsahStitku

                                Dim PrintAmmount As String = ""

                                ' The units text is "Q. 1" followed by column 3 of the codelist
                                ' item for the product's base unit.
                                CurrentLabelContent.Jednotky = "Q. 1" & Core.NETCore.Ciselniky.Ciselnik.GetItem(Core.NETCore.Produkty.Skupina.MernaJednotka_Zakladni(Grd.Selected.Rows(MyIterator).Cells("ID_Produkt").Value), 3)

                                Dim IDSkupiny As Integer = Core.NETCore.Produkty.Produkt.IDSkupina(Grd.Selected.Rows(MyIterator).Cells("ID_Produkt").Value)
                                ' The product record is found again from the group ID and the
                                ' supplier. The label's codes and location come from this ID.
                                Dim IDProdukt As Integer = Core.NETCore.Produkty.Produkt.GetID(IDSkupiny, Grd.Selected.Rows(MyIterator).Cells("ID_Dodavatel").Value, True)

                                ' Example: product code "B77" with foreign code "A123456789" (10
                                ' characters, starting with "A") gets the foreign code as its
                                ' product code. If the product code already has that form, nothing
                                ' changes. The inner And does not short-circuit, so both codes are
                                ' always read.
                                If (Not (Core.NETCore.Produkty.Produkt.KodProduktu(IDProdukt).Length = 10 And Core.NETCore.Produkty.Produkt.KodProduktu(IDProdukt).StartsWith("A"))) AndAlso (Core.NETCore.Produkty.Produkt.CiziKodProduktu(IDProdukt).Length = 10 And Core.NETCore.Produkty.Produkt.CiziKodProduktu(IDProdukt).StartsWith("A")) Then
                                    Core.NETCore.Produkty.Produkt.KodProduktu(IDProdukt) = Core.NETCore.Produkty.Produkt.CiziKodProduktu(IDProdukt)
                                End If

                                CurrentLabelContent.KodSkupiny = Core.NETCore.Produkty.Skupina.KodSkupiny(IDSkupiny)
                                CurrentLabelContent.Znacka = Core.NETCore.Produkty.Skupina.Znacka(IDSkupiny)

                                CurrentLabelContent.KodProduktu = Core.NETCore.Produkty.Produkt.KodProduktu(IDProdukt)
                                CurrentLabelContent.KodProduktuDodavatel = Partner.ZkratkaDodavatele(Grd.Selected.Rows(MyIterator).Cells("ID_Dodavatel").Value)

                                ' The barcode and its human-readable text both repeat the product
                                ' code, including any replacement made above.
                                CurrentLabelContent.BarCode = CurrentLabelContent.KodProduktu
                                CurrentLabelContent.BarCodeText = CurrentLabelContent.KodProduktu

                                CurrentLabelContent.Nazev = Core.NETCore.Produkty.Skupina.Nazev(IDSkupiny, False, False)
                                ' The date field holds a code built from the current time, not the
                                ' document date.
                                CurrentLabelContent.Datum = Core.Printing.Print.GenerateLabelCode(Now)
                                CurrentLabelContent.Umisteni = Core.Printing.Labels.GetUmisteni(IDProdukt)

                                ' A supplier flag decides whether the row's Cizi_Kod cell appears
                                ' on the label at all.
                                If Partner.TisknoutCiziKodNaSkladovyStitek(Grd.Selected.Rows(MyIterator).Cells("ID_Dodavatel").Value) Then
                                    CurrentLabelContent.KodCizi = Grd.Selected.Rows(MyIterator).Cells("Cizi_Kod").Value
                                Else
                                    CurrentLabelContent.KodCizi = ""
                                End If

                                ' A foreign code that matches the group code after trimming, such
                                ' as " AB1 " against "AB1", is blanked so the same value is not
                                ' printed twice.
                                If Trim(CurrentLabelContent.KodCizi) = Trim(CurrentLabelContent.KodSkupiny) _
                                Then

                                    CurrentLabelContent.KodCizi = ""

                                End If

                                Select Case PocetKopii

                                    Case PocetKopiiProTisk.Definovano_v_sestave

                                        PrintAmmount = Grd.Selected.Rows(MyIterator).Cells(AmountColumnName).Value

                                    Case PocetKopiiProTisk.Jedna

                                        PrintAmmount = 1

                                End Select

                                ' All copies are requested in a single local call, together with
                                ' the prepared content and localized text 1290.
                                Core.Printing.Print.PrintStitekOnLocal(IDReport,
                                                                       PrinterName,
                                                                       PrintAmmount,
                                                                       Translator.LocalizedString(1290),
                                                                       CurrentLabelContent, False)
                            Else

                                ' The printer comes from the stored settings of the resolved
                                ' report rather than from a dialog.
                                PrinterName = SettingForPrint.DocumentSetting(IDReport).Printer

                                Dim _Setting As Core.Shared.Setting.Structures.PrintDocumentSetting = SettingForPrint.DocumentSetting(IDReport)

                                Dim PrintAmmount As String = ""

                                Select Case PocetKopii

                                    Case PocetKopiiProTisk.Definovano_v_sestave

                                        PrintAmmount = Grd.Selected.Rows(MyIterator).Cells(AmountColumnName).Value

                                    Case PocetKopiiProTisk.Jedna

                                        PrintAmmount = 1

                                End Select

                                ' The string count converts to a number for the loop bound. For
                                ' example, "3" gives three calls of one copy each, and "0" prints
                                ' nothing.
                                For i As Integer = 0 To PrintAmmount - 1

                                    Core.Printing.Print.Print(IDReport,
                                                _Setting.DocName,
                                                Val(Grd.Selected.Rows(MyIterator).Cells("ID").Value & ""),
                                                Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad,
                                                "",
                                                "",
                                                "",
                                                Core.CurrentConnection.mdCurrent.User.UserName,
                                                PrinterName,
                                                1,
                                                _Setting.Quality,
                                                _Setting.PaperSource,
                                                PrinterUseTCPServer.SettingRequired)

                                Next

                            End If

                        Next

                    End If

            End Select

        Catch ex As Exception

            ' Any exception from dialogs, lookups or printing ends the whole run. It is passed to
            ' the shared handler with this method as its context.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)

        End Try

    End Sub

#End Region

End Class
