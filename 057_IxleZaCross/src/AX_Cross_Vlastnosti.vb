' Shows the product-property rows of one card in an Infragistics grid and lets the user add, edit,
' delete and export them. The card is identified by the product ID kept in the control's Tag and
' by the card type, which together filter the SQL query in Nacist_Vlastnosti. Adding and editing
' open the Add_Vlastnost dialog and reload the grid only when it returns OK, while deleting runs a
' DELETE directly and always reloads. Set_Tlacitka runs after each load, layout pass, mouse-up and
' key-up, so the Edit and Delete tools and menu items are enabled only while a row is selected.
Imports System.Data.SqlClient
Imports Core.NETCore.Produkty.Enums

Public Class AX_Cross_Vlastnosti

    ' Typ karty cí¼
    Public Enum crs_TypKarty
        ''' <summary>
        ''' Produkt is an alias of crs_VlastniCislo, so both have the value 1 in the database
        ''' filter.
        ''' </summary>
        crs_VlastniCislo = 1
        crs_CisloVyrobce = 2
        ''' <summary>Karta produktu (vlastni cislo), jak ji otevira okno obrazku produktu (016 Obrazek).</summary>
        Produkt = crs_VlastniCislo
    End Enum
    ''' <summary>
    ''' Defaults to crs_CisloVyrobce (2), so a card whose type is never set shows rows stored with
    ''' ID_Produkt_Typ = 2.
    ''' </summary>
    Dim iTypKarty As crs_TypKarty = crs_TypKarty.crs_CisloVyrobce

    ''' <summary>
    ''' Nastavuje a vracé ID_Produkt (takéž Karta) pro produkty pohybu
    ''' </summary>
    ''' <value>ID Produktu aktuální karty cí¼</value>
    ''' <returns>ID Produktu aktuální karty cí¼</returns>
    Public Property p_KrataProduktuID() As Integer
        Get
            ' The ID is not held in a field but in Tag, which the query and the Add_Vlastnost
            ' calls also read through Val; Val's Double result is converted to Integer on return.
            Return Val(Me.Tag)
        End Get
        Set(ByVal value As Integer)
            Me.Tag = value
        End Set
    End Property
    ''' <summary>
    ''' Nastavuje druh karty CÍ¼
    ''' </summary>
    ''' <value>Druh karty </value>
    ''' <returns>Druh karty CÍ¼</returns>
    Public Property p_TypKarty() As crs_TypKarty
        Get
            Return iTypKarty
        End Get
        Set(ByVal value As crs_TypKarty)
            iTypKarty = value
        End Set
    End Property

    ''' <summary>
    ''' Table name used both for new IDs in vls_Add and for the DELETE in vls_Delete.
    ''' </summary>
    Dim cTable As String = "CROSS_Vlastnosti"
    ''' <summary>
    ''' Naše data do gridu
    ''' </summary>
    Public Sub Nacist_Vlastnosti()
        Dim cFields As String

        ' The order matters: the grid layout hides columns 0 and 1 by position, which must be ID
        ' and Hodnota_Cislo.
        cFields = " dbo.CROSS_Vlastnosti.ID,Hodnota_Cislo, Nazev, Hodnota_Text, Val_3 "
        Dim dt As Data.DataSet
        ' The RIGHT OUTER JOIN keeps every CROSS_Vlastnosti row even without a matching unit in
        ' a_Ciselnik, and the LEFT OUTER JOIN keeps it without a matching property in
        ' SKLAD_CIS_Vlastnosti. The enum is concatenated as its number, e.g. ID_Produkt_Typ=1 for
        ' crs_VlastniCislo.
        Dim oQuery As String = "SELECT   " & cFields & " FROM       dbo.a_Ciselnik RIGHT OUTER JOIN" & _
                   "             dbo.CROSS_Vlastnosti ON dbo.a_Ciselnik.ID = dbo.CROSS_Vlastnosti.ID_MernaJednotka LEFT OUTER JOIN" & _
                 "             dbo.SKLAD_CIS_Vlastnosti ON dbo.CROSS_Vlastnosti.ID_Vlastnost = dbo.SKLAD_CIS_Vlastnosti.ID where" & _
                 "            ID_Produkt=" & Val(Me.Tag) & _
                 " AND            ID_Produkt_Typ=" & iTypKarty
        Dim oda As SqlDataAdapter
        Try
            dt = New System.Data.DataSet
            oda = New Data.SqlClient.SqlDataAdapter(oQuery, Core.NETCore.Database.Connection)
            oda.Fill(dt, "Vlastnosti")
            Grd.SetDataBinding(dt, "Vlastnosti")
            Core.NETCore.Database.Close(oda)
            ' Rebinding clears the selection state the buttons depend on, so they are recomputed
            ' here.
            Set_Tlacitka()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Pridat hodnotu
    ''' </summary>
    Public Sub vls_Add()
        Try
            ' A new ID is requested from the table before the dialog opens; the grid is reloaded
            ' only on OK.
            Dim FrmVls As New Add_Vlastnost(Core.NETCore.Database.NewID(cTable), Val(Me.Tag), True, NumberType.Number)
            If FrmVls.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Nacist_Vlastnosti()
            End If
            ' Forms shown with ShowDialog are not disposed when closed, so they are disposed here
            ' explicitly.
            FrmVls.Dispose()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Editovat hodnotu
    ''' </summary>
    Public Sub vls_Edit()
        Try
            ' Takes the first selected row; with no selection this throws and the error goes to
            ' HandleErr, which the disabled Edit tool normally prevents.
            Dim FrmVls As New Add_Vlastnost(Grd.Selected.Rows(0).Cells("ID").Value, Val(Me.Tag), False, NumberType.Number)
            If FrmVls.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Nacist_Vlastnosti()
            End If
            FrmVls.Dispose()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Smazat hodnotu
    ''' </summary>
    Public Sub vls_Delete()
        Dim oCmd As New SqlCommand
        oCmd.Connection = Core.NETCore.Database.Connection
        Try
            ' Val turns the grid's ID cell value into a number before it is built into the
            ' statement.
            oCmd.CommandText = "DELETE " & cTable & " where ID=" & Val(Grd.Selected.Rows(0).Cells("ID").Value)
            oCmd.ExecuteNonQuery()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' The command is closed whether or not the DELETE succeeded.
            Core.NETCore.Database.Close(oCmd)
        End Try
        ' Runs outside the Try, so the grid is reloaded after a failed delete as well.
        Nacist_Vlastnosti()
    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        e.Layout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
        e.Layout.Override.CellAppearance.BorderColor = System.Drawing.Color.White
        e.Layout.Override.RowAppearance.BorderColor = System.Drawing.Color.White
        e.Layout.Override.RowAlternateAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        ' Hides ID and Hodnota_Cislo by position, relying on the column order in cFields.
        e.Layout.Bands.Item(0).Columns(0).Hidden = True
        e.Layout.Bands.Item(0).Columns(1).Hidden = True
        e.Layout.Bands.Item(0).Columns.Item("Nazev").Header.Caption = "Vlastnost"
        e.Layout.Bands.Item(0).Columns.Item("Hodnota_Text").Header.Caption = "Hodnota"
        e.Layout.Bands.Item(0).Columns.Item("Val_3").Header.Caption = "M. Jednotka"

        e.Layout.Bands.Item(0).Columns.Item("Hodnota_Text").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        ' Nazev takes the width left over after the 75 and 50 of the other two visible columns,
        ' e.g. a 400-wide grid gives Nazev 275.
        e.Layout.Bands.Item(0).Columns.Item("Nazev").Width = Grd.Width - 125
        e.Layout.Bands.Item(0).Columns.Item("Hodnota_Text").Width = 75
        e.Layout.Bands.Item(0).Columns.Item("Val_3").Width = 50
        e.Layout.Override.DefaultRowHeight = 4
        e.Layout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Free
        e.Layout.Override.CellSpacing = 0
        e.Layout.Override.CellPadding = 0

        e.Layout.Bands.Item(0).ColHeadersVisible = True

        Set_Tlacitka()

    End Sub

    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            ' Appending "" turns a DBNull cell into an empty string, which Val reads as 0, so rows
            ' with a null or zero Hodnota_Cislo show their text in gray. Any error while styling a
            ' row is ignored.
            If Val(e.Row.Cells("Hodnota_Cislo").Value & "") = 0 Then
                e.Row.Cells("Hodnota_Text").Appearance.ForeColor = Color.Gray
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub
    Private Sub grd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyUp
        Set_Tlacitka()
    End Sub
    Private Sub Set_Tlacitka()
        ' Toolbar tools and context-menu items are kept in step so both paths behave the same.
        If Grd.Selected.Rows.Count = 0 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            mn_edit.Enabled = False
            mn_Delete.Enabled = False
        Else
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
            mn_edit.Enabled = True
            mn_Delete.Enabled = True
        End If
    End Sub
    Private Sub mn_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_Add.Click
        vls_Add()
    End Sub

    Private Sub mn_edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_edit.Click
        vls_Edit()
    End Sub

    Private Sub mn_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_Delete.Click
        vls_Delete()
    End Sub


    Private Sub Grd_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Dim grid As Infragistics.Win.UltraWinGrid.UltraGrid = CType(sender, Infragistics.Win.UltraWinGrid.UltraGrid)
        ' LastElementEntered is the UI element under the mouse, used to tell a double-click on a
        ' row from one on a header or empty area.
        Dim ele As Infragistics.Win.UIElement = CType(grid.DisplayLayout.UIElement, _
                                                    Infragistics.Win.ControlUIElementBase).LastElementEntered
        Dim rowUI As Infragistics.Win.UltraWinGrid.RowUIElement

        If TypeOf ele Is Infragistics.Win.UltraWinGrid.RowUIElement Then
            rowUI = CType(ele, Infragistics.Win.UltraWinGrid.RowUIElement)
        Else
            ' A click on a cell lands on a child element, so the enclosing row element is looked
            ' up; without one the double-click does nothing.
            rowUI = CType(ele.GetAncestor( _
                       GetType(Infragistics.Win.UltraWinGrid.RowUIElement)), _
                       Infragistics.Win.UltraWinGrid.RowUIElement)
            If rowUI Is Nothing Then
                Return
            End If
        End If

        Try
            ' Edits only when exactly one row is selected, and any error from the edit is ignored
            ' here.
            If Grd.Selected.Rows.Count = 1 Then
                vls_Edit()
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try

            ' Keys not listed here are ignored; Export hands the whole grid to the shared
            ' exporter.
            Select Case e.Tool.Key
                Case "Add"
                    vls_Add()
                Case "Edit"
                    vls_Edit()
                Case "Delete"
                    vls_Delete()
                Case "Export"
                    Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)

            End Select

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
End Class
