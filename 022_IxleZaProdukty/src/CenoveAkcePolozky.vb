' The control lists the items of one price promotion in a grid and lets the user add, edit,
' delete, import and export them, with prices shown in a chosen currency. Nacist(IDAkce) stores
' the promotion, reads the rate-direction setting and resets the chosen currency to the base one.
' NacistMeny then builds the currency menu, and SetActiveCurrency sets the menu caption and rate
' before the private Nacist loads the grid. The grid query converts prices by that rate and copies
' the menu caption into every row, so caption and rate must be set before each reload. Toolbar
' clicks, double-clicks and searches all finish by reloading, while Set_Tlacitka keeps Edit and
' Delete in step with the selection.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTree
Imports Core
Imports InterfaceDefinition
Imports Ixleza.Controls

Imports Microsoft.VisualBasic.Information
Imports System.Data.SqlClient

Public Class CenoveAkcePolozky
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Stays -1 until Nacist(IDAkce) sets it; it is concatenated as a number into every promotion
    ''' query and passed to each dialog.
    ''' </summary>
    Private iIDAkce As Integer = -1
    ''' <summary>
    ''' Base currency, and the currency the prices are currently shown in; Nacist(IDAkce) makes both
    ''' the same, and NacistMeny may reset the second one.
    ''' </summary>
    Private iIDMenaZakladni As Integer = -1
    Private iIDMenaCizi As Integer = -1

    ''' <summary>
    ''' Fixed rate of the promotion for the chosen currency, set by SetActiveCurrency; the default 1
    ''' leaves prices unchanged.
    ''' </summary>
    Private iKurz As Double = 1
    ''' <summary>
    ''' From the RateDivide setting: False makes the grid query divide the stored price by iKurz,
    ''' True multiplies, e.g. price 250 with rate 25 shows 10.00 or 6250.00.
    ''' </summary>
    Private Divide As Boolean = False

    Private EventsDisabled As Boolean = False


    Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' The search panel filters by these column names, so they must match the aliases
        ' Kod_Zbozi, Nazev and Znacka in the grid query.
        Me.IxlezaCaptionSublist1.AddSearchColumn("Číslo skupiny/kat.číslo", "Kod_Zbozi")
        Me.IxlezaCaptionSublist1.AddSearchColumn("Název položky", "Nazev")
        Me.IxlezaCaptionSublist1.AddSearchColumn("Výrobce/značka", "Znacka")

        ' Nothing is selected yet, so Edit and Delete start disabled.
        Set_Tlacitka()
    End Sub
    ''' <summary>
    ''' Calling this again for another promotion drops any earlier currency choice back to the base
    ''' currency.
    ''' </summary>
    Public Sub Nacist(ByVal IDAkce As Integer)
        Me.iIDAkce = IDAkce
        Me.Divide = Core.Setting.SettingForMenaKurz.RateDivide
        Me.iIDMenaZakladni = NETCore.WorldRegions.Currency.Currency.ID
        Me.iIDMenaCizi = Me.iIDMenaZakladni

        ' NacistMeny sets the rate and caption first, so the grid loads with the current ones.
        Me.NacistMeny()
        Me.Nacist()
    End Sub
    ''' <summary>
    ''' Rebuilds the mnMena popup: the base currency comes first, then one state button per
    ''' fixed-rate row of the promotion in SortIndex order. Buttons live in the toolbar's tool
    ''' collection under "&lt;ID&gt;_CUR", are created once and reused on later rebuilds, and all
    ''' share the ActiveCurrency option set.
    ''' </summary>
    Private Sub NacistMeny()
        Dim cmd As New SqlCommand
        Dim dr As SqlDataReader = Nothing

        cmd.Connection = NETCore.Database.Connection

        Dim P As Infragistics.Win.UltraWinToolbars.PopupMenuTool
        Dim ST As Infragistics.Win.UltraWinToolbars.StateButtonTool

        With Me.tbDefault
            Try
                Me.EventsDisabled = True

                ' The method runs again after the rates dialog, so the option set is only created
                ' the first time.
                If .OptionSets.Exists("ActiveCurrency") = False Then .OptionSets.Add(False, "ActiveCurrency")

                P = DirectCast(.Tools.Item("mnMena"), Infragistics.Win.UltraWinToolbars.PopupMenuTool)

                ' Only the popup's items are cleared; the button tools themselves stay in the
                ' toolbar and are added back below.
                P.Tools.Clear()

                If Not .Tools.Exists(Me.iIDMenaZakladni & "_CUR") Then
                    ST = New StateButtonTool(Me.iIDMenaZakladni & "_CUR")
                    ST.SharedProps.Caption = NETCore.WorldRegions.Currency.Currency(Me.iIDMenaZakladni).Zkratka
                    ST.Tag = Me.iIDMenaZakladni
                    ST.OptionSet = .OptionSets("ActiveCurrency")
                    ST.MenuDisplayStyle = StateButtonMenuDisplayStyle.AlwaysShowButtonText
                    .Tools.Add(ST)
                End If

                ' The base currency is listed even when the promotion has no fixed rates.
                P.Tools.AddTool(Me.iIDMenaZakladni & "_CUR")

                ' Only ID and Mena feed the buttons; the rate for the chosen currency is read
                ' afterwards by PevnyKurz in SetActiveCurrency.
                cmd.CommandText = "" & _
                    "SELECT			" & _
                    "a_Ciselnik.ID, " & _
                    "						a_Ciselnik.Val_2 as Mena, " & _
                    "						SKLAD_Produkty_Pevnekurzy_Akce.Kurz as Kurz " & _
                    "FROM			SKLAD_Produkty_Pevnekurzy_Akce " & _
                    "						LEFT JOIN " & _
                    "						a_Ciselnik with (nolock) " & _
                    "						ON SKLAD_Produkty_Pevnekurzy_Akce.IDMena=a_Ciselnik.ID" & _
                    " WHERE			" & _
                    "IDAkce=" & Me.iIDAkce & "  " & _
                    " ORDER BY	SortIndex"

                dr = cmd.ExecuteReader

                Do While dr.Read
                    If Not .Tools.Exists(dr("ID") & "" & "_CUR") Then
                        ST = New StateButtonTool(dr("ID") & "_CUR")
                        ST.SharedProps.Caption = Trim(dr("Mena") & "")
                        ST.Tag = dr("ID")
                        ST.OptionSet = .OptionSets("ActiveCurrency")
                        ST.MenuDisplayStyle = StateButtonMenuDisplayStyle.AlwaysShowButtonText
                        .Tools.Add(ST)
                    End If
                    P.Tools.AddTool(dr("ID") & "_CUR")
                Loop
                dr.Close()

                ' Keeps the earlier choice checked if it is still listed; otherwise, e.g. after
                ' its rate was removed in the rates dialog, the base currency is checked instead.
                If P.Tools.Exists(Me.iIDMenaCizi & "_CUR") Then
                    CType(P.Tools(Me.iIDMenaCizi & "_CUR"), StateButtonTool).Checked = True
                Else
                    Me.iIDMenaCizi = NETCore.WorldRegions.Currency.Currency.ID
                    If P.Tools.Exists(Me.iIDMenaCizi & "_CUR") Then
                        CType(P.Tools(Me.iIDMenaCizi & "_CUR"), StateButtonTool).Checked = True
                    End If
                End If

                ' Runs after iIDMenaCizi is final, so caption and rate match the checked button.
                SetActiveCurrency()

            Catch ex As Exception
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
            Finally
                ' Reader and command are closed and the buttons refreshed even when the query
                ' fails.
                Call NETCore.Database.Close(dr, cmd)
                Me.EventsDisabled = False
                Set_Tlacitka()
            End Try
        End With
    End Sub
    ''' <summary>
    ''' The caption set here is copied into the grid query as the Mena column, which is why it is
    ''' set together with the rate.
    ''' </summary>
    Private Sub SetActiveCurrency()
        Me.tbDefault.Tools.Item("mnMena").SharedProps.Caption = NETCore.WorldRegions.Currency.Currency(Me.iIDMenaCizi).Zkratka
        ' The stored rate for the promotion and the chosen currency, used by the grid query below.
        Me.iKurz = NETCore.Marketing.CenoveAkce.PevnyKurz(Me.iIDAkce, Me.iIDMenaCizi)
    End Sub
    ''' <summary>
    ''' Loads the items of iIDAkce. Only products with ID_Level=1 are joined (inner join), so items
    ''' pointing to other products are not listed; the name joins both name parts, each null part
    ''' becoming empty.
    ''' </summary>
    Private Sub Nacist()
        Try
            Dim qry As String = "" & _
                "SELECT      SKLAD_Produkty_Akce_Polozky.ID, " & _
                "                    SKLAD_Produkty_Akce_Polozky.Sleva, " & _
                "           SKLAD_Produkty_Akce_Polozky.ID_Typ, " & _
                "           Skupiny.Kod_Zbozi, " & _
                "           Skupiny.TecDoc_BrandName as Znacka , " & _
                "           isnull(SKLAD_CIS_Nazvy.Nazev,'') + ' ' + isnull(Skupiny.Nazev_2,'') as Nazev , " & _
                "           SKLAD_Produkty_Akce_Polozky.Cena  " & IIf(Me.Divide = False, " / " + NETCore.Database.cSQLnum(Me.iKurz) + " ", " * " + NETCore.Database.cSQLnum(Me.iKurz) + " ") & " as Cena, " & _
                "                '" & Replace(Me.tbDefault.Tools.Item("mnMena").SharedProps.Caption, "'", "''") & "' as Mena, " & _
                "           SKLAD_Produkty_Akce_Polozky.Poznamka  " & _
                "FROM       SKLAD_Produkty_Akce_Polozky with (nolock) " & _
                "           INNER JOIN " & _
                "           (SELECT * FROM SKLAD_Produkty with (nolock) WHERE ID_Level=1) Skupiny ON SKLAD_Produkty_Akce_Polozky.ID_Produkt=Skupiny.ID " & _
                "           LEFT JOIN " & _
                "           SKLAD_CIS_Nazvy ON Skupiny.ID_Nazev=SKLAD_CIS_Nazvy.ID " & _
                "WHERE      ID_Akce=" & iIDAkce

            ' The search panel wraps the base query with the user's text filter.
            qry = Me.IxlezaCaptionSublist1.SQL_GetTextQry(qry)
            Me.Grd.LoadData(qry, True)

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Columns 0 to 2 (ID, Sleva, ID_Typ) are hidden by position, so the SELECT in Nacist must keep
    ''' them first.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try
            e.Layout.Override.CellClickAction = UltraWinGrid.CellClickAction.RowSelect
            e.Layout.Bands(0).Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            e.Layout.AutoFitStyle = AutoFitStyle.ExtendLastColumn
            Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(1).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(2).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("Kod_Zbozi").Header.Caption = Translator.LocalizedString(53)
            Grd.DisplayLayout.Bands(0).Columns("Znacka").Header.Caption = Translator.LocalizedString(54)
            Grd.DisplayLayout.Bands(0).Columns("Nazev").Header.Caption = Translator.LocalizedString(55)
            Grd.DisplayLayout.Bands(0).Columns("Cena").Header.Caption = Translator.LocalizedString(56)
            Grd.DisplayLayout.Bands(0).Columns("Mena").Header.Caption = Translator.LocalizedString(57)
            Grd.DisplayLayout.Bands(0).Columns("Poznamka").Header.Caption = Translator.LocalizedString(58)

            Grd.DisplayLayout.Bands(0).Columns("Kod_Zbozi").CellAppearance.TextHAlign = HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("Znacka").CellAppearance.TextHAlign = HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("Nazev").CellAppearance.TextHAlign = HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("Cena").CellAppearance.TextHAlign = HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("Mena").CellAppearance.TextHAlign = HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("Poznamka").CellAppearance.TextHAlign = HAlign.Left

            Grd.DisplayLayout.Bands(0).Columns("Kod_Zbozi").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("Znacka").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("Nazev").Format = ""
            ' Two decimals with spaces as thousands separators, e.g. 12345.6 is shown as 12
            ' 345.60.
            Grd.DisplayLayout.Bands(0).Columns("Cena").Format = "# ### ##0.00"
            Grd.DisplayLayout.Bands(0).Columns("Mena").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("Poznamka").Format = ""

            Grd.DisplayLayout.Bands(0).Columns("Kod_Zbozi").Width = 150
            Grd.DisplayLayout.Bands(0).Columns("Znacka").Width = 110
            Grd.DisplayLayout.Bands(0).Columns("Nazev").Width = 250
            Grd.DisplayLayout.Bands(0).Columns("Cena").Width = 80
            Grd.DisplayLayout.Bands(0).Columns("Mena").Width = 45
            Grd.DisplayLayout.Bands(0).Columns("Poznamka").Width = 200

            Grd.DisplayLayout.Bands(0).Columns("Kod_Zbozi").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            Grd.DisplayLayout.Bands(0).Columns("Cena").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            ' Loaded last so a saved layout overrides the defaults set above.
            Me.IxlezaCaptionSublist1.GridLayout.LoadVzhled(Grd, "POLOZKY_CEN_AKCE_7_1_248")
        Catch
            ' Any layout error is shown to the user rather than passed on.
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub
    ''' <summary>
    ''' Builds the Akce text by item type: type 0 shows the price padded to 10 characters followed
    ''' by CZK, types 1 and 2 show the discount, e.g. Sleva 15 gives "(15.00 %)". Errors are only
    ''' traced, so one bad row does not stop the grid loading.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow

        Try
            ' Val of an empty or null value is 0, so such rows take the price branch.
            Dim iID_Typ As Double = Val(e.Row.Cells("ID_Typ").Value & "")
            If iID_Typ = 0 Then
                e.Row.Cells("Akce").Value = e.Row.Cells("Typ").Value & " : " & Format(NETCore.Database.cSysnum(e.Row.Cells("Cena").Value & ""), "# ### ##0.00").PadLeft(10, " "c) & " CZK"
            ElseIf iID_Typ = 1 Then
                e.Row.Cells("Akce").Value = e.Row.Cells("Typ").Value & "   (" & Format(NETCore.Database.cSysnum(e.Row.Cells("Sleva").Value & ""), "#0.00") & " %)"
            ElseIf iID_Typ = 2 Then
                e.Row.Cells("Akce").Value = e.Row.Cells("Typ").Value & "   (" & Format(NETCore.Database.cSysnum(e.Row.Cells("Sleva").Value & ""), "#0.00") & " %)"
            End If

        Catch ex As Exception
            System.Diagnostics.Trace.WriteLine(ex.ToString())
        End Try

    End Sub

    ''' <summary>
    ''' Edit opens a single item, so it needs exactly one selected row; Delete works on any number
    ''' above zero.
    ''' </summary>
    Private Sub Set_Tlacitka()
        With Me.Grd
            If .Selected.Rows.Count = 1 Then
                Me.tbDefault.Tools("Edit").SharedProps.Enabled = True
                Me.tbDefault.Tools("Delete").SharedProps.Enabled = True
            ElseIf .Selected.Rows.Count > 1 Then
                Me.tbDefault.Tools("Edit").SharedProps.Enabled = False
                Me.tbDefault.Tools("Delete").SharedProps.Enabled = True
            Else
                Me.tbDefault.Tools("Edit").SharedProps.Enabled = False
                Me.tbDefault.Tools("Delete").SharedProps.Enabled = False
            End If
        End With
    End Sub

    ''' <summary>
    ''' Selection can change by keyboard as well as by mouse, so both events refresh the buttons.
    ''' </summary>
    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        Set_Tlacitka()
    End Sub
    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Currency buttons are handled before the Select Case; their keys do not match any case there.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick, tbDefault.ToolClick
        Dim i As Integer
        Dim Rec As ADODB.Recordset

        If e.Tool.Key.Contains("_CUR") Then
            ' Val reads the leading digits of the key, e.g. "12_CUR" gives 12.
            Me.iIDMenaCizi = CInt(Val(e.Tool.Key & ""))
            SetActiveCurrency()
            Me.Nacist()

        End If

        Try
            Select Case e.Tool.Key
                Case "Kurzy"
                    ' After the rates dialog the menu is rebuilt before reloading, since the
                    ' listed currencies and their rates may have changed.
                    Using fr As New frmPevneKurzyAkce(Me.iIDAkce)
                    If fr.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        Me.NacistMeny()
                        Call Me.Nacist()
                    End If
                    End Using
                Case "Edit"
                    ' Uses the first selected row; Set_Tlacitka only enables Edit when exactly one
                    ' is selected.
                    Using f As New Add_ProduktAkcePolozka(CInt(Me.Grd.Selected.Rows(0).Cells("ID").Value), Me.iIDAkce, False)
                    If f.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Me.Nacist()
                    End If
                    End Using
                Case "Add"
                    ' A new ID is reserved before the dialog opens; True marks the item as new.
                    Using f As New Add_ProduktAkcePolozka(NETCore.Database.NewID("SKLAD_Produkty_Akce_Polozky"), Me.iIDAkce, True)
                    If f.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Me.Nacist()
                    End If
                    End Using
                Case "Delete"
                    If Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(822), MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                        Rec = New ADODB.Recordset
                        ' Each selected row is deleted by its own statement, so if one fails the
                        ' earlier ones stay deleted and the Catch below reloads the grid to show
                        ' that.
                        For i = 0 To Me.Grd.Selected.Rows.Count - 1 Step 1
                            Rec.Open("DELETE FROM SKLAD_Produkty_Akce_Polozky WHERE ID=" & CInt(Me.Grd.Selected.Rows(i).Cells("ID").Value), CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                        Next
                        Rec = Nothing

                        Me.Nacist()

                    End If

                Case "Refresh"
                    Me.Nacist()

                Case "Export"
                    Call Core.NETCore.Exporting.DataExporter.ExportGrid(Me.Grd)

                Case "Import"
                    ' The grid is reloaded after import whatever the dialog returns.
                    Using Importovat_ceny As New CenoveAkceImport(Me.iIDAkce)
                    Importovat_ceny.ShowDialog()
                    End Using

                    Call Me.Nacist()

            End Select
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
            ' Reloading after an error brings the grid back in line with the database.
            Me.Nacist()
        End Try

    End Sub

    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Try
            ' Errors, such as double-clicking with no row selected, are ignored.
            Using f As New Add_ProduktAkcePolozka(CInt(Me.Grd.Selected.Rows(0).Cells("ID").Value), Me.iIDAkce, False)
            If f.ShowDialog = Windows.Forms.DialogResult.OK Then
                Me.Nacist()
            End If
            End Using
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Each search reloads the grid with the panel's current filter.
    ''' </summary>
    Private Sub IxlezaCaptionSublist1_OnSearch() Handles IxlezaCaptionSublist1.OnSearch
        Me.Nacist()
    End Sub
End Class
