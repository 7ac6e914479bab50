' Handles edits in a tree of discount settings for one partner, and saves each setting as a row of
' SYSTEM_Kontakty_Slevy. The cell-change handler marks an edited node as changed, recomputes its
' dependent cells and refreshes the supplier summary. SaveRabat writes one node's values for the
' partner, the selected price group, the current supplier and a product group. It deletes the row
' when every value is empty, updates a matching row, or takes a fresh ID and updates that. The
' selection handlers offer SaveAll when there are unsaved changes, then reset or set iIDDodavatel
' and rebuild the tree through LoadStructure.
Imports Ixleza.Controls, Ixleza.Produkty, Ixleza.Secman, InterfaceDefinition
Imports System.ComponentModel, System.Collections.ObjectModel
Imports System.Windows.Forms
Imports Ixleza.Controls.DragDropLibrary
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports Ixleza.Controls.UI
Imports Infragistics.Win.UltraWinDock
Imports Ixleza.Partneri.ObchodniPropoctySkupin
Imports Core.NETCore
Imports Core.NETCore.Database
Imports Core.NETCore.Produkty.Enums

Partial Public Class frmSlevy
    Inherits Ixleza.Controls.IForm
#Region "Variables"

#End Region
#Region "TreeStructure"

    ''' <summary>
    ''' Returns at once while the form is still loading, so that filling the tree does not flag rows
    ''' as changed. After that, any edited cell flags its node before the column-specific logic
    ''' runs.
    ''' </summary>
    Private Sub treeStructure_CellValueChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.CellValueChangedEventArgs) Handles treeStructure.CellValueChanged

        If Not Loaded Then Exit Sub

        ' The pen icon shows the edit to the user, and the Tag value of 1 on the Changed cell
        ' records it in the node's data.
        e.Node.Cells("Changed").Appearance.Image = My.Resources.Pen_16
        e.Node.Cells("Changed").Tag = 1

        If e.Cell.Column.Key = "RabatNavic" Then
            Dim Rabat, MinMarze, MinRabat, PlatnostDo As Object
            Rabat = e.CurrentValue
            MinMarze = e.Node.Cells("MinMarze").Value
            MinRabat = e.Node.Cells("MinRabat").Value
            PlatnostDo = e.Node.Cells("DatumDo").Value

            ' A validity date only applies while an extra or e-shop discount exists. When both are
            ' empty, DatumDo is cleared and locked, and the total falls back to the base discount
            ' plus GetFirstSpecialRabat for the node.
            If (IsDBNull(Rabat) And IsDBNull(e.Node.Cells("RabatEshop").Value)) Then
                e.Node.Cells("DatumDo").AllowEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.[ReadOnly]
                e.Node.Cells("DatumDo").Value = DBNull.Value

                e.Node.Cells("RabatCelkem").Value = e.Node.Cells("RabatZaklad").Value + GetFirstSpecialRabat(e.Node)
            Else
                e.Node.Cells("DatumDo").AllowEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.Full
                ' Otherwise the total is the base discount plus the new extra discount, e.g.
                ' RabatZaklad 10 and RabatNavic 5 give RabatCelkem 15.
                e.Node.Cells("RabatCelkem").Value = e.Node.Cells("RabatZaklad").Value + Rabat
            End If

            RefresSpplierlInfo(iIDDodavatel)
        ElseIf e.Cell.Column.Key = "RabatEshop" Then
            Dim MinMarze, MinRabat, PlatnostDo As Object
            MinMarze = e.Node.Cells("MinMarze").Value
            MinRabat = e.Node.Cells("MinRabat").Value
            PlatnostDo = e.Node.Cells("DatumDo").Value

            ' Applies the same date rule from the e-shop column, here testing the edited e-shop
            ' value together with the stored extra discount. RabatCelkem is not recomputed on this
            ' path.
            If (IsDBNull(e.CurrentValue) And IsDBNull(e.Node.Cells("RabatNavic").Value)) Then
                e.Node.Cells("DatumDo").AllowEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.[ReadOnly]
                e.Node.Cells("DatumDo").Value = DBNull.Value
            Else
                e.Node.Cells("DatumDo").AllowEdit = Infragistics.Win.UltraWinTree.AllowCellEdit.Full
            End If

            RefresSpplierlInfo(iIDDodavatel)
        ElseIf e.Cell.Column.Key = "MinMarze" Then

            ' When LimitReferenceProfit is on, a minimum margin below the node's top-level
            ' reference margin is raised to that margin. For example, with a reference of 12, an
            ' entry of 8 becomes 12. An empty value is left as it is.
            If LimitReferenceProfit Then
                'marže nižší něž referenční marže
                If Not IsDBNull(e.CurrentValue) AndAlso e.CurrentValue < GetTopLevelRefMarze(e.Cell.Node) Then
                    e.Cell.Value = GetTopLevelRefMarze(e.Cell.Node)
                    ' The editor value is set as well so that the text being edited matches the
                    ' corrected cell, and Update commits the node.
                    e.Editor.Value = e.Cell.Value

                    e.Node.Update()
                End If
            End If

            RefresSpplierlInfo(iIDDodavatel)
        ElseIf e.Column.Key = "MinRabat" Then
            Dim Rabat, MinMarze, MinRabat, PlatnostDo As Object
            Rabat = e.Node.Cells("RabatNavic").Value
            MinMarze = e.Node.Cells("MinMarze").Value
            MinRabat = e.CurrentValue
            PlatnostDo = e.Node.Cells("DatumDo").Value

            RefresSpplierlInfo(iIDDodavatel)
        ElseIf e.Column.Key = "DatumDo" Then
            RefresSpplierlInfo(iIDDodavatel)
        ElseIf e.Cell.Column.Key = "Marze" Then
            Dim Marze As Object
            Marze = e.CurrentValue
            RefresSpplierlInfo(iIDDodavatel)
        End If
    End Sub

#End Region
#Region "SLEVY START"

    Private Sub SaveRabat(ByVal Rabat As Object, ByVal MinMarze As Object, ByVal MinRabat As Object,
                          ByVal IDSkupina As Integer, ByVal IDSkupinaTyp As UrovenSkladu,
                          ByVal PlatnostDo As Object, ByVal Marze As Object,
                          ByVal RabatEshop As Object, ByVal EndPriceCharge As Object)
        ' The logger is created before any statement runs and is finished on both the delete path
        ' and the save path.
        Dim logger As New ChangeLogger(iIDPartner, CType(CboCenovaSkupina.SelectedItem.DataValue, Integer), iIDDodavatel, IDSkupina, IDSkupinaTyp)

        Dim Cmd As SqlCommand

        ' A row whose six values are all empty is removed rather than stored as NULLs. PlatnostDo
        ' is not part of this test, so a date with no values still leads to a delete.
        If IsDBNull(Rabat) And IsDBNull(MinMarze) And IsDBNull(MinRabat) And IsDBNull(Marze) And IsDBNull(RabatEshop) And IsDBNull(EndPriceCharge) Then
            ' The row is identified by five columns together: partner, selected price group,
            ' supplier, product group and group type.
            Cmd = New SqlCommand("DELETE" & vbTab & vbTab & "SYSTEM_Kontakty_Slevy " _
                                 & "WHERE" & vbTab & vbTab & "ID_Zakaznik=" & iIDPartner & " AND " & vbTab & vbTab & vbTab & vbTab & vbTab & "ID_Hladina=" & CboCenovaSkupina.SelectedItem.DataValue & " AND " _
                                 & vbTab & vbTab & vbTab & vbTab & vbTab & "ID_Dodavatel=" & iIDDodavatel & " AND " _
                                 & vbTab & vbTab & vbTab & vbTab & vbTab & "ID_Skupina=" & IDSkupina & " AND " _
                                 & vbTab & vbTab & vbTab & vbTab & vbTab & "ID_Skupina_Typ=" & IDSkupinaTyp, Connection)

            Cmd.ExecuteNonQuery()
            Database.Close(Cmd)
            logger.FinishLog()
            Exit Sub
        Else
            Dim ID As Integer

            ' Looks up an existing row by the same five-column key used for the delete, to choose
            ' between updating it and creating a new one.
            Cmd = New SqlCommand("SELECT" & vbTab & vbTab & "ID FROM SYSTEM_Kontakty_Slevy " _
                                 & "WHERE" & vbTab & vbTab & "ID_Zakaznik=" & iIDPartner & " AND " & vbTab & vbTab & vbTab & vbTab & vbTab & "ID_Hladina=" & CboCenovaSkupina.SelectedItem.DataValue & " AND " _
                                 & vbTab & vbTab & vbTab & vbTab & vbTab & "ID_Dodavatel=" & iIDDodavatel & " AND " _
                                 & vbTab & vbTab & vbTab & vbTab & vbTab & "ID_Skupina=" & IDSkupina & " AND " _
                                 & vbTab & vbTab & vbTab & vbTab & vbTab & "ID_Skupina_Typ=" & IDSkupinaTyp, Connection)

            Dim Dtb As SqlDataReader = Cmd.ExecuteReader()

            ' The reader and command are closed before the next command is built on the same
            ' Connection.
            If Dtb.Read() Then
                ID = Dtb("ID")

                Database.Close(Dtb, Cmd)
                ' Each empty value is written as SQL NULL. Other numbers pass through cSysnum and
                ' then cSQLnum, and the validity date passes through cSQLDat, before going into
                ' the statement text.
                Cmd = New SqlCommand("UPDATE         SYSTEM_Kontakty_Slevy " _
                                     & "SET                Rabat_Procenta=" & IIf(IsDBNull(Rabat), "NULL", cSQLnum(cSysnum(Rabat & ""))) & ", " _
                                     & "                       Marze_Procenta_Min=" & IIf(IsDBNull(MinMarze), "NULL", cSQLnum(cSysnum(MinMarze & ""))) & ", " _
                                     & "                       Rabat_Procenta_Min=" & IIf(IsDBNull(MinRabat), "NULL", cSQLnum(cSysnum(MinRabat & ""))) & ", " _
                                     & "                       Marze_Procenta=" & IIf(IsDBNull(Marze), "NULL", cSQLnum(cSysnum(Marze & ""))) & ", " _
                                     & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Rabat_Eshop=" & IIf(IsDBNull(RabatEshop), "NULL", cSQLnum(cSysnum(RabatEshop & ""))) & ", " _
                                     & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "EndPriceCharge=" & IIf(IsDBNull(EndPriceCharge), "NULL", cSQLnum(cSysnum(EndPriceCharge & ""))) & ", " _
                                     & "                       ValidTo=" & IIf(IsDBNull(PlatnostDo), "NULL", cSQLDat(PlatnostDo & "")) & " " _
                                     & "WHERE          ID=" & ID, Connection)

                Cmd.ExecuteNonQuery()
                Database.Close(Cmd)
            Else
                Database.Close(Dtb, Cmd)
                ' With no matching row, a new ID is obtained from NewID for this table. The UPDATE
                ' that follows sets the five key columns as well as every value on the row with
                ' that ID.
                ID = NewID("SYSTEM_Kontakty_Slevy")
                Cmd = New SqlCommand("UPDATE" & vbTab & vbTab & "SYSTEM_Kontakty_Slevy " _
                                           & "SET" & vbTab & vbTab & vbTab & vbTab & "ID_Zakaznik=" & iIDPartner & ", " _
                                           & vbTab & vbTab & vbTab & vbTab & vbTab & "ID_Hladina=" & CboCenovaSkupina.SelectedItem.DataValue & ", " _
                                           & vbTab & vbTab & vbTab & vbTab & vbTab & "ID_Dodavatel=" & iIDDodavatel & ", " _
                                           & vbTab & vbTab & vbTab & vbTab & vbTab & "ID_Skupina=" & IDSkupina & ", " _
                                           & vbTab & vbTab & vbTab & vbTab & vbTab & "ID_Skupina_Typ=" & IDSkupinaTyp & ", " _
                                           & vbTab & vbTab & vbTab & vbTab & vbTab & "Rabat_Procenta=" & IIf(IsDBNull(Rabat), "NULL", cSQLnum(cSysnum(Rabat & ""))) & ", " _
                                           & vbTab & vbTab & vbTab & vbTab & vbTab & "Marze_Procenta_Min=" & IIf(IsDBNull(MinMarze), "NULL", cSQLnum(cSysnum(MinMarze & ""))) & ", " _
                                           & vbTab & vbTab & vbTab & vbTab & vbTab & "Rabat_Procenta_Min=" & IIf(IsDBNull(MinRabat), "NULL", cSQLnum(cSysnum(MinRabat & ""))) & ", " _
                                           & vbTab & vbTab & vbTab & vbTab & vbTab & "Marze_Procenta=" & IIf(IsDBNull(Marze), "NULL", cSQLnum(cSysnum(Marze & ""))) & ", " _
                                           & vbTab & vbTab & vbTab & vbTab & vbTab & "Rabat_Eshop=" & IIf(IsDBNull(RabatEshop), "NULL", cSQLnum(cSysnum(RabatEshop & ""))) & ", " _
                                           & vbTab & vbTab & vbTab & vbTab & vbTab & "EndPriceCharge=" & IIf(IsDBNull(EndPriceCharge), "NULL", cSQLnum(cSysnum(EndPriceCharge & ""))) & ", " _
                                           & vbTab & vbTab & vbTab & vbTab & vbTab & "ValidTo=" & IIf(IsDBNull(PlatnostDo), "NULL", cSQLDat(PlatnostDo & "")) & " " _
                                           & "WHERE" & vbTab & vbTab & "ID=" & ID, Connection)

                Cmd.ExecuteNonQuery()
                Database.Close(Cmd)
            End If
        End If
        logger.FinishLog()
    End Sub

    ''' <summary>
    ''' Offers to save pending changes, then resets the supplier to -1 and rebuilds the tree for the
    ''' group settings.
    ''' </summary>
    Private Sub btnNastaveniSkupin_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNastaveniSkupin.Click
        If Loaded AndAlso HasChanges() Then
            If UI.MsgboxTranslated(TSaver.LoadObject(Me, "AskSave2", "Nastavení rabatů bylo změněno. Přejete si nastavení uložit?"), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                SaveAll()
            End If
        End If

        iIDDodavatel = -1
        LoadStructure()
    End Sub

    ''' <summary>
    ''' Ignores activation during loading and activation with no item, so the save prompt only
    ''' appears for a real user choice.
    ''' </summary>
    Private Sub lstDodavatele_ItemActivated(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListView.ItemActivatedEventArgs) Handles lstDodavatele.ItemActivated
        If Not Loaded Then Exit Sub

        If e.Item Is Nothing Then Exit Sub

        If Loaded AndAlso HasChanges() Then
            If UI.MsgboxTranslated(TSaver.LoadObject(Me, "AskSave2", "Nastavení rabatů bylo změněno. Přejete si nastavení uložit?"), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                SaveAll()
            End If
        End If

        ' The supplier ID comes from the item key through Val, so a non-numeric or empty key
        ' yields 0.
        iIDDodavatel = CInt(Val(e.Item.Key & ""))
        LoadStructure()
    End Sub

    ''' <summary>
    ''' The supplier list depends on the chosen price group, so it is reloaded first, then the
    ''' supplier is reset and the tree rebuilt. No save prompt is shown here.
    ''' </summary>
    Private Sub CboCenovaSkupina_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CboCenovaSkupina.ValueChanged
        If Not Loaded Then Exit Sub

        LoadSuppliers()
        iIDDodavatel = -1
        LoadStructure()
    End Sub

    ''' <summary>
    ''' Changing the regional price list reloads suppliers and the tree in the same order as a
    ''' price-group change, also without a save prompt.
    ''' </summary>
    Private Sub cboRegionlaniCenik_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboRegionlaniCenik.ValueChanged
        If Not Loaded Then Exit Sub

        LoadSuppliers()
        iIDDodavatel = -1
        LoadStructure()
    End Sub

    ''' <summary>
    ''' Only sets the dialog result and closes; no SaveAll is called here.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnOK.Click
        DialogResult = System.Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnStorno.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Close()
    End Sub


#End Region

#Region "Clipboard information"


#End Region

End Class
