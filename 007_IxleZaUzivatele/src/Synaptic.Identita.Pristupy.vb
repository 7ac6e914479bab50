' Shows logged permission accesses in a grid, one row per access, with its user, permission name,
' level, time and whether it was authorized. Nacist builds the query and lets the caption control
' add text and date filters. It then sorts the result and binds it to the grid. The grid's layout
' event hides the key columns and sets captions, and its row event turns the Authorized flag into
' a coloured yes/no value. Searches from the caption and the find bar both reload through Nacist,
' and the Export tool exports the grid after a rights check.
Imports Core.NETCore.Translator
Imports Ixleza.Controls
Imports Core
Imports System.Data.SqlClient
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports System.Drawing
Imports Infragistics.Win.UltraWinToolbars
Imports Ixleza
Imports Core.NETCore.Database

Public Class Synaptic_Uzivatele_Pristupy

    Sub New()
        InitializeComponent()
        ' The second argument of each call matches a column alias that the query in Nacist
        ' returns.
        Me.IxlezaCaption1.AddSearchColumn("Uživatel", "Uzivatel")
        Me.IxlezaCaption1.AddSearchColumn("Název oprávnění", "Nazev")
        Me.IxlezaCaption1.AddDateColumn("Datum a čas přístupu", "Datum")
    End Sub

    Public Sub Nacist()
        Try
            Dim qry As String
            ' The left outer joins keep access rows whose user or permission record is missing,
            ' and Uzivatel or Nazev then come back null. Opravnen is a constant '---' placeholder
            ' that Grd_InitializeRow overwrites for each row.
            qry = "SELECT " & _
                      "     UZIVATELE_Opravneni_Pristupy.ID, " & _
                      "           UZIVATELE_Opravneni_Pristupy.ID_Uzivatel, " & _
                      "            UZIVATELE_Opravneni_Pristupy.ID_Opravneni, " & _
                      "            UZIVATELE_Opravneni_Pristupy.Authorized, " & _
                      "            UZIVATELE_Opravneni_Pristupy.Datum, " & _
                      "            std_Uzivatele.Uzivatel, " & _
                      "            UZIVATELE_Opravneni_Seznam.Nazev , " & _
                      "            UZIVATELE_Opravneni_Seznam.ID_Level, " & _
                      "            '---' as Opravnen " & _
                      " FROM       UZIVATELE_Opravneni_Pristupy LEFT OUTER JOIN " & _
                      "           UZIVATELE_Opravneni_Seznam ON " & _
                      "            UZIVATELE_Opravneni_Pristupy.ID_Opravneni = " & _
                      "            UZIVATELE_Opravneni_Seznam.ID LEFT OUTER JOIN " & _
                      "           std_Uzivatele ON " & _
                      "            UZIVATELE_Opravneni_Pristupy.ID_Uzivatel = std_Uzivatele.ID "


            qry = Me.IxlezaCaption1.SQL_GetTextQry(qry)
            qry = Me.IxlezaCaption1.SQL_GetDateQry(qry)
            ' The filtered query is wrapped in a derived table so the newest-ID-first ordering
            ' applies after any conditions the caption appended.
            qry = "SELECT * from (" & qry & ") DTBLORDER ORDER BY ID Desc "
            Dim da As New SqlDataAdapter(qry, NETCore.Database.Connection)
            Dim dsPol As DataSet = New DataSet()
            Dim dvDatApol As DataView = New DataView
            da.Fill(dsPol, "Tbl")
            dsPol.Tables(0).Columns("Datum").ReadOnly = True
            dvDatApol.Table = dsPol.Tables(0)
            Me.Grd.DataSource = dvDatApol.Table()
            Close(da)

            Call Set_Tlacitka()
            ' Firing InitializeRow again for every row recomputes the Opravnen text and colour
            ' once new data is bound.
            Me.Grd.Rows.Refresh(RefreshRow.FireInitializeRow)
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        End Try

    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try
            e.Layout.Bands(0).ColHeaderLines = 2

            ' These positions follow the SELECT order: ID, ID_Uzivatel, ID_Opravneni and
            ' Authorized. Reordering the query would hide different columns.
            Me.Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns(1).Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns(2).Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns(3).Hidden = True

            Me.Grd.DisplayLayout.Bands(0).Columns("Datum").Header.Caption = LocalizedString(10)
            Me.Grd.DisplayLayout.Bands(0).Columns("Uzivatel").Header.Caption = LocalizedString(11)
            Me.Grd.DisplayLayout.Bands(0).Columns("Nazev").Header.Caption = LocalizedString(12)
            Me.Grd.DisplayLayout.Bands(0).Columns("ID_Level").Header.Caption = LocalizedString(13)
            Me.Grd.DisplayLayout.Bands(0).Columns("Opravnen").Header.Caption = LocalizedString(14)
            Me.Grd.DisplayLayout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy HH:mm"

            Me.Grd.DisplayLayout.Bands(0).Columns("Datum").CellAppearance.TextHAlign = HAlign.Center
            Me.Grd.DisplayLayout.Bands(0).Columns("Uzivatel").CellAppearance.TextHAlign = HAlign.Left
            Me.Grd.DisplayLayout.Bands(0).Columns("Nazev").CellAppearance.TextHAlign = HAlign.Left
            Me.Grd.DisplayLayout.Bands(0).Columns("ID_Level").CellAppearance.TextHAlign = HAlign.Center
            Me.Grd.DisplayLayout.Bands(0).Columns("Opravnen").CellAppearance.TextHAlign = HAlign.Center
            Me.Grd.DisplayLayout.Bands(0).Columns("Datum").Width = 120
            e.Layout.Bands(0).Override.AllowRowFiltering = DefaultableBoolean.True
            Me.AxFindBar1.LoadVzhled(Me.Grd, "PREHLED_PRISTUPU_UZIVATELU_4654654465")

        Catch ex As Exception ' chybový stav
            UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub


    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow

        Try


        ' Concatenating with "" turns a DBNull into an empty string, which Val reads as 0. A null
        ' or any value other than 1 therefore shows a red NE, and 1 shows a green ANO. The empty
        ' Catch means a row with a missing column keeps its placeholder.
        If Val(e.Row.Cells("Authorized").Value & "") = 1 Then
            e.Row.Cells("Opravnen").Appearance.ForeColor = Color.Green
            e.Row.Cells("Opravnen").Value = "ANO"
        Else
            e.Row.Cells("Opravnen").Appearance.ForeColor = Color.Red
            e.Row.Cells("Opravnen").Value = "NE"
        End If
        Catch ex As Exception

        End Try


    End Sub

    Private Sub Set_Tlacitka()

        If Grd.Selected.Rows.Count <= 0 Then Exit Sub


    End Sub

    Private Sub Cbo_ViewMode_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        Call Set_Tlacitka()
    End Sub

    Private Sub Grd_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Call Set_Tlacitka()
    End Sub

    Private Sub AxFindBar1_Find(ByVal FindEventRaiseBy As Core.AXFindBar.FindEventRaiseBy) Handles AxFindBar1.Find
        Call Nacist()
    End Sub


    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Export"
                ' When OveritOpravneni(268) returns False, the click is ignored and nothing is
                ' exported.
                If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(268) Then Return
                Dim coreOld As New CoreOld
                NETCore.Exporting.DataExporter.ExportGrid(Grd)

        End Select
    End Sub

    ''' <summary>
    ''' A search from the caption reloads the grid with the caption's current filters, the same as
    ''' the find bar does.
    ''' </summary>
    Private Sub IxlezaCaption1_OnSearch() Handles IxlezaCaption1.OnSearch
        Nacist()
    End Sub
End Class
