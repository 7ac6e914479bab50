' Event handlers for a form that shows two groups side by side, GrdLeft and GrdRight, each filled
' by Nacti from the group ID in IDSkupinyLevy or IDSkupinyPravy, where -1 means no group is
' loaded. Each panel has its own toolbar to refresh it, add, open or delete OE connections, and
' each of those actions is gated by an access-right check. Porovnej compares the panels, and the
' copy button moves right rows whose Status is "Doleva" into the left table and writes the
' connection to the database. The fields isPorovnano, isLeftGridClear and isRightGridClear are
' shared between handlers. Check boxes choose the copy mode, and every change goes through
' SetTlacitka to refresh the buttons.
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinDock
Imports Obchodnik
Imports System.Data.SqlClient
Imports Core
Imports Core.NETCore
Imports Core.NETCore.UserInterface
Imports Core.NETCore.SQLControls.Prevodniky
Imports Ixleza.Controls.UI
Imports Ixleza.Controls

Partial Public Class frmEditorOE
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' The copy handler compares Status cells by text, so a cell must hold exactly "Doleva" to be
    ''' copied.
    ''' </summary>
    Public Enum DruhPrenosu As Integer
        Doleva = 1
        Doprava = 2
        RovnaSe = 3
    End Enum

    Public Enum RezimyHledani As Integer
        Skupina = 1
        SkupinyNazev = 2
    End Enum

    ''' <summary>
    ''' Selects the grid a method works on: ProverZaznamy uses GrdLeft for Levy and GrdRight for
    ''' Pravy.
    ''' </summary>
    Public Enum RozliseniPanelu As Integer
        Levy = 1
        Pravy = 2
    End Enum


    ''' <Summary>
    '''     Probije data v pravym panelu do leveho pokud je to mozne.
    ''' </Summary>
    Private Sub btnCopyVseLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyVseLeft.Click
        Dim Row As UltraGridRow
        Dim Row2 As UltraGridRow


        Dim NewRow As DataRow
        ' The right row's Index is used as the position in the left table, so the panels are
        ' expected to line up row for row: right row 3 marked "Doleva" replaces left table row 3.
        For Each Row In Me.GrdRight.Rows
            If Row.Cells("Status").Value = "Doleva" Then
                Me.GrdLeft.IDataSet.Tables(0).Rows.RemoveAt(Row.Index)
                'Protoze nemuzu povkovat radky podle jmen v odkazech tak prekopirovavany radek ulozim a pote vytvorim dalsi vlozim do tabulky ktera je ulozena
                NewRow = Me.GrdLeft.iDataSet.Tables(0).NewRow
                ' Columns are filled by position 0 to 9, so the left table's column order must
                ' match this sequence of named right-grid cells, ending with Status.
                NewRow.Item(0) = Row.Cells("ID_Oem").Value
                NewRow.Item(1) = Row.Cells("ID_Spojeni").Value
                NewRow.Item(2) = Row.Cells("TypVyrobce").Value
                NewRow.Item(3) = Row.Cells("ID_Produkt").Value
                NewRow.Item(4) = Row.Cells("OEM_Cislo").Value
                NewRow.Item(5) = Row.Cells("Vyrobce").Value
                NewRow.Item(6) = Row.Cells("Nazev").Value
                NewRow.Item(7) = Row.Cells("TecDocBrandID").Value
                NewRow.Item(8) = Row.Cells("flag").Value
                NewRow.Item(9) = Row.Cells("Status").Value
                'Pred tento radek to vlozi nove
                Me.GrdLeft.iDataSet.Tables(0).Rows.InsertAt(NewRow, Row.Index)

                ' The database link is written with the left group's ID, so the copied OE number
                ' also belongs to that group in storage, not only in the grid.
                CopyConnection(Row.Cells("ID_Oem").Value, IDSkupinyLevy)
            End If
        Next

        ' Recolours every left row by TypVyrobce. Appending "" before Val turns DBNull or Nothing
        ' into "", which gives 0 and black text; "1" gives RoyalBlue and "2" gives Green.
        For Each Row2 In Me.GrdLeft.Rows
            'Zmena barvicka dle tyou vyrobce .
            Select Case Val(Row2.Cells("TypVyrobce").Value & "")

                Case 1

                    Row2.Appearance.ForeColor = Color.RoyalBlue

                Case 2

                    Row2.Appearance.ForeColor = Color.Green

                Case Else

                    Row2.Appearance.ForeColor = Color.Black


            End Select

        Next
        ' Nacti is called for both groups, just as the Aktualizovat tool does, and then Porovnej
        ' runs again. Clearing both selections afterwards means a later copy does not act on rows
        ' chosen before the reload.
        Nacti(Me.IDSkupinyPravy, RozliseniPanelu.Pravy)
        Nacti(Me.IDSkupinyLevy, RozliseniPanelu.Levy)
        Porovnej()
        ClearSelectedRowRight()
        ClearSelectedRowLeft()
    End Sub

    ''' <summary>
    ''' Handles the left panel's toolbar. Any exception from these actions goes to
    ''' ErrorHandler.HandleErr, so a failed database call does not close the form.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        Try

            Select Case e.Tool.Key
                Case "Aktualizovat"
                    ' -1 in IDSkupinyLevy means no group is loaded, so a refresh does nothing.
                    If Not IDSkupinyLevy = -1 Then
                        Nacti(IDSkupinyLevy, RozliseniPanelu.Levy)
                    End If
                Case "AddOE"

                    ' If OveritOpravneni(220) returns False, the handler returns at once, before
                    ' any dialog or database work.
                    If Not NETCore.Users.AccessRightManager.OveritOpravneni(220) Then Exit Sub

                    If Not IDSkupinyLevy = -1 Then
                        ' The DoEvents calls around each cursor change let the wait cursor show
                        ' while the dialog is being built, and let the default cursor come back
                        ' before ShowDialog blocks.
                        Application.DoEvents()
                        MainForm.GetNew().SetCursor(Cursors.WaitCursor)
                        Application.DoEvents()
                        ' A new CROSS_Connection ID is taken from Database.NewID before the dialog
                        ' opens and is passed in together with the left group ID.
                        Dim f As New AddReplacingOE(Database.NewID("CROSS_Connection"), IDSkupinyLevy)

                        Application.DoEvents()
                        MainForm.GetNew().SetCursor(Cursors.Default)
                        Application.DoEvents()

                        ' The panel is reloaded only when the dialog closes with OK. Cancelling
                        ' leaves the grid as it was.
                        If f.ShowDialog = DialogResult.OK Then
                            Nacti(IDSkupinyLevy, RozliseniPanelu.Levy)
                        End If
                    Else
                        MsgboxTranslated("Pro přidáni OE čísla je nutné mít vzbranou skupinu.", MsgBoxStyle.Exclamation)
                    End If

                Case "OpenOE"

                    If Not NETCore.Users.AccessRightManager.OveritOpravneni(221) Then Exit Sub

                    ' Only the first selected row is opened. Val(... & "") turns an empty ID_Oem
                    ' into 0 instead of raising an error.
                    If GrdLeft.Selected.Rows.Count > 0 Then
                        Application.DoEvents()
                        MainForm.GetNew().SetCursor(Cursors.WaitCursor)
                        Application.DoEvents()
                        Dim f As New Karta_Oem(Val(GrdLeft.Selected.Rows(0).Cells("ID_Oem").Value & ""), False)

                        Application.DoEvents()
                        MainForm.GetNew().SetCursor(Cursors.Default)
                        Application.DoEvents()

                        If f.ShowDialog = DialogResult.OK Then
                            Nacti(IDSkupinyLevy, RozliseniPanelu.Levy)
                        End If
                    Else
                        MsgboxTranslated("Pro editaci OE čísla je nutné mít vybrane příslušné OE číslo se seznamu.", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                Case "DeleteOE"

                    If Not NETCore.Users.AccessRightManager.OveritOpravneni(223) Then Exit Sub
                    If MsgboxTranslated("Opradu odstranit označená spojení mezi OE čísli a skupinami?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
                    Dim Row2 As UltraGridRow
                    Dim i As Integer
                    ' Deletes one connection per selected row by its ID_Spojeni. An empty cell
                    ' becomes 0 through Val and is still passed to DeleteConnection.
                    For i = 0 To Me.GrdLeft.Selected.Rows.Count - 1
                        NETCore.Prevodniky.Cross.DeleteConnection(Val(Me.GrdLeft.Selected.Rows(i).Cells("ID_Spojeni").Value & ""))
                    Next
                    MsgboxTranslated("Hotovo.", MsgBoxStyle.Information)
                    Nacti(IDSkupinyLevy, RozliseniPanelu.Levy)
                    ' After the reload, isLeftGridClear is True for an empty grid. Otherwise the
                    ' loop sets it to False at the first non-empty OEM_Cislo and stops. A DBNull
                    ' number sets it to True, and an empty string leaves it unchanged, so the rows
                    ' [DBNull, "A1"] end with False.
                    If Me.GrdLeft.Rows.Count = 0 Then
                        isLeftGridClear = True
                    Else
                        For Each Row2 In Me.GrdLeft.Rows
                            If IsDBNull(Row2.Cells("OEM_Cislo").Value) Then
                                isLeftGridClear = True
                            Else
                                If Not Row2.Cells("OEM_Cislo").Value = "" Then
                                    isLeftGridClear = False
                                    Exit For
                                End If
                            End If

                        Next
                    End If

                    ' If a comparison had been made (isPorovnano not 0), it is repeated so the
                    ' markers match the remaining rows. Otherwise the left panel is loaded once
                    ' more.
                    If Not isPorovnano = 0 Then
                        Porovnej()
                    Else
                        Nacti(IDSkupinyLevy, RozliseniPanelu.Levy)
                    End If
            End Select
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Does the same as the left toolbar handler, but for the right panel, using IDSkupinyPravy,
    ''' GrdRight and isRightGridClear.
    ''' </summary>
    Private Sub UltraToolbarsManager2_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager2.ToolClick
        Try

            Select Case e.Tool.Key
                Case "Aktualizovat"
                    If Not IDSkupinyPravy = -1 Then
                        Nacti(IDSkupinyPravy, RozliseniPanelu.Pravy)
                    End If
                Case "AddOE"

                    If Not NETCore.Users.AccessRightManager.OveritOpravneni(220) Then Exit Sub

                    If Not IDSkupinyPravy = -1 Then
                        Application.DoEvents()
                        MainForm.GetNew().SetCursor(Cursors.WaitCursor)
                        Application.DoEvents()
                        Dim f As New AddReplacingOE(Database.NewID("CROSS_Connection"), IDSkupinyPravy)

                        Application.DoEvents()
                        MainForm.GetNew().SetCursor(Cursors.Default)
                        Application.DoEvents()

                        If f.ShowDialog = DialogResult.OK Then
                            Nacti(IDSkupinyPravy, RozliseniPanelu.Pravy)
                        End If
                    Else
                        MsgboxTranslated("Pro přidáni OE čísla je nutné mít vzbranou skupinu.", MsgBoxStyle.Exclamation)
                    End If

                Case "OpenOE"

                    If Not NETCore.Users.AccessRightManager.OveritOpravneni(221) Then Exit Sub

                    If GrdRight.Selected.Rows.Count > 0 Then
                        Application.DoEvents()
                        MainForm.GetNew().SetCursor(Cursors.WaitCursor)
                        Application.DoEvents()
                        Dim f As New Karta_Oem(Val(GrdRight.Selected.Rows(0).Cells("ID_Oem").Value & ""), False)

                        Application.DoEvents()
                        MainForm.GetNew().SetCursor(Cursors.Default)
                        Application.DoEvents()

                        If f.ShowDialog = DialogResult.OK Then
                            Nacti(IDSkupinyPravy, RozliseniPanelu.Pravy)
                        End If
                    Else
                        MsgboxTranslated("Pro editaci OE čísla je nutné mít vybrane příslušné OE číslo se seznamu.", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                Case "DeleteOE"

                    If Not NETCore.Users.AccessRightManager.OveritOpravneni(223) Then Exit Sub

                    If MsgboxTranslated("Opradu odstranit označená spojení mezi OE čísli a skupinami?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
                    Dim Row2 As UltraGridRow
                    Dim i As Integer
                    For i = 0 To Me.GrdRight.Selected.Rows.Count - 1
                        NETCore.Prevodniky.Cross.DeleteConnection(Val(Me.GrdRight.Selected.Rows(i).Cells("ID_Spojeni").Value & ""))
                    Next
                    MsgboxTranslated("Hotovo.", MsgBoxStyle.Information)
                    Nacti(IDSkupinyPravy, RozliseniPanelu.Pravy)
                    ' An empty grid sets isRightGridClear to True. Otherwise the first non-empty
                    ' OEM_Cislo sets it to False, and a DBNull value sets it to True.
                    If Me.GrdRight.Rows.Count = 0 Then
                        isRightGridClear = True
                    Else
                        For Each Row2 In Me.GrdRight.Rows
                            If IsDBNull(Row2.Cells("OEM_Cislo").Value) Then
                                isRightGridClear = True
                            Else
                                If Not Row2.Cells("OEM_Cislo").Value = "" Then
                                    isRightGridClear = False
                                    Exit For
                                End If
                            End If
                        Next
                    End If

                    If Not isPorovnano = 0 Then
                        Porovnej()
                    Else
                        Nacti(IDSkupinyPravy, RozliseniPanelu.Pravy)
                    End If
            End Select
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads whichever panels have a group, then sets isPorovnano back to 0 so later deletes
    ''' reload instead of comparing again. The clear flags are only set to True here, never to
    ''' False.
    ''' </summary>
    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        If Me.IDSkupinyPravy <> -1 Then
            Nacti(Me.IDSkupinyPravy, RozliseniPanelu.Pravy)
        End If

        If Me.IDSkupinyLevy <> -1 Then
            Nacti(Me.IDSkupinyLevy, RozliseniPanelu.Levy)
        End If

        ' 0 in isPorovnano means no comparison has been done since the reset.
        isPorovnano = 0

        If Me.GrdLeft.Rows.Count = 0 Then
            isLeftGridClear = True
        End If

        If Me.GrdRight.Rows.Count = 0 Then
            isRightGridClear = True
        End If

        SetTlacitka()
    End Sub


    ''' <Summary>
    '''     Obnovi spojeni v databazi presunutim na pozadovane ID skupiny tj. z obnoveneho seznamu do nakopirovaneho seznamu.
    ''' </Summary>
    Private Sub CopyConnection(ByVal IDOem As Integer, ByVal IDSkupina As Integer)
        ' The command uses the shared Database.Connection, and the Finally block passes it to
        ' Database.Close whether the update succeeds or not.
        Dim cmdPom As New SqlCommand
        cmdPom.Connection = NETCore.Database.Connection
        Dim ID_Cross_Konection As Integer
        Try
            ' A new ID is taken from Database.NewID("CROSS_Connection"), and the UPDATE below
            ' targets the row with that ID.
            ID_Cross_Konection = NETCore.Database.NewID("CROSS_Connection")


            ' Both values are Integer parameters, so only digits go into the SQL text. For
            ' example, IDOem 15, IDSkupina 7 and a new ID of 900 give "UPDATE CROSS_Connection SET
            ' ID_Oem=15, ID_Produkt=7 WHERE ID= 900".
            cmdPom.CommandText = "UPDATE CROSS_Connection SET ID_Oem=" & IDOem & ", ID_Produkt=" & IDSkupina & " WHERE ID= " & ID_Cross_Konection
            cmdPom.ExecuteNonQuery()
        Catch ex As Exception
            ' An error is shown in a message box and not rethrown, so the copy loop in
            ' btnCopyVseLeft_Click goes on with the next row.
            Ixleza.Controls.UI.MsgboxTranslated("Chyba v : " & System.Reflection.MethodBase.GetCurrentMethod.ToString & " " & ex.ToString, MsgBoxStyle.Exclamation)
        Finally
            NETCore.Database.Close(cmdPom)
        End Try
    End Sub



    Private Sub chkCopyRight_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCopyRight.CheckedChanged

        ' Only one copy direction can be checked at a time. Unchecking chkCopyLeft raises its own
        ' CheckedChanged, so SetTlacitka runs once for each box.
        If chkCopyRight.Checked And chkCopyLeft.Checked Then
            chkCopyLeft.Checked = False
        End If

        SetTlacitka()

    End Sub

    Private Sub chkCopyLeft_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCopyLeft.CheckedChanged

        If chkCopyLeft.Checked And chkCopyRight.Checked Then
            chkCopyRight.Checked = False
        End If
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' This box does not affect the other two, and it only refreshes the buttons.
    ''' </summary>
    Private Sub chkEqual_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEqual.CheckedChanged
        SetTlacitka()
    End Sub


    Private Sub btnCompare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCompare.Click
        Porovnej()
    End Sub

    Private Sub btnEditSkupinaRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditSkupinaRight.Click
        ' If ZmenitNazevBezCen returns 0 or less for the right group, the handler stops and the
        ' labels stay as they were.
        If NETCore.Produkty.Skupina.ZmenitNazevBezCen(iIDSkupinyPravy) <= 0 Then
            Exit Sub
        End If
        ' A frmVyberSkupiny is created only to load the group and read its InfoSkupina values, and
        ' it is disposed once the labels are set.
        Dim frmSkupina As New frmVyberSkupiny
        frmSkupina.Nacti(Me.iIDSkupinyPravy)

        ' The indexes do not follow the label order: InfoSkupina(0) goes to lbCisloSkupinyP, (2)
        ' to lblNazevP, (1) to lbVyrobceP and (3) to lblSortimentP.
        lbCisloSkupinyP.Text = frmSkupina.InfoSkupina(0)
        Me.lblNazevP.Text = frmSkupina.InfoSkupina(2)
        Me.lbVyrobceP.Text = frmSkupina.InfoSkupina(1)
        lblSortimentP.Text = frmSkupina.InfoSkupina(3)
        Nacti(Me.iIDSkupinyPravy, RozliseniPanelu.Pravy)
        frmSkupina.Dispose()
    End Sub

    Private Sub btnEditSkupinaLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditSkupinaLeft.Click
        ' Does the same for the left group: if ZmenitNazevBezCen returns 0 or less, the handler
        ' stops; otherwise it fills the L labels with the same index mapping and reloads the left
        ' panel.
        If NETCore.Produkty.Skupina.ZmenitNazevBezCen(iIDSkupinyLevy) <= 0 Then
            Exit Sub
        End If
        Dim frmSkupina As New frmVyberSkupiny
        frmSkupina.Nacti(Me.iIDSkupinyLevy)

        lbCisloSkupinyL.Text = frmSkupina.InfoSkupina(0)
        Me.lblNazevL.Text = frmSkupina.InfoSkupina(2)
        Me.lbVyrobceL.Text = frmSkupina.InfoSkupina(1)
        lblSortimentL.Text = frmSkupina.InfoSkupina(3)
        Nacti(Me.iIDSkupinyLevy, RozliseniPanelu.Levy)
        frmSkupina.Dispose()
    End Sub

    ''' <summary>
    ''' Clears only the selection, and the grid data stays as it is. The copy handler calls these
    ''' after reloading.
    ''' </summary>
    Private Sub ClearSelectedRowLeft()

        Me.GrdLeft.Selected.Rows.Clear()

    End Sub
    Private Sub ClearSelectedRowRight()

        Me.GrdRight.Selected.Rows.Clear()

    End Sub

    ''' <summary>
    ''' jeVyrobce ends True as soon as at least one row in the chosen panel has a DBNull Vyrobce.
    ''' The loop does not stop there, and a single warning is shown however many rows have no
    ''' manufacturer.
    ''' </summary>
    Private Sub ProverZaznamy(ByVal panel As RozliseniPanelu)
        Dim jeVyrobce As Boolean = False
        Select Case panel
            Case RozliseniPanelu.Levy
                Dim row As UltraGridRow
                For Each row In GrdLeft.Rows
                    If IsDBNull(row.Cells("Vyrobce").Value) Then
                        jeVyrobce = True
                    End If
                Next
                If jeVyrobce Then
                    MsgboxTranslated("V levém panelu se vyskytují OE vazby bez výrobce, nejde tedy zaručit správnou funkci porovnání panelů.", MsgBoxStyle.Exclamation)
                End If

            ' Runs the same check on GrdRight, with its own warning text.
            Case RozliseniPanelu.Pravy
                Dim row2 As UltraGridRow
                For Each row2 In GrdRight.Rows
                    If IsDBNull(row2.Cells("Vyrobce").Value) Then
                        jeVyrobce = True
                    End If
                Next
                If jeVyrobce Then
                    MsgboxTranslated("V pravém panelu se vyskytují OE vazby bez výrobce, nejde tedy zaručit správnou funkci porovnání panelů. : ", MsgBoxStyle.Exclamation)
                End If
        End Select
    End Sub


    Private Sub UltraButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub GrdRight_AfterRowRegionScroll(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowScrollRegionEventArgs) Handles GrdRight.AfterRowRegionScroll
        ' When UltraCheckEditor1 is checked, the left grid is moved to the right grid's scroll
        ' position. Moving it can fire the left grid's handler, which copies back the same
        ' position, so the two settle at equal values.
        If UltraCheckEditor1.Checked Then
            GrdLeft.ActiveRowScrollRegion.ScrollPosition = GrdRight.ActiveRowScrollRegion.ScrollPosition
        End If
    End Sub

    Private Sub GrdLeft_AfterRowRegionScroll(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowScrollRegionEventArgs) Handles GrdLeft.AfterRowRegionScroll
        ' Mirrors the right grid's handler, so the scroll sync works from either grid.
        If UltraCheckEditor1.Checked Then
            GrdRight.ActiveRowScrollRegion.ScrollPosition = GrdLeft.ActiveRowScrollRegion.ScrollPosition
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shows the usage steps: load both panels, choose a copy direction, press compare, then copy
    ''' the selected rows or all rows.
    ''' </summary>
    Private Sub UltraButton1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton1.Click
        MsgboxTranslated("1. Pro práci je nutné mít načtené oba panely představující skupiny s jejich vazbami." & Environment.NewLine _
                       & "2. Podle potřeby zvolíme mód převodu. (Sipka doleva znamena ze se vyhodnoti a pomoci znacky sipky oznaci vazby ktere je mozne prevest do leveho panelu)(Sipka doprava znamena ze se vyhodnoti a pomoci znacky sipky oznaci vazby ktere je mozne prevest do praveho panelu) ." & Environment.NewLine _
                       & "3. Jakmile mame vybrany mod prevodu vykresli se nam tlacitko porovnat a po jeho stisku se provede porovnani vazeb mezi panely." & Environment.NewLine _
                       & "4. Podle ikony sipky pozname ktere vazby je nutne kopirovat, pro oznacene vazby pouzijeme tlacitko kopirovat vyber, poripade muzeme pouzit tlacitko kopiropvat vse a zkopiruji se vsechny zaznamy.", MsgBoxStyle.Exclamation)
    End Sub
End Class
