''' <summary>
''' Lets the user view and edit one action's fixed exchange rate for each currency. The constructor
''' stores the action ID and fills the grid with each currency from code list 19, except the '---'
''' entry and the current currency, each with its stored rate or an empty cell. Edits are written to
''' the grid row as they are typed. When the dialog closes with OK, Ulozit replaces the action's
''' stored rates with the grid's non-empty values.
''' </summary>
Public Class frmPevneKurzyAkce

    ''' <summary>
    ''' The action whose rates are loaded and saved. It must be set before Nacist runs, as the
    ''' constructor does.
    ''' </summary>
    Private iIDAkce As Integer = -1

    Public Sub New(ByVal IDAkce As Integer)
        ' Přidá volání, které vyžaduje Windows Form Designer.
        InitializeComponent()
        iIDAkce = IDAkce
        Nacist()
    End Sub

    Private Sub Nacist()
        Try
            ' The left join keeps currencies that have no stored rate for this action, so their
            ' Kurz is DBNull and the cell starts empty. The derived table filters by action before
            ' the join, so rates of other actions never match.
            Me.grdMeny.LoadData("" & _
                                "SELECT" & _
                                "		a_Ciselnik.ID, " & _
                                "						a_Ciselnik.Val_2 as Mena, " & _
                                "						SKLAD_Produkty_Pevnekurzy_Akce.Kurz as Kurz" & _
                                " FROM			a_Ciselnik with (nolock) " & _
                                "						LEFT JOIN (SELECT * FROM SKLAD_Produkty_Pevnekurzy_Akce WHERE IDAkce=" & iIDAkce & ") SKLAD_Produkty_Pevnekurzy_Akce ON SKLAD_Produkty_Pevnekurzy_Akce.IDMena=a_Ciselnik.ID" & _
                                " WHERE	" & _
                                "		CiselnikID=19 " & _
                                "						AND a_Ciselnik.Val_2 !='---' " & _
                                "						AND a_Ciselnik.ID !=" & Core.NETCore.WorldRegions.Currency.Currency.ID & _
                                " ORDER BY" & _
                                "		SortIndex ", False)
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub grdMeny_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grdMeny.CellChange
        ' Commits each cell change to the row at once, so Ulozit reads the latest typed values
        ' even if the user clicks OK while a cell is still being edited.
        e.Cell.Row.Update()
    End Sub

    Private Sub grdMeny_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grdMeny.InitializeLayout
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        e.Layout.Override.CellDisplayStyle = Infragistics.Win.UltraWinGrid.CellDisplayStyle.PlainText

        With e.Layout.Bands(0)
            ' Column 0 is the currency ID. It stays hidden but is read as IDMena when saving.
            .Columns(0).Hidden = True
            .Columns("Mena").Width = 70
            .Columns("Mena").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            .Columns("Kurz").Width = 150
            .Columns("Kurz").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CurrencyNonNegative
            .Columns("Kurz").EditorComponent = nmKurz
            .Columns("Kurz").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            .Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.Edit
        End With
    End Sub

    Private Sub Ulozit()

        Dim SQLCmd = New SqlClient.SqlCommand
        SQLCmd.Connection = Core.NETCore.Database.Connection
        Try
            Try
                ' Saving deletes all of the action's rates and then inserts them again, so
                ' clearing a cell removes that currency's stored rate.
                SQLCmd.CommandText = "DELETE	SKLAD_Produkty_Pevnekurzy_Akce WHERE IDAkce=" & iIDAkce
                SQLCmd.ExecuteNonQuery()

                Dim Row As Infragistics.Win.UltraWinGrid.UltraGridRow
                For Each Row In grdMeny.Rows
                    ' Empty cells are skipped, so no row is stored for a currency without a rate.
                    If Not IsDBNull(Row.Cells("Kurz").Value) Then
                        SQLCmd.CommandText = "INSERT INTO SKLAD_Produkty_Pevnekurzy_Akce (IDAkce, IDMena, Kurz)" & _
                                         " SELECT " & iIDAkce & ", " & Row.Cells("ID").Value & ", " & Core.NETCore.Database.cSQLnum(CDbl(Row.Cells("Kurz").Value))
                        SQLCmd.ExecuteNonQuery()
                    End If
                Next

            Catch ex As Exception
                ' Resetting DialogResult makes the FormClosing handler cancel the close, which
                ' keeps the user's edits on screen.
                Me.DialogResult = Windows.Forms.DialogResult.None
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
            End Try
        Finally
            ' Runs whether the statements succeeded or failed.
            Core.NETCore.Database.Close(SQLCmd)
        End Try
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saving happens only when the dialog closes with OK. Closing with Storno or the window's
    ''' close button discards all edits; if saving fails, the form stays open.
    ''' </summary>
    Private Sub ctlPevneKurzy_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            Ulozit()
            If Me.DialogResult <> Windows.Forms.DialogResult.OK Then e.Cancel = True
        End If
    End Sub
End Class
