Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinEditors

Namespace NETCore.PriceAreas
''' <summary>
''' Cenove oblasti (regionalni ceniky, GLOBAL_CenoveOblasti); -1 je zakladni cenik bez oblasti
''' (ID_Area NULL v tabulkach cen).
''' </summary>
Public Class UI
    Public Shared Sub FillListOfPriceAreas(ByVal cbo As UltraComboEditor, ByVal Selected As Integer)
        cbo.Items.Clear()
        cbo.Items.Add(-1, "Základní ceník")
        Dim cmd As New SqlCommand("SELECT ID, Nazev FROM GLOBAL_CenoveOblasti ORDER BY Nazev", Database.Connection)
        Dim dr As SqlDataReader = cmd.ExecuteReader
        Try
            While dr.Read
                cbo.Items.Add(CInt(dr("ID")), dr("Nazev") & "")
            End While
        Finally
            Database.Close(dr, cmd)
        End Try
        cbo.SelectedIndex = 0
        For Each itm In cbo.Items
            If CInt(itm.DataValue) = Selected Then cbo.SelectedItem = itm
        Next
    End Sub
End Class
End Namespace
