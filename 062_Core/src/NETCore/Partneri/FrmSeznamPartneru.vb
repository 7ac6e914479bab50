' Modal picker that lists all partners by name in a grid and returns the IDs of the selected rows.
' Rows load from SYSTEM_Kontakty on first show unless the caller already called Nacist. The OK
' button, Enter, or a double-click when allowed closes the form with OK, and SelectedIDs is read
' afterwards.
Imports System.Data.SqlClient

Namespace NETCore.Partneri

    ''' <summary>
    ''' Výběr partnerů ze seznamu (SYSTEM_Kontakty): OK vrátí DialogResult.OK a SelectedIDs vybraných řádků;
    ''' dvojklik na řádek potvrdí výběr, pokud to AcceptDoubleClick dovoluje.
    ''' </summary>
    Public Class FrmSeznamPartneru
        Inherits Form

        Private ReadOnly Grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect}
        ''' <summary>
        ''' A button with a DialogResult closes a modal form when clicked, without a click handler.
        ''' </summary>
        Private ReadOnly BtnOK As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Dock = DockStyle.Right}
        Private ReadOnly BtnStorno As New Button With {.Text = "Storno", .DialogResult = DialogResult.Cancel, .Dock = DockStyle.Right}
        Private Loaded As Boolean = False

        Public Property AcceptDoubleClick As Boolean = True

        ''' <summary>
        ''' Maps the grid library's selection type onto MultiSelect: any type other than Single
        ''' turns multiselect on, and reading it back gives only Extended or Single.
        ''' </summary>
        Public Property GridSelectTypeRow As Infragistics.Win.UltraWinGrid.SelectType
            Get
                Return If(Grid.MultiSelect, Infragistics.Win.UltraWinGrid.SelectType.Extended, Infragistics.Win.UltraWinGrid.SelectType.Single)
            End Get
            Set(value As Infragistics.Win.UltraWinGrid.SelectType)
                Grid.MultiSelect = value <> Infragistics.Win.UltraWinGrid.SelectType.Single
            End Set
        End Property

        Public Sub New()
            Text = "Partneři"
            Size = New Size(600, 450)
            StartPosition = FormStartPosition.CenterParent
            Dim pnl As New Panel With {.Dock = DockStyle.Bottom, .Height = 32}
            pnl.Controls.Add(BtnOK)
            ' Both buttons dock right; Storno, added later, takes the outer edge and OK sits to
            ' its left.
            pnl.Controls.Add(BtnStorno)
            ' The grid is added before the panel, so it fills the space the bottom panel leaves.
            Controls.Add(Grid)
            Controls.Add(pnl)
            AcceptButton = BtnOK
            CancelButton = BtnStorno
            AddHandler Grid.CellDoubleClick, Sub(s, e)
                                                 ' RowIndex -1 is the header row, so double-clicking
                                                 ' a column header does not confirm.
                                                 If AcceptDoubleClick AndAlso e.RowIndex >= 0 Then
                                                     DialogResult = DialogResult.OK
                                                 End If
                                             End Sub
        End Sub

        ''' <summary>Načte partnery do seznamu.</summary>
        Public Sub Nacist()
            Dim dt As New DataTable
            ' No filter is applied, so archived and inactive partners are listed too.
            Using da As New SqlDataAdapter("SELECT ID, NazevFirmy AS Nazev FROM SYSTEM_Kontakty ORDER BY NazevFirmy", Core.NETCore.Database.Connection)
                da.Fill(dt)
            End Using
            Grid.DataSource = dt
            ' Lets a caller load the list beforehand without OnLoad loading it again.
            Loaded = True
        End Sub

        Protected Overrides Sub OnLoad(e As EventArgs)
            If Not Loaded Then Nacist()
            MyBase.OnLoad(e)
        End Sub

        ''' <summary>ID vybraných partnerů.</summary>
        Public ReadOnly Property SelectedIDs As Integer()
            Get
                ' Follows the order of the SelectedRows collection, not the grid order; with no
                ' selection it returns an empty array.
                Return Grid.SelectedRows.Cast(Of DataGridViewRow).Select(Function(r) CInt(r.Cells("ID").Value)).ToArray
            End Get
        End Property

    End Class

End Namespace
