' Helpers for partner export forms: filling a combo with partners and building the path of a
' partner's export file.
Namespace NETCore.Partneri.Config

    Public Class FormUtilities

        Public Shared Sub FillComboCustomers(ByVal cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Customers As Export.Customers)
            ' The combo is cleared first, so a Nothing list leaves it empty.
            cbo.Items.Clear()
            If Customers Is Nothing Then Return
            For Each c As Export.Customers.CustomerItem In Customers.Items
                ' The key text goes through Val, so "12" gives 12 and a non-numeric key gives 0.
                cbo.Items.Add(CInt(Val(c.Key)), c.Name)
            Next
            If cbo.Items.Count > 0 Then cbo.SelectedIndex = 0
        End Sub

        ''' <summary>Odkaz, pod nímž si partner export stáhne (adresář exportu partnera a jméno souboru).</summary>
        Public Shared Function GenerateLink(ByVal PartnerID As Integer, ByVal DocType As Object) As String
            ' DocType may be any value whose text Val reads as a number; for example, 2 gives
            ' DOC_TYPES.Sklad.
            Return System.IO.Path.Combine(Export.ExportConfig(PartnerID).ExportDir, Core.NETCore.Partneri.Export.PriceListExport.FileName(PartnerID, CType(Val(DocType & ""), Export.DOC_TYPES)))
        End Function

    End Class

End Namespace
