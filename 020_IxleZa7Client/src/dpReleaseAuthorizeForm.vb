' Lists the order-finisher items of one customer and recipient that still have quantity left to
' release, and lets the user choose which of them get their suspended release enforced. The
' constructor stores the finishers and both IDs, shows the customer name and calls Nacist, which
' fills a DataTable bound to the grid. The toolbar, cell-change and row handlers all work on that
' bound table through its integer "Active" column. Only when the form closes with OK is each row's
' choice written back through Polozka.EnforceSuspendedRelease, keyed by the hidden item ID.
Imports Core.NETCore.Objednavky.AutoFinisher
Imports Core.NETCore.Objednavky.Faktury
Imports Core.NETCore.Objednavky.Odberatele
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Public Class dpReleaseAuthorizeForm
    Private Items As New List(Of OrderFinisher)
    ''' <summary>
    ''' Both IDs start at -1 and are replaced by the constructor before Nacist filters on them.
    ''' </summary>
    Private IDCustomer As Integer = -1
    Private IDRecipient As Integer = -1

    Public Sub New(ByVal Items As List(Of OrderFinisher), ByVal IDCustomer As Integer, ByVal IDRecipient As Integer)
        ' InitializeComponent must run first because it creates the bar and the grid used below,
        ' and Nacist runs last because it filters on the fields just set.
        Me.InitializeComponent()
        Me.Items = Items
        Me.IDCustomer = IDCustomer
        Me.IDRecipient = IDRecipient
        Me.IFormMainBar1.Description = Core.NETCore.Partneri.Partner.Nazev(IDCustomer)
        Me.Nacist()
    End Sub

    ''' <summary>
    ''' Builds the rows from scratch; the ID columns are loaded even though the layout hides them,
    ''' because the closing handler needs ID to write the choice back.
    ''' </summary>
    Private Sub Nacist()
        Dim DataTable As New DataTable
        DataTable.Columns.Add("ID", GetType(Integer))
        DataTable.Columns.Add("IDOrder", GetType(Integer))
        DataTable.Columns.Add("IDProdukt", GetType(Integer))
        DataTable.Columns.Add("IDSkupina", GetType(Integer))
        DataTable.Columns.Add("Active", GetType(Integer))
        DataTable.Columns.Add("GroupNo", GetType(String))
        DataTable.Columns.Add("Brand", GetType(String))
        DataTable.Columns.Add("Name", GetType(String))
        DataTable.Columns.Add("DateTime", GetType(Date))
        DataTable.Columns.Add("OrderNo", GetType(String))
        DataTable.Columns.Add("Qty", GetType(Double))
        DataTable.BeginLoadData()

        For Each Finisher As OrderFinisher In Me.Items
            ' A finisher is used only when both its partner and its recipient match; And evaluates
            ' both sides.
            If Finisher.IDPartner = Me.IDCustomer And Finisher.IDPrijemce = Me.IDRecipient Then
                For Each Polozka As OrderFinisherItem In Finisher.Items.Values
                    ' Example: available 10, released 6, remain 4 gives a row with Qty 4;
                    ' available 5 with released 5, or remain 0, is skipped.
                    If Polozka.QtyAvailable > Polozka.QtyReleased And Polozka.QtyRemain > 0 Then
                        Dim nRow As DataRow = DataTable.NewRow
                        nRow.BeginEdit()
                        nRow("ID") = Polozka.ID
                        nRow("IDOrder") = Polozka.IDOrder
                        nRow("IDProdukt") = Polozka.IDProdukt
                        nRow("IDSkupina") = Polozka.IDSkupina
                        ' The flag is stored as 1 or 0 rather than Boolean, so the later handlers
                        ' compare it with = 1.
                        If Polozka.EnforceSuspendedRelease Then
                            nRow("Active") = 1
                        Else
                            nRow("Active") = 0
                        End If
                        nRow("GroupNo") = Polozka.Cislo
                        nRow("Brand") = Polozka.BrandName
                        nRow("Name") = Polozka.Name
                        nRow("DateTime") = Polozka.OrderDate
                        nRow("OrderNo") = Polozka.OrderNumber
                        nRow("Qty") = Polozka.QtyRemain
                        nRow.AcceptChanges()
                        DataTable.Rows.Add(nRow)
                    End If
                Next
            End If
        Next
        DataTable.EndLoadData()
        ' Set after loading, so the order date shows but cannot be edited in the grid.
        DataTable.Columns("DateTime").ReadOnly = True
        Me.IxleZaGrid1.DataSource = DataTable
        Me.IxleZaGrid1.DataBind()
    End Sub

    Private Sub IxleZaGrid1_CellChange(ByVal sender As Object, ByVal e As UltraWinGrid.CellEventArgs) Handles IxleZaGrid1.CellChange
        ' Commits each cell edit to its DataRow at once, so a checkbox click is in the table
        ' before a toolbar action or the closing handler reads it.
        e.Cell.Row.Update()
    End Sub

    Private Sub IxleZaGrid1_InitializeLayout(ByVal sender As Object, ByVal e As UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout
        With e.Layout
            .AutoFitStyle = AutoFitStyle.ResizeAllColumns

            With .Bands(0)
                .Columns("ID").Hidden = True
                .Columns("IDOrder").Hidden = True
                .Columns("IDProdukt").Hidden = True
                .Columns("IDSkupina").Hidden = True


                ' The flag column is the only one set up for direct editing, through the chkActive
                ' editor in a fixed 28-pixel column.
                With .Columns("Active")
                    .EditorComponent = Me.chkActive
                    .CellAppearance.TextHAlign = HAlign.Center
                    .CellAppearance.TextVAlign = VAlign.Middle
                    .Width = 28
                    .MinWidth = 28
                    .MaxWidth = 28
                    .CellActivation = Activation.AllowEdit
                    .CellClickAction = CellClickAction.Edit
                    .ButtonDisplayStyle = UltraWinGrid.ButtonDisplayStyle.Always
                    .AllowRowFiltering = DefaultableBoolean.False
                    .Header.Caption = ""
                End With

                With .Columns("GroupNo")
                    .Header.Caption = "Katalogové" & vbNewLine & "číslo"
                    .Width = 150
                    .MinWidth = 120
                    .MaxWidth = 150
                    .AllowRowFiltering = DefaultableBoolean.False
                End With

                With .Columns("Brand")
                    .Header.Caption = "Výrobce" & vbNewLine & " "
                    .Width = 120
                    .MinWidth = 120
                    .MaxWidth = 150
                End With

                With .Columns("Name")
                    .Header.Caption = "Název" & vbNewLine & " "
                    .Width = 250
                    .MinWidth = 120
                End With

                With .Columns("DateTime")
                    .Header.Caption = "Datum" & vbNewLine & "objednávky"
                    .Width = 125
                    .MinWidth = 125
                    .MaxWidth = 125
                    .Format = "dd.MM.yyyy HH:mm"
                    .CellAppearance.TextHAlign = HAlign.Center
                End With

                With .Columns("OrderNo")
                    .Header.Caption = "Číslo" & vbNewLine & "objednávky"
                    .Width = 120
                    .MinWidth = 100
                End With

                With .Columns("Qty")
                    .Header.Caption = "Množství"
                    .Format = "#0.00"
                    .CellAppearance.TextHAlign = HAlign.Right
                    .Width = 100
                    .MinWidth = 80
                    .MaxWidth = 100
                    .CellAppearance.FontData.Bold = DefaultableBoolean.True
                    .AllowRowFiltering = DefaultableBoolean.False
                End With

            End With

        End With

        ' Applied after the defaults above, so a saved layout stored under this form's full type
        ' name overrides them.
        Me.CtlVzhled1.LoadVzhled(Me.IxleZaGrid1, Me.GetType().FullName.ToString())
    End Sub

    Private Sub IToolbar1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles IToolbar1.ToolClick
        Select Case e.Tool.Key
            Case "SelectAll"
                ' Changes every table row, including rows a grid filter currently hides;
                ' AcceptChanges then marks the rows unchanged again.
                For Each nRow As DataRow In CType(Me.IxleZaGrid1.DataSource, DataTable).Rows
                    nRow("Active") = 1
                Next
                CType(Me.IxleZaGrid1.DataSource, DataTable).AcceptChanges()

            Case "DeselectAll"
                For Each nRow As DataRow In CType(Me.IxleZaGrid1.DataSource, DataTable).Rows
                    nRow("Active") = 0
                Next
                CType(Me.IxleZaGrid1.DataSource, DataTable).AcceptChanges()

            Case "Export"
                Core.NETCore.Exporting.DataExporter.ExportGrid(Me.IxleZaGrid1)

        End Select
    End Sub

    Private Sub dpReleaseAuthorizeForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Cancel or any other result leaves the item flags as they were.
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            ' Group-by header rows are excluded, so only data rows are read, and each one sets its
            ' flag to either True or False.
            For Each nRow As UltraGridRow In Me.IxleZaGrid1.Rows.GetAllNonGroupByRows
                If nRow.Cells("Active").Value = 1 Then
                    Polozka.EnforceSuspendedRelease(CInt(nRow.Cells("ID").Value)) = True
                Else
                    Polozka.EnforceSuspendedRelease(CInt(nRow.Cells("ID").Value)) = False
                End If
            Next
        End If
    End Sub

    Private Sub IxleZaGrid1_InitializeRow(ByVal sender As Object, ByVal e As UltraWinGrid.InitializeRowEventArgs) Handles IxleZaGrid1.InitializeRow
        ' Rows may be initialized again after a value changes, so the else branch resets bold and
        ' colour instead of leaving the highlight behind.
        If e.Row.Cells("Active").Value = 1 Then
            e.Row.CellAppearance.FontData.Bold = DefaultableBoolean.True
            e.Row.Appearance.BackColor = Color.PapayaWhip
        Else
            e.Row.CellAppearance.FontData.Bold = DefaultableBoolean.Default
            e.Row.Appearance.BackColor = Color.White
        End If
    End Sub

End Class
