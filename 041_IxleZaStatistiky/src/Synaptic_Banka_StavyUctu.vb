' Shows account balances grouped by bank in a two-level Infragistics grid. Nacist turns the
' Core.Ucty list for a date into a bank table and an account table. It links them by bank name in
' a DataSet and binds the bank table, so banks form band 0 and their accounts band 1. Binding
' raises InitializeLayout, which sets captions, widths and the amount format, and InitializeRow,
' which colours each account row.
Imports IxleZa.Partneri
Imports System.Data
Imports System.Windows.Forms
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinListView
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinDock
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTree

Imports IxleZa.Core.NETCore
Imports IxleZa.Core.NETCore.Shared

Public Class Synaptic_Banka_StavyUctu
    Inherits UserControl

#Region " Friend objekty "
    ''' <summary>
    ''' Master table with one row per distinct bank name; its Banka values must stay unique for the
    ''' relation built in Nacist.
    ''' </summary>
    Dim GT As DataTable
    ''' <summary>
    ''' Detail table with one row per account, filled by column index: 0 Banka, 1 Ucet, 2 Castka, 3
    ''' Mena, 4 Kdatu.
    ''' </summary>
    Dim SubGT As DataTable
#End Region

#Region " Load "
    ''' <summary>
    ''' The wait cursor is set on this control and the main form, with DoEvents so it is painted
    ''' first; the reset after the Try block also runs when an error has been handled.
    ''' </summary>
    Public Sub Nacist(ByVal kDatu As Date)
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()
        Try
            'nastaveni gridu
            GT = Nothing
            ' New tables on each call, so reloading never mixes in rows from an earlier date.
            GT = New DataTable("Data")
            SubGT = Nothing
            SubGT = New DataTable("SubData")

            'Hlavni gridu nastavuj sloupce
            Dim column As DataColumn
            column = New DataColumn("Banka", Type.GetType("System.String"))
            GT.Columns.Add(column)
            column = New DataColumn("Banka", Type.GetType("System.String"))
            SubGT.Columns.Add(column)
            column = New DataColumn("Ucet", Type.GetType("System.String"))
            SubGT.Columns.Add(column)
            column = New DataColumn("Castka", Type.GetType("System.Double"))
            SubGT.Columns.Add(column)
            column = New DataColumn("Mena", Type.GetType("System.String"))
            SubGT.Columns.Add(column)
            column = New DataColumn("Kdatu", Type.GetType("System.String"))
            SubGT.Columns.Add(column)

            Dim ContainRAt As Integer

            'nacteni hodnot
            Dim seznamUctu As Core.Ucty = New Core.Ucty(kDatu)

            ' Accounts are indexed from 1 to Pocet; with none the grid is bound to empty tables.
            For i As Integer = 1 To seznamUctu.Pocet
                'jeste experimentalne pridavam kontrolu, zda uz neexistuje zaznam
                For ContainRAt = 0 To GT.Rows.Count - 1 Step 1
                    ' On a match, control jumps to label 10, skipping the bank row but still
                    ' adding the account. For accounts in banks X, X, Y, GT ends with rows X and
                    ' Y, while SubGT gets three.
                    If GT.Rows(ContainRAt)("Banka") = seznamUctu.Ucet(i).NazevBanky Then GoTo 10
                Next ContainRAt

                'a pridani radku
                Dim row As DataRow
                row = GT.NewRow
                row(0) = seznamUctu.Ucet(i).NazevBanky

                'pridani radku
                GT.Rows.Add(row)

10:
                row = SubGT.NewRow
                row(0) = seznamUctu.Ucet(i).NazevBanky
                row(1) = seznamUctu.Ucet(i).CisloUctu
                row(2) = seznamUctu.Ucet(i).KonecStav
                row(3) = seznamUctu.Ucet(i).Mena.Zkratka
                ' A closing date of 1 January 1900 is shown as three dashes, which
                ' Grd_InitializeRow checks to grey the row.
                If seznamUctu.Ucet(i).KonecDatum = New Date(1900, 1, 1) Then
                    row(4) = "---"
                Else
                    row(4) = Format(seznamUctu.Ucet(i).KonecDatum, "dd.MM.yyyy")
                End If


                'pridani radku
                SubGT.Rows.Add(row)
            Next i

            'Vytvoreni datove sady ------------------------------------------------------------------------------------------------
            Dim ds As New DataSet
            ds.Tables.Add(GT)
            ds.Tables.Add(SubGT)
            ' ADO.NET adds a unique constraint on the parent column and a foreign key on the child
            ' column, so a duplicate bank in GT, or an account whose bank is missing from it,
            ' would throw here.
            ds.Relations.Add(ds.Tables(0).Columns("Banka"), ds.Tables(1).Columns("Banka"))


            Grd.DataSource = ds.Tables(0)
            ' Fires InitializeRow for every row so the colouring is applied to the new data.
            Grd.Rows.Refresh(RefreshRow.FireInitializeRow)
            Grd.Rows.ExpandAll(True)
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub
#End Region

#Region " LayOut "
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try
            e.Layout.Override.CellClickAction = UltraWinGrid.CellClickAction.RowSelect
            e.Layout.RowConnectorStyle = RowConnectorStyle.Dotted


            e.Layout.Bands(0).ColHeadersVisible = False
            e.Layout.Bands(1).ColHeadersVisible = False
            e.Layout.Appearance.FontData.SizeInPoints = 12

            ' Hides the account row's bank name, which its parent row already shows.
            e.Layout.Bands(1).Columns(0).Hidden = True


            e.Layout.Bands(0).Columns("Banka").Header.Caption = Translator.LocalizedString(351)

            e.Layout.Bands(1).Columns("Banka").Header.Caption = Translator.LocalizedString(352)
            e.Layout.Bands(1).Columns("Mena").Header.Caption = Translator.LocalizedString(353)
            e.Layout.Bands(1).Columns("Castka").Header.Caption = Translator.LocalizedString(354)
            e.Layout.Bands(1).Columns("Ucet").Header.Caption = Translator.LocalizedString(355)
            e.Layout.Bands(1).Columns("Kdatu").Header.Caption = Translator.LocalizedString(356)

            e.Layout.Bands(1).Columns("Castka").Format = "# ### ##0.00"
            e.Layout.Bands(1).Columns("Castka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            e.Layout.Bands(0).Columns("Banka").Width = 300
            e.Layout.Bands(1).Columns("Banka").Width = 300
            e.Layout.Bands(1).Columns("Mena").Width = 60
            e.Layout.Bands(1).Columns("Castka").Width = 150
            e.Layout.Bands(1).Columns("Ucet").Width = 200
            e.Layout.Bands(1).Columns("Kdatu").Width = 100

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            'Podminka se aplikuje na band 1
            If e.Row.Band.Index = 1 Then
                ' Matches the marker written in Nacist: accounts without a closing date get grey
                ' amount, currency and date, all others a crimson amount.
                If e.Row.Cells("Kdatu").Value = "---" Then
                    e.Row.Cells("Castka").Appearance.ForeColor = Color.Gray
                    e.Row.Cells("Mena").Appearance.ForeColor = Color.Gray
                    e.Row.Cells("Kdatu").Appearance.ForeColor = Color.Gray
                Else

                    e.Row.Cells("Castka").Appearance.ForeColor = Color.Crimson
                End If
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
#End Region

End Class
