' Shows the rows of SKLAD_Produkty_Akce_PolozkyZaBody for one ID_Akce, each with a product group,
' a subgroup and a Koeficient, and lets the user add, edit, delete, import and export them.
' Nacist(IDAkce) stores the ID in iIDAkce. The private Nacist then builds the SELECT, lets the
' search panel extend it and loads the result into Grd. Every data-changing toolbar action, the
' double-click and the search event reload through that same private Nacist. Set_Tlacitka enables
' Edit and Delete from the count of selected rows and runs after construction, grid key presses
' and mouse-ups.
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Core
Imports Core.NETCore
Imports Core.NETCore.Database
Imports Core.NETCore.UI.ErrorHandler
Imports Ixleza.Controls
Imports Ixleza.Controls.UI
Imports System.Reflection.MethodBase

Public Class CenoveAkcePolozkyZaBodySkupiny
    ''' <summary>
    ''' Stays -1 until Nacist(IDAkce) is called, so earlier loads filter on ID_Akce = -1. It is also
    ''' passed to the edit, add and import dialogs.
    ''' </summary>
    Private iIDAkce As Integer = -1
    Private EventsDisabled As Boolean = False

    Public Sub New()

        ' Toto volání je vyžadováno návrhářem.
        InitializeComponent()

        ' Registers caption and column pairs that the search panel uses when SQL_GetTextQry
        ' extends the query.
        IxlezaCaptionSublist1.AddSearchColumn("Číslo skupiny/kat.číslo", "Kod_Zbozi")
        IxlezaCaptionSublist1.AddSearchColumn("Název položky", "Nazev")
        IxlezaCaptionSublist1.AddSearchColumn("Výrobce/značka", "Znacka")

        ' The grid holds no rows yet, so the selection count is 0 and Edit and Delete start
        ' disabled.
        Set_Tlacitka()

    End Sub

    Public Sub Nacist(IDAkce As Integer) 
        Me.iIDAkce = IDAkce
        Nacist()
    End Sub

    Private Sub Nacist() 
        Try
            Dim strQry As String

            ' An ID_PSkupina or ID_PPodskupina of -1 is shown as a translated label wrapped in
            ' asterisks instead of a joined name. Single quotes in that label are doubled so they
            ' cannot end the SQL literal. Groups (ID_Level 1) and subgroups (ID_Level 2) come from
            ' the same table. The LEFT JOINs keep rows without a match, and ISNULL turns a missing
            ' name into an empty string.
            strQry = "
 SELECT      SKLAD_Produkty_Akce_PolozkyZaBody.ID,             
             SKLAD_Produkty_Akce_PolozkyZaBody.ID_Akce, 
             SKLAD_Produkty_Akce_PolozkyZaBody.ID_Typ, 
             SKLAD_Produkty_Akce_PolozkyZaBody.ID_PSkupina, 
             SKLAD_Produkty_Akce_PolozkyZaBody.ID_PPodskupina, 
             CASE WHEN SKLAD_Produkty_Akce_PolozkyZaBody.ID_PSkupina = -1 THEN '* " & TSaver.TranslateObject("Všechny skupiny").Replace("'", "''") & " *' ELSE ISNULL(PSkupiny.Nazev, '') END Skupina, 
             CASE WHEN SKLAD_Produkty_Akce_PolozkyZaBody.ID_PPodskupina = -1 THEN '* " & TSaver.TranslateObject("Všechny podskupiny").Replace("'", "''") & " *' ELSE ISNULL(PPodskupiny.Nazev, '') END Podskupina, 
             SKLAD_Produkty_Akce_PolozkyZaBody.Koeficient 
 FROM        SKLAD_Produkty_Akce_PolozkyZaBody with (nolock) 
 LEFT JOIN   (SELECT * FROM SKLAD_CIS_ProduktoveSkupiny with (nolock) WHERE ID_Level=1) PSkupiny ON SKLAD_Produkty_Akce_PolozkyZaBody.ID_PSkupina = PSkupiny.ID 
 LEFT JOIN   (SELECT * FROM SKLAD_CIS_ProduktoveSkupiny with (nolock) WHERE ID_Level=2) PPodskupiny ON SKLAD_Produkty_Akce_PolozkyZaBody.ID_PPodskupina = PPodskupiny.ID 
 WHERE       SKLAD_Produkty_Akce_PolozkyZaBody.ID_Akce = " & Me.iIDAkce & "
         AND SKLAD_Produkty_Akce_PolozkyZaBody.ID_Typ = 2 "

            ' The search panel adds its current search criteria to the query before it is loaded.
            strQry = IxlezaCaptionSublist1.SQL_GetTextQry(strQry)

            Me.Grd.LoadData(strQry, True)
        Catch ex As Exception
            HandleErr(ex, GetCurrentMethod)
        End Try

    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        'formátování Gridu

        Try
            With e.Layout
                .Override.CellClickAction = UltraWinGrid.CellClickAction.RowSelect
                .Bands(0).Override.AllowRowFiltering = DefaultableBoolean.True
                .AutoFitStyle = AutoFitStyle.ResizeAllColumns
            End With

            With Me.Grd.DisplayLayout.Bands(0)
                ' ID stays in the data although it is hidden, because Edit, Delete and
                ' double-click read it from the selected rows.
                .Columns("ID").Hidden = True

                .Columns("ID_Akce").Hidden = True
                .Columns("ID_Typ").Hidden = True

                .Columns("ID_PSkupina").Hidden = True
                .Columns("ID_PPodskupina").Hidden = True

                .Columns("Skupina").Header.Caption = "Skupina"
                .Columns("Podskupina").Header.Caption = "Podskupina"
                .Columns("Koeficient").Header.Caption = "Koeficient"

                .Columns("Skupina").CellAppearance.TextHAlign = HAlign.Left
                .Columns("Podskupina").CellAppearance.TextHAlign = HAlign.Left
                .Columns("Koeficient").CellAppearance.TextHAlign = HAlign.Right

                .Columns("Skupina").Format = ""
                .Columns("Podskupina").Format = ""
                ' For example, a coefficient of 1.5 is displayed as 1.50.
                .Columns("Koeficient").Format = "#0.00"

                .Columns("Skupina").Width = 250
                .Columns("Podskupina").Width = 250
                .Columns("Koeficient").Width = 80

                .Columns("Skupina").CellAppearance.FontData.Bold = DefaultableBoolean.True
                .Columns("Podskupina").CellAppearance.FontData.Bold = DefaultableBoolean.True
                .Columns("Koeficient").CellAppearance.FontData.Bold = DefaultableBoolean.True

            End With

            ' The saved layout is loaded after the defaults above, so the user's stored column
            ' settings override them.
            Me.IxlezaCaptionSublist1.GridLayout.LoadVzhled(Me.Grd, "POLOZKY_CEN_AKCE_ZA_BODY_NA_SKUPINU_54326585")


        Catch
            ' Layout errors are shown as a plain message box rather than going through HandleErr.
            MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try

    End Sub

    ''' <summary>
    ''' One selected row enables both buttons. Several rows enable only Delete, because the edit
    ''' dialog takes a single ID. No selection disables both.
    ''' </summary>
    Private Sub Set_Tlacitka()
        If Me.Grd.Selected.Rows.Count = 1 Then

            tbDefault.Tools("Edit").SharedProps.Enabled = True
            tbDefault.Tools("Delete").SharedProps.Enabled = True

        ElseIf Me.Grd.Selected.Rows.Count > 1 Then
            tbDefault.Tools("Edit").SharedProps.Enabled = False
            tbDefault.Tools("Delete").SharedProps.Enabled = True
        Else

            tbDefault.Tools("Edit").SharedProps.Enabled = False
            tbDefault.Tools("Delete").SharedProps.Enabled = False

        End If
    End Sub

    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        Set_Tlacitka()
    End Sub

    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Handles clicks from both toolbar managers and dispatches on the tool key.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbDefault.ToolClick, UltraToolbarsManager1.ToolClick

        Try
            Dim s As String
            s = e.Tool.Key

            If s = "Edit" Then
                ' Opens the dialog for the first selected row in existing-row mode (False) and
                ' reloads only when it returns OK.
                Using f As New Add_ProduktAkcePolozkaZaBodySkupiny(CType(Me.Grd.Selected.Rows(0).Cells("ID").Value, Integer), Me.iIDAkce, False)
                If f.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Nacist()
                End If
                End Using
            ElseIf s = "Add" Then

                ' The ID for the new row is obtained from NewID before the dialog opens. True puts
                ' the dialog in new-row mode.
                Using f As New Add_ProduktAkcePolozkaZaBodySkupiny(NewID("SKLAD_Produkty_Akce_PolozkyZaBody"), Me.iIDAkce, True)
                If f.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Nacist()
                End If
                End Using
            ElseIf s = "Delete" Then

                ' Any answer other than Yes cancels the delete.
                If MsgboxTranslated(Translator.LocalizedString(822), MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub

                Dim Cmd As New IxlezaSQLCommand

                Try
                    Dim IDs As String = ""

                    For i As Integer = 0 To Me.Grd.Selected.Rows.Count - 1
                        ' Builds a comma-separated ID list for the IN clause. For example,
                        ' selected IDs 5, 8 and 12 give "5, 8, 12".
                        IDs &= If(IDs = "", CType(Me.Grd.Selected.Rows(i).Cells("ID").Value, Integer), ", " & Me.Grd.Selected.Rows(i).Cells("ID").Value)
                    Next

                    Cmd.CommandText = " DELETE FROM SKLAD_Produkty_Akce_PolozkyZaBody WHERE ID IN (" & IDs & ") "

                    Cmd.ExecuteNonQuery()

                Catch ex As Exception
                    HandleErr(ex, GetCurrentMethod)
                Finally
                    ' Closing in Finally releases the command whether or not the delete succeeded.
                    ' The reload that follows runs in both cases.
                    Close(Cmd)
                End Try

                Nacist()
            ElseIf s = "Refresh" Then
                Nacist()
            ElseIf s = "Export" Then
                Exporting.DataExporter.ExportGrid(Me.Grd)
            ElseIf s = "Import" Then
                ' The grid is reloaded after the import dialog closes, whatever its result.
                Using f As New CenoveAkceImport(Me.iIDAkce)
                f.ShowDialog()
                End Using
                Nacist()
            End If

        Catch ex As Exception
            HandleErr(ex, GetCurrentMethod)
        End Try

    End Sub

    ''' <summary>
    ''' Same as the toolbar Edit action, except that any exception here is swallowed without a
    ''' message.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Try
            Using f As New Add_ProduktAkcePolozkaZaBodySkupiny(CType(Me.Grd.Selected.Rows(0).Cells("ID").Value, Integer), Me.iIDAkce, False)
            If f.ShowDialog = Windows.Forms.DialogResult.OK Then
                Nacist()
            End If
            End Using
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Reloading reapplies the new search criteria through SQL_GetTextQry.
    ''' </summary>
    Private Sub IxlezaCaptionSublist1_OnSearch() Handles IxlezaCaptionSublist1.OnSearch
        Nacist()
    End Sub
End Class
