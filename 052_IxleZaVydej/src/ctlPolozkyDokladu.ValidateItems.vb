' Checks the items of the current document and reports problems in InfoLabel1, and opens linked
' records from grid cell buttons. ValidateItems first asks the database how many items lack a
' discounted total price. Only when that check leaves no message does it scan the grid rows for
' low margins. The click handler reads an ID from the clicked row and opens the matching issue
' slip or order.
Imports Core
Imports Core.NETCore
Imports Core.NETCore.UI
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid

Partial Public Class ctlPolozkyDokladu
    Inherits System.Windows.Forms.UserControl

#Region "Metody"

    Private Sub ValidateItems()
        Dim cmd As New SqlCommand
        cmd.Connection = Database.Connection
        Dim rt As SqlDataReader = Nothing
        Try
            ' Items whose discounted total is null or zero count as missing a price, and items of
            ' type 999 are not counted.
            cmd.CommandText = "SELECT Count(ID) as cid FROM DOKLADY_Polozky with (nolock) where isnull(Cena_Celkem_PoSleve,0)=0 and ID_Typ <> 999 and ID_Doklad=@ID_Doklad"
            cmd.Parameters.AddWithValue("@ID_Doklad", IDDoklad)
            rt = cmd.ExecuteReader
            If rt.Read Then
                ' Appending an empty string lets Val turn a null value into 0.
                If Val(rt("cid") & "") > 0 Then
                    InfoLabel1.InfoType = InfoLabel.InfoLabelType.Error
                    InfoLabel1.SetInfoText("U některých položek " & "(" & Val(rt("cid") & "") & ")" & " není nastavena prodejní cena. ", Me.Height)
                    InfoLabel1.Visible = True
                Else
                    InfoLabel1.ResetInfoText()
                    InfoLabel1.Visible = False
                End If
            Else
                InfoLabel1.ResetInfoText()
                InfoLabel1.Visible = False
            End If
            rt.Close()
            ' The margin check runs only when the price check left no text, so a price error is
            ' never overwritten by the margin warning.
            If InfoLabel1.InfoText = "" Then
                Dim marginwarn As Double = Config.Global.Documents.Output.O.MarginVerifyPercent
                Dim i As Integer
                For i = 0 To Grd.Rows.Count - 1
                    If Grd.Rows(i).IsDataRow Then
                        ' Rows with a zero unit price are skipped. With a 10% threshold, a row
                        ' with an 8% margin and a unit price of 50 triggers the warning, and the
                        ' first such row ends the loop.
                        If Val(Grd.Rows(i).Cells("Obchodni_Marze_Procenta").Value & "") < marginwarn And Val(Grd.Rows(i).Cells("Cena_MJ").Value & "") > 0 Then
                            InfoLabel1.SetInfoText("U červeně označených položek " & " je marže menší než " & marginwarn & "%. ", Me.Height)
                            InfoLabel1.InfoType = InfoLabel.InfoLabelType.Error
                            InfoLabel1.Visible = True
                            Exit For
                        End If
                    End If
                Next
            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(rt, cmd)
        End Try
    End Sub

#End Region

#Region "Objednavka"

    Private Sub Grd_ClickCellButton(ByVal sender As Object, ByVal e As CellEventArgs) Handles Grd.ClickCellButton
        ' A record opens only when the row holds a positive ID, and an empty cell gives 0.
        If e.Cell.Column.Key = "CisloVydejky" And Val(e.Cell.Row.Cells("ID_Prijemka").Value & "") > 0 Then
            Warehouse.Vydejka.GetNew.Open(CInt(e.Cell.Row.Cells("ID_Prijemka").Value))
        End If
        If e.Cell.Column.Key = "Objednavka" And Val(e.Cell.Row.Cells("ID_Objednavka").Value & "") > 0 Then
            Objednavky.Odberatele.Objednavka.GetInterface.Open(CInt(e.Cell.Row.Cells("ID_Objednavka").Value))
        End If
    End Sub

#End Region

End Class
