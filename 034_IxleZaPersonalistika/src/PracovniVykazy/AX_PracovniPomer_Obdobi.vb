' A user control that lists the periods of one employment relationship in a grid and reports the
' chosen period to its host. Init stores the employee and relationship IDs and fills the
' relationship combo. Choosing a relationship in the combo replaces the stored ID and calls Fill,
' which builds a dataset and binds it to the grid. Selecting exactly one row raises AX_GridClick
' with the relationship ID and the row's year and month; any other selection raises it with -1 in
' all three arguments.
Imports Ixleza.Controls.UI
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports System.Data.SqlClient
Imports Core

Namespace PracovniVykazy
''' <summary>Uživatelský objekt pro zobrazení pracovních výkazů
''' </summary>
Public Class AX_PracovniPomer_Obdobi

    Private _IDZamestnanec As Integer
    Private _IDPracovniPomer As Integer
    Private _RDOnly As Boolean
    Dim _Color As Color

#Region " EVENTS "


    Public Event AX_GridClick(ByVal IDPracovniPomer As Integer, ByVal Rok As Integer, ByVal Mesic As Integer)

#End Region

#Region "Initialize"


    ''' <summary>
    ''' Init must run before Fill, because Fill reads the employee and relationship IDs stored here.
    ''' </summary>
    Public Sub Init(ByVal ID_Zamestnanec As Integer, ByVal ID_PracovniPomer As Integer, ByVal RDOnly As Boolean)

        _IDZamestnanec = ID_Zamestnanec
        _IDPracovniPomer = ID_PracovniPomer
        _RDOnly = RDOnly

        PracovniPomer_FillCombo(_IDZamestnanec, Me.cboPracovniPomery, _IDPracovniPomer)

    End Sub


#Region "Initialize Grid"
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        ' Any layout error is shown in a translated message box and not passed on, so the grid may
        ' be left partly configured.
        Try
            'nastavení vlastností gridu
            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect

            e.Layout.Override.DefaultRowHeight = 4
            e.Layout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Free

            Grd.Height = 0


            e.Layout.Override.CellSpacing = 0
            e.Layout.Override.CellPadding = 0

            e.Layout.Bands(0).Override.CellAppearance.BorderColor = Color.LightGray
            e.Layout.Bands(0).Override.RowAppearance.BorderColor = Color.LightGray


            e.Layout.Bands(0).ColHeadersVisible = True

            ' These columns are only hidden, so AfterSelectChange can still read Rok and Mesic
            ' from the selected row.
            e.Layout.Bands(0).Columns("ID").Hidden = True
            e.Layout.Bands(0).Columns("IDPP").Hidden = True
            e.Layout.Bands(0).Columns("Rok").Hidden = True
            e.Layout.Bands(0).Columns("Mesic").Hidden = True

            e.Layout.Bands(0).Columns("Obdobi").Width = 250

            e.Layout.Bands(0).Columns("Obdobi").Header.Caption = Translator.LocalizedString(72)

            e.Layout.Bands(0).Override.RowPreviewAppearance.ForeColor = Color.Crimson
            e.Layout.Bands(0).Override.RowPreviewAppearance.BackColor = Color.White

            e.Layout.Bands(0).ColHeaderLines = 1


            Me.Grd.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
            Me.Grd.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.[Select]

        Catch
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Each call builds a new dataset for the current relationship and employee and rebinds the
    ''' grid, replacing the rows shown before.
    ''' </summary>
    Public Sub Fill()

        Dim ds As DataSet
        ds = New DataSet

        Fncs.PracovniPomerObdobi_CreateDataset(ds)
        Fncs.PracovniPomerObdobi_FillDataset(ds, _IDPracovniPomer, _IDZamestnanec)

        ' BeginUpdate and EndUpdate keep the grid from repainting while the data source is
        ' swapped.
        Me.Grd.BeginUpdate()
        Me.Grd.SetDataBinding(ds, "PracovniPomerObdobi")
        Me.Grd.EndUpdate()

        ' This clears only the local variable; the grid still holds the dataset as its data
        ' source.
        ds = Nothing


    End Sub

    ''' <summary>
    ''' A double click with no rows or several rows selected does nothing.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        If Grd.Selected.Rows.Count = 1 Then fncEdit()
    End Sub

    Public Sub fncAdd()

    End Sub
    Public Sub fncEdit()

    End Sub

    Public Sub fncDelete()


    End Sub
    Public Sub fncNahoru()


    End Sub
    Public Sub fncDolu()


    End Sub

    ''' <summary>
    ''' Tool keys must match these strings exactly; any other key is ignored.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs)
        Select Case e.Tool.Key
            Case "fncAdd"
                fncAdd()
            Case "fncEdit"
                fncEdit()
            Case "fncDelete"
                fncDelete()
            Case "Nahoru"
                fncNahoru()
            Case "Dolu"
                fncDolu()
        End Select
    End Sub


#End Region


    Private Sub Grd_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles Grd.AfterSelectChange

        If Grd.Selected.Rows.Count = 1 Then
            ' For example, a row with Rok 2023 and Mesic 5 raises the event with the current
            ' relationship ID, 2023 and 5.
            RaiseEvent AX_GridClick(_IDPracovniPomer,
                                    CInt(Grd.Selected.Rows(0).Cells("Rok").Value),
                                    CInt(Grd.Selected.Rows(0).Cells("Mesic").Value))
        Else
            ' -1 in all three arguments tells the host that no single period is selected, whether
            ' no rows or several are selected.
            RaiseEvent AX_GridClick(-1, -1, -1)
        End If

    End Sub

    Private Sub cboPracovniPomery_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPracovniPomery.ValueChanged
        ' If the combo has no item selected, the stored ID and the grid stay as they were.
        If cboPracovniPomery.SelectedItem Is Nothing Then Exit Sub
        _IDPracovniPomer = CInt(cboPracovniPomery.SelectedItem.DataValue)
        Fill()
    End Sub

#End Region

End Class
End Namespace
