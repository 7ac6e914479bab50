' A user control that lists the conditions stored in SKLAD_Produkty_Akce_SPEC_Podminky for one
' ID_Spec value, each either a single product or a product group/subgroup with a quantity. The
' public Nacist must be called first to store the two IDs, since the private Nacist reads them to
' filter the grid and then resyncs the Edit/Delete buttons. Toolbar clicks and grid events route
' to add, edit, delete, export and refresh. Add and edit open a modal dialog and reload only on
' OK, while delete always reloads.
Imports Ixleza.Controls
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Core
Imports System.Reflection
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars

Public Class ctlPPPodminky

    ''' <summary>
    ''' Set only by the public Nacist and -1 until then, so a reload before that filters on
    ''' ID_Spec=-1.
    ''' </summary>
    Private iIDPolozka As Integer = -1
    ''' <summary>
    ''' Not used in the query; it is only passed on to the add/edit dialogs.
    ''' </summary>
    Private iIDAkce As Integer = -1


    Public Sub New()

        ' Toto volání je vyžadováno návrhářem.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Nacte data
    ''' </summary>
    Public Sub Nacist(ByVal IDPolozka As Integer, ByVal IDAkce As Integer)

        ' Both fields are stored before the reload because the private Nacist and the dialogs read
        ' them.
        iIDAkce = IDAkce
        iIDPolozka = IDPolozka

        Nacist()

    End Sub


    ''' <summary>
    ''' Nacitani
    ''' </summary>
    Private Sub Nacist()
        Dim sSQL As String

        Try

        ' A null or 0 ID_Typ marks a single product whose product ID sits in IDSkupina, shown as
        ' code, brand and name; any other value marks a group, shown as "group\subgroup" with '*'
        ' for a missing name. For example, ID_Typ NULL gives TypPolozky "Položka". The spec ID is
        ' appended to the SQL as text.
        sSQL = "SELECT" & _
            "		SKLAD_Produkty_Akce_SPEC_Podminky.ID, " & _
            "					SKLAD_Produkty_Akce_SPEC_Podminky.ID_Typ, " & _
            "					SKLAD_Produkty_Akce_SPEC_Podminky.IDSkupina, " & _
            "					CASE WHEN isnull(SKLAD_Produkty_Akce_SPEC_Podminky.ID_Typ,0) = 0 THEN 'Položka' ELSE 'Skupina zboží' END as TypPolozky , " & _
            "					CASE " & _
            "					WHEN isnull(SKLAD_Produkty_Akce_SPEC_Podminky.ID_Typ,0) = 0 THEN SKLAD_Produkty.Kod_Zbozi + ' ' + isnull(SKLAD_Produkty.TecDoc_BrandName,'') + ' - ' + ltrim(isnull(SKLAD_CIS_Nazvy.Nazev,'') + ' ' + isnull(SKLAD_Produkty.Nazev_2,''))   " & _
            "					ELSE isnull(PSkupiny.Nazev,'*')  + '\' + isnull(PPodskupiny.Nazev,'*') " & _
            "					END as Polozka, " & _
            "					SKLAD_Produkty_Akce_SPEC_Podminky.Mnozstvi  " & _
            "FROM" & _
            "			SKLAD_Produkty_Akce_SPEC_Podminky " & _
            "					LEFT JOIN " & _
            "					SKLAD_Produkty " & _
            "					ON	SKLAD_Produkty.ID=SKLAD_Produkty_Akce_SPEC_Podminky.IDSkupina " & _
            "					LEFT JOIN " & _
            "					SKLAD_CIS_Nazvy ON SKLAD_Produkty.ID_Nazev=SKLAD_CIS_Nazvy.ID " & _
            "					LEFT JOIN " & _
            "					SKLAD_CIS_ProduktoveSkupiny PSkupiny ON PSkupiny.ID=SKLAD_Produkty_Akce_SPEC_Podminky.IDPSkupina " & _
            "					LEFT JOIN " & _
            "					SKLAD_CIS_ProduktoveSkupiny PPodskupiny ON PPodskupiny.ID=SKLAD_Produkty_Akce_SPEC_Podminky.IDPPodskupina " & _
            "WHERE " & _
            "     SKLAD_Produkty_Akce_SPEC_Podminky.ID_Spec=" & iIDPolozka


            ' Set_Tlacitka runs after the load so the Edit/Delete state matches the selection in
            ' the reloaded grid.
            Grd.LoadData(sSQL, True)
            Set_Tlacitka()

        Catch ee As Exception
            ErrorHandler.HandleErr(ee, MethodBase.GetCurrentMethod)
        End Try
    End Sub


    Private Sub AddProduct()

        Try

            ' The new row ID is taken before the dialog opens and handed to it in Add mode, and
            ' the grid reloads only when the dialog returns OK.
            Dim Add As Integer = Database.NewID("SKLAD_Produkty_Akce_SPEC_Podminky")
            Using frm As New addPPPodminka(Add, iIDPolozka, iIDAkce, Enums.OpenModeList.Add)
            If frm.ShowDialog() = DialogResult.OK Then
                Nacist()
            End If
            End Using

        Catch ee As Exception
            ErrorHandler.HandleErr(ee, MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub AddGroup()

        Try

            ' Same flow as AddProduct but with the group dialog, so the row gets a group instead
            ' of a product.
            Dim Add As Integer = Database.NewID("SKLAD_Produkty_Akce_SPEC_Podminky")
            Using frm As addPPPodminkaSkupina = New addPPPodminkaSkupina(Add, iIDPolozka, iIDAkce, Enums.OpenModeList.Add)
            If frm.ShowDialog = DialogResult.OK Then
                Nacist()
            End If
            End Using

        Catch ee As Exception
            ErrorHandler.HandleErr(ee, MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub Edit()

        Try

            ' Appending "" turns a null or DBNull ID_Typ into "", which Val reads as 0, so such
            ' rows open the product dialog. A value of 1 opens the group dialog, and any other
            ' value opens no dialog.
            Dim D1 As Double = Val(Grd.Selected.Rows(0).Cells("ID_Typ").Value & "")

            If D1 = 0 Then
                Using Frm As New addPPPodminka(Grd.SelectedID, iIDPolozka, iIDAkce, Enums.OpenModeList.Edit)
                If Frm.ShowDialog = DialogResult.OK Then
                    Nacist()
                End If
                End Using
            ElseIf D1 = 1 Then
                Using frm As addPPPodminkaSkupina = New addPPPodminkaSkupina(Grd.SelectedID, iIDPolozka, iIDAkce, Enums.OpenModeList.Edit)
                If frm.ShowDialog = DialogResult.OK Then
                    Nacist()
                End If
                End Using
            End If

        Catch ee As Exception
            ErrorHandler.HandleErr(ee, MethodBase.GetCurrentMethod)
        End Try

    End Sub

    Private Sub Delete()

        ' Delete has no Try of its own. When called from the toolbar, its errors are caught by the
        ' ToolClick handler. The grid is reloaded after the row with the selected ID is removed.
        Dim Del As New SqlCommand("DELETE SKLAD_Produkty_Akce_SPEC_Podminky where ID=@ID", NETCore.Database.Connection)
        Del.Parameters.AddWithValue("@ID", Grd.SelectedID)
        Del.ExecuteNonQuery()
        Database.Close(Del)
        Nacist()
    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.Override.CellClickAction = CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = SelectType.Single
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        ' Columns 0 to 2 are ID, ID_Typ and IDSkupina by their order in the SELECT. Reordering the
        ' query would hide different columns.
        Dim band As UltraGridBand = e.Layout.Bands(0)
        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns(1).Hidden = True
        e.Layout.Bands(0).Columns(2).Hidden = True

        e.Layout.Bands(0).Columns("TypPolozky").Header.Caption = "Typ"
        e.Layout.Bands(0).Columns("Polozka").Header.Caption = "Položka"
        e.Layout.Bands(0).Columns("Mnozstvi").Header.Caption = "Množství"

        With band.Columns("TypPolozky")
            .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            .CellAppearance.ForeColor = Color.DarkGray
            .Width = 90
        End With
        With band.Columns("Polozka")
            .Width = 280
        End With
        With band.Columns("Mnozstvi")
            .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            ' Two fixed decimals, e.g. a quantity of 5 shows as "5.00".
            .Format = "#0.00"
            .Width = 70
        End With
    End Sub

    ''' <summary>
    ''' Kontrola ack ma byt tzutpak zapnute tlacitko
    ''' </summary>
    Private Sub Set_Tlacitka()
        ' Edit and Delete are enabled exactly when a row is selected, since both act on the
        ' selected row.
        If Grd.Selected.Rows.Count = 0 Then
            Me.UltraToolbarsManager1.Tools.Item("Edit").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools.Item("Delete").SharedProps.Enabled = False
        Else
            Me.UltraToolbarsManager1.Tools.Item("Edit").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools.Item("Delete").SharedProps.Enabled = True
        End If
    End Sub


    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        Try

            ' The toolbar and the popup menu share these tool keys, so both land here. Any
            ' exception escaping a branch is passed to the error handler.
            Select Case e.Tool.Key
                Case "Add"
                    AddProduct()
                Case "AddGroup"
                    AddGroup()
                Case "Edit"
                    Edit()
                Case "Delete"
                    Delete()
                Case "Export"
                    NETCore.Exporting.DataExporter.ExportGrid(Grd)
                Case "Refresh"
                    Nacist()
            End Select

        Catch ee As Exception
            ErrorHandler.HandleErr(ee, MethodBase.GetCurrentMethod)
        End Try

    End Sub

    ''' <summary>
    ''' Keeps the Edit/Delete state in step with every selection change, not only after reloads.
    ''' </summary>
    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Uses the same path as the Edit toolbar button, but outside ToolClick's Try, so it relies on
    ''' Edit's own error handling.
    ''' </summary>
    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        Edit()
    End Sub


End Class
