' A dialog that lists the current service price-list items of one product's supplier and, when
' closed with OK, copies the selected row's unit price into i_Cena. The caller sets i_ID_Produkt
' and calls Nacist. Nacist_Cenik first resolves the supplier through GetIDDodavatel and stores it
' in iIDKontakt, then binds the matching items to Grd. The Closing handler reads the grid's
' selection, so the grid must be loaded before the dialog closes.
Imports Ixleza.Controls
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports System.Data.SqlClient
Imports InterfaceDefinition.RALMETEC


Public Class Sluzba_Polozky_Ceniku

    ''' <summary>
    ''' Product whose supplier is looked up; the default -1 is passed unchanged to the query.
    ''' </summary>
    Public i_ID_Produkt As Integer = -1
    Public i_Cena As CatalogItemPrice
    ''' <summary>
    ''' Supplier contact used as the query parameter in Nacist_Cenik; it is -1 when the product row
    ''' is missing or the lookup fails.
    ''' </summary>
    Dim iIDKontakt As Integer = -1
    Dim iCenaNakupni As Double = 0
    Dim iCenaPultova As Double = 0


    Public Sub Nacist()
        Nacist_Cenik()
    End Sub

    ''' <summary>
    ''' Appending "" turns a DBNull supplier into "", and Val("") gives 0. So a product without a
    ''' supplier yields 0, while a missing product or an exception yields -1. The reader and command
    ''' are closed in Finally on every path.
    ''' </summary>
    Function GetIDDodavatel() As Integer
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection
        Dim ds As SqlClient.SqlDataReader = Nothing
        Try
            cmd.CommandText = "SELECT ID_Dodavatel  from SKLAD_Produkty WITH (NOLOCK) WHERE ID=@ID"
            cmd.Parameters.AddWithValue("@ID", i_ID_Produkt)
            ds = cmd.ExecuteReader
            If ds.Read Then
                Return Val(ds("ID_Dodavatel") & "")
            Else
                Return -1
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            Return -1
        Finally
            Core.NETCore.Database.Close(ds, cmd)
        End Try
    End Function

    ''' <summary>
    ''' Loads items only from price lists marked current (Je_Aktualni=1) and flagged as services
    ''' (Je_Sluzby=1) that belong to the supplier contact. A supplier id of 0 or -1 normally matches
    ''' no rows.
    ''' </summary>
    Public Sub Nacist_Cenik()
        iIDKontakt = GetIDDodavatel()
        Dim sSql As String = "SELECT " & _
        "     dbo.SYSTEM_Kontakty_Ceniky_Polozky.ID," & _
        "            dbo.SYSTEM_Kontakty_Ceniky_Polozky.Cizi_Kod, " & _
        "            dbo.SYSTEM_Kontakty_Ceniky_Polozky.Cizi_Nazev, " & _
        "            dbo.SYSTEM_Kontakty_Ceniky_Polozky.Cena_MJ" & _
        " FROM " & _
        "      dbo.SYSTEM_Kontakty_Ceniky_Polozky INNER JOIN" & _
        "             dbo.SYSTEM_Kontakty_Ceniky ON" & _
        "             dbo.SYSTEM_Kontakty_Ceniky_Polozky.ID_Cenik =" & _
        "             dbo.SYSTEM_Kontakty_Ceniky.ID" & _
        "           " & _
        " WHERE " & _
        "  Je_Aktualni=1 AND " & _
        "                   ID_Kontakt=@ID_Kontakt" & " AND " & _
        "                   Je_Sluzby=1"
        Try
            Dim ds As New DataSet
            Dim da As SqlClient.SqlDataAdapter
            da = New SqlClient.SqlDataAdapter(sSql, Core.NETCore.Database.Connection)
            da.SelectCommand.Parameters.AddWithValue("@ID_Kontakt", iIDKontakt)
            da.Fill(ds, "dTables")
            Grd.SetDataBinding(ds, "dTables")
            Core.NETCore.Database.Close(da)

            ' Column 0 is the ID column; it is hidden but stays in the bound row.
            Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("Cizi_Kod").Header.Caption = "Cizí kód"
            Grd.DisplayLayout.Bands(0).Columns("Cizi_Nazev").Header.Caption = "Cizí název"
            Grd.DisplayLayout.Bands(0).Columns("Cena_MJ").Header.Caption = "Cena za MJ"

            Grd.DisplayLayout.Bands(0).Columns("Cena_MJ").CellAppearance.TextHAlign = HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("Cena_MJ").Format = "# ### ##0.00"

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Clicking any cell selects its whole row, and only one row can be selected. This makes
    ''' Selected.Rows(0) in the Closing handler the row the user picked.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.Override.CellClickAction = CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = SelectType.Single
        e.Layout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
        e.Layout.Bands(0).Override.CellAppearance.BorderColor = Color.LightGray
        e.Layout.Bands(0).Override.RowAppearance.BorderColor = Color.LightGray
        e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
        e.Layout.Override.DefaultRowHeight = 4
        e.Layout.Override.RowSizing = RowSizing.Free
        e.Layout.Override.CellSpacing = 0
        e.Layout.Override.CellPadding = 0
    End Sub


    Private Sub Grd_InitializeRow(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
        Catch ex As Exception
        End Try
    End Sub

    Private Sub grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp

    End Sub

    Private Sub grd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyUp

    End Sub

    ''' <summary>
    ''' Works out the row under the pointer from the last UI element entered, climbing to a
    ''' RowUIElement ancestor. It leaves early when the double-click was not on a row.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Dim oGrid As UltraGrid = sender
        Dim oUIE As UIElement = oGrid.DisplayLayout.UIElement.LastElementEntered
        Dim rowUIE As RowUIElement

        If TypeOf oUIE Is RowUIElement Then
            rowUIE = oUIE
        Else
            rowUIE = oUIE.GetAncestor(GetType(RowUIElement))
            If rowUIE Is Nothing Then Exit Sub
        End If


        Try
            If Grd.Selected.Rows.Count = 1 Then

            End If
        Catch ex As Exception

        End Try
    End Sub


    Private Sub Sluzba_Polozky_Ceniku_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        Grd.Focus()
    End Sub

    ''' <summary>
    ''' Focus is set on Load and again on every activation so the keyboard goes to the grid; On
    ''' Error Resume Next ignores any focus error.
    ''' </summary>
    Private Sub Sluzba_Polozky_Ceniku_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        On Error Resume Next
        Grd.Focus()
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click

    End Sub

    ''' <summary>
    ''' With rows present and an OK result, closing is cancelled until a row is selected. With no
    ''' rows, every close is cancelled with message 167, whatever DialogResult is.
    ''' </summary>
    Private Sub Sluzba_Polozky_Ceniku_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Grd.Rows.Count > 0 Then
            If Me.DialogResult = Windows.Forms.DialogResult.OK Then
                If Grd.Selected.Rows.Count = 0 Then
                    Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(167), MsgBoxStyle.Information, Nothing, "")
                    e.Cancel = True
                    Exit Sub
                End If
                ' Both the counter and selling prices take Cena_MJ, and all four discounts are
                ' zeroed, so the caller gets a plain unit price. For example, Cena_MJ 120.50 gives
                ' CenaPultova = CenaProdejni = 120.50 with every rabat at 0.
                i_Cena.CenaPultova = Grd.Selected.Rows(0).Cells("Cena_MJ").Value
                i_Cena.CenaProdejni = Grd.Selected.Rows(0).Cells("Cena_MJ").Value
                i_Cena.RabatZakladni = 0
                i_Cena.RabatDodatecny = 0
                i_Cena.RabatMnozstevni = 0
                i_Cena.RabatSpecialni = 0
            End If
        Else
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(167), MsgBoxStyle.Information, Nothing, "")
            e.Cancel = True
        End If


    End Sub

End Class
