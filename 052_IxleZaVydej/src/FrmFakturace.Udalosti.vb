' Event handlers and helpers of the invoicing form, built around a two-level tree, treeFakturace,
' and a list view, lstItems, that show the same items' check state. Top-level nodes have keys
' containing "_V" and child nodes have keys containing "_P". A check change on either control is
' copied to the other by matching numeric keys, and the parent's tri-state "Vydat" value is
' recomputed from its children. Prepocet and Set_Tlacitka then refresh the form. The buttons and
' toolbar tools pass a document kind from Vydane.Enums.Druhy, plus two flags, to Fakturovat or
' FakturovatJinak, while GetFirstSD and GetDUZP read the checked top-level nodes.
Imports System.Data.SqlClient
Imports Core.NETCore.Partneri
Imports Ixleza.Controls
Imports Ixleza.Controls.UI
Imports Infragistics.Win.UltraWinListView
Imports Core.NETCore.Doklady.Vydane
Imports Core.NETCore
Imports Core.NETCore.Doklady
Imports Core.NETCore.Doklady.Shared
Imports InterfaceDefinition
Partial Public Class FrmFakturace
    Inherits Ixleza.Controls.IForm

#Region "Properties"
#End Region
#Region "State Structure"
#End Region
#Region "Functions"
    ''' <summary>
    '''Vraci první výdejku, kde je nastaven prenos ceny
    ''' </summary>
    ''' <returns>ID výdejky nebo -1</returns>
    ''' <remarks></remarks>
    Private Function GetFirstSD() As Integer
        ' First pass prefers a checked or partly checked top-level node whose Castka is above
        ' zero, and the second pass falls back to any checked or partly checked one. For example,
        ' with node A checked at Castka 0 and node B indeterminate at Castka 120, the result is
        ' B's key. Val reads only the leading number of the key, so a key like "15_V" yields 15.
        For Each nd As Infragistics.Win.UltraWinTree.UltraTreeNode In treeFakturace.Nodes
            If (nd.Cells("Vydat").Value = CheckState.Checked Or nd.Cells("Vydat").Value = CheckState.Indeterminate) _
                And nd.Cells("Castka").Value > 0.0 Then
                Return Val(nd.Key)
            End If
        Next

        For Each nd As Infragistics.Win.UltraWinTree.UltraTreeNode In treeFakturace.Nodes
            If (nd.Cells("Vydat").Value = CheckState.Checked Or nd.Cells("Vydat").Value = CheckState.Indeterminate) Then
                Return Val(nd.Key)
            End If
        Next
        Return -1
    End Function
    ''' <summary>
    ''' Vrací nejstarší datum nebo aktuální datum
    ''' </summary>
    ''' <returns>UZP</returns>
    ''' <remarks></remarks>
    Private Function GetDUZP() As Date
        ' The 1999 date is a sentinel meaning "no date taken yet", and any year below 2000 counts
        ' as unset. The first checked node's Datum replaces it, and later checked nodes replace it
        ' only if earlier. With checked dates 10 March and 2 March the result is 2 March. With
        ' nothing checked the result is Now, and a Datum before 2000 can never be returned.
        Dim od As Date = DateSerial(1999, 1, 1)
        Dim nd As Infragistics.Win.UltraWinTree.UltraTreeNode
        For Each nd In treeFakturace.Nodes
            If (nd.Cells("Vydat").Value = CheckState.Checked Or nd.Cells("Vydat").Value = CheckState.Indeterminate) Then
                If od.Year < 2000 Then
                    od = nd.Cells("Datum").Value
                Else
                    If nd.Cells("Datum").Value < od Then
                        od = nd.Cells("Datum").Value
                    End If
                End If
            End If
        Next
        If od.Year < 2000 Then
            Return Now
        Else
            Return od
        End If
    End Function
    ''' <summary>
    ''' DisableCtrl and EnableCtrl switch the same five controls, so a control added to one should
    ''' also be added to the other.
    ''' </summary>
    Private Sub DisableCtrl()
        btnFaktura.Enabled = False
        btnParagon.Enabled = False
        BtnStorno.Enabled = False
        btnPridat.Enabled = False
        tbVydejky.Enabled = False
    End Sub
    Private Sub EnableCtrl()
        btnFaktura.Enabled = True
        btnParagon.Enabled = True
        BtnStorno.Enabled = True
        btnPridat.Enabled = True
        tbVydejky.Enabled = True
    End Sub
    Private Function Test_JeVydejkaNaDokladu(ByVal ID_Vydejka As Integer) As Boolean
        Dim cmd As SqlClient.SqlCommand
        ' Runs on the shared Core.NETCore.Database.Connection. Returns True only when the row's
        ' ID_Doklad is a positive number.
        cmd = New SqlClient.SqlCommand("SELECT ID_Doklad from DOKLADY_Prijemky where ID=@ID", Core.NETCore.Database.Connection)
        cmd.Parameters.AddWithValue("@ID", ID_Vydejka)
        ' ExecuteScalar gives Nothing when there is no row and DBNull when the column is null.
        ' Appending "" turns both into an empty string, so Val yields 0 and the result is False.
        Test_JeVydejkaNaDokladu = IIf(Val(cmd.ExecuteScalar() & "") > 0, True, False)
        Core.NETCore.Database.Close(cmd)
    End Function
#End Region

    ''' <summary>
    ''' Only refreshes the buttons and does not change any checks.
    ''' </summary>
    Private Sub ChkFakturovatVse_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Jen pro prehled
        Set_Tlacitka()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPridat.Click
        ' Passes -1 as the document kind and False for both flags, unlike the other document
        ' buttons, which pass a Vydane.Enums.Druhy value and True.
        Fakturovat(-1, False, False)
    End Sub
    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        ' Cancel is what a caller that opened the form with ShowDialog receives.
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub btnFaktura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFaktura.Click
        ' Each warning prompt aborts the click unless the user answers Yes.
        If Partner.TypFakturaceDruhDokladu(iIDPartner) = Vydane.Enums.Druhy.Paragon Then
            If MsgBoxTranslated("Tento zákazník má nastaven odběr na paragon. Přejete si přesto vystavit fakturu?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub
        End If
        ' Of the three paths, only a cash (Hotove) partner with BlokovatPrevod set, after
        ' confirming, passes True as the last argument. Every other path passes False.
        If Partner.PaymentType(iIDPartner) = Payments.Enums.PaymentTypes.Hotove Then
            If Partner.BlokovatPrevod(iIDPartner) Then
                If MsgBoxTranslated("Zákazník má blokován výdej na dodací list nebo převodním příkazem protože má překročen kredit. Zákazníkovi je možné vystavit pouze doklad za hotové (paragon, faktura za hotové). Přejete si vystavit fakturu za hotové?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub
                Fakturovat(Vydane.Enums.Druhy.Faktura, True, True)
            Else
                Fakturovat(Vydane.Enums.Druhy.Faktura, True, False)
            End If
        Else
            Fakturovat(Vydane.Enums.Druhy.Faktura, True, False)
        End If

    End Sub
    Private Sub btnParagon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnParagon.Click
        ' Mirrors btnFaktura_Click with the preferred kind reversed, but has no cash or credit
        ' check.
        If Partner.TypFakturaceDruhDokladu(iIDPartner) = Vydane.Enums.Druhy.Faktura Then
            If MsgBoxTranslated("Tento zákazník má nastaven odběr na fakturu. Přejete si přesto vystavit paragon?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub
        End If
        Fakturovat(Vydane.Enums.Druhy.Paragon, True, False)
    End Sub
    Private Sub treeFakturace_AfterSelect(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinTree.SelectEventArgs) Handles treeFakturace.AfterSelect
    End Sub
    Private Sub treeFakturace_CellValueChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.CellValueChangedEventArgs) Handles treeFakturace.CellValueChanged
        ' For a top-level node, the new value is pushed to every child and to the matching list
        ' items. Any value other than Checked, Indeterminate included, unchecks all the children.
        If e.Cell.Node.Key.Contains("_V") Then
            If e.CurrentValue = CheckState.Checked Then
                For Each nd As Infragistics.Win.UltraWinTree.UltraTreeNode In e.Cell.Node.Nodes
                    nd.Cells("Vydat").Value = CheckState.Checked
                    CheckListOfItems(Val(nd.Key), True)
                Next
            Else
                For Each nd As Infragistics.Win.UltraWinTree.UltraTreeNode In e.Cell.Node.Nodes
                    nd.Cells("Vydat").Value = CheckState.Unchecked
                    CheckListOfItems(Val(nd.Key), False)
                Next
            End If
        ElseIf e.Cell.Node.Key.Contains("_P") Then
            ' For a child node, the new value is passed explicitly instead of being read from the
            ' cell. This way the parent's state is computed from the value being applied.
            RefreshParentState(e.Cell.Node.Parent, e.Node.Key, e.CurrentValue)
            CheckListOfItems(Val(e.Node.Key), e.CurrentValue = CheckState.Checked)
        End If
        e.Node.Update()
        Prepocet()
        Set_Tlacitka()
    End Sub
    ''' <summary>
    ''' Sets every list item whose numeric key equals ItemID, not just the first one, to Checked or
    ''' Unchecked.
    ''' </summary>
    Private Sub CheckListOfItems(ByVal ItemID As Integer, ByVal Checked As Boolean)
        For Each it As Infragistics.Win.UltraWinListView.UltraListViewItem In lstItems.Items
            If Val(it.Key) = ItemID Then
                If Checked Then
                    it.CheckState = CheckState.Checked
                Else
                    it.CheckState = CheckState.Unchecked
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Any state other than Checked, Indeterminate included, counts as not checked. The changed
    ''' node uses cVal, and its siblings use their cell values. For example, two checked siblings
    ''' plus a changed node set to Unchecked make the parent Indeterminate. A parent with no
    ''' children sets neither flag and keeps its value.
    ''' </summary>
    Private Sub RefreshParentState(ByVal nd As Infragistics.Win.UltraWinTree.UltraTreeNode, ByVal cNodeKey As String, ByVal cVal As CheckState)
        Dim bCheck As Boolean = False
        Dim bNotCheck As Boolean = False
        For Each nNode As Infragistics.Win.UltraWinTree.UltraTreeNode In nd.Nodes
            If nNode.Key = cNodeKey Then
                If cVal = CheckState.Checked Then
                    bCheck = True
                Else
                    bNotCheck = True
                End If
            Else
                If nNode.Cells("Vydat").Value = CheckState.Checked Then
                    bCheck = True
                Else
                    bNotCheck = True
                End If
            End If
        Next
        If Not bCheck And bNotCheck Then
            nd.Cells("Vydat").Value = CheckState.Unchecked
        ElseIf bCheck And Not bNotCheck Then
            nd.Cells("Vydat").Value = CheckState.Checked
        ElseIf bCheck And bNotCheck Then
            nd.Cells("Vydat").Value = CheckState.Indeterminate
        End If
    End Sub
    Private Sub treeFakturace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles treeFakturace.Click
    End Sub
    Private Sub treeFakturace_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles treeFakturace.Resize
        Try
            treeFakturace.BeginUpdate()
            ' Subtracts the fixed widths 35+25+25+30 = 115. The percentage columns then share the
            ' rest, for example a width of 1115 gives nLength 1000, so column 2 gets 1000/100*15 =
            ' 150.
            Dim nLength As Integer = treeFakturace.Width - 35 - 25 - 25 - 30
            treeFakturace.ColumnSettings.RootColumnSet.Columns(0).LayoutInfo.PreferredCellSize = New Size(25, 0)
            treeFakturace.ColumnSettings.RootColumnSet.Columns(0).LayoutInfo.PreferredLabelSize = New Size(25, 0)
            treeFakturace.ColumnSettings.RootColumnSet.Columns(1).LayoutInfo.PreferredCellSize = New Size(25, 0)
            treeFakturace.ColumnSettings.RootColumnSet.Columns(1).LayoutInfo.PreferredLabelSize = New Size(25, 0)
            ' The root percentages 15+10+14+19+20+11+10 add up to 99. The "/" operator gives a
            ' Double, which is converted to Integer for Size with banker's rounding, for example
            ' 9.85*15 = 147.75 becomes 148.
            treeFakturace.ColumnSettings.RootColumnSet.Columns(2).LayoutInfo.PreferredCellSize = New Size(nLength / 100 * 15, 0)
            treeFakturace.ColumnSettings.RootColumnSet.Columns(2).LayoutInfo.PreferredLabelSize = New Size(nLength / 100 * 15, 0)
            treeFakturace.ColumnSettings.RootColumnSet.Columns(3).LayoutInfo.PreferredCellSize = New Size(nLength / 100 * 10, 0)
            treeFakturace.ColumnSettings.RootColumnSet.Columns(3).LayoutInfo.PreferredLabelSize = New Size(nLength / 100 * 10, 0)
            treeFakturace.ColumnSettings.RootColumnSet.Columns(4).LayoutInfo.PreferredCellSize = New Size(nLength / 100 * 14, 0)
            treeFakturace.ColumnSettings.RootColumnSet.Columns(4).LayoutInfo.PreferredLabelSize = New Size(nLength / 100 * 14, 0)
            treeFakturace.ColumnSettings.RootColumnSet.Columns(5).LayoutInfo.PreferredCellSize = New Size(nLength / 100 * 19, 0)
            treeFakturace.ColumnSettings.RootColumnSet.Columns(5).LayoutInfo.PreferredLabelSize = New Size(nLength / 100 * 19, 0)
            treeFakturace.ColumnSettings.RootColumnSet.Columns(6).LayoutInfo.PreferredCellSize = New Size(nLength / 100 * 20, 0)
            treeFakturace.ColumnSettings.RootColumnSet.Columns(6).LayoutInfo.PreferredLabelSize = New Size(nLength / 100 * 20, 0)
            treeFakturace.ColumnSettings.RootColumnSet.Columns(7).LayoutInfo.PreferredCellSize = New Size(nLength / 100 * 11, 0)
            treeFakturace.ColumnSettings.RootColumnSet.Columns(7).LayoutInfo.PreferredLabelSize = New Size(nLength / 100 * 11, 0)
            treeFakturace.ColumnSettings.RootColumnSet.Columns(8).LayoutInfo.PreferredCellSize = New Size(nLength / 100 * 10, 0)
            treeFakturace.ColumnSettings.RootColumnSet.Columns(8).LayoutInfo.PreferredLabelSize = New Size(nLength / 100 * 10, 0)
            treeFakturace.ColumnSettings.RootColumnSet.Columns(9).LayoutInfo.PreferredCellSize = New Size(30, 0)
            treeFakturace.ColumnSettings.RootColumnSet.Columns(9).LayoutInfo.PreferredLabelSize = New Size(30, 0)

            ' The child column set gets 15 fewer pixels, and its percentages 15+15+15+25+10+10+10
            ' add up to 100.
            nLength -= 15
            treeFakturace.ColumnSettings.ColumnSets("Polozky").Columns(0).LayoutInfo.PreferredCellSize = New Size(25, 0)
            treeFakturace.ColumnSettings.ColumnSets("Polozky").Columns(0).LayoutInfo.PreferredLabelSize = New Size(25, 0)
            treeFakturace.ColumnSettings.ColumnSets("Polozky").Columns(1).LayoutInfo.PreferredCellSize = New Size(nLength / 100 * 15, 0)
            treeFakturace.ColumnSettings.ColumnSets("Polozky").Columns(1).LayoutInfo.PreferredLabelSize = New Size(nLength / 100 * 15, 0)
            treeFakturace.ColumnSettings.ColumnSets("Polozky").Columns(2).LayoutInfo.PreferredCellSize = New Size(nLength / 100 * 15, 0)
            treeFakturace.ColumnSettings.ColumnSets("Polozky").Columns(2).LayoutInfo.PreferredLabelSize = New Size(nLength / 100 * 15, 0)
            treeFakturace.ColumnSettings.ColumnSets("Polozky").Columns(3).LayoutInfo.PreferredCellSize = New Size(nLength / 100 * 15, 0)
            treeFakturace.ColumnSettings.ColumnSets("Polozky").Columns(3).LayoutInfo.PreferredLabelSize = New Size(nLength / 100 * 15, 0)
            treeFakturace.ColumnSettings.ColumnSets("Polozky").Columns(4).LayoutInfo.PreferredCellSize = New Size(nLength / 100 * 25, 0)
            treeFakturace.ColumnSettings.ColumnSets("Polozky").Columns(4).LayoutInfo.PreferredLabelSize = New Size(nLength / 100 * 25, 0)
            treeFakturace.ColumnSettings.ColumnSets("Polozky").Columns(5).LayoutInfo.PreferredCellSize = New Size(nLength / 100 * 10, 0)
            treeFakturace.ColumnSettings.ColumnSets("Polozky").Columns(5).LayoutInfo.PreferredLabelSize = New Size(nLength / 100 * 10, 0)
            treeFakturace.ColumnSettings.ColumnSets("Polozky").Columns(6).LayoutInfo.PreferredCellSize = New Size(nLength / 100 * 10, 0)
            treeFakturace.ColumnSettings.ColumnSets("Polozky").Columns(6).LayoutInfo.PreferredLabelSize = New Size(nLength / 100 * 10, 0)
            treeFakturace.ColumnSettings.ColumnSets("Polozky").Columns(7).LayoutInfo.PreferredCellSize = New Size(nLength / 100 * 10, 0)
            treeFakturace.ColumnSettings.ColumnSets("Polozky").Columns(7).LayoutInfo.PreferredLabelSize = New Size(nLength / 100 * 10, 0)
        Catch
        Finally
            ' Any exception during sizing is ignored, and EndUpdate still runs here, so painting
            ' resumes after the BeginUpdate call.
            treeFakturace.EndUpdate()
        End Try
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "SelectAll"
                ' Disabled top-level nodes are skipped together with all their children. Children
                ' are set before their parent, and each is also mirrored to lstItems.
                For Each nd As Infragistics.Win.UltraWinTree.UltraTreeNode In treeFakturace.Nodes
                    If Not nd.Enabled Then Continue For
                    For Each nn As Infragistics.Win.UltraWinTree.UltraTreeNode In nd.Nodes
                        nn.Cells("Vydat").Value = CheckState.Checked
                        nn.Update()
                        CheckListOfItems(Val(nn.Key), True)
                    Next
                    nd.Cells("Vydat").Value = CheckState.Checked
                    nd.Update()
                Next
                Prepocet()
            Case "DeselectAll"
                For Each nd As Infragistics.Win.UltraWinTree.UltraTreeNode In treeFakturace.Nodes
                    If Not nd.Enabled Then Continue For
                    For Each nn As Infragistics.Win.UltraWinTree.UltraTreeNode In nd.Nodes
                        nn.Cells("Vydat").Value = CheckState.Unchecked
                        nn.Update()
                        CheckListOfItems(Val(nn.Key), False)
                    Next
                    nd.Cells("Vydat").Value = CheckState.Unchecked
                    nd.Update()
                Next
                Prepocet()
            Case "ParagonOther1"
                ' Partner.GetNew.List returns a partner ID. Only a positive ID leads to a document
                ' for that partner, otherwise the tool does nothing.
                Dim _ID As Integer = Partner.GetNew.List()
                If _ID > 0 Then
                    FakturovatJinak(_ID, Vydane.Enums.Druhy.Paragon, True, False)
                End If
            Case "FakturaOther1"
                Dim _ID As Integer = Partner.GetNew.List()
                If _ID > 0 Then
                    FakturovatJinak(_ID, Vydane.Enums.Druhy.Faktura, True, False)
                End If
            Case "CreateMovement"
                ' Runs VytvoritPrevod without checking the selection here.
                VytvoritPrevod()
        End Select
    End Sub

    Private Sub btnDobropis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDobropis.Click
        ' Always passes True as the second flag and False as the third.
        Fakturovat(Vydane.Enums.Druhy.Dobropis, True, False)
    End Sub

    Private Sub ChkVsechnySklady_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkVsechnySklady.CheckedChanged
        ' Reloads the data each time the box is toggled, in either direction.
        Nacist(True)
    End Sub

    Private Sub lstItems_ItemCheckStateChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListView.ItemCheckStateChangedEventArgs) Handles lstItems.ItemCheckStateChanged
        ' Copies the list item's state to every child node with the same numeric key under enabled
        ' parents, then recomputes each such parent. Children under disabled parents are left as
        ' they are.
        For Each nd As Infragistics.Win.UltraWinTree.UltraTreeNode In treeFakturace.Nodes
            If Not nd.Enabled Then Continue For
            For Each ndItem As Infragistics.Win.UltraWinTree.UltraTreeNode In nd.Nodes
                If Val(ndItem.Key) = Val(e.Item.Key) Then
                    ndItem.Cells("Vydat").Value = e.Item.CheckState
                    RefreshParentState(ndItem.Parent, ndItem.Key, e.Item.CheckState)
                    ndItem.Update()
                End If
            Next
        Next
        Prepocet()
        Set_Tlacitka()
    End Sub

    Private Sub FrmFakturace_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Empties iSelectedList on every close, Cancel included.
        iSelectedList.Clear()
    End Sub

    Private Sub FrmFakturace_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub
End Class
