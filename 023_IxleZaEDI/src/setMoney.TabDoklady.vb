' Keeps the document tabs of the setMoney form consistent with the chosen export type, and lets
' the user edit the XSLT template for each tab. The tab-change handler sets isZahranicni from the
' tab. For the three Money XML export types, it also moves the selection to the tab that type
' belongs to, while other export types may use any tab. The button handler reads the same tab
' index to pick which shared Money setting to load into frmXslt, and on OK writes the edited text
' back to that setting.
Imports IxleZa.EDI.Export

Partial Public Class setMoney
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Setting tabDoklady.SelectedIndex inside this handler raises SelectedIndexChanged again, so
    ''' each redirect runs the handler once more for the target tab. That second pass ends the
    ''' chain, because the target tab's branch for the same export type is empty. Example: with
    ''' MoneyVydaneFakturyXML, clicking tab 5 sets isZahranicni to True and jumps to tab 0, and the
    ''' second pass sets it back to False.
    ''' </summary>
    Private Sub tabDoklady_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabDoklady.SelectedIndexChanged

        ' An index outside 0 to 6, such as -1 when no tab is selected, matches no case and leaves
        ' isZahranicni unchanged.
        Select Case tabDoklady.SelectedIndex
            Case 0 ' vydané 
                ' isZahranicni is True only on tabs 3 and 5; every other tab sets it to False
                ' before any redirect.
                isZahranicni = False
                Select Case iExportType
                    ' The export type that owns this tab has an empty case, so the selection
                    ' stays; the same holds in each tab branch below.
                    Case ExportType.MoneyVydaneFakturyXML
                    Case ExportType.MoneyPrijateFakturyXML
                        ' Received Money invoices are pinned to tab 2, so from tab 0, 1 or 6 the
                        ' selection moves there.
                        tabDoklady.SelectedIndex = 2
                    Case ExportType.MoneyVydaneParagonyXML
                        ' Money receipts are pinned to tab 6, and each of tabs 0 to 5 sends this
                        ' type there.
                        tabDoklady.SelectedIndex = 6
                    ' These listed non-Money types and Case Else take no action, so any tab may
                    ' stay selected for them.
                    Case ExportType.PohodaPrijateDokladySkXML, ExportType.PohodaVydaneDokladySkXML, _
                        ExportType.VarioVydaneDokladyMDB, ExportType.VarioPrijateDokladyMDB, ExportType.VarioUhradyVydaneDokladyMDB, _
                        ExportType.SymfoniaVydaneDokladyCSV, ExportType.CaesarVydPrijEX3, ExportType.SymfoniaPrijateDokladyCSV, ExportType.DPHKH1
                    Case Else

                End Select
            Case 1 'vydané dobropisy
                isZahranicni = False
                Select Case iExportType
                    Case ExportType.MoneyVydaneFakturyXML
                    Case ExportType.MoneyPrijateFakturyXML
                        tabDoklady.SelectedIndex = 2
                    Case ExportType.MoneyVydaneParagonyXML
                        tabDoklady.SelectedIndex = 6
                    Case ExportType.PohodaPrijateDokladySkXML, ExportType.PohodaVydaneDokladySkXML, _
                        ExportType.VarioVydaneDokladyMDB, ExportType.VarioPrijateDokladyMDB, ExportType.VarioUhradyVydaneDokladyMDB, _
                        ExportType.SymfoniaVydaneDokladyCSV, ExportType.CaesarVydPrijEX3, ExportType.SymfoniaPrijateDokladyCSV, ExportType.DPHKH1
                    Case Else

                End Select
            Case 2 'přijaté
                isZahranicni = False
                Select Case iExportType
                    Case ExportType.MoneyPrijateFakturyXML
                    Case ExportType.MoneyVydaneFakturyXML
                        ' From received invoices, issued invoices go to tab 0, as tabs 3
                        ' to 5 send the same type to tab 0.
                        tabDoklady.SelectedIndex = 0
                    Case ExportType.MoneyVydaneParagonyXML
                        tabDoklady.SelectedIndex = 6
                    Case ExportType.PohodaPrijateDokladySkXML, ExportType.PohodaVydaneDokladySkXML, _
                        ExportType.VarioVydaneDokladyMDB, ExportType.VarioPrijateDokladyMDB, ExportType.VarioUhradyVydaneDokladyMDB, _
                        ExportType.SymfoniaVydaneDokladyCSV, ExportType.CaesarVydPrijEX3, ExportType.SymfoniaPrijateDokladyCSV, ExportType.DPHKH1
                    Case Else

                End Select
            Case 3 'přijaté zahraniční 
                isZahranicni = True
                Select Case iExportType
                    Case ExportType.MoneyPrijateFakturyXML
                    Case ExportType.MoneyVydaneFakturyXML
                        tabDoklady.SelectedIndex = 0
                    Case ExportType.MoneyVydaneParagonyXML
                        tabDoklady.SelectedIndex = 6
                    Case ExportType.PohodaPrijateDokladySkXML, ExportType.PohodaVydaneDokladySkXML, _
                        ExportType.VarioVydaneDokladyMDB, ExportType.VarioPrijateDokladyMDB, ExportType.VarioUhradyVydaneDokladyMDB, _
                        ExportType.SymfoniaVydaneDokladyCSV, ExportType.CaesarVydPrijEX3, ExportType.SymfoniaPrijateDokladyCSV, ExportType.DPHKH1
                    Case Else

                End Select
            Case 4 ' dobropisy přijaté 
                isZahranicni = False
                Select Case iExportType
                    Case ExportType.MoneyPrijateFakturyXML
                    Case ExportType.MoneyVydaneFakturyXML
                        tabDoklady.SelectedIndex = 0
                    Case ExportType.MoneyVydaneParagonyXML
                        tabDoklady.SelectedIndex = 6
                    Case ExportType.PohodaPrijateDokladySkXML, ExportType.PohodaVydaneDokladySkXML, _
                        ExportType.VarioVydaneDokladyMDB, ExportType.VarioPrijateDokladyMDB, ExportType.VarioUhradyVydaneDokladyMDB, _
                        ExportType.SymfoniaVydaneDokladyCSV, ExportType.CaesarVydPrijEX3, ExportType.SymfoniaPrijateDokladyCSV, ExportType.DPHKH1
                    Case Else

                End Select
            Case 5 ' dobropisy přijaté zahraniční
                isZahranicni = True
                Select Case iExportType
                    Case ExportType.MoneyPrijateFakturyXML
                    Case ExportType.MoneyVydaneFakturyXML
                        tabDoklady.SelectedIndex = 0
                    Case ExportType.MoneyVydaneParagonyXML
                        tabDoklady.SelectedIndex = 6
                    Case ExportType.PohodaPrijateDokladySkXML, ExportType.PohodaVydaneDokladySkXML, _
                        ExportType.VarioVydaneDokladyMDB, ExportType.VarioPrijateDokladyMDB, ExportType.VarioUhradyVydaneDokladyMDB, _
                        ExportType.SymfoniaVydaneDokladyCSV, ExportType.CaesarVydPrijEX3, ExportType.SymfoniaPrijateDokladyCSV, ExportType.DPHKH1
                    Case Else

                End Select
            Case 6 'pokladna prijem výdej
                isZahranicni = False
                Select Case iExportType
                    Case ExportType.MoneyVydaneParagonyXML
                    Case ExportType.MoneyVydaneFakturyXML
                        tabDoklady.SelectedIndex = 0
                    Case ExportType.MoneyPrijateFakturyXML
                        tabDoklady.SelectedIndex = 2
                    ' Tab 6 lists no non-Money types; they fall to Case Else here, and the tab
                    ' likewise stays selected.
                    Case Else

                End Select
        End Select
    End Sub



    ''' <summary>
    ''' Five buttons share this handler. The template chosen depends only on the selected tab, not
    ''' on which button was clicked.
    ''' </summary>
    Private Sub btnXsltSablona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnXsltSablona.Click, btnXsltSablonaDP.Click, btnXsltSablonaFP.Click, btnXsltSablonaPOK.Click, btnXsltSablonaDPP.Click
        ' stitle stays empty if the index is outside 0 to 6; the dialog then opens with an empty
        ' string, and the OK branch stores nothing.
        Dim stitle As String = ""
        Select Case tabDoklady.SelectedIndex
            Case 0
                stitle = Settings.Export.Money.[Shared].XsltFV
            Case 1
                stitle = Settings.Export.Money.[Shared].XsltDV
            ' Domestic and foreign tabs share one template: tabs 2 and 3 use XsltFP, and tabs 4
            ' and 5 use XsltDP.
            Case 2, 3
                stitle = Settings.Export.Money.[Shared].XsltFP
            Case 4, 5
                stitle = Settings.Export.Money.[Shared].XsltDP
            Case 6
                stitle = Settings.Export.Money.[Shared].XsltPOK
        End Select
        Dim frmXslt As New frmXslt(stitle)
        ' The setting is overwritten only on OK; any other dialog result keeps the stored
        ' template.
        If frmXslt.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The index is read again here, and this mapping must match the one above so the text
            ' is saved to the setting it was loaded from.
            Select Case tabDoklady.SelectedIndex
                Case 0
                    Settings.Export.Money.[Shared].XsltFV = frmXslt.xslt
                Case 1
                    Settings.Export.Money.[Shared].XsltDV = frmXslt.xslt
                Case 2, 3
                    Settings.Export.Money.[Shared].XsltFP = frmXslt.xslt
                Case 4, 5
                    Settings.Export.Money.[Shared].XsltDP = frmXslt.xslt
                Case 6
                    Settings.Export.Money.[Shared].XsltPOK = frmXslt.xslt

            End Select
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is released here
        ' after its xslt value has been read.
        frmXslt.Dispose()

    End Sub

End Class
