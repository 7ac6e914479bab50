' Shared import helpers. Priplatek collects invoice surcharges as name and amount pairs in a
' 1-based collection. FillImportType loads a combo with the EDI formats that can be read for one
' document type.
Namespace Import

    ''' <summary>Společné pomůcky importu EDI dokladů.</summary>
    Public Class Uni

        ''' <summary>Příplatky k faktuře (od 1), každý s názvem a částkou.</summary>
        Public Class Priplatek
            ''' <summary>
            ''' Private, so every entry is a PriplatekData added through Add; Item takes indices
            ''' from 1 to Count.
            ''' </summary>
            Private ReadOnly Items As New Collection

            Public Sub Add(ByVal Nazev As String, ByVal Castka As Double)
                Items.Add(New PriplatekData With {.Nazev = Nazev, .Castka = Castka})
            End Sub

            Public ReadOnly Property Count As Integer
                Get
                    Return Items.Count
                End Get
            End Property

            Public Function Item(ByVal Index As Integer) As PriplatekData
                Return CType(Items(Index), PriplatekData)
            End Function
        End Class

        ''' <summary>Naplní combo formáty EDI, které lze pro daný druh dokladu načíst (hodnota = ImportType).</summary>
        Public Shared Sub FillImportType(ByVal cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Typ As DocumentType)
            ' Cleared first so repeated calls for another document type do not pile up entries.
            cbo.Items.Clear()
            Select Case Typ
                Case DocumentType.Faktura
                    ' Each item's value is the ImportType as an integer and its text is the label
                    ' shown; callers read the value back to pick the format.
                    cbo.Items.Add(CInt(ImportType.BoschXML), "Bosch (XML)")
                    cbo.Items.Add(CInt(ImportType.BoschTecLocalXML), "Bosch TecLocal (XML)")
                    cbo.Items.Add(CInt(ImportType.ObviTec), "ObviTec (CSV)")
                Case DocumentType.DodaciList
                    cbo.Items.Add(CInt(ImportType.BoschXML), "Bosch (XML)")
            End Select
            ' For any other DocumentType the combo stays empty with no selection; otherwise the
            ' first format is preselected.
            If cbo.Items.Count > 0 Then cbo.SelectedIndex = 0
        End Sub

    End Class

End Namespace
