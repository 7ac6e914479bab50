' Reacts to the grid finishing its asynchronous load: in the first table of the delivered data
' set, the AvailQty, AvailQtyTotal, AvailState and AvailStateText columns are made writable, and
' then that table is passed to ATF.EvaluateItems.
Imports System.Data.SqlClient
Imports System.Math
Imports Core.NETCore.Objednavky
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Ixleza.Controls
Imports Infragistics.Win.UltraWinToolbars
Imports System.Drawing.Printing
Imports Core.Shared
Imports IxleZa.Objednavky.NETDocDefinition
Imports Core.Ciselniky
Imports Core.Shared.Shared
Imports Core.NETCore.Objednavky.NETDocDefinition
Imports Core.NETCore.Objednavky.Shared
Imports System.ComponentModel
Imports IxlezaReports
Imports Core.AppClient

Partial Public Class FrmVydejObjednavek : Inherits IForm

#Region "Default grid loading"

    ''' <summary>
    ''' Only Tables(0) is used, so it must exist and hold all four named columns; a missing column
    ''' makes the lookup return Nothing, and setting ReadOnly then throws.
    ''' </summary>
    Private Sub Grd_OnAsyncDataLoaded(ByRef d As System.Data.DataSet) Handles Grd.OnAsyncDataLoaded
        '---- toto je potřeba pro find a přeskakování na buňce
        d.Tables(0).Columns("AvailQty").ReadOnly = False
        d.Tables(0).Columns("AvailQtyTotal").ReadOnly = False
        d.Tables(0).Columns("AvailState").ReadOnly = False
        d.Tables(0).Columns("AvailStateText").ReadOnly = False

        ' This call comes after the unlocking, because assigning a value to a column that is still
        ' ReadOnly throws.
        ATF.EvaluateItems(d.Tables(0))
    End Sub

    Private Sub ATF_AfterOrderDataLoaded() Handles ATF.AfterOrderDataLoaded
    End Sub

#End Region

#Region "Custom grid UI"

    Private Sub CtlVzhled1_Load(sender As Object, e As EventArgs) Handles CtlVzhled1.Load

    End Sub


#End Region

End Class
