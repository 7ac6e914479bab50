' Shows production orders in a grid, with filters by creation date, order number and product code.
' The constructor registers those filters on the main bar and then calls Nacist. Nacist builds a
' query of orders joined to product, name and unit tables, has the main bar add the active date
' and text filters, sorts newest first and hands the query to the grid's LoadDataAsync. Add, edit,
' delete, refresh and search all lead back into Nacist, and SetTlacitka enables Edit and Delete
' only while a row with a positive ID is selected.
Imports Core
Imports Core.CurrentConnection.mdRights
Imports Ixleza.Controls.TSaver

Public Class FLVyroba
    Inherits Ixleza.Controls.IForm

    Public Sub New()
        InitializeComponent()

        ' The second argument of each call matches a column alias produced by Nacist's query
        ' (Datum, Cislo, KodVyrobku), so renaming an alias there means changing it here as well.
        IFormMainBar1.AddDateColumn("Datum vytvoření", "Datum")
        IFormMainBar1.AddSearchColumn("Číslo výr. příkazu", "Cislo")
        IFormMainBar1.AddSearchColumn("Výrobek (číslo)", "KodVyrobku")

        ' The filters must be registered before this first load, because Nacist asks the main bar
        ' for their query parts.
        Nacist()
    End Sub

    Public Sub Nacist()

#Region "Vyroba "

        Dim sSQLV As String

        Try


            sSQLV = ""

            ' A NULL ID_Typ becomes -1 before the CASE compares it, so such an order gets the
            ' label of whichever branch has value -1, or the literal 'NA' if none does. The LEFT
            ' JOINs keep orders whose product, name or unit row is missing, leaving those columns
            ' NULL. CenaCelkem is computed in SQL, e.g. Mnozstvi 2.5 and Cena_MJ 100 give 250, and
            ' it is NULL if either factor is NULL.
            sSQLV = "SELECT	" & _
                   "	DOKLADY_Vyroba.ID, " & _
                   "			DOKLADY_Vyroba.Cislo, " & _
                   "			CASE " & _
                   "			WHEN isnull(DOKLADY_Vyroba.ID_Typ,-1)=" & CInt(Core.NETCore.Vyroba.Enums.ProductionType._NA) & " THEN '" & Ixleza.Controls.TSaver.TranslateObject("UNIVERSAL", "Core.NETCore.Vyroba.Enums.ProductionType._NA", "<not available>") & "' " & _
                   "			WHEN isnull(DOKLADY_Vyroba.ID_Typ,-1)=" & CInt(Core.NETCore.Vyroba.Enums.ProductionType.SimpleAssembly) & " THEN '" & Ixleza.Controls.TSaver.TranslateObject("UNIVERSAL", "Core.NETCore.Vyroba.Enums.ProductionType.SimpleAssembly", "Jednoduchá montáž") & "' " & _
                   "			WHEN isnull(DOKLADY_Vyroba.ID_Typ,-1)=" & CInt(Core.NETCore.Vyroba.Enums.ProductionType.SimpleDisassembly) & " THEN '" & Ixleza.Controls.TSaver.TranslateObject("UNIVERSAL", "Core.NETCore.Vyroba.Enums.ProductionType.SimpleDisassembly", "Jednoduchá demontáž") & "' " & _
                   "			WHEN isnull(DOKLADY_Vyroba.ID_Typ,-1)=" & CInt(Core.NETCore.Vyroba.Enums.ProductionType.FullProduce) & " THEN '" & Ixleza.Controls.TSaver.TranslateObject("UNIVERSAL", "Core.NETCore.Vyroba.Enums.ProductionType.FullProduce", "Výroba") & "' " & _
                   "			ELSE	'NA' END as TypVyroby, " & _
                   "			" & Translator.TSQLProduceStates("Valid", "ProduceState") & " , " & _
                   "			DOKLADY_Vyroba.Datum, " & _
                   "			DOKLADY_Vyroba.DatumUzavreno, " & _
                   "			Skupiny.Kod_Zbozi as KodVyrobku , " & _
                   "			Skupiny.TecDoc_BrandName as Vyrobce, " & _
                   "			Nazvy.Nazev as Nazev ," & _
                   "			DOKLADY_Vyroba.Mnozstvi, " & _
                   "			MJ.Val_2 as MJednotka, " & _
                   "			DOKLADY_Vyroba.Cena_MJ as CenaMJ, " & _
                   "			DOKLADY_Vyroba.Mnozstvi * DOKLADY_Vyroba.Cena_MJ as CenaCelkem, " & _
                   "			DOKLADY_Vyroba.DateCommited, " & _
                   "			DOKLADY_Vyroba.QtyCommited " & _
                   "FROM		DOKLADY_Vyroba " & _
                   "			LEFT JOIN " & _
                   "			SKLAD_Produkty Skupiny ON Skupiny.ID = DOKLADY_Vyroba.ID_Produkt " & _
                   "			LEFT JOIN " & _
                   "			SKLAD_CIS_Nazvy Nazvy ON Nazvy.ID = Skupiny.ID_Nazev " & _
                   "			LEFT JOIN " & _
                   "			a_Ciselnik MJ ON Skupiny.ID_MJ_Zakladni = MJ.ID "

            ' The filters are applied to the inner query before it is wrapped, so they never have
            ' to deal with the ORDER BY clause added afterwards.
            sSQLV = IFormMainBar1.SQL_GetDateQry(sSQLV)
            sSQLV = IFormMainBar1.SQL_GetTextQry(sSQLV)

            ' Wrapping the query in the derived table DTBL lets the sort use the alias Datum
            ' regardless of what the filters appended.
            sSQLV = "SELECT * FROM (" & sSQLV & ") DTBL ORDER BY	Datum Desc "
            IxleZaGrid1.LoadDataAsync(sSQLV, True, Me)

#End Region

        Catch ex As Exception
            ' Any failure while building the query or starting the load is reported through the
            ' shared handler together with this method's identity.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())

        Finally
            ' This runs in Finally so the Edit and Delete buttons match the grid's selection even
            ' when the load failed.
            SetTlacitka()
        End Try

    End Sub

    ''' <summary>
    ''' Each action that can change data reloads the list only when the called routine returns True,
    ''' so a cancelled dialog or a failed delete leaves the grid as it was.
    ''' </summary>
    Private Sub IToolbar1_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles IToolbar1.ToolClick
        Select Case e.Tool.Key
            Case "Add"
                ' A new order is requested with ID -1 and the warehouse of the current session.
                If Core.NETCore.Vyroba.IProductionOrder.IFC.Add(-1, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad) Then Nacist()
            Case "Edit" : If Core.NETCore.Vyroba.IProductionOrder.IFC.Edit(IxleZaGrid1.SelectedID) Then Nacist()

            Case "Delete"
                ' Deletion proceeds only after the user confirms with Yes.
                If MsgBox("Opravdu odstranit výrobní příkaz?", vbYesNo) = MsgBoxResult.Yes Then
                    If Core.NETCore.Vyroba.ProductionOrder.Delete(IxleZaGrid1.SelectedID, False) Then Nacist()
                End If

            Case "Export" : Core.NETCore.Exporting.DataExporter.ExportGrid(IxleZaGrid1)

            Case "Refresh" : Nacist()
        End Select
    End Sub

    ''' <summary>
    ''' Editing from the grid follows the same path as the toolbar's Edit button.
    ''' </summary>
    Private Sub IxleZaGrid1_OnEdit() Handles IxleZaGrid1.OnEdit
        If Core.NETCore.Vyroba.IProductionOrder.IFC.Edit(IxleZaGrid1.SelectedID) Then Nacist()
    End Sub

    Private Sub IxleZaGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout
        With e.Layout
            With .Bands(0)

                ' Column 0 is the ID, the first field in Nacist's SELECT list, and it is hidden
                ' from the user. The keys used below must match the query's aliases.
                .Columns(0).Hidden = True

                With .Columns("TypVyroby")
                    .Header.Caption = "Typ výroby"

                    .Width = 130

                End With

                With .Columns("Cislo")
                    .Header.Caption = "Číslo výr. příkazu"
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                End With

                With .Columns("Datum")
                    .Header.Caption = "Datum" + vbCrLf + "(zahájení)"
                End With

                With .Columns("DatumUzavreno")
                    .Header.Caption = "Datum" + vbCrLf + "(uzavření)"
                End With

                With .Columns("KodVyrobku")
                    .Header.Caption = "Kat. číslo"
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                End With
                With .Columns("Vyrobce")
                    .Header.Caption = "Značka"

                End With
                With .Columns("Nazev")
                    .Header.Caption = "Název"

                End With
                With .Columns("Mnozstvi")
                    .Header.Caption = "Množství"
                    .Format = "#0.00"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

                End With
                ' The unit column has no caption and is kept narrow, so it reads as a suffix to
                ' Množství, and it offers no row filtering.
                With .Columns("MJednotka")
                    .Header.Caption = ""
                    .Width = 40
                    .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False

                End With
                With .Columns("CenaMJ")
                    .Header.Caption = ""
                    .Header.Caption = "Výrobní cena" + vbCrLf + "(za MJ)"
                    ' Spaces in this format are literal separators, so 1234567.5 shows as 1 234
                    ' 567 followed by two decimals.
                    .Format = "# ### ##0.00"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                End With
                With .Columns("CenaCelkem")
                    .Header.Caption = "Výrobní cena" + vbCrLf + "(celkem)"
                    .Format = "# ### ##0.00"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                End With
                With .Columns("DateCommited")
                    .Header.Caption = "Potvrzeno" + vbCrLf + "(Datum)"
                    .Format = "dd.MM.yyyy HH:mm"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                End With
                With .Columns("QtyCommited")
                    .Header.Caption = "Potvrzeno" + vbCrLf + "(množství)"
                    .Format = "#0.00"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                End With
            End With

            'Set the auto-resize information for the layout object.
            e.Layout.PerformAutoResizeColumns(False, Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows)
        End With
    End Sub

    ''' <summary>
    ''' Every change of selection re-evaluates which toolbar buttons are allowed.
    ''' </summary>
    Private Sub IxleZaGrid1_OnSelectionChange() Handles IxleZaGrid1.OnSelectionChange
        SetTlacitka()
    End Sub
    Private Sub SetTlacitka()

        ' A SelectedID of zero or less is treated as no usable row, and both actions that need an
        ' existing order are disabled.
        If IxleZaGrid1.SelectedID > 0 Then
            Me.IToolbar1.Tools("Edit").SharedProps.Enabled = True
            Me.IToolbar1.Tools("Delete").SharedProps.Enabled = True
        Else
            Me.IToolbar1.Tools("Edit").SharedProps.Enabled = False
            Me.IToolbar1.Tools("Delete").SharedProps.Enabled = False

        End If


    End Sub

    Private Sub IFormMainBar1_Click(sender As Object, e As EventArgs) Handles IFormMainBar1.Click

    End Sub

    ''' <summary>
    ''' Running a search simply reloads, and Nacist picks up whatever filter values the bar
    ''' currently holds.
    ''' </summary>
    Private Sub IFormMainBar1_OnSearch() Handles IFormMainBar1.OnSearch
        Nacist()

    End Sub
End Class
