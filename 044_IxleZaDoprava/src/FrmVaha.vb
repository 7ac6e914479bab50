' Lists the consignment-note records whose IDs are passed to the constructor, showing recipient,
' address, weight and Saturday delivery, and opens the AddVaha dialog to edit them. The
' constructor stores the ID collection and loads the grid at once. Every edit is followed by a
' full reload, so the grid shows the saved values. Choosing Export closes the form with
' DialogResult OK, which the caller can check.
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Infragistics.Win.UltraWinGrid
Public Class FrmVaha
    ''' <summary>
    ''' This is a VB Collection, so it is indexed from 1. Nacist reads it on every reload.
    ''' </summary>
    Public iIDs As Collection
    Public Sub New(ByVal IDZasilek As Collection)
        ' Toto volání je vyžadováno návrhářem.
        InitializeComponent()

        ' Přidejte libovolný kód inicializace za volání InitializeComponent().
        iIDs = IDZasilek

        ' The grid is filled here, before the form is shown.
        Nacist()

    End Sub

    Private Sub Nacist()
        Try
            ' One parameter is added per ID. For three IDs the clause becomes "ID=@ID1 OR ID=@ID2
            ' OR ID=@ID3". The collection must hold at least one ID, otherwise the clause ends in
            ' a bare "ID=".
            Dim sel As String = "ID="
            For i As Integer = 1 To iIDs.Count
                If i < iIDs.Count Then
                    sel &= "@ID" & i.ToString & " OR ID="
                Else
                    sel &= "@ID" & i.ToString
                End If

            Next

            ' The column names and the SobotniDoruceni alias are looked up by name in
            ' Grd_InitializeLayout. Renaming one here breaks its caption or bold setting there. A
            ' NULL Dorucit_Sobota is shown as 'Ne'.
            Dim sql As String = _
                "SELECT ID,Ciselna_Rada,EAN_Dynamic,Prijemce_NazevFirmy,Prijemce_Ulice,Prijemce_Mesto,Hmotnost_Zasilky," & _
                " CASE WHEN ISNULL(Dorucit_Sobota,0)=1 THEN 'Ano' ELSE 'Ne' END as SobotniDoruceni FROM DOPRAVA_NakladoveListy where " & sel

            Dim ds As New DataSet()

            Dim sqlda As New SqlClient.SqlDataAdapter(sql, Database.Connection)
            ' The parameter names must match the ones built above. Index i is 1-based for both the
            ' names and the collection.
            For i As Integer = 1 To iIDs.Count
                sqlda.SelectCommand.Parameters.AddWithValue("@ID" & i.ToString, iIDs(i))
            Next
            sqlda.Fill(ds, "tbl")

            ' Binding the data raises InitializeLayout, which sets up the columns.
            grd.SetDataBinding(ds, "tbl")

            Database.Close(sqlda)
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub


    Private Sub grd_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles grd.DoubleClick
        Dim grid As UltraGrid = DirectCast(sender, UltraGrid)

        ' This is the element last under the mouse. A double-click on a header or on empty space
        ' has no RowUIElement ancestor, so the handler returns.
        Dim uiElement As Infragistics.Win.UIElement = grid.DisplayLayout.UIElement.LastElementEntered

        Dim rowElement As RowUIElement

        If TypeOf uiElement Is RowUIElement Then

            rowElement = DirectCast(uiElement, RowUIElement)
        Else

            rowElement = DirectCast(uiElement.GetAncestor(GetType(RowUIElement)), RowUIElement)

            If rowElement Is Nothing Then
                Return
            End If
        End If

        ' With CellClickAction.RowSelect the click has selected the row, so the double-clicked row
        ' is edited.
        If grd.Selected.Rows.Count > 0 Then
            ' The ID comes from the row under the cursor, not from the selection.
            Edit(CInt(rowElement.Row.Cells("ID").Value))
        End If

    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grd.InitializeLayout
        e.Layout.Override.CellClickAction = CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = SelectType.Extended
        e.Layout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
        e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns

        e.Layout.Override.DefaultRowHeight = 4
        e.Layout.Override.RowSizing = RowSizing.Free
        e.Layout.Override.CellSpacing = 0
        e.Layout.Override.CellPadding = 0

        e.Layout.Override.HeaderClickAction = HeaderClickAction.SortMulti

        e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]

        e.Layout.Bands(0).ColHeadersVisible = True
        ' Column 0 is ID, the first column in the SELECT. It is hidden but still read by the edit
        ' handlers.
        e.Layout.Bands(0).Columns(0).Hidden = True

        e.Layout.Bands(0).Columns("Ciselna_Rada").Header.Caption = "Číselná řada"
        e.Layout.Bands(0).Columns("Hmotnost_Zasilky").Header.Caption = "Hmotnost zásilek v kg"

        e.Layout.Bands(0).Columns("Prijemce_NazevFirmy").Header.Caption = "Příjemce"

        e.Layout.Bands(0).Columns("Prijemce_Ulice").Header.Caption = "Ulice"
        e.Layout.Bands(0).Columns("Prijemce_Mesto").Header.Caption = "Město"
        e.Layout.Bands(0).Columns("EAN_Dynamic").Header.Caption = "Číslo nakl.listu"

        e.Layout.Bands(0).Columns("SobotniDoruceni").Header.Caption = "Doručit v sobotu"

        e.Layout.Bands(0).Columns("Hmotnost_Zasilky").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.[True]
        e.Layout.Bands(0).Columns("SobotniDoruceni").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.[True]

    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Edit"
                If grd.Selected.Rows.Count > 0 Then
                    ' When several rows are selected, only the first one is edited.
                    Edit(CInt(grd.Selected.Rows(0).Cells("ID").Value))
                End If
            Case "Export "
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Case "HrmEdit" '<LS:144>
                ' Each Edit reloads the grid before the next row is read by its index.
                For i As Integer = 0 To grd.Rows.Count - 1
                    Edit(CInt(grd.Rows(i).Cells("ID").Value))
                Next
        End Select

    End Sub

    Public Sub Edit(ByVal ID As Integer)
        ' The dialog is modal and is disposed when it closes. Nacist then rebinds the grid, which
        ' clears the current selection.
        Using addv As New AddVaha(ID)
            addv.ShowDialog()
        End Using
        Nacist()
    End Sub

    Private Sub grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles grd.InitializeRow

    End Sub
End Class
