''' <summary>
''' Imports prices from an external data source into product selling prices. The constructor loads
''' the price levels from GLOBAL_Cenovehladiny into a grid, where each row can be mapped to a source
''' column through the cboCeny editor. PopulateColumns fills that editor and the two key pickers
''' when the data source reports its columns. The OK handler validates the mappings, then reads the
''' records one by one, resolves a product for each and writes every mapped positive price into the
''' chosen regional price list. The Started and Stopped flags are shared by the loop, the Stop
''' button, SetTlacitka and FormClosing, and SetProgress calls DoEvents so a Stop click is processed
''' while the loop runs.
''' </summary>
Public Class FrmImportCen
    ''' <summary>
    ''' True only while the import loop runs; it locks the controls in SetTlacitka and blocks
    ''' closing the form.
    ''' </summary>
    Dim Started As Boolean = False
    ''' <summary>
    ''' Set by the Stop button and checked at the top of each record; the loop clears both flags
    ''' when it sees it.
    ''' </summary>
    Dim Stopped As Boolean = False
    Public Sub New(ByVal ID As Integer)
        Try
            InitializeComponent()
            ' Kept for Produkt.GetID, which receives it for every imported record.
            Me.ID = ID
            'Regionální ceník
            Core.NETCore.PriceAreas.UI.FillListOfPriceAreas(cboRegionalniCenik, -1)

            'Načtení dat do gridu
            Dim str As String
            Dim da As SqlClient.SqlDataAdapter
            Dim ds As DataSet
            ' Editor starts empty, meaning no source column is mapped yet; the constant in Reset
            ' becomes each row's button caption.
            str = "SELECT  GLOBAL_Cenovehladiny.ID, " & _
                  "       GLOBAL_Cenovehladiny.Nazev, " & _
                  "        '' as Editor, " & _
                  "       'Neimportotvat' as Reset " & _
                  "FROM   GLOBAL_Cenovehladiny "
            ds = New DataSet
            da = New SqlClient.SqlDataAdapter(str, Core.NETCore.Database.Connection)
            da.Fill(ds, "Tbl")
            Grd.SetDataBinding(ds, "Tbl")
            ' Only the adapter is closed here; the filled DataSet stays bound to the grid.
            Core.NETCore.Database.Close(da)
            'Naplnění Editoru
            Grd.DisplayLayout.Bands(0).Columns("Editor").EditorComponent = cboCeny
            Grd.DisplayLayout.Bands(0).Columns("Editor").CellDisplayStyle = Infragistics.Win.UltraWinGrid.CellDisplayStyle.EditorWithText
            'Tlačítko
            Grd.DisplayLayout.Bands(0).Columns("Reset").ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
            Grd.DisplayLayout.Bands(0).Columns("Reset").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
            ' Starts with Started False, so inputs are enabled, Stop is disabled and the progress
            ' display is hidden.
            SetTlacitka()
            SetProgress()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    'Změna stavu
    Private Sub Grd_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grd.AfterCellUpdate
        If e.Cell.Column.Key = "Editor" Then
            ' Appending "" turns Nothing or DBNull into an empty string before Trim, so a cleared
            ' or whitespace-only cell unbolds the name.
            If Trim((e.Cell.Value & "")) <> "" Then
                e.Cell.Row.Cells("Nazev").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            Else
                e.Cell.Row.Cells("Nazev").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
            End If
        End If
    End Sub
    'Vyprázdnění Cell
    Private Sub Grd_ClickCellButton(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grd.ClickCellButton
        'Tlačítko , vyprázdnění buňky
        e.Cell.Row.Cells("Editor").Value = ""
    End Sub
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        ' Column 0 is the price level ID, which is used only as a lookup key during import.
        e.Layout.Bands(0).Columns(0).Hidden = True
        'Názvy
        Grd.DisplayLayout.Bands(0).Columns("Nazev").Header.Caption = Translator.LocalizedString(335)
        Grd.DisplayLayout.Bands(0).Columns("Editor").Header.Caption = Translator.LocalizedString(336)
        Grd.DisplayLayout.Bands(0).Columns("Reset").Header.Caption = Translator.LocalizedString(337)
        ' The two text columns share the width after the 80 for Reset; for example, a 600-wide
        ' grid gives 220 each.
        Grd.DisplayLayout.Bands(0).Columns("Nazev").Width = Grd.Width / 2 - 80
        Grd.DisplayLayout.Bands(0).Columns("Editor").Width = Grd.Width / 2 - 80
        Grd.DisplayLayout.Bands(0).Columns("Reset").Width = 80
        Grd.DisplayLayout.Bands(0).Columns("Reset").CellButtonAppearance.TextHAlign = Infragistics.Win.HAlign.Center
    End Sub
    'Ověření zda vše je ve welko
    Private Function ValidateImport() As Boolean
        ' Checks run in order: group column, manufacturer column, every mapped name, then at least
        ' one mapping; the first failure shows its message and stops.
        If cbo_CisloSkupiny.SelectedItem Is Nothing Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(338), MsgBoxStyle.Exclamation, Nothing, "")
            cbo_CisloSkupiny.Focus()
            Return False
        ElseIf cbo_Vyrobce.SelectedItem Is Nothing Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(339), MsgBoxStyle.Exclamation, Nothing, "")
            cbo_Vyrobce.Focus()
            Return False
        End If

        Dim i As Integer
        'Check Řádky
        For i = 0 To Grd.Rows.Count - 1
            ' The displayed text must match an item's DisplayText exactly, so free text that names
            ' no source column is rejected.
            If Trim(Grd.Rows(i).Cells("Editor").Text & "") <> "" Then
                If Not FieldExist(Trim(Grd.Rows(i).Cells("Editor").Text & "")) Then
                    Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(340) & Trim(Grd.Rows(i).Cells("Editor").Text & "") & Translator.LocalizedString(341), MsgBoxStyle.Exclamation, Nothing, "")
                    Return False
                End If
            End If
        Next
        ' A second pass counts the mapped rows; an import with no mapped price level is refused.
        Dim Count As Integer = 0

        For i = 0 To Grd.Rows.Count - 1
            If Trim(Grd.Rows(i).Cells("Editor").Text & "") <> "" Then
                Count = Count + 1
            End If
        Next
        If Count = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(342), MsgBoxStyle.Exclamation, Nothing, "")
            Grd.Focus()
            Return False
        End If

        Return True
    End Function
    'Kontrola zda ValueList obsahuje vstupní polož
    Private Function FieldExist(ByVal Field As String) As Boolean
        Dim i As Integer
        ' Linear, exact, case-sensitive match. If PopulateColumns has reloaded the list, mappings
        ' to old column names fail here.
        For i = 0 To cboCeny.Items.Count - 1
            If cboCeny.Items(i).DisplayText = Field Then
                Return True
            End If
        Next
        Return False
    End Function
    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnControl.Click
        ' Nothing happens, not even a state reset, unless the password is confirmed.
        If Core.NETCore.Users.UI.ConfirmPasswordDialog() Then
            Try
                If ValidateImport() Then
                    Started = True
                    SetTlacitka()
                    Dim Count As Integer = 0
                    ' Read advances the source by one record and ends the loop when none remain.
                    While CtlDataSource1.Data.Read
                        'Control
                        If Stopped = True Then
                            Started = False
                            Stopped = False
                            Exit While
                        End If
                        'Načtení Segmentů
                        Dim Segment1 As String = ""
                        Dim Segment2 As String = ""
                        Dim Segment3 As String = ""
                        ' The values from the group and manufacturer columns together identify the
                        ' product group.
                        Segment1 = Trim(CtlDataSource1.Data(cbo_CisloSkupiny.SelectedItem.DisplayText) & "")
                        Segment3 = Trim(CtlDataSource1.Data(cbo_Vyrobce.SelectedItem.DisplayText) & "")
                        Dim SkupinaID As Integer = Core.NETCore.Produkty.Skupina.GetID(Segment1, Segment3)
                        Dim ProduktID As Integer = Core.NETCore.Produkty.Produkt.GetID(SkupinaID, ID, CheckBox1.Checked)
                        ' Only a product that was found (ID above zero) and whose prices are not
                        ' locked gets any price written.
                        If ProduktID > 0 And Not Core.NETCore.Produkty.Produkt.Price_LockedCen(ProduktID) Then
                            Dim CenaID As Integer
                            Dim Cena As Double
                            Dim i As Integer
                            For i = 0 To Grd.Rows.Count - 1
                                If Trim(Grd.Rows(i).Cells("Editor").Text & "") <> "" Then
                                    ' ID 0 marks the counter price, which goes through
                                    ' PultovaCena; any other ID writes that selling price level.
                                    CenaID = Grd.Rows(i).Cells("ID").Value

                                    ' Reads the source field named by the mapping and converts it
                                    ' with cSysnum. Only a result above zero is written, so an
                                    ' empty field leaves the stored price as it is.
                                    Cena = Core.NETCore.Database.cSysnum(Trim(CtlDataSource1.Data(Grd.Rows(i).Cells("Editor").Text) & "") & "")
                                    'Kontrola zda mám cenu
                                    If Cena > 0 Then
                                        If CenaID = 0 Then
                                            Core.NETCore.Ceny.Prodejni.Produktove.PultovaCena(ProduktID, cboRegionalniCenik.SelectedItem.DataValue) = Cena
                                        Else
                                            Core.NETCore.Ceny.Prodejni.Produktove.ProdejniCena(ProduktID, CenaID, cboRegionalniCenik.SelectedItem.DataValue) = Cena
                                        End If
                                    End If
                                End If
                            Next
                        End If

                        ' Count is zero-based here, so the first record shows 0 of N, and it is
                        ' incremented afterwards; the DoEvents inside SetProgress lets a Stop
                        ' click through.
                        SetProgress(CtlDataSource1.DataRowsCount, Count, Translator.LocalizedString(343) & Count & " z " & CtlDataSource1.DataRowsCount & "...")
                        Count = Count + 1
                    End While
                End If
            Catch ex As Exception
                ' An exception ends the loop; the lines below still clear the flags and unlock the
                ' form.
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            End Try
            Started = False
            Stopped = False
            SetTlacitka()
            SetProgress()
        End If
    End Sub
    Private Sub SetProgress()
        Me.UltraProgressBar1.Visible = False
        lblImportInfo.Visible = False
    End Sub
    ''' <summary>
    ''' Maximum is set before Value so the value is checked against the current range; DoEvents
    ''' repaints the form and handles pending clicks such as Stop.
    ''' </summary>
    Private Sub SetProgress(ByVal Max As Integer, ByVal Value As Integer, ByVal Text As String)
        Me.UltraProgressBar1.Visible = True
        lblImportInfo.Visible = True
        lblImportInfo.Text = Text
        UltraProgressBar1.Maximum = Max
        UltraProgressBar1.Value = Value
        Application.DoEvents()
    End Sub
    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    ''' <summary>
    ''' Runs when the data source reports its columns; all three pickers are rebuilt from the same
    ''' names.
    ''' </summary>
    Private Sub CtlDataSource1_PopulateColumns(ByVal Cols As Microsoft.VisualBasic.Collection) Handles CtlDataSource1.PopulateColumns
        cbo_CisloSkupiny.Items.Clear()
        cbo_Vyrobce.Items.Clear()
        cboCeny.Items.Clear()
        Dim s As String
        For Each s In Cols
            cbo_CisloSkupiny.Items.Add(s, s)
            ' Setting index 0 inside the loop selects the first column once any exists; if Cols is
            ' empty, nothing is selected and validation later fails.
            cbo_CisloSkupiny.SelectedIndex = 0
            cboCeny.Items.Add(s, s)
            cbo_Vyrobce.Items.Add(s, s)
            cbo_Vyrobce.SelectedIndex = 0
        Next
    End Sub
    ''' <summary>
    ''' While an import runs, every input and Cancel is disabled and only Stop stays enabled;
    ''' otherwise the reverse.
    ''' </summary>
    Private Sub SetTlacitka()
        If Started = True Then
            Me.BtnControl.Enabled = False
            Grd.Enabled = False
            cbo_Vyrobce.Enabled = False
            cbo_CisloSkupiny.Enabled = False
            CtlDataSource1.Enabled = False
            CheckBox1.Enabled = False
            btnCancel.Enabled = False
            BtnStop.Enabled = True
        Else
            Me.BtnControl.Enabled = True
            Grd.Enabled = True
            cbo_Vyrobce.Enabled = True
            cbo_CisloSkupiny.Enabled = True
            CtlDataSource1.Enabled = True
            CheckBox1.Enabled = True
            btnCancel.Enabled = True
            BtnStop.Enabled = False
        End If
    End Sub

    Private Sub BtnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStop.Click
        ' Only raises the flag; the loop notices it at its next record.
        Stopped = True
    End Sub
    Private Sub FrmImportCen_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Refuses any close, including the window's close box, while an import runs, so the loop
        ' never keeps going on a closed form.
        If Started Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(344), MsgBoxStyle.Information, Nothing, "")
            e.Cancel = True
            Exit Sub
        End If
    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Close raises FormClosing, so the Started check there also applies here.
        Me.Close()
    End Sub
End Class
