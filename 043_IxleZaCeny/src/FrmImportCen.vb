' Imports prices or discounts from a tabular data source into the sales price levels of product
' groups. The constructor loads the active price levels into the grid, where each level can be
' mapped to a source column and given a percentage adjustment. The source control's
' PopulateColumns event supplies the column names for the mapping, group-number and brand choices.
' BtnOK_Click validates the mapping, then reads the source row by row, resolves the group (or,
' with a supplier, the product) and writes each mapped level for the chosen region and currency.
' The Started and Stopped flags are shared with SetTlacitka, the Stop button and FormClosing, and
' they lock the form while the import runs.
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Core.NETCore.Ceny.Prodejni
Imports Core.NETCore.Produkty
Imports Core.NETCore

Public Class FrmImportCen


    ''' <summary>
    ''' Supplier ID passed in by the caller. The default -1, like any value of 0 or less, makes the
    ''' import work on group IDs alone, with no supplier product lookup.
    ''' </summary>
    Private iIDDodavatel As Integer = -1

    ''' <summary>
    ''' True while BtnOK_Click is importing. While it is set, SetTlacitka disables the inputs and
    ''' FormClosing refuses to close the form.
    ''' </summary>
    Private Started As Boolean = False
    ''' <summary>
    ''' Set by the Stop button and checked once per source record. Both the loop's exit and the end
    ''' of the import reset it to False.
    ''' </summary>
    Private Stopped As Boolean = False

    Public Sub New(ByVal IDDodavatel As Integer)

        Try
            ' Volá se pri vytvoøení formu
            InitializeComponent()

            iIDDodavatel = IDDodavatel

            '*************** Regionalni cenik
            Core.NETCore.PriceAreas.UI.FillListOfPriceAreas(cboRegionalniCenik, -1)
            '*************** Mena
            Core.NETCore.WorldRegions.UI.FillListOfCurrenciesPrice(cboMena, -1)

            'NÁPLÒ NASTAVENÍ CEN/SLEV
            Dim _SQL As String
            Dim _dSet As DataSet
            Dim _cmdSet As SqlDataAdapter

            ' Only ID and Nazev come from the table. Editor, AddPercent and Reset are constant
            ' placeholder columns, so the grid has cells for each level's source column,
            ' percentage adjustment (0.00 means none) and clear button. Levels with ID 0 or less
            ' are left out.
            _SQL = "SELECT  GLOBAL_Cenovehladiny.ID, " & _
                   "       GLOBAL_Cenovehladiny.Nazev,  " & _
                   "       '' as Editor, " & _
                   "       0.00 as AddPercent , " & _
                   "       '' as Reset" & _
                   " FROM   GLOBAL_Cenovehladiny" & _
                   " where ID>0 "
            _dSet = New DataSet
            _cmdSet = New SqlDataAdapter(_SQL, Core.NETCore.Database.Connection)
            _cmdSet.Fill(_dSet, "Tbl")
            Grd.SetDataBinding(_dSet, "Tbl")
            Database.Close(_cmdSet)

            ' Starts with the inputs enabled and the progress display hidden, because Started is
            ' still False.
            SetTlacitka()
            SetProgress()

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub Grd_AfterCellUpdate(ByVal sender As Object, ByVal e As CellEventArgs) Handles Grd.AfterCellUpdate

        ' Bolds the level name while it has a non-blank mapped column, so mapped levels stand out,
        ' and removes the bold once the mapping is blank.
        If e.Cell.Column.Key = "Editor" Then
            If Trim(e.Cell.Value & "") <> "" Then
                e.Cell.Row.Cells("Nazev").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            Else
                e.Cell.Row.Cells("Nazev").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
            End If
        End If

    End Sub

    Private Sub Grd_ClickCellButton(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grd.ClickCellButton
        ' Blanks the row's mapped column. BtnOK_Click and ValidateImport both skip rows whose
        ' Editor text is blank, so this takes the level out of the import.
        e.Cell.Row.Cells("Editor").Value = ""
    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        With e.Layout
            .AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

            ' Column 0 is the ID from the query. It is hidden but stays in the data, because
            ' BtnOK_Click reads it.
            .Bands(0).Columns(0).Hidden = True
            With .Bands(0)

                e.Layout.Override.CellClickAction = CellClickAction.Edit
                .Columns("Nazev").Header.Caption = "Hladina"
                .Columns("Editor").Header.Caption = "Importovaný sloupec"
                .Columns("AddPercent").Header.Caption = "+/- (%)"
                .Columns("Reset").Header.Caption = ""


                .Columns("Editor").ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
                .Columns("AddPercent").ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
                .Columns("Nazev").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
                ' The name and mapping columns share the width left beside the fixed columns. For
                ' example, a 600-pixel grid gives 220 each, next to 80 and 35. ResizeAllColumns
                ' then scales everything to fit.
                .Columns("Nazev").Width = Grd.Width / 2 - 80
                .Columns("Editor").Width = Grd.Width / 2 - 80
                .Columns("AddPercent").Width = 80
                .Columns("Reset").Width = 35
                .Columns("Reset").CellButtonAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
                .Columns("Reset").CellButtonAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
                .Columns("Reset").CellButtonAppearance.Image = My.Resources.close_16_c
                .Columns("Reset").ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
                .Columns("Reset").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
                .Columns("Reset").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button

                .Columns("AddPercent").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

                ' Editor cells drop down cboCeny, whose items are the source column names filled
                ' in by CtlDataSource1_PopulateColumns.
                .Columns("Editor").EditorComponent = cboCeny
                .Columns("Editor").CellDisplayStyle = Infragistics.Win.UltraWinGrid.CellDisplayStyle.FullEditorDisplay

                .Columns("AddPercent").EditorComponent = nmProcenta
                .Columns("AddPercent").CellDisplayStyle = Infragistics.Win.UltraWinGrid.CellDisplayStyle.FullEditorDisplay


            End With

        End With

    End Sub

    ''' <summary>
    ''' The checks run in order and stop at the first failure. Group-number and brand columns must
    ''' be chosen, every non-blank mapping must name an existing source column, and at least one
    ''' level must be mapped.
    ''' </summary>
    Private Function ValidateImport() As Boolean
        If cbo_CisloSkupiny.SelectedItem Is Nothing Then Ixleza.Controls.UI.MsgboxTranslated("Vyberte číslo skupiny (kat. číslo)", MsgBoxStyle.Exclamation, Nothing, "") : cbo_CisloSkupiny.Focus() : Return False
        If cbo_Vyrobce.SelectedItem Is Nothing Then Ixleza.Controls.UI.MsgboxTranslated("Vyberte číslo výrobce/značku", MsgBoxStyle.Exclamation, Nothing, "") : cbo_Vyrobce.Focus() : Return False

        ' Catches mappings left over from an earlier source whose columns were cleared from
        ' cboCeny by PopulateColumns.
        For i = 0 To Grd.Rows.Count - 1 'omezi hladiny nejsou naplnene 
            If Trim(Grd.Rows(i).Cells("Editor").Text & "") <> "" Then
                If Not FieldExist(Trim(Grd.Rows(i).Cells("Editor").Text & "")) Then Ixleza.Controls.UI.MsgboxTranslated("Nenastaveno" + Trim(Grd.Rows(i).Cells("Editor").Text & ""), MsgBoxStyle.Exclamation, Nothing, "") : Return False
            End If
        Next
        
        Dim iTemp As Integer = 0
        For i = 0 To Grd.Rows.Count - 1 'omezi si, ze jsou nejake hladiny naplnene
            If Trim(Grd.Rows(i).Cells("Editor").Text & "") <> "" Then
                iTemp = iTemp + 1
            End If
        Next
        If iTemp = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Nejsou vybrány žádné hladiny k importu.", MsgBoxStyle.Exclamation, Nothing, "")
            Grd.Focus()
            Return False
        End If

        Return True
    End Function


    ''' <summary>
    ''' Linear search of the source column names by exact display text. It returns False when the
    ''' list is empty.
    ''' </summary>
    Private Function FieldExist(ByVal Field As String) As Boolean
        Dim i As Integer
        For i = 0 To cboCeny.Items.Count - 1
            If cboCeny.Items(i).DisplayText = Field Then
                Return True
            End If
        Next
        Return False
    End Function

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnControl.Click
        Dim bChyba As Boolean = False
        Try
            If Not ValidateImport() Then Exit Sub

            ' Set before the loop, so SetTlacitka locks the inputs and enables Stop for the whole
            ' run.
            Started = True
            SetTlacitka()
            Dim iItem As Integer = 0
            Dim iIDSkupiny As Integer
            Dim sCisloSkupiny As String
            Dim sZnacka As String
            Dim iIDHladiny As Integer
            Dim dCena As Double ' hodnota cen nebo slev
            Dim iIDProduktu As Integer 'id produktu
            Dim dAddProcenta As Double 'pridavana hodnota v %


            ' Each Read moves to the next source record. The loop ends when the rows run out, when
            ' Stop has been pressed, or when an exception jumps to the Catch.
            While CtlDataSource1.Data.Read
                If Stopped Then Started = False : Stopped = False : Exit While

                sCisloSkupiny = ""
                sZnacka = ""
                iIDSkupiny = 0

                ' The chosen combo items are source column names, so these lines read the current
                ' record's group number and brand. Appending an empty string turns a null field
                ' into text before trimming.
                sCisloSkupiny = Trim(CtlDataSource1.Data.Item(cbo_CisloSkupiny.SelectedItem.DisplayText) & "") 'nalezeno ID skupiny z ctrl.
                sZnacka = Trim(CtlDataSource1.Data.Item(cbo_Vyrobce.SelectedItem.DisplayText) & "")
                iIDSkupiny = Skupina.GetID(sCisloSkupiny, sZnacka)
                iIDProduktu = iIDSkupiny
                If iIDDodavatel > 0 Then
                    iIDProduktu = Produkt.GetID(iIDSkupiny, iIDDodavatel, True)
                    ' With a supplier, the product ID of that group and supplier is used for the
                    ' price and discount writes, while the lock check and lock stamps keep the
                    ' group ID. A result of 0 or less skips the record.
                End If

                ' A record is written only if its ID is positive and either overwriting locked
                ' groups is allowed or the group is not locked. Skipped records still count in the
                ' progress.
                If iIDProduktu > 0 AndAlso ((chkPrepsatZamcene.Checked = True) Or (Skupina.ZamekMOC(iIDSkupiny) = False)) Then 'nalezena pritomnost skupiny

                    For i = 0 To Grd.Rows.Count - 1
                        If Trim(Grd.Rows(i).Cells("Editor").Text & "") <> "" Then   'nejsou-li prazdne dimenzne tak importuj
                            iIDHladiny = Grd.Rows(i).Cells("ID").Value 'vytaženo id cenov hladiny
                            dCena = Database.cSysnum(Trim(CtlDataSource1.Data.Item(Grd.Rows(i).Cells("Editor").Text) & "") & "")
                            dAddProcenta = Database.cSysnum(Grd.Rows(i).Cells("AddPercent").Value & "")
                            ' Only values above zero are written or lead to a lock. Any other
                            ' value leaves the level unchanged.
                            If dCena > 0 Then
                                If optSleva.Checked Then
                                    ' For a discount, the adjustment is added in percentage
                                    ' points. For example, 10 with AddPercent 2 is stored as 12.
                                    Produktove.ProdejniCena_RabatProcenta(iIDProduktu, iIDHladiny, CInt(cboRegionalniCenik.SelectedItem.DataValue), CInt(cboMena.SelectedItem.DataValue)) = dCena + dAddProcenta
                                ElseIf optCena.Checked Then
                                    ' For a price, the adjustment scales the value. For example,
                                    ' 100 with AddPercent 10 becomes 100 * 1.1 = 110, and with -5
                                    ' it becomes 95. If neither option is checked, nothing is
                                    ' written.
                                    Produktove.ProdejniCena(iIDProduktu, iIDHladiny, CInt(cboRegionalniCenik.SelectedItem.DataValue), CInt(cboMena.SelectedItem.DataValue)) = dCena * (1 + (dAddProcenta / 100))
                                End If

                                ' This sits inside the level loop, so the group is locked and
                                ' stamped with the time and user once for each written level.
                                If chkZamknout.Checked = True Then
                                    Skupina.ZamekMOC(iIDSkupiny) = True
                                    Skupina.ZamekCeny_Datum(iIDSkupiny) = Now
                                    Skupina.ZamekCeny_IDUzivatel(iIDSkupiny) = Core.CurrentConnection.mdCurrent.User.ID
                                End If
                            End If

                        End If
                    Next
                End If
                ' Reports the count before this record, so the first record shows item 0 of N.
                SetProgress(CtlDataSource1.DataRowsCount, iItem, "Položka " & iItem & " z " & CtlDataSource1.DataRowsCount & "...")
                iItem = iItem + 1
            End While
        Catch ex As Exception
            ' Marks the failure, so the import ends without the completion message and the dialog
            ' stays open.
            bChyba = True
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
        ' These steps run after a finished, stopped or failed import alike. Only a finished or
        ' stopped import reports "Hotovo." and closes with OK.
        Started = False
        Stopped = False
        SetTlacitka()
        SetProgress()
        If bChyba Then Exit Sub
        Ixleza.Controls.UI.MsgboxTranslated("Hotovo.", MsgBoxStyle.Information, Nothing, "")

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    ''' <summary>
    ''' Hides the progress bar and label. It is called when the form opens and after every import.
    ''' </summary>
    Private Sub SetProgress()
        UltraProgressBar1.Visible = False
        lblImportInfo.Visible = False
    End Sub

    ''' <summary>
    ''' Application.DoEvents lets the form repaint and lets the Stop click be handled between
    ''' records, because the import loop runs on the UI thread.
    ''' </summary>
    Private Sub SetProgress(ByVal Max As Integer, ByVal Value As Integer, ByVal Text As String)
        UltraProgressBar1.Visible = True
        lblImportInfo.Visible = True
        lblImportInfo.Text = Text
        UltraProgressBar1.Maximum = Max
        UltraProgressBar1.Value = Value
        Application.DoEvents()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs when the source supplies its columns. All three combos get the same names, and the
    ''' first name becomes the default for group number and brand. With no columns the combos stay
    ''' empty, and ValidateImport then stops the import.
    ''' </summary>
    Private Sub CtlDataSource1_PopulateColumns(ByVal Cols As Microsoft.VisualBasic.Collection) Handles CtlDataSource1.PopulateColumns
        cbo_CisloSkupiny.Items.Clear()
        cbo_Vyrobce.Items.Clear()
        cboCeny.Items.Clear()
        For Each col As String In Cols
            cbo_CisloSkupiny.Items.Add(col, col)
            cbo_CisloSkupiny.SelectedIndex = 0

            cboCeny.Items.Add(col, col)

            cbo_Vyrobce.Items.Add(col, col)
            cbo_Vyrobce.SelectedIndex = 0
        Next
    End Sub

    ''' <summary>
    ''' When Started is True, this disables everything that could change the running import or close
    ''' the dialog and enables only Stop. When False, each setting is reversed.
    ''' </summary>
    Private Sub SetTlacitka()
        If Started Then
            BtnControl.Enabled = False
            Grd.Enabled = False
            cbo_Vyrobce.Enabled = False
            cbo_CisloSkupiny.Enabled = False
            CtlDataSource1.Enabled = False
            btnCancel.Enabled = False
            BtnStop.Enabled = True
        Else
            BtnControl.Enabled = True
            Grd.Enabled = True
            cbo_Vyrobce.Enabled = True
            cbo_CisloSkupiny.Enabled = True
            CtlDataSource1.Enabled = True
            btnCancel.Enabled = True
            BtnStop.Enabled = False
        End If
    End Sub

    Private Sub BtnStop_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStop.Click
        ' Only sets the flag. The loop sees it at the next record and then ends the run like a
        ' completed import.
        Stopped = True
    End Sub

    Private Sub FrmImportCen_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Cancels any attempt to close, including the window's own close button, while an import
        ' is running.
        If Started = True Then
            Ixleza.Controls.UI.MsgboxTranslated("Probíhá import, dialog nelze zavřít před dokončením.", MsgBoxStyle.Information, Nothing, "")
            e.Cancel = True
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
