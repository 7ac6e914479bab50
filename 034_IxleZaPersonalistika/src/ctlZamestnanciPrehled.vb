' Loads the active employees into an Infragistics grid and lets the user search, sort, filter and
' export them. Nacist builds a SQL query, passes it through IxlezaCaption1.SQL_GetTextQry, appends
' the ordering, and binds the filled DataSet table "Tbl" to Grd. Binding triggers
' Grd_InitializeLayout, which shapes the columns the query returns. The constructor registers the
' Jmeno column as a search column on IxlezaCaption1, and that control's OnSearch event reloads the
' grid through Nacist. The toolbar's Export tool hands the grid to DataExporter.
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Core.Labels
Imports Infragistics.Win.UltraWinToolbars
Imports Core
Imports System.Reflection

Public Class ctlZamestnanciPrehled

#Region "Nacteni dat"
    ''' <summary>
    ''' Each call re-runs the query and rebinds the grid to a new DataSet. Any exception goes to the
    ''' shared ErrorHandler, so a failed load leaves the grid bound to the previous data.
    ''' </summary>
    Sub Nacist()
        Try
            ' LTRIM removes only the leading space left by a null title. For example, null
            ' Titul_Pred, "Jan", "Novak" and null Titul_Za give " Jan Novak ", which becomes "Jan
            ' Novak " with the trailing space kept. Each contact subquery keeps one MAX value per
            ' OsobaID, so the LEFT JOINs add at most one row per employee. With SQL Server's
            ' default null concatenation, a missing contact makes the prefixed column NULL rather
            ' than a bare "Tel.: ".
            Dim SQL As String = "SELECT " & _
                                "           UZIVATELE.ID, " & _
                                "           LTRIM(ISNULL(UZIVATELE.Titul_Pred, '') + N' ' + ISNULL(UZIVATELE.Jmeno, '') + N' ' + ISNULL(UZIVATELE.Prijmeni, '') + N' ' + ISNULL(UZIVATELE.Titul_Za, '')) AS Jmeno, " & _
                                "           Funkce.Val_1 AS Funkce , " & _
                                "           'Tel.: ' + Telefony.ObsahKontaktu as Telefon , " & _
                                "           'Email: ' + Emaily.ObsahKontaktu as Email " & _
                                " FROM       UZIVATELE " & _
                                "           LEFT OUTER JOIN " & _
                                "           PERSONALISTIKA_PracovniPomer ON UZIVATELE.PracovniPomer_ID = PERSONALISTIKA_PracovniPomer.ID " & _
                                "           LEFT OUTER JOIN " & _
                                "           a_Ciselnik PracovniPomery " & _
                                "           ON PracovniPomery.ID = PERSONALISTIKA_PracovniPomer.Forma " & _
                                "           LEFT OUTER JOIN " & _
                                "           a_Ciselnik Funkce " & _
                                "           ON Funkce.ID = PERSONALISTIKA_PracovniPomer.Funkce " & _
                                "           LEFT OUTER JOIN " & _
                                "           (SELECT Max(ObsahKontaktu) as ObsahKontaktu,OsobaID FROM (SELECT * FROM UZIVATELE_Kontakty WHERE TypKontaktuID=423) DTBL GROUP BY OsobaID) Telefony " & _
                                "           ON UZIVATELE.ID=Telefony.OsobaID " & _
                                "           LEFT OUTER JOIN " & _
                                "           (SELECT Max(ObsahKontaktu) as ObsahKontaktu,OsobaID FROM (SELECT * FROM UZIVATELE_Kontakty WHERE TypKontaktuID=424) DTBL GROUP BY OsobaID) Emaily " & _
                                "           ON UZIVATELE.ID=Emaily.OsobaID " & _
                                "WHERE      Je_Zamestnanec = 1 AND Je_Zamestnanec_Aktivni = 1 "
            ' The query still ends at its WHERE clause here. ORDER BY is appended only afterwards,
            ' so any text the caption control adds stays ahead of the ordering clause.
            SQL = IxlezaCaption1.SQL_GetTextQry(SQL)
            SQL = SQL & "ORDER BY Jmeno "
            Dim da As New System.Data.SqlClient.SqlDataAdapter(SQL, NETCore.Database.Connection)
            Dim ds As New DataSet
            ds.Clear()
            ' The table name "Tbl" must match the data member passed to SetDataBinding on the next
            ' line.
            da.Fill(ds, "Tbl")
            Grd.SetDataBinding(ds, "Tbl")
            NETCore.Database.Close(da)
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, MethodInfo.GetCurrentMethod)
        End Try
    End Sub

#End Region

#Region "GRID"
    ''' <summary>
    ''' Runs when the grid is bound. The column keys must match the aliases in Nacist's SELECT.
    ''' Column 0 is UZIVATELE.ID, which is hidden but stays in the row data.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout

        '' Nastavení velikosti a nápisů ve sloupcích
        With e.Layout
            .Override.CellClickAction = CellClickAction.RowSelect
            .Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            .Override.HeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            ' SortMulti lets the user sort by several columns on top of the initial ORDER BY
            ' Jmeno.
            .Override.HeaderClickAction = HeaderClickAction.SortMulti
            .AutoFitStyle = AutoFitStyle.ResizeAllColumns
            ' Two header lines give long captions room to wrap, since AutoFitStyle shrinks the
            ' columns to the grid width.
            .Bands(0).ColHeaderLines = 2
            .Bands(0).Columns(0).Hidden = True
            .Bands(0).Columns("Jmeno").Header.Caption = "Jméno a příjmení"
            .Bands(0).Columns("Funkce").Header.Caption = "Funkce"
            .Bands(0).Columns("Telefon").Header.Caption = "Telefon"
            .Bands(0).Columns("email").Header.Caption = "Email"
            .Bands(0).Columns("Jmeno").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            .Bands(0).Columns("Funkce").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            .Bands(0).Columns("Telefon").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            .Bands(0).Columns("email").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left


            .Bands(0).Columns("Jmeno").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            .Bands(0).Columns("Jmeno").CellAppearance.FontData.Name = "Arial"


        End With


    End Sub

    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown

    End Sub

    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp

    End Sub

    ''' <summary>
    ''' Finds the row under the mouse. It uses the last element entered if that is a row, otherwise
    ''' that element's row ancestor. It leaves when the click was not inside a row, such as on a
    ''' header.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Dim mGrid As UltraGrid = CType(sender, UltraGrid)
        Dim uiElement As Infragistics.Win.UIElement
        uiElement = mGrid.DisplayLayout.UIElement.LastElementEntered
        ' Pokaždé se kontroluje, zda-li jsou data
        Dim rowUIElement As Infragistics.Win.UltraWinGrid.RowUIElement
        If TypeOf (uiElement) Is Infragistics.Win.UltraWinGrid.RowUIElement Then
            rowUIElement = CType(uiElement, Infragistics.Win.UltraWinGrid.RowUIElement)
        Else
            rowUIElement = DirectCast(uiElement.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement)), RowUIElement)
            If rowUIElement Is Nothing Then
                Exit Sub
            End If
        End If

    End Sub

#End Region

    Private Sub AxFindBar1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy)

        Nacist()
    End Sub

    ''' <summary>
    ''' The search column's field "Jmeno" is the name alias built in Nacist, so it must be changed
    ''' together with the query.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        IxlezaCaption1.AddSearchColumn("Jméno a přijmení", "Jmeno")

    End Sub


    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        ' Only the "Export" tool key is acted on; any other tool click is ignored.
        Select Case e.Tool.Key
            Case "Export"
                Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)


        End Select
    End Sub

    Private Sub IxlezaCaption1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IxlezaCaption1.Load

    End Sub

    ''' <summary>
    ''' A search from the caption control reloads the whole list through Nacist.
    ''' </summary>
    Private Sub IxlezaCaption1_OnSearch() Handles IxlezaCaption1.OnSearch
        Nacist()
    End Sub
End Class
