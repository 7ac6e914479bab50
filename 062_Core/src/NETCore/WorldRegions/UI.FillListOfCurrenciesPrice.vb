' Loads the price currencies from code list 19 into a combo, sorted by code text, then selects the
' requested currency or, when none is given, the main trading currency.
Imports System.Data.SqlClient

Namespace NETCore.WorldRegions
Partial Public Class UI
    ''' <summary>
    ''' Naplni seznam menami cen (ciselnik 19: ID, kod Val_2); vybere Selected, jinak hlavni obchodni menu.
    ''' </summary>
    Public Shared Sub FillListOfCurrenciesPrice(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Selected As Integer)
        Cbo.Items.Clear()
        Dim cm As New SqlCommand("SELECT ID, Val_2 FROM a_Ciselnik WHERE CiselnikID=19 ORDER BY Val_2", NETCore.Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            rd = cm.ExecuteReader
            While rd.Read
                Cbo.Items.Add(CInt(rd("ID")), Trim(rd("Val_2") & ""))
            End While
        Finally
            NETCore.Database.Close(rd, cm)
        End Try
        Cbo.Value = If(Selected > 0, Selected, Core.Setting.SettingForMenaKurz.HlavniObchodniMena)
        ' An ID that is not among the items leaves SelectedIndex at -1; the first item is then
        ' chosen, unless the list came back empty.
        If Cbo.SelectedIndex < 0 AndAlso Cbo.Items.Count > 0 Then Cbo.SelectedIndex = 0
    End Sub
End Class
End Namespace
