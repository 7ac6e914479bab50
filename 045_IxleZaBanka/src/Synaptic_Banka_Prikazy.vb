''' <summary>
''' Shows the rows of std_BankovniPrikazy in the grid Grd, each with the name of the exporting user
''' from std_Uzivatele, and lets the user add, open, delete, export and reload them from a toolbar.
''' Nacist builds the SQL, passes it through the date and text filters of IxlezaCaption1 and starts
''' an asynchronous grid load. Searching, adding, deleting and the Aktualizovat tool all go back
''' through Nacist. While a load runs, the start and end handlers switch the toolbar and caption off
''' and then on again, and the end handler matches Edit and Delete to the selection. Layout and
''' per-row handlers style the loaded columns and mark signed rows with a lock icon.
''' </summary>
Public Class Synaptic_Banka_Prikazy

    ''' <summary>
    ''' Registers the columns the caption offers for searching, each as a visible caption plus a
    ''' field name, with Datum as the date column. The calls come after InitializeComponent because
    ''' IxlezaCaption1 exists only once the designer code has run.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        IxlezaCaption1.AddSearchColumn("Účet", "Ucet")
        IxlezaCaption1.AddSearchColumn("Poznámka", "Poznamka")

        IxlezaCaption1.AddDateColumn("Datum vytvoření", "Datum")

    End Sub


    Public Sub Nacist()
        Dim qryText As String

        Try
            ' imgLock is an empty placeholder column that only ever carries an icon, set per row
            ' in Grd_InitializeRow. The LEFT OUTER JOIN keeps rows whose Export_IDUzivatel has no
            ' match, and Exportoval is then empty.
            qryText = "SELECT	" & _
                      "		    std_BankovniPrikazy.ID, " & _
                      "		    std_BankovniPrikazy.ID_Vytvoril, " & _
                      "	        std_BankovniPrikazy.Podepsano, " & _
                      "		    '' as imgLock, " & _
                      "		    std_BankovniPrikazy.Datum, " & _
                      "		    std_BankovniPrikazy.Banka, " & _
                      "		    std_BankovniPrikazy.Ucet, " & _
                      "		    std_BankovniPrikazy.Mena, " & _
                      "		    std_BankovniPrikazy.Castka, " & _
                      "		    std_BankovniPrikazy.Uzivatel, " & _
                      "		    std_BankovniPrikazy.Exported , " & _
                      "		    std_Uzivatele.Uzivatel as Exportoval , " & _
                      "		    std_BankovniPrikazy.Poznamka " & _
                      " FROM		std_BankovniPrikazy with (nolock) " & _
                      "		    LEFT OUTER JOIN " & _
                      "		    std_Uzivatele " & _
                      "		    ON std_BankovniPrikazy.Export_IDUzivatel=std_Uzivatele.ID " & _
                      "		    "

            ' Each helper receives the query text built so far and returns it extended with the
            ' caption's current criteria. The date step runs first, and the text step works on its
            ' output.
            qryText = IxlezaCaption1.SQL_GetDateQry(qryText)
            qryText = IxlezaCaption1.SQL_GetTextQry(qryText)

            ' Wrapping the filtered query as the derived table DTBLORDER puts ORDER BY after
            ' whatever the helpers appended, so the highest IDs come first.
            qryText = "SELECT * from (" & qryText & ") DTBLORDER ORDER BY ID Desc "

            ' This call only starts the load, and the rows arrive later; Grd_OnAsyncLoadStart and
            ' Grd_OnAsyncLoadEnd bracket it.
            Grd.LoadDataAsync(qryText, True, Me.ParentForm)
        Catch ex As Exception
            ' Errors while building the query go to the shared handler with this method's identity
            ' and are not passed back to the toolbar or search caller.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try

            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect


            ' The first three columns in SELECT order, ID, ID_Vytvoril and Podepsano, are hidden,
            ' but Podepsano is still read per row to decide on the lock icon.
            Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(1).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(2).Hidden = True

            Grd.DisplayLayout.Bands(0).Columns("Datum").Header.Caption = Translator.LocalizedString(178)
            ' Chr(13) breaks these captions onto two lines, which matches the ColHeaderLines = 2
            ' set further down.
            Grd.DisplayLayout.Bands(0).Columns("Banka").Header.Caption = Translator.LocalizedString(179) & Chr(13) & Translator.LocalizedString(180)
            Grd.DisplayLayout.Bands(0).Columns("Ucet").Header.Caption = Translator.LocalizedString(181) & Chr(13) & Translator.LocalizedString(182)
            Grd.DisplayLayout.Bands(0).Columns("Mena").Header.Caption = Translator.LocalizedString(183) & Chr(13) & Translator.LocalizedString(184)
            Grd.DisplayLayout.Bands(0).Columns("Castka").Header.Caption = Translator.LocalizedString(185)
            Grd.DisplayLayout.Bands(0).Columns("Uzivatel").Header.Caption = Translator.LocalizedString(186) & Chr(13) & Translator.LocalizedString(187)
            Grd.DisplayLayout.Bands(0).Columns("Exported").Header.Caption = Translator.LocalizedString(188)
            Grd.DisplayLayout.Bands(0).Columns("Poznamka").Header.Caption = Translator.LocalizedString(189)

            Grd.DisplayLayout.Bands(0).Columns("Datum").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("Banka").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("Ucet").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("Mena").Format = ""
            ' The spaces in the pattern are literal group separators, so 1234567.5 reads as 1 234
            ' 567 followed by two decimals. The sum footer uses the same pattern.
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

            '-- SUMMARY
            Grd.DisplayLayout.Bands(0).Summaries.Clear()

            ' Sums Castka over all rows of the band and places the total under the Castka column
            ' itself.
            Grd.DisplayLayout.Bands(0).Summaries.Add("Zbývá uhradit", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Grd.DisplayLayout.Bands(0).Columns("Castka"), Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn)

            Grd.DisplayLayout.Bands(0).Summaries(0).Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Summaries(0).DisplayFormat = "{0:# ### ##0.00}"

            Grd.DisplayLayout.Bands(0).Summaries(0).SummaryPositionColumn = Grd.DisplayLayout.Bands(0).Columns("Castka")

            Grd.DisplayLayout.Bands(0).SummaryFooterCaption = "Statistika dokladů : "

            Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryFooter = Infragistics.Win.UIElementBorderStyle.None
            Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryValue = Infragistics.Win.UIElementBorderStyle.Dotted
            Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryFooterCaption = Infragistics.Win.UIElementBorderStyle.None

            'Grid autoPreview
            e.Layout.Bands(0).AutoPreviewField = "Poznamka"
            ' Each row shows its Poznamka as a one-line crimson preview beneath it.
            e.Layout.Bands(0).AutoPreviewEnabled = True
            e.Layout.Bands(0).AutoPreviewMaxLines = 1
            e.Layout.Bands(0).Override.RowPreviewAppearance.ForeColor = Color.Crimson
            e.Layout.Bands(0).Override.RowPreviewAppearance.BackColor = Color.White
            e.Layout.Bands(0).Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True

            e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
            e.Layout.Bands(0).ColHeaderLines = 2

            ' The lock column has no text caption, only the lock image. It is excluded from
            ' filtering and fixed at 30 pixels, and VisiblePosition 1 places it near the front of
            ' the visible columns.
            e.Layout.Bands(0).Columns("imgLock").Header.Caption = ""
            e.Layout.Bands(0).Columns("imgLock").Header.Appearance.Image = My.Resources.lock_16
            e.Layout.Bands(0).Columns("imgLock").Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).Columns("imgLock").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
            e.Layout.Bands(0).Columns("imgLock").CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).Columns("imgLock").Header.VisiblePosition = 1
            e.Layout.Bands(0).Columns("imgLock").Width = 30
            e.Layout.Bands(0).Columns("imgLock").LockedWidth = True
            e.Layout.Bands(0).Columns("imgLock").MinWidth = 30

            ' This runs after all the defaults above, so whatever LoadVzhled applies under the key
            ' BANK_PRIKAZY_V_7_1_267 is set on top of them.
            Me.IxlezaCaption1.GridLayout.LoadVzhled(Me.Grd, "BANK_PRIKAZY_V_7_1_267")
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            'Grid appearances
            If Not Grd.DisplayLayout.Appearances.Exists("LOCKED") Then
                ' The LOCKED appearance is created on the first row only and then shared by every
                ' locked row, so the collection never gets a duplicate key.
                Dim tmpAppearance As New Infragistics.Win.Appearance("LOCKED")
                tmpAppearance.Image = My.Resources.lock_16
                Grd.DisplayLayout.Appearances.Add(tmpAppearance)
            End If

            ' Appending an empty string turns a null Podepsano into text, so Val yields 0 and the
            ' row gets no icon. A value of 1 gets the lock image, and any other number gets none.
            If Val(e.Row.Cells("Podepsano").Value & "") = 1 Then
                e.Row.Cells("imgLock").Appearance = Grd.DisplayLayout.Appearances("LOCKED")
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub Set_Tlacitka()
        ' Edit and Delete act on Grd.SelectedID, so they are enabled only while at least one row
        ' is selected.
        If Grd.Selected.Rows.Count > 0 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True

        Else
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False

        End If
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Dim toolkey As String = e.Tool.Key

        Select Case toolkey
            Case "Add"
                ' Add reloads only when it returns a positive value, and Delete reloads only when
                ' it returns True. Edit opens the selected row without reloading.
                If Core.NETCore.Banka.BankovniPrikaz.GetInterface.Add() > 0 Then
                    Nacist()
                End If

            Case "Edit"
                Core.NETCore.Banka.BankovniPrikaz.GetInterface.Open(Grd.SelectedID)

            Case "Delete"
                If Core.NETCore.Banka.BankovniPrikaz.Delete(Grd.SelectedID) Then Nacist()

            Case "Print"

            Case "Export"
                ' Exports what the grid currently holds, with its current filtering and layout.
                Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)


            Case "Aktualizovat"
                Nacist()

        End Select
    End Sub

    Private Sub Grd_OnAsyncLoadEnd() Handles Grd.OnAsyncLoadEnd
        ' Re-enabling after the load and then calling Set_Tlacitka brings Edit and Delete in line
        ' with the selection in the freshly loaded rows.
        UltraToolbarsManager1.Enabled = True
        IxlezaCaption1.Enabled = True
        Set_Tlacitka()
    End Sub

    Private Sub Grd_OnAsyncLoadStart() Handles Grd.OnAsyncLoadStart
        ' During the load neither the toolbar nor the search caption can be used, so neither can
        ' start a second Nacist before the first finishes.
        UltraToolbarsManager1.Enabled = False
        IxlezaCaption1.Enabled = False
    End Sub

    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        ' Performs the same action as the Edit tool, but is raised from the grid itself.
        Core.NETCore.Banka.BankovniPrikaz.GetInterface.Open(Grd.SelectedID)
    End Sub

    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        Set_Tlacitka()
    End Sub

    Private Sub IxlezaCaption1_OnSearch() Handles IxlezaCaption1.OnSearch
        ' A search in the caption reloads through Nacist, which reads the caption's new criteria.
        Nacist()
    End Sub

 
End Class
