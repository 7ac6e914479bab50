' Edits one partner's pricing settings and saves them when the dialog closes with OK. Ulozit
' writes the price level, region and pricing mode through Partner properties. It then updates the
' partner's SYSTEM_Kontakty row, saves the linked control and walks the tree to save each node
' flagged as changed. Every tree node maps its Level 0–3 to UrovenSkladu Vse, Skupina1, Skupina2
' or Skupina3 and its Key to a group ID; the Reset tools and SaveNode share this mapping. The
' checkboxes switch which tree columns are visible and whether the fixed-rate editor is enabled.
Imports Ixleza.Controls
Imports Ixleza.Controls.Shared
Imports Ixleza.Controls.Factory
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Shared
Imports Core.NETCore.Partneri

Partial Public Class frmSlevy
    Inherits Ixleza.Controls.IForm


#Region "Fields"

#End Region

#Region "Methods"

    Private Sub Ulozit()
        ' These assignments run before the Try, so a missing combo selection throws straight to
        ' FormClosing without going through HandleErr, and the close is cancelled.
        Partner.CenovaHladina(iIDPartner) = CboCenovaSkupina.SelectedItem.DataValue
        Partner.CenovaOblast(iIDPartner) = cboRegionlaniCenik.SelectedItem.DataValue
        ' If chkPocitatSlevu is checked it takes precedence over chkPocitatPrirazku. If neither is
        ' checked, CenovyRezim keeps its stored value.
        If Me.chkPocitatSlevu.Checked Then
            Partner.CenovyRezim(iIDPartner) = Partner.CenovyRezimZakaznika.Rabat
        ElseIf Me.chkPocitatPrirazku.Checked Then
            Partner.CenovyRezim(iIDPartner) = Partner.CenovyRezimZakaznika.Marze
        End If

        Dim comm As New SqlClient.SqlCommand
        comm.Connection = Core.NETCore.Database.Connection
        Try
            ' Only Price_RCLevel is a parameter; the fixed-rate value goes through cSQLnum and IIf
            ' turns the checkbox into 1 or 0.
            comm.CommandText = "UPDATE" _
                            & vbNewLine & vbTab & vbTab _
                            & "SYSTEM_Kontakty SET" _
                            & vbNewLine & vbTab & vbTab & vbTab & vbTab & "Price_RCLevel=@PriceRCLevel, " _
                          & vbNewLine & vbTab & vbTab & vbTab & vbTab & "PevnyKurzHodnota=" & Core.NETCore.Database.cSQLnum(nmPevnyKurz.Value) & " , " _
                            & vbNewLine & vbTab & vbTab & vbTab & vbTab & "PevnyKurz=" & IIf(chkPevnyKurz.Checked, 1, 0) & " " _
                            & vbNewLine & "WHERE" & vbNewLine & vbTab & vbTab & "ID=" & iIDPartner
            comm.Parameters.AddWithValue("@PriceRCLevel", cboNakupniCena.SelectedItem.DataValue)
            comm.ExecuteNonQuery()
            ' The order is the partner row first, then the linked control, then the tree. A
            ' failure at any step skips the later steps, although the Partner properties above are
            ' already written. The exception is reported and rethrown so FormClosing can cancel
            ' the close.
            Me.CtlMeziskupinySpojeni1.Save()
            SaveAll()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
            Throw
        Finally
            ' The Finally block releases the command on both success and failure.
            Core.NETCore.Database.Close(comm)
        End Try

    End Sub

    Private Sub frmCenyOdberatele_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Saving happens only on OK. A save error cancels the close, so the form stays open.
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            Try
                Ulozit()
            Catch ex As Exception
                ' Ulozit has already reported the error if it came from inside its Try, so
                ' cancelling the close is the only thing done here.
                e.Cancel = True
            End Try
        End If
    End Sub

    Private Sub UltraTabControl1_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles tbNastaveniCen.SelectedTabChanged
        ' Each time one of these tabs is selected, its control reloads the current partner. Tabs
        ' with other keys load nothing.
        Select Case e.Tab.Key
            Case "cenik"
                Me.Kontakty_IndivCeny1.Nacist(iIDPartner)
            Case "akce"
                Me.CenoveAkce_Odberatel1.Nacist(iIDPartner)
        End Select
    End Sub

    Private Sub tbRabaty_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbRabaty.ToolClick
        ' Every branch ends by reloading the tree and the supplier info, so the grid reflects the
        ' rows that were just deleted.
        Select Case e.Tool.Key
            Case "Reset"
                If treeStructure.SelectedNodes.Count = 0 Then Exit Sub

                ' Only the first selected node is used. A node deeper than level 3 deletes nothing
                ' but still triggers the reload. For example, a node with Key "15" at Level 2
                ' gives Clear(15, Skupina2), and a non-numeric key gives group 0 through Val.
                Select Case treeStructure.SelectedNodes(0).Level
                    Case 0
                        Clear(Val(treeStructure.SelectedNodes(0).Key & ""), Core.NETCore.Produkty.Enums.UrovenSkladu.Vse)
                    Case 1
                        Clear(Val(treeStructure.SelectedNodes(0).Key & ""), Core.NETCore.Produkty.Enums.UrovenSkladu.Skupina1)
                    Case 2
                        Clear(Val(treeStructure.SelectedNodes(0).Key & ""), Core.NETCore.Produkty.Enums.UrovenSkladu.Skupina2)
                    Case 3
                        Clear(Val(treeStructure.SelectedNodes(0).Key & ""), Core.NETCore.Produkty.Enums.UrovenSkladu.Skupina3)
                End Select
                LoadStructure()
                RefresSpplierlInfo(iIDDodavatel)
            Case "ResetAll"
                ClearAll()
                LoadStructure()
                RefresSpplierlInfo(iIDDodavatel)
            Case "Aktualizovat"
                LoadStructure()
                RefresSpplierlInfo(iIDDodavatel)
        End Select
    End Sub

    ''' <summary>
    ''' Deletes the rows for this partner, the price level selected in CboCenovaSkupina, the current
    ''' supplier, and one group at one level. Errors are reported but not rethrown, so the caller
    ''' reloads either way.
    ''' </summary>
    Private Sub Clear(ByVal IDSkupina As Integer, ByVal IDSkupinaTyp As Core.NETCore.Produkty.Enums.UrovenSkladu)
        Dim comm As New SqlClient.SqlCommand("DELETE SYSTEM_Kontakty_Slevy WHERE " _
                                             & " ID_Zakaznik=" & iIDPartner & " AND " _
                                             & "       ID_Hladina=@IDHladina" & " AND " _
                                             & "       ID_Dodavatel=" & iIDDodavatel & " AND " _
                                             & "       ID_Skupina=" & IDSkupina & " AND " _
                                             & "       ID_Skupina_Typ=" & IDSkupinaTyp, Core.NETCore.Database.Connection)
        comm.Parameters.AddWithValue("@IDHladina", CboCenovaSkupina.SelectedItem.DataValue)

        Try
            comm.ExecuteNonQuery()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(comm)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same filter as Clear without the group columns, so rows at every level for this
    ''' partner, price level and supplier are removed.
    ''' </summary>
    Private Sub ClearAll()
        Dim comm As New SqlClient.SqlCommand("DELETE SYSTEM_Kontakty_Slevy WHERE " _
                                             & " ID_Zakaznik=" & iIDPartner & " AND " _
                                             & "       ID_Hladina=@IDHladina" & " AND " _
                                             & "       ID_Dodavatel=" & iIDDodavatel & "  " _
                                             & "       ", Core.NETCore.Database.Connection)
        comm.Parameters.AddWithValue("@IDHladina", CboCenovaSkupina.SelectedItem.DataValue)

        Try
            comm.ExecuteNonQuery()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(comm)
        End Try
    End Sub

    ''' <summary>
    ''' Rabat mode shows the discount and minimum columns and enables both price combos. Marze mode
    ''' shows only Marze and disables the combos. MarzeZakladni is hidden in both modes. If neither
    ''' box is checked, the layout stays as it was.
    ''' </summary>
    Private Sub SetGridLayout()
        If Me.chkPocitatSlevu.Checked Then
            treeStructure.ColumnSettings.RootColumnSet.Columns("RabatZaklad").Visible = True
            treeStructure.ColumnSettings.RootColumnSet.Columns("RabatNavic").Visible = True
            treeStructure.ColumnSettings.RootColumnSet.Columns("RabatCelkem").Visible = True
            treeStructure.ColumnSettings.RootColumnSet.Columns("Marze").Visible = False
            treeStructure.ColumnSettings.RootColumnSet.Columns("MarzeZakladni").Visible = False
            treeStructure.ColumnSettings.RootColumnSet.Columns("IMinMarze").Visible = True
            treeStructure.ColumnSettings.RootColumnSet.Columns("MinMarze").Visible = True
            treeStructure.ColumnSettings.RootColumnSet.Columns("MinRabat").Visible = True
            treeStructure.ColumnSettings.RootColumnSet.Columns("TypSlevy").Visible = True
            treeStructure.ColumnSettings.RootColumnSet.Columns("DatumDo").Visible = True
            treeStructure.ColumnSettings.RootColumnSet.Columns("RabatEshop").Visible = True
            CboCenovaSkupina.Enabled = True
            cboRegionlaniCenik.Enabled = True

        ElseIf Me.chkPocitatPrirazku.Checked Then
            treeStructure.ColumnSettings.RootColumnSet.Columns("RabatZaklad").Visible = False
            treeStructure.ColumnSettings.RootColumnSet.Columns("RabatNavic").Visible = False
            treeStructure.ColumnSettings.RootColumnSet.Columns("RabatCelkem").Visible = False
            treeStructure.ColumnSettings.RootColumnSet.Columns("Marze").Visible = True
            treeStructure.ColumnSettings.RootColumnSet.Columns("MarzeZakladni").Visible = False
            treeStructure.ColumnSettings.RootColumnSet.Columns("IMinMarze").Visible = False
            treeStructure.ColumnSettings.RootColumnSet.Columns("MinMarze").Visible = False
            treeStructure.ColumnSettings.RootColumnSet.Columns("MinRabat").Visible = False
            treeStructure.ColumnSettings.RootColumnSet.Columns("TypSlevy").Visible = False
            treeStructure.ColumnSettings.RootColumnSet.Columns("DatumDo").Visible = False
            treeStructure.ColumnSettings.RootColumnSet.Columns("RabatEshop").Visible = False
            CboCenovaSkupina.Enabled = False
            cboRegionlaniCenik.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' The fixed-rate value can be edited only while chkPevnyKurz is checked.
    ''' </summary>
    Private Sub SetButtonLayout()
        If chkPevnyKurz.Checked Then
            nmPevnyKurz.Enabled = True
        Else
            nmPevnyKurz.Enabled = False
        End If
    End Sub

    Private Sub chkRefakturace_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetButtonLayout()
    End Sub

    Private Sub nmRabat_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles nmRabat.EditorButtonClick
        If e.Button.Key = "Clear" Then
            ' The sender is typed as Object, so Value is set late-bound; DBNull leaves the cell
            ' empty rather than zero.
            sender.Value = DBNull.Value
        End If
    End Sub

    Private Sub DescButtonVertical1_OnButtonclick() Handles DescButtonVertical1.OnButtonclick
        ' The dialog is modal and owned by this form, and it is disposed as soon as it closes.
        Dim f As New frmNastaveniRefakturace(Me.iIDPartner)
        f.ShowDialog(Me)
        f.Dispose()
    End Sub

    Private Sub chkPevnyKurz_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkPevnyKurz.CheckedChanged
        SetButtonLayout()

        ' Requiring Loaded stops a check made during form loading from replacing the stored rate.
        ' Once loaded, checking the box fills in the current COMMON sell rate for the partner's
        ' currency.
        If Me.Loaded And chkPevnyKurz.Checked Then
            'Pokud je užíván pevný kurz, je nahozen a je technicky možné že je zaškrtnut tak doplníme jeho hodnotu i když to správně dle logiky cenotvorby není možné
            nmPevnyKurz.Value = Core.Shared.WorldRegions.ExchangeRates.GetExchnageRate2(Core.Shared.WorldRegions.ExchangeRates.UsingTypes.COMMON, Partner.IDCurrency(Me.iIDPartner), Me.iIDPartner).exRateSell
        End If
    End Sub

    ''' <summary>
    ''' Requires at least one root node, because Nodes(0) is read without a count check. Only the
    ''' first root and its subtree are saved.
    ''' </summary>
    Private Sub SaveAll()
        SaveNode(treeStructure.Nodes(0))
    End Sub

    Private Function HasChanges() As Boolean
        ' An empty tree counts as unchanged.
        If treeStructure.Nodes.Count = 0 Then Return False
        Return HasChanges(treeStructure.Nodes(0))
    End Function

    Private Function HasChanges(ByVal nd As UltraTreeNode) As Boolean
        ' A Tag of Nothing becomes "" and Val gives 0, so only a Tag that evaluates to 1 marks the
        ' node as changed.
        If Val(nd.Cells("Changed").Tag & "") = 1 Then Return True

        Dim ndSub As UltraTreeNode
        Dim nE As NodeEnumerator = nd.Nodes.GetEnumerator

        ' The search is depth-first and stops at the first flagged descendant.
        While nE.MoveNext

            ndSub = nE.Current
            If HasChanges(ndSub) Then Return True

        End While

        Return False
    End Function

    Private Sub SaveNode(ByVal nd As UltraTreeNode)
        ' Nodes are saved parent first, then children. If SaveRabat throws, this node keeps Tag 1
        ' and the remaining nodes are skipped, because the exception leaves the recursion.
        If Val(nd.Cells("Changed").Tag & "") = 1 Then
            ' These variables are untyped Objects, so DBNull and cell values are passed to
            ' SaveRabat unchanged.
            Dim EndPriceCharge, MarzeProcenta, Rabat_Procenta_Min, Marze_Procenta_Min, RabatProcenta, ValidTo, rabatEshop
            RabatProcenta = nd.Cells("RabatNavic").Value
            Marze_Procenta_Min = nd.Cells("MinMarze").Value
            Rabat_Procenta_Min = nd.Cells("MinRabat").Value
            ValidTo = nd.Cells("DatumDo").Value
            MarzeProcenta = nd.Cells("Marze").Value
            rabatEshop = nd.Cells("RabatEshop").Value
            EndPriceCharge = nd.Cells("EndPriceCharge").Value

            ' A node deeper than level 3 is not saved, but its flag is still reset below.
            Select Case nd.Level
                Case 0
                    SaveRabat(RabatProcenta, Marze_Procenta_Min, Rabat_Procenta_Min, Val(nd.Key & ""), Core.NETCore.Produkty.Enums.UrovenSkladu.Vse, ValidTo, MarzeProcenta, rabatEshop, EndPriceCharge)
                Case 1
                    SaveRabat(RabatProcenta, Marze_Procenta_Min, Rabat_Procenta_Min, Val(nd.Key & ""), Core.NETCore.Produkty.Enums.UrovenSkladu.Skupina1, ValidTo, MarzeProcenta, rabatEshop, EndPriceCharge)
                Case 2
                    SaveRabat(RabatProcenta, Marze_Procenta_Min, Rabat_Procenta_Min, Val(nd.Key & ""), Core.NETCore.Produkty.Enums.UrovenSkladu.Skupina2, ValidTo, MarzeProcenta, rabatEshop, EndPriceCharge)
                Case 3
                    SaveRabat(RabatProcenta, Marze_Procenta_Min, Rabat_Procenta_Min, Val(nd.Key & ""), Core.NETCore.Produkty.Enums.UrovenSkladu.Skupina3, ValidTo, MarzeProcenta, rabatEshop, EndPriceCharge)
            End Select

            ' Resetting the flag stops a second SaveAll from writing the same node again.
            nd.Cells("Changed").Tag = 0
        End If

        If nd.Nodes.Count > 0 Then
            Dim ndSub As UltraTreeNode
            Dim nE As NodeEnumerator = nd.Nodes.GetEnumerator

            While nE.MoveNext
                ndSub = nE.Current
                SaveNode(ndSub)
            End While
        End If

    End Sub

    Private Sub btnChangeLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeLog.Click
        ' The change-log window is shown modally without an owner and disposed after it closes.
        Dim f As New frmSlevyZmeny(Me.iIDPartner)
        f.ShowDialog()
        f.Dispose()
    End Sub

    Partial Private Class ChangeLogger

        ''' <summary>
        ''' The -1 and DBNull defaults stay in place for any field the constructor does not fill.
        ''' </summary>
        Dim IDSkupina As Integer = -1
        Dim IDSkupinaTyp As Core.NETCore.Produkty.Enums.UrovenSkladu = -1
        Dim IDPartner As Integer = -1
        Dim IDHladina As Integer = -1
        Dim IDDodavatel As Integer = -1
        Dim OrigRabat As Object = DBNull.Value
        Dim OrigMinMarze As Object = DBNull.Value
        Dim OrigMinRabat As Object = DBNull.Value
        Dim OrigMarze As Object = DBNull.Value
        Dim OrigPlatnostDo As Object = DBNull.Value
        Dim OrigEndPriceCharge As Object = DBNull.Value
        Dim NewRabat As Object = DBNull.Value
        Dim NewMinMarze As Object = DBNull.Value
        Dim NewMinRabat As Object = DBNull.Value
        Dim NewMarze As Object = DBNull.Value
        Dim NewPlatnostDo As Object = DBNull.Value
        Dim NewEndPriceCharge As Object = DBNull.Value


        Dim IDOriginal As Integer = -1
        Dim IDNew As Integer = -1

        Public Sub New(ByVal IDPartner As Integer, ByVal IDHladina As Integer, ByVal IDDodavatel As Integer, ByVal IDSkupina As Integer, ByVal IDSkupinaTyp As Core.NETCore.Produkty.Enums.UrovenSkladu)
            Me.IDPartner = IDPartner
            Me.IDHladina = IDHladina
            Me.IDDodavatel = IDDodavatel
            Me.IDSkupina = IDSkupina
            Me.IDSkupinaTyp = IDSkupinaTyp
            ' A result greater than 0 means an existing row is present, and its current values are
            ' loaded as Orig*. Otherwise every Orig* field stays DBNull.
            IDOriginal = GetItemID()
            If IDOriginal > 0 Then
                Dim comm As New SqlClient.SqlCommand
                Dim rd As SqlClient.SqlDataReader = Nothing
                comm.Connection = Core.NETCore.Database.Connection
                Try
                    comm.CommandText = "SELECT" & vbTab _
                                     & "Rabat_Procenta, " _
                                     & vbTab & vbTab & vbTab & vbTab & vbTab & "Marze_Procenta_Min, " _
                                     & vbTab & vbTab & vbTab & vbTab & vbTab & "Rabat_Procenta_Min, " _
                                     & vbTab & vbTab & vbTab & vbTab & vbTab & "Marze_Procenta, " _
                                     & vbTab & vbTab & vbTab & vbTab & vbTab & "EndPriceCharge, " _
                                     & vbTab & vbTab & vbTab & vbTab & vbTab & "ValidTo " _
                                     & "FROM" _
                                     & vbTab & vbTab & "SYSTEM_Kontakty_Slevy with (nolock) " _
                                     & "WHERE" _
                                     & vbTab & vbTab & "ID=" & IDOriginal

                    rd = comm.ExecuteReader
                    ' If the read finds no row, the Orig* fields keep their DBNull defaults.
                    If rd.Read Then
                        OrigRabat = rd.Item("Rabat_Procenta")
                        OrigMinMarze = rd.Item("Marze_Procenta_Min")
                        OrigMinRabat = rd.Item("Rabat_Procenta_Min")
                        OrigMarze = rd.Item("Marze_Procenta")
                        OrigPlatnostDo = rd.Item("ValidTo")
                        OrigEndPriceCharge = rd.Item("EndPriceCharge")
                    End If
                    rd.Close()
                Catch ex As Exception
                    ' Errors are reported but not rethrown, so the constructor still returns an
                    ' object with whatever values were loaded.
                    Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
                Finally
                    Core.NETCore.Database.Close(rd, comm)
                End Try

            End If
        End Sub
    End Class

#End Region



    Private Sub txtSearch_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSearch.ValueChanged
        Try
            ' EndUpdate in Finally makes sure the tree repaints even when the filter fails, for
            ' example when an empty tree makes Nodes(0) throw.
            Me.treeStructure.BeginUpdate()
            Dim root As UltraTreeNode = treeStructure.Nodes(0)
            Dim NE As NodeEnumerator = root.Nodes.GetEnumerator
            Dim nd As UltraTreeNode
            ' Only the direct children of the first root are filtered. Deeper nodes are shown or
            ' hidden along with their parent.
            While NE.MoveNext
                nd = NE.Current
                ' The match is a case-insensitive substring test on Nazev. Empty search text
                ' matches every node, so clearing the box shows them all again. For example, "ab"
                ' matches "Cable".
                If Trim(nd.Cells("Nazev").Value & "").ToUpper.Contains(txtSearch.Text.ToUpper) Then
                    nd.Visible = True
                Else
                    nd.Visible = False
                End If
            End While

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            Me.treeStructure.EndUpdate()
        End Try
    End Sub


    Private Sub ILabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ILabel1.Click

    End Sub

    Private Sub chkPocitatSlevu_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkPocitatSlevu.CheckedChanged
        ' Both mode checkboxes call SetGridLayout, so the columns follow whichever mode is
        ' currently checked.
        SetGridLayout()
    End Sub

    Private Sub chkPocitatPrirazku_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkPocitatPrirazku.CheckedChanged
        SetGridLayout()
    End Sub

End Class
