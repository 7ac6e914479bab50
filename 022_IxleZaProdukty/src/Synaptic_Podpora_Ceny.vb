' Shows, for each price level, the selling price of one product, worked out from its counter price
' and a per-level discount. It can remove a level's individual discount, or instead list a
' contact's current service price-list items in the same grid. Nacist_Skupiny binds the levels
' with constant placeholder columns, and Grd_InitializeRow then overwrites each row. The row with
' ID 0 reads the product's counter price into iCenaPultova, and every other row takes its discount
' from SKLAD_Produkty_Ceny through Get_Rabat and GetProdejniCena. p_PodproduktID must be set
' before loading, and iIDKontakt before Nacist_Cenik.
Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports System.Data.SqlClient

Imports Core
Imports Core.CurrentConnection
Imports Core.NETCore.ComponentModel
Imports Core.NETCore.Utility
Imports Core.NETCore.Database
Imports Core.NETCore.UI
Imports Core.NETCore.UserInterface

Imports Ixleza.Controls
Imports IxleZa.Cross


Public Class Synaptic_Podpora_Ceny

    ''' <summary>
    ''' Product key, used as SKLAD_Produkty.ID and as SKLAD_Produkty_Ceny.ID_Produkt in every query
    ''' here; set it before calling Nacist or Nacist_Skupiny.
    ''' </summary>
    Public p_PodproduktID As Integer

    ''' <summary>
    ''' Contact key that Nacist_Cenik filters on; p_ID_Kontakt reads and writes this same field.
    ''' </summary>
    Public iIDKontakt As Integer
    Private iCenaNakupni As Double = 0
    ''' <summary>
    ''' Counter price cached by Grd_InitializeRow from the ID 0 row. Rows with a nonzero ID are
    ''' priced from whatever value it holds at that moment, which is 0 until such a row has been
    ''' initialized.
    ''' </summary>
    Private iCenaPultova As Double = 0

    ''' <summary>
    ''' A computed selling price paired with the discount it was derived from.
    ''' </summary>
    Public Structure ProdejniCena
        Dim Rabat As Rabat
        Dim Cena As Double
    End Structure
    Public Structure Rabat
        Dim Rabat_Procenta As Double
        Dim UrcenPodle As ZpusobUrceniRabatu
    End Structure
    ''' <summary>
    ''' How a discount was found; within this class Get_Rabat yields only Individualni (a row
    ''' exists) or NelzeUrcit (no row).
    ''' </summary>
    Public Enum ZpusobUrceniRabatu
        Individualni = 1
        ProduktovaSkupina = 2
        ProduktovaPodskupina = 3
        Sortiment = 4
        Nazev = 5
        NelzeUrcit = 99
    End Enum

    Public Property p_ID_Kontakt() As Integer
        Get
            Return iIDKontakt
        End Get
        Set(ByVal value As Integer)
            iIDKontakt = value
        End Set
    End Property

    ''' <summary>
    ''' Opens the product row with a dynamic, optimistic-lock ADO cursor (2, 3), closes it again,
    ''' then reloads the price-level grid.
    ''' </summary>
    Public Sub Nacist()
        Dim rs As New ADODB.Recordset

        rs.Open("SELECT * from SKLAD_Produkty where ID=" & p_PodproduktID, mdCurrent.ADO, 2, 3)
        With rs
            If .EOF Then

            End If

        End With

        rs.Close()

        Nacist_Skupiny()

        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Calls Update on the product's recordset only when the product row exists; with no row
    ''' nothing is written.
    ''' </summary>
    Public Sub Ulozit()
        Dim rs As New ADODB.Recordset

        rs.Open("SELECT * from SKLAD_Produkty where ID=" & p_PodproduktID, mdCurrent.ADO, 2, 3)
        With rs
            If Not .EOF Then
                .Update()
            End If

        End With

        rs.Close()
    End Sub

    Private Sub Set_Tlacitka()

    End Sub

    ''' <summary>
    ''' Maps toolbar button names to actions; Refresh reloads the levels, as Aktualizovat does in
    ''' UltraToolbarsManager1_ToolClick.
    ''' </summary>
    Private Sub ToolBar1_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs)
        With e.Button
            Select Case .Name
                Case "Edit"
                    Edit()
                Case "Delete"
                    Delete()
                Case "Refresh"
                    Nacist_Skupiny()
            End Select
        End With
    End Sub
    Private Sub Edit()

    End Sub

    ''' <summary>
    ''' Removes the individual discount of the first selected level. After the reload, Get_Rabat
    ''' finds no row and that level shows 0 % at the counter price. With no level selected nothing
    ''' is asked or removed.
    ''' </summary>
    Private Sub Delete()
        If Grd.Selected.Rows.Count = 0 Then Exit Sub
        If Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(823), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Dim rs As New ADODB.Recordset
            ' The level key comes from the ID cell of the selected level row, so the statement
            ' targets a single product and level pair.
            rs.Open("DELETE FROM SKLAD_Produkty_Ceny WHERE ID_Produkt=" & p_PodproduktID & " AND " & _
                    "       ID_Hladina=" & CInt(Grd.Selected.Rows(0).Cells("ID").Value), mdCurrent.ADO, 2, 3)
            Nacist_Skupiny()
        End If
        Exit Sub
    End Sub

    Public Sub Nacist_Skupiny()
        Dim SQL As String

        ' The three numeric columns are constants only so that the grid has cells to fill;
        ' Grd_InitializeRow replaces their values row by row.
        SQL = "SELECT        dbo.GLOBAL_Cenovehladiny.ID, " & _
    "                dbo.GLOBAL_Cenovehladiny.Nazev, " & _
    "                1.00 as Rabat_Procenta, " & _
    "                4.00 as Prodejni_Cena, " & _
    "                5.00 as Pultova_Cena " & _
    " FROM           dbo.GLOBAL_Cenovehladiny "


        Try
            Dim DS As New DataSet
            Dim DA As SqlClient.SqlDataAdapter
            DA = New SqlClient.SqlDataAdapter(SQL, NETCore.Database.Connection)

            DA.Fill(DS, "Tbl")
            Grd.SetDataBinding(DS, "Tbl")
            Grd.Text = "Cenové hladiny"

            NETCore.Database.Close(DA)
        Catch
            ' If the query fails, SetDataBinding is never reached, so the error text is shown and
            ' the grid keeps its previous binding.
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try


        Set_Tlacitka()
        Exit Sub

    End Sub

    Public Sub Nacist_Cenik()
        Dim SQL As String

        ' Messages are pumped around each cursor change so the wait cursor appears before the
        ' query blocks and the default cursor returns after it.
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()

        ' Lists only current (Je_Aktualni=1) service (Je_Sluzby=1) price lists for the contact in
        ' iIDKontakt; this rebinds Grd and replaces the level view.
        SQL = "SELECT      dbo.SYSTEM_Kontakty_Ceniky_Polozky.ID, " & _
    "           dbo.SYSTEM_Kontakty_Ceniky_Polozky.Cizi_Kod, " & _
    "            dbo.SYSTEM_Kontakty_Ceniky_Polozky.Cizi_Nazev, " & _
    "            dbo.SYSTEM_Kontakty_Ceniky_Polozky.Cena_MJ" & _
    " FROM       dbo.SYSTEM_Kontakty_Ceniky_Polozky INNER JOIN " & _
    "            dbo.SYSTEM_Kontakty_Ceniky ON " & _
    "            dbo.SYSTEM_Kontakty_Ceniky_Polozky.ID_Cenik = " & _
    "            dbo.SYSTEM_Kontakty_Ceniky.ID " & _
    "           WHERE   Je_Aktualni=1 AND " & _
    "                   ID_Kontakt=" & iIDKontakt & " AND " & _
    "                   Je_Sluzby=1"

        Try
            Dim DS As New DataSet
            Dim DA As SqlClient.SqlDataAdapter
            DA = New SqlClient.SqlDataAdapter(SQL, NETCore.Database.Connection)

            DA.Fill(DS, "dTables")
            Grd.SetDataBinding(DS, "dTables")

            NETCore.Database.Close(DA)
            ' Column 0 is the ID from the SELECT; it stays in the data but is hidden from view.
            Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True

            Grd.DisplayLayout.Bands(0).Columns("Cizi_Kod").Header.Caption = "Cizí kód"
            Grd.DisplayLayout.Bands(0).Columns("Cizi_Nazev").Header.Caption = "Cizí název"
            Grd.DisplayLayout.Bands(0).Columns("Cena_MJ").Header.Caption = "Cena za MJ"

            Grd.DisplayLayout.Bands(0).Columns("Cena_MJ").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("Cena_MJ").Format = "# ### ##0.00"


            Set_Tlacitka()
        Catch ex As Exception
            Call ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        End Try

        Application.DoEvents()
        ' Runs after the Try block, so the cursor is restored whether the load succeeded or
        ' failed.
        Me.Cursor = Cursors.Default
        MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()

    End Sub


    Private Sub Grd_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        ' A click on any cell selects its whole row, and only one row can be selected at a time.
        ' Delete relies on this when it reads Selected.Rows(0), and Grd_DoubleClick requires a
        ' count of exactly one.
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        e.Layout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None

        e.Layout.Bands(0).Override.CellAppearance.BorderColor = Color.LightGray
        e.Layout.Bands(0).Override.RowAppearance.BorderColor = Color.LightGray

        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

        e.Layout.Override.DefaultRowHeight = 4
        e.Layout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Free
        e.Layout.Override.CellSpacing = 0
        e.Layout.Override.CellPadding = 0

        Set_Tlacitka()

    End Sub

    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            ' Appending "" lets Val accept a null ID, which it reads as 0, so such a row is
            ' handled like the ID 0 row.
            If Val(e.Row.Cells("ID").Value & "") = 0 Then
                ' This is the only place iCenaPultova is refreshed. The row's selling price is set
                ' to the counter price, and the percent from ProdejniCena_RabatProcenta is
                ' displayed but not subtracted here.
                iCenaPultova = Get_CenaPultova(p_PodproduktID)

                e.Row.Cells("Pultova_Cena").Value = iCenaPultova
                e.Row.Cells("Prodejni_Cena").Value = iCenaPultova

                e.Row.Cells("Rabat_Procenta").Value = NETCore.Ceny.prodejni.produktove.ProdejniCena_RabatProcenta(p_PodproduktID)
                e.Row.Appearance.BackColor = Color.PaleGoldenrod

            End If

            ' Every row, whatever its ID, shows the cached counter price.
            e.Row.Cells("Pultova_Cena").Value = iCenaPultova

            If Val(e.Row.Cells("ID").Value & "") <> 0 Then
                Dim TempCena As ProdejniCena

                ' Example: a counter price of 200 and a stored 15 % discount give 200 -
                ' (200/100)*15 = 170; with no stored discount the price stays 200.
                TempCena = GetProdejniCena(p_PodproduktID, e.Row.Cells("ID").Value, iCenaPultova)
                e.Row.Cells("Rabat_Procenta").Value = TempCena.Rabat.Rabat_Procenta

                e.Row.Cells("Prodejni_Cena").Value = TempCena.Cena
                e.Row.Cells("Prodejni_Cena").Appearance.ForeColor = Color.DarkRed
                e.Row.Cells("Rabat_Procenta").Appearance.BackColor = Color.Gainsboro

            End If

        Catch
        End Try
    End Sub



    Private Sub grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub

    Private Sub grd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyUp
        Set_Tlacitka()
    End Sub

    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Try
            ' Edit runs only when exactly one row is selected; any exception here is swallowed.
            If Grd.Selected.Rows.Count = 1 Then
                Call Edit()
            End If
        Catch
        End Try
    End Sub


    ''' <summary>
    ''' Reads Cena_Pultova through cSysnum after appending "", so a null field is passed on as text;
    ''' a missing product gives 0.
    ''' </summary>
    Private Function Get_CenaPultova(ByVal ID_Produkt As Integer) As Double
        Dim rs As New ADODB.Recordset
        rs.Open("SELECT * from SKLAD_Produkty WHERE " & _
                "     ID=" & ID_Produkt, mdCurrent.ADO, 2, 3)

        If Not rs.EOF Then
            Get_CenaPultova = cSysnum(rs.Fields("Cena_Pultova").Value & "")
        Else
            Get_CenaPultova = 0
        End If
        rs.Close()
        rs = Nothing

    End Function

    ''' <summary>
    ''' Same lookup as Get_CenaPultova, but for the Cena_Marze_Procenta field.
    ''' </summary>
    Private Function Get_MarzePultova(ByVal ID_Produkt As Integer) As Double
        Dim rs As New ADODB.Recordset
        rs.Open("SELECT * from SKLAD_Produkty WHERE " & _
                "     ID=" & ID_Produkt, mdCurrent.ADO, 2, 3)

        If Not rs.EOF Then
            Get_MarzePultova = cSysnum(rs.Fields("Cena_Marze_Procenta").Value & "")
        Else
            Get_MarzePultova = 0
        End If
        rs.Close()
        rs = Nothing

    End Function

    Private Function GetProdejniCena(ByVal ID_Produkt As Integer, ByVal ID_Hladina As Integer, ByVal PultovaCena As Double) As ProdejniCena
        Dim TempCena As Rabat

        TempCena = Get_Rabat(ID_Produkt, ID_Hladina)

        ' Takes a percentage off the counter price: the price minus one hundredth of itself times
        ' the percent. So 0 % returns the counter price unchanged and 100 % returns 0.
        GetProdejniCena.Cena = PultovaCena - (PultovaCena / 100) * TempCena.Rabat_Procenta
        GetProdejniCena.Rabat = TempCena

    End Function

    Private Function Get_Rabat(ByVal ID_Produkt As Integer, ByVal ID_Hladina As Integer) As Rabat
        Dim rs As New ADODB.Recordset
        rs.Open("SELECT * from SKLAD_Produkty_Ceny WHERE " & _
                "     ID_Produkt=" & ID_Produkt & " AND " & _
                "           ID_Hladina=" & ID_Hladina, mdCurrent.ADO, 2, 3)
        ' A stored row for the product and level pair counts as an individual discount. Without
        ' one, the discount is 0 and its source is NelzeUrcit, so GetProdejniCena returns the
        ' counter price.
        If Not rs.EOF Then
            Get_Rabat.Rabat_Procenta = cSysnum(rs.Fields("Rabat_Procenta").Value & "")
            Get_Rabat.UrcenPodle = ZpusobUrceniRabatu.Individualni
        Else
            Get_Rabat.Rabat_Procenta = 0
            Get_Rabat.UrcenPodle = ZpusobUrceniRabatu.NelzeUrcit

            rs.Close()
            rs = Nothing
            Exit Function
        End If

    End Function

    ''' <summary>
    ''' Routes toolbar tools by key to the same actions as ToolBar1_ButtonClick, with Aktualizovat
    ''' reloading the levels.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        With e.Tool
            Select Case .Key
                Case "Edit"
                    Edit()
                Case "Delete"
                    Delete()
                Case "Aktualizovat"
                    Nacist_Skupiny()
            End Select
        End With
    End Sub
End Class
