' Lists bank payment orders in a grid and routes toolbar actions for them. Nacist builds one SQL
' query from the filter bar's settings, fills the grid and refreshes the toolbar state. The grid's
' layout and row events then hide technical columns, add a sum, and draw a lock icon on signed
' orders. Add, Delete and the search bar call Nacist again, so the grid is reloaded from the
' database after each of these.
Imports Core.NETCore

Public Class Prikazy_Seznam_UI

  Public Sub New()

    InitializeComponent()

    ' DateSerial rolls an out-of-range day back into earlier months, so on day 10 the day value
    ' -20 still gives a valid date about thirty days earlier.
    AxFindBar1.FilterDateFrom = DateSerial(Today.Year, Today.Month, Today.Day - 30)
    AxFindBar1.FilterDateTo = DateSerial(Today.Year, Today.Month, Today.Day)

    Set_Tlacitka()

  End Sub

  ''' <summary>
  ''' DoEvents runs on both sides of each cursor change so the wait cursor is painted before the
  ''' query blocks. The restore runs after the Try block, so it also runs when the load fails and
  ''' the error is handled.
  ''' </summary>
  Public Sub Nacist()
    Application.DoEvents()
    Me.Cursor = Cursors.WaitCursor
    UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
    Application.DoEvents()

    Try

      Dim Sql As String

      ' The constant '--' zamek column only gives the grid a Zamek cell to hold the lock image;
      ' Grd_InitializeRow blanks its text.
      Sql = _
          "SELECT " & _
          "     std_BankovniPrikazy.ID, " & _
          "           std_BankovniPrikazy.ID_Vytvoril, " & _
          "            std_BankovniPrikazy.Podepsano, " & _
          "           '--' as zamek, " & _
          "           std_BankovniPrikazy.Datum, " & _
          "            std_BankovniPrikazy.Banka, " & _
          "            std_BankovniPrikazy.Ucet, " & _
          "            std_BankovniPrikazy.Mena, " & _
          "            std_BankovniPrikazy.Castka, " & _
          "            std_BankovniPrikazy.Uzivatel, " & _
          "            std_BankovniPrikazy.Exported , " & _
          "            std_Uzivatele.Uzivatel as Exportoval , " & _
          "            std_BankovniPrikazy.Poznamka  " & _
          "FROM     " & _
          "  std_BankovniPrikazy " & _
          "           LEFT OUTER JOIN " & _
          "           std_Uzivatele " & _
          "           ON std_BankovniPrikazy.Export_IDUzivatel=std_Uzivatele.ID " & _
          "           "

      Dim SqlDateText As String
      Dim SqlFieldText As String
      Dim SqlValueText As String
      Dim Parametry As New List(Of SqlClient.SqlParameter)

      ' Each active filter wraps the query built so far in a derived table with its own WHERE.
      ' Stacked filters therefore act as AND, and the repeated alias DTBLTEXT sits at different
      ' nesting levels.
      If AxFindBar1.FilterDate = True Then
        SqlDateText = " WHERE  Datum >= @DatumOd AND " & _
                      "        Datum <= @DatumDo "
        Parametry.Add(New SqlClient.SqlParameter("@DatumOd", AxFindBar1.FilterDateFrom.Date))
        ' The end date is moved to 23:59:59 so orders from any time on the last day count; a To
        ' date of the 15th becomes the 15th at 23:59:59.
        Parametry.Add(New SqlClient.SqlParameter("@DatumDo", AxFindBar1.FilterDateTo.Date.Add(New TimeSpan(23, 59, 59))))
        Sql = "SELECT * from (" & Sql & ") DTBLTEXT " & SqlDateText
      End If

      ' Whitespace-only search text adds no filter. Otherwise the untrimmed text is wrapped in %,
      ' so "123" matches any Ucet or Banka containing 123, and one parameter serves both LIKE
      ' tests.
      If Trim(AxFindBar1.FindedText) <> "" Then
        SqlFieldText = " WHERE Ucet like @HledanyText OR Banka like @HledanyText "
        Parametry.Add(New SqlClient.SqlParameter("@HledanyText", "%" & AxFindBar1.FindedText & "%"))
        Sql = "SELECT * from (" & Sql & ") DTBLTEXT " & SqlFieldText
      End If

      If AxFindBar1.FilterValue = True Then
        SqlValueText = " WHERE Castka>=@CastkaOd  AND Castka <=@CastkaDo "
        Parametry.Add(New SqlClient.SqlParameter("@CastkaOd", AxFindBar1.FilterValueFrom))
        Parametry.Add(New SqlClient.SqlParameter("@CastkaDo", AxFindBar1.FilterValueTo))
        Sql = "SELECT * from (" & Sql & ") DTBLCASTKA " & SqlValueText
      End If

      ' ORDER BY is applied in the outermost query, after all filter wrappers, so the newest IDs
      ' come first.
      Sql = "SELECT * from (" & Sql & ") DTBLORDER " & _
            " ORDER BY ID Desc "

      Dim DTA As New SqlClient.SqlDataAdapter(Sql, Database.Connection)
      DTA.SelectCommand.Parameters.AddRange(Parametry.ToArray())
      Dim DST As New DataSet
      Dim DTV As New DataView
      DTA.Fill(DST, "Tbl")
      DTV.Table = DST.Tables(0)

      ' The grid binds to the filled table itself; the DataView is only a way to reach it.
      Grd.DataSource = DTV.Table
      Database.Close(DTA)
      ' Columns are auto-sized only when IsDifferentView is False, so widths from another view are
      ' left unchanged.
      If (Not AxFindBar1.IsDifferentView) Then Grd.DisplayLayout.PerformAutoResizeColumns(False, Infragistics.Win.UltraWinGrid.PerformAutoSizeType.None)
      DTV.Table.Columns("Datum").ReadOnly = True

      ' A reload can change the selection, so the Edit and Delete buttons are re-evaluated.
      Set_Tlacitka()

    Catch ex As Exception
      UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
    End Try

    Application.DoEvents()
    Me.Cursor = Cursors.Default
    UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
    Application.DoEvents()

  End Sub

  Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
    Try
      e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
      ' Columns 0 to 2 are hidden by index, which matches ID, ID_Vytvoril and Podepsano only while
      ' the SELECT keeps that column order.
      Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
      Grd.DisplayLayout.Bands(0).Columns(1).Hidden = True
      Grd.DisplayLayout.Bands(0).Columns(2).Hidden = True
      ' Poznamka is hidden as a column but still shown below each row as the one-line crimson
      ' auto-preview set further down.
      Grd.DisplayLayout.Bands(0).Columns("Poznamka").Hidden = True
      Grd.DisplayLayout.Bands(0).Columns("Datum").Header.Caption = Translator.LocalizedString(217)
      Grd.DisplayLayout.Bands(0).Columns("Banka").Header.Caption = Translator.LocalizedString(218) & vbCrLf & Translator.LocalizedString(219)
      Grd.DisplayLayout.Bands(0).Columns("Ucet").Header.Caption = Translator.LocalizedString(220) & vbCrLf & Translator.LocalizedString(221)
      Grd.DisplayLayout.Bands(0).Columns("Mena").Header.Caption = Translator.LocalizedString(222) & vbCrLf & Translator.LocalizedString(223)
      Grd.DisplayLayout.Bands(0).Columns("Castka").Header.Caption = Translator.LocalizedString(224)
      Grd.DisplayLayout.Bands(0).Columns("Uzivatel").Header.Caption = Translator.LocalizedString(225) & vbCrLf & Translator.LocalizedString(226)
      Grd.DisplayLayout.Bands(0).Columns("Exported").Header.Caption = Translator.LocalizedString(227)
      Grd.DisplayLayout.Bands(0).Columns("Poznamka").Header.Caption = Translator.LocalizedString(228)
      Grd.DisplayLayout.Bands(0).Columns("Zamek").Header.Caption = Translator.LocalizedString(229)

      Grd.DisplayLayout.Bands(0).Columns("Datum").Format = ""
      Grd.DisplayLayout.Bands(0).Columns("Banka").Format = ""
      Grd.DisplayLayout.Bands(0).Columns("Ucet").Format = ""
      Grd.DisplayLayout.Bands(0).Columns("Mena").Format = ""
      ' 1234567.5 shows as 1 234 567 followed by the culture's decimal separator and 50.
      Grd.DisplayLayout.Bands(0).Columns("Castka").Format = "# ### ##0.00"
      Grd.DisplayLayout.Bands(0).Columns("Uzivatel").Format = ""
      Grd.DisplayLayout.Bands(0).Columns("Poznamka").Format = ""

      Grd.DisplayLayout.Bands(0).Columns("Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
      Grd.DisplayLayout.Bands(0).Columns("Banka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
      Grd.DisplayLayout.Bands(0).Columns("Ucet").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
      Grd.DisplayLayout.Bands(0).Columns("Mena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
      Grd.DisplayLayout.Bands(0).Columns("Castka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
      Grd.DisplayLayout.Bands(0).Columns("Uzivatel").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
      Grd.DisplayLayout.Bands(0).Columns("Poznamka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
      Grd.DisplayLayout.Bands(0).Columns("Mena").Width = 45

      Grd.DisplayLayout.Bands(0).Summaries.Clear()
      ' Summaries are cleared first so re-running the layout adds no second sum; the footer shows
      ' the total of Castka over the loaded rows.
      Grd.DisplayLayout.Bands(0).Summaries.Add("Zbývá uhradit", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Grd.DisplayLayout.Bands(0).Columns("Castka"), Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn)
      Grd.DisplayLayout.Bands(0).Summaries(0).Appearance.TextHAlign = Infragistics.Win.HAlign.Right
      Grd.DisplayLayout.Bands(0).Summaries(0).DisplayFormat = "{0:# ### ##0.00}"
      Grd.DisplayLayout.Bands(0).Summaries(0).SummaryPositionColumn = Grd.DisplayLayout.Bands(0).Columns("Castka")
      Grd.DisplayLayout.Bands(0).SummaryFooterCaption = "Statistika dokladů : "
      Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryFooter = Infragistics.Win.UIElementBorderStyle.Solid
      Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryValue = Infragistics.Win.UIElementBorderStyle.Dotted
      Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryFooterCaption = Infragistics.Win.UIElementBorderStyle.Solid

      ' Zamek is moved next to the first visible column so the lock icon is near the start of each
      ' row.
      Grd.DisplayLayout.Bands(0).Columns("Zamek").Header.VisiblePosition = 1
      Grd.DisplayLayout.Bands(0).Columns("Zamek").Width = 35

      e.Layout.Bands(0).AutoPreviewField = "Poznamka"
      e.Layout.Bands(0).AutoPreviewEnabled = True
      e.Layout.Bands(0).AutoPreviewMaxLines = 1
      e.Layout.Bands(0).Override.RowPreviewAppearance.ForeColor = Color.Crimson
      e.Layout.Bands(0).Override.RowPreviewAppearance.BackColor = Color.White
      e.Layout.Bands(0).Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
      e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
      e.Layout.Bands(0).ColHeaderLines = 2
      ' Called last, after every default above has been set.
      AxFindBar1.LoadVzhled(Grd, "ASDAJKSDJKS34654-s564794798aweruiwerasdf-sef-sdfwe-45gf-45-1")

    Catch ex As Exception
      UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
    End Try
  End Sub

  Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
    Try
      ' Appending "" turns a DBNull Podepsano into an empty string, which Val reads as 0, so only
      ' a value of 1 gets the lock image.
      If Val(e.Row.Cells("Podepsano").Value & "") = 1 Then
        e.Row.Cells("Zamek").Appearance.Image = ImgZamek.Image
        e.Row.Cells("Zamek").Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
      End If
      ' Clears the '--' placeholder from the query so the cell shows only the image, or nothing.
      e.Row.Cells("Zamek").Value = ""
    Catch ex As Exception
      UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
    End Try
  End Sub

  ''' <summary>
  ''' Edit and Delete are enabled only while at least one row is selected. The method runs after
  ''' construction, after each load, and after each key press or mouse release in the grid.
  ''' </summary>
  Private Sub Set_Tlacitka()
    If Grd.Selected.Rows.Count > 0 Then
      UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
      UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
    Else
      UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
      UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
    End If
  End Sub

  Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
    Set_Tlacitka()
  End Sub

  Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
    Set_Tlacitka()
  End Sub

  ''' <summary>
  ''' Any Find event reloads the list whatever raised it, since Nacist reads all filter values from
  ''' the bar itself.
  ''' </summary>
  Private Sub AxFindBar1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy) Handles AxFindBar1.Find
    Nacist()
  End Sub

  Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
    Select Case e.Tool.Key

      Case "Add"
        ' The list is reloaded only when Add returns a value above zero; otherwise the grid is
        ' left as it is.
        If Core.NETCore.Banka.BankovniPrikaz.GetInterface.Add > 0 Then
          Nacist()
        End If
      Case "Edit"
        ' Edit only opens the selected order and does not reload the list.
        Core.NETCore.Banka.BankovniPrikaz.GetInterface.Open(Grd.SelectedID)
      Case "Delete"
        ' The list is reloaded only when Delete returns True for the selected ID.
        If Core.NETCore.Banka.BankovniPrikaz.Delete(Grd.SelectedID) Then
          Nacist()
        End If

      Case "Print"

      Case "Export"
        Exporting.DataExporter.ExportGrid(Grd)

      Case "Aktualizovat"
        Nacist()

    End Select
  End Sub

  ''' <summary>
  ''' Opening from the grid's OnEdit event does the same as the Edit tool.
  ''' </summary>
  Private Sub Grd_OnEdit() Handles Grd.OnEdit
    Core.NETCore.Banka.BankovniPrikaz.GetInterface.Open(Grd.SelectedID)
  End Sub


End Class
