Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports System.Data.SqlClient
Imports Core
Imports Core.NETCore
Namespace Zamestnanci
''' <summary>
''' Lists one employee's contacts and offers add, edit and delete for them. Call Init with the
''' employee ID before use.
''' </summary>
Public Class AX_Kontakt

#Region "Deklarace_Promenych"
    Private _rdonly As Boolean
    Private _ID As Integer
#End Region

#Region "Inicializace_A_Nacitani"
    ''' <summary>
    ''' Nalinicializuje Zamestkance 
    ''' </summary>
    ''' <param name="ID">ID zamestance</param>
    ''' <param name="RDOnly">Pouze pro čtení</param>
    ''' <remarks></remarks>
    Public Sub Init(ByVal ID As Integer, Optional ByVal RDOnly As Boolean = False)
        ' The ID must be set before Nacist runs, since the query lists only contacts whose OsobaID
        ' equals it.
        _ID = ID
        _rdonly = RDOnly
        Nacist()
    End Sub
    ''' <summary>
    ''' Fce Nastavi Visible na false u nadbytecnych sloupecku
    ''' Napln grid a nastavi zarovnani textu v gridu
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Nacist()
        Dim Sql As String = _
            "SELECT " _
            & " UZIVATELE_Kontakty.ID, " _
            & "       UZIVATELE_Kontakty.Popis, " _
            & "        a_Ciselnik.Val_1, " _
            & "       UZIVATELE_Kontakty.ObsahKontaktu, " _
            & "       a_Ciselnik.Val_2, " _
            & "       a_Ciselnik.Val_3, " _
            & "        a_Ciselnik.ID as TypID " _
            & " FROM   a_Ciselnik RIGHT JOIN UZIVATELE_Kontakty ON " _
            & "        a_Ciselnik.ID = UZIVATELE_Kontakty.TypKontaktuID " _
            & " WHERE  OsobaID=" & _ID

        Try
            Grd.LoadData(Sql, True)
            ' Indices follow the SELECT column order: 0 ID, 1 Popis, 2 Val_1, 3 ObsahKontaktu, 4
            ' Val_2, 5 Val_3, 6 TypID. Reordering the query shifts which columns are hidden and
            ' which get captions.
            Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(1).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(4).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(5).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(6).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(2).Header.Caption = "Typ kontaktu"
            Grd.DisplayLayout.Bands(0).Columns(3).Header.Caption = "Kontakt"
            '2.2.2013
            Set_Tlacitka()
            ' A reload leaves no row selected, so this disables Edit and Delete until the user
            ' picks a row.
            Set_Tlacitka()
        Catch ex As Exception
            ' Load errors are reported here and not rethrown to the caller.
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        End Try

    End Sub
#End Region

#Region "Komponenta_GRID"

    ''' <summary>
    ''' Zoravnani bunek gridu
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Grd_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.Override.SelectTypeRow = SelectType.Single
        e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Override.DefaultRowHeight = 4
        e.Layout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Free
        e.Layout.Override.CellSpacing = 0
        e.Layout.Override.CellPadding = 0
        ' Turns column headers on, overriding the hidden headers set for the band in the designer.
        e.Layout.Bands(0).ColHeadersVisible = True
        'Vzhled 
        '2.2.2013
        Set_Tlacitka()
        '------------------------------------nastaveni tlacitek novy, edit udaje,smazat
    End Sub

    ''' <summary>
    ''' Udalost mezera v gridu
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Grd_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try

        Catch

        End Try
    End Sub

    ''' <summary>
    ''' 3.2.2013 Nastavení toolbaru při kliknutí myší v gridě
    ''' </summary>
    ''' <param name="sender">Objekt</param>
    ''' <param name="e">Událost</param>
    ''' <remarks></remarks>
    Private Sub grd_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub
    ''' <summary>
    ''' 3.2.2013 Nastavení toolbaru při stlačení klávesnice v gridě
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub grd_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyUp
        Set_Tlacitka()
    End Sub

#End Region

#Region "Toolbar"
    ''' <summary>
    ''' Nastavení tlačítek v toolbaru
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Set_Tlacitka()
        If Grd.Selected.Rows.Count = 0 Then
            ' Edit and Delete both read Selected.Rows(0), so they stay disabled while nothing is
            ' selected. The tool keys must match the designer keys.
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
        Else
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        End If
    End Sub

#End Region

#Region "Akce_Pridej_Edituj_Vymaz"
    ''' <summary>
    ''' Tolbarovy event puvodni nazev (mn_Add) klepnuti na ikonu pridej
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub mn_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Add_Konatkt()
    End Sub
    ''' <summary>
    ''' Tolbarovy event puvodni nazev (mn_edit) klepnuti na ikonu edituj
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub mn_edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Edit_Konatkt()
    End Sub
    ''' <summary>
    ''' Tolbarovy event puvodni nazev (mn_Delete) klepnuti na ikonu smazat
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub mn_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Delete_Konatkt()
    End Sub
    ''' <summary>
    ''' 24.1.2013 Událost dvojklik otevření výběru kontaktu v gridu
    ''' </summary>
    ''' <param name="sender">Objekt</param>
    ''' <param name="e">Událost</param>
    ''' <remarks></remarks>
    Private Sub Grd_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Dim Grid As UltraGrid = CType(sender, UltraGrid)
        Dim Element As Infragistics.Win.UIElement = Grid.DisplayLayout.UIElement.LastElementEntered
        Dim RowElement As RowUIElement
        'Problem s vyhled col 
        If TypeOf Element Is RowUIElement Then
            RowElement = CType(Element, RowUIElement)
        Else
            ' Clicks on a cell or other child element are walked up to their row. A double-click
            ' on a header or on empty space has no row ancestor and does nothing.
            RowElement = CType(Element.GetAncestor(GetType(RowUIElement)), RowUIElement)
            If RowElement Is Nothing Then Exit Sub
        End If
        ' The mouse is over a row, so do the processing.
        Try
            ' The editor opens only when exactly one row is selected.
            If Grd.Selected.Rows.Count = 1 Then
                Edit_Konatkt()
            End If
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Přidání kontaktu
    ''' </summary>
    ''' <param name="ID_Typ">ID Typu Kontaktu</param>
    ''' <param name="Kontakt">Obsah Kontaktu</param>
    ''' <remarks></remarks>
    Public Sub Add_Kontkat(ByVal ID_Typ As Integer, ByVal Kontakt As String)
        ' Blank or whitespace-only contacts are ignored and nothing is written.
        If Trim(Kontakt) = "" Then Exit Sub
        Dim _da As SqlDataAdapter
        Dim Sql As String = "UPDATE UZIVATELE_Kontakty SET OsobaID = " & _ID & ", TypKontaktuID = " & ID_Typ & ", ObsahKontaktu = @ObsahKontaktu, Popis = '', " & _
        "Je_Hlavni = 0, ObsahKontaktu_Unicode = @ObsahKontaktu_Unicode" & _
        " WHERE ID = " & NETCore.Database.NewID("UZIVATELE_Kontakty")
        _da = New SqlDataAdapter(Sql, NETCore.Database.Connection)
        _da.SelectCommand.Parameters.AddWithValue("@ObsahKontaktu", Trim(Kontakt))
        _da.SelectCommand.Parameters.AddWithValue("@ObsahKontaktu_Unicode", Utils.UtilsString.Normalize(Kontakt))
        _da.SelectCommand.ExecuteNonQuery()
        NETCore.Database.Close(_da)
    End Sub

    ''' <summary>
    ''' Public Přidání záznamu
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Add_Konatkt()
        Try
            Dim _da As SqlDataAdapter
            ' Reserves the new record ID and ties it to this employee before the editor opens, so
            ' the form edits a row that already belongs to the person.
            Dim _NewID As Integer = NETCore.Database.NewID("UZIVATELE_Kontakty")
            Dim frm As New frm_Kontakt_Edit(_NewID)
            _da = New SqlDataAdapter("UPDATE UZIVATELE_Kontakty SET " & _
            "OsobaID = " & _ID & " WHERE ID = " & _NewID, NETCore.Database.Connection)
            _da.SelectCommand.ExecuteNonQuery()
            NETCore.Database.Close(_da)
            frm.Nacist()

            ' Any result other than OK deletes the placeholder row, so cancelling leaves no empty
            ' contact behind.
            If frm.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Nacist()
            Else
                'Selhalo ukladani, musime smazat prazdny zaznam
                NETCore.Database.DeleteRecord("UZIVATELE_Kontakty", _NewID, False, "")
            End If
            frm.Dispose()

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        End Try

    End Sub

    ''' <summary>
    ''' Editace záznamu
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Edit_Konatkt()
        ' The index is taken before the dialog because Nacist rebuilds the grid and clears the
        ' selection; the same position is selected again afterwards. This needs a selected row,
        ' and Edit is enabled only while one is.
        Dim Index As Integer = Grd.Selected.Rows(0).Index   'Po načtení gridu, protože obsahuje změny
        Using frm As New frm_Kontakt_Edit(CInt(Grd.Selected.Rows(0).Cells("ID").Value))
            If frm.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Nacist()
                Grd.Rows(Index).Selected = True
                Set_Tlacitka()
            End If
        End Using

    End Sub
    ''' <summary>
    ''' Smazání záznamu
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Delete_Konatkt()
        'tady to mazani
        If NETCore.Database.DeleteRecord("UZIVATELE_Kontakty", CInt(Val(Grd.Selected.Rows(0).Cells("ID").Value)), True, "") Then
            ' Reloads only when DeleteRecord returns True; otherwise the grid is left as it was.
            Nacist()
        End If
    End Sub

    ''' <summary>
    ''' Akce reagující na události na objektech vyvolané
    ''' </summary>
    ''' <param name="sender">Objekt, na kterém se vyvolala událost</param>
    ''' <param name="e">Informace o události</param>
    ''' <remarks>Static:True</remarks>
    Private Sub ToolKontakty_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs)
        Select Case e.Button.Name
            Case "Add"
                Add_Konatkt()

            Case "Open"
                Edit_Konatkt()

            Case "Delete"
                Delete_Konatkt()
        End Select
    End Sub

    ''' <summary>
    ''' Akce reagující na události na objektech vyvolané
    ''' </summary>
    ''' <param name="sender">Objekt, na kterém se vyvolala událost</param>
    ''' <param name="e">Informace o události</param>
    ''' <remarks></remarks>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        ' These keys must match the ButtonTool keys set in InitializeComponent ("Add", "Edit",
        ' "Delete"), not the captions.
        Select Case e.Tool.Key
            Case "Add"
                Add_Konatkt()
            Case "Edit"
                Edit_Konatkt()
            Case "Delete"
                Delete_Konatkt()
        End Select
    End Sub
#End Region

End Class
End Namespace
