' Loads contact records into an Infragistics grid and lets the user add, open, delete, export and
' reload them through a toolbar. Nacist builds one SQL query that unions top-level contacts with
' branch contacts. It wraps that query in optional filters taken from the state and contact-type
' fields, then orders it so each head contact is followed by its branches, and hands it to
' Grd.LoadData. The grid's layout and row events hide the technical columns and mark branch rows
' by the Level column the query emits. Edit and Delete act on the first selected row, so the
' toolbar buttons are re-evaluated whenever the selection may have changed.
Imports System.Reflection
Imports Core.NETCore.Partneri
Imports Core.NETCore.Partneri.Enums
Imports Core.Enums
Imports Core.NETCore.Users
Imports Core.NETCore.UI
Public Class ctlRoutePlanCustomers

#Region " Proměnné "
    Public Loaded As Boolean = False
    ''' <summary>
    ''' State filter read by Nacist. It starts at -1, and a value that matches no Case there adds no
    ''' state filter to the query.
    ''' </summary>
    Private iIDStav As StavKarty = -1
    ''' <summary>
    ''' Contact-type filter read by Nacist against Typ_Kontaktu. A value matching no Case there
    ''' leaves the query without a type wrapper.
    ''' </summary>
    Private iIDPravniForma As PravniForma = -1
    Private iRozsah As RozsahHledani = -1
    Private iMetodaHledani As MetodaHledani = MetodaHledani.Nebyla_vyvolana
#End Region

    ''' <summary>
    ''' Builds the query in layers and loads the result into Grd: a UNION of two row sets, then one
    ''' derived-table wrapper per filter, then an outer ORDER BY. Any exception goes to
    ''' ErrorHandler.
    ''' </summary>
    Public Sub Nacist()
        Try

            Dim s As String = ""
            ' First half selects contacts that are not branches (Je_Provozovna null or 0) and have
            ' no ID_Materska (null or -1). Each gets Level 0 and a SortLevel of its own name plus
            ' '_0'. The column order matters because Grd_InitializeLayout hides the first ten
            ' columns by index, ID through Typ_Kontaktu.
            s = "SELECT " &
                "                SYSTEM_Kontakty.ID, 			SYSTEM_Kontakty.eshop_IDStredisko as IDStredisko, 				0 as Level , 		 v_KONTAKTY_Nazev.Nazev + '_0' as SortLevel ,            SYSTEM_Kontakty.ID_Status,             SYSTEM_Kontakty.Archivace,             SYSTEM_Kontakty.ID_Slozka,            SYSTEM_Kontakty.ID_Provereni,            SYSTEM_Kontakty.ID_Vlastnik,             SYSTEM_Kontakty.TypKontaktu AS Typ_Kontaktu,  				'' as ImgTyp,            v_KONTAKTY_Nazev.Nazev AS Nazev_Firmy,             SYSTEM_Kontakty.ZaraditJako AS Zaradit_Jako,             SYSTEM_Kontakty.Ulice AS Adresa_Ulice,             SYSTEM_Kontakty.PSC AS Adresa_PSC,             SYSTEM_Kontakty.Mesto AS Adresa_Mesto,             SYSTEM_Kontakty.Okres AS Adresa_Okres,             SYSTEM_Kontakty.Kraj AS Adresa_Kraj,             a_Ciselnik_3.Val_1 AS Adresa_Stat,             SYSTEM_Kontakty.ICO AS ICO_Text,             SYSTEM_Kontakty.DIC AS DIC_Text,             SYSTEM_Kontakty.Poznamka_1,             SYSTEM_Kontakty.DatumZavedeni,             SYSTEM_Kontakty.JeDodavatel_Zkratka AS Zkratka_Dodavatele,  			SYSTEM_Kontakty.GPSLon,  			SYSTEM_Kontakty.GPSLat  " &
                "FROM		SYSTEM_Kontakty with (nolock) " &
                "           LEFT JOIN          v_KONTAKTY_Nazev with (nolock) ON SYSTEM_Kontakty.ID=v_KONTAKTY_Nazev.ID " &
                "         LEFT JOIN          a_Ciselnik a_Ciselnik_3 with (nolock) ON " &
                "          SYSTEM_Kontakty.Stat = a_Ciselnik_3.ID  " &
                "WHERE	isnull(SYSTEM_Kontakty.Je_Provozovna,0)=0  " &
                "			AND isnull(SYSTEM_Kontakty.ID_Materska,-1) = -1  "
            ' UNION, not UNION ALL, so exact duplicate rows are dropped. The literal Level 0 and 1
            ' keep rows of the two halves from ever collapsing into each other.
            s += " UNION "
            ' Second half selects branch contacts (Je_Provozovna = 1). Name and Zaradit_Jako come
            ' from the head contact joined through ID_Centraly, while address and GPS stay the
            ' branch's own. SortLevel is the head's name plus '_1'. Example: head "Alfa" sorts as
            ' "Alfa_0" and its branches as "Alfa_1", and "Alfa_1" still sorts before "Beta_0", so
            ' branches land directly under their head. The column list must match the first half
            ' in count and order for the UNION to work.
            s += "SELECT " &
                "           SYSTEM_Kontakty.ID, 			SYSTEM_Kontakty.eshop_IDStredisko as IDStredisko, 		 1 as Level , 		 v_KONTAKTY_Nazev.Nazev + '_1' as SortLevel ,      " &
                " SYSTEM_Kontakty.ID_Status,        SYSTEM_Kontakty.Archivace,        SYSTEM_Kontakty.ID_Slozka,       SYSTEM_Kontakty.ID_Provereni,       SYSTEM_Kontakty.ID_Vlastnik,        SYSTEM_Kontakty.TypKontaktu AS Typ_Kontaktu,  				'' as ImgTyp,       v_KONTAKTY_Nazev.Nazev AS Nazev_Firmy,        Sidlo.ZaraditJako AS Zaradit_Jako,        SYSTEM_Kontakty.Ulice AS Adresa_Ulice,        SYSTEM_Kontakty.PSC AS Adresa_PSC,        SYSTEM_Kontakty.Mesto AS Adresa_Mesto,        SYSTEM_Kontakty.Okres AS Adresa_Okres,        SYSTEM_Kontakty.Kraj AS Adresa_Kraj,        a_Ciselnik_3.Val_1 AS Adresa_Stat,        SYSTEM_Kontakty.ICO AS ICO_Text,        SYSTEM_Kontakty.DIC AS DIC_Text,        SYSTEM_Kontakty.Poznamka_1,        SYSTEM_Kontakty.DatumZavedeni,        SYSTEM_Kontakty.JeDodavatel_Zkratka AS Zkratka_Dodavatele, " &
                "       SYSTEM_Kontakty.GPSLon,        SYSTEM_Kontakty.GPSLat  " &
                "FROM	 SYSTEM_Kontakty with (nolock) " &
                "        LEFT JOIN       v_KONTAKTY_Nazev with (nolock) ON SYSTEM_Kontakty.ID_Centraly=v_KONTAKTY_Nazev.ID " &
                "      LEFT JOIN       SYSTEM_Kontakty Sidlo with (nolock) ON SYSTEM_Kontakty.ID_Centraly=Sidlo.ID " &
                "      LEFT JOIN       a_Ciselnik a_Ciselnik_3 with (nolock) ON " &
                "       SYSTEM_Kontakty.Stat = a_Ciselnik_3.ID " &
                " WHERE isnull(SYSTEM_Kontakty.Je_Provozovna,0)=1  " &
                "		 AND isnull(SYSTEM_Kontakty.ID_Materska,-1) = -1  "

            ' Each filter wraps the whole query so far as derived table DTBL. Reusing the alias
            ' works because every nesting level has its own scope. Je_ve_vychozim_stavu adds no
            ' wrapper.
            Select Case iIDStav
                Case StavKarty.Je_ve_vychozim_stavu
                Case StavKarty.Platne
                    s = "SELECT * FROM (" & s & ") DTBL" & " WHERE isnull(Archivace,0)=0  "
                Case StavKarty.Pozastavene
                    ' Suspended means not archived and ID_Status equal to the numeric value of
                    ' StavKarty.Pozastavene, with null counted as 1. The & operator writes that
                    ' enum value into the SQL text as digits.
                    s = "SELECT * FROM (" & s & ") DTBL" & " WHERE isnull(Archivace,0)=0 AND isnull(ID_Status,1)=" & StavKarty.Pozastavene
                Case StavKarty.Archivovane
                    s = "SELECT * FROM (" & s & ") DTBL" & " WHERE isnull(Archivace,0)=1 "
            End Select

            ' Same wrapping for contact type, comparing Typ_Kontaktu (null counted as 0) with the
            ' enum member's numeric value. The default case still wraps the query, only without a
            ' WHERE.
            Select Case iIDPravniForma
                Case PravniForma.Je_ve_vychozim_stavu
                    s = "SELECT * FROM (" & s & ") DTBL "
                Case PravniForma.Firma
                    s = "SELECT * FROM (" & s & ") DTBL" & " WHERE isnull(Typ_Kontaktu,0)=" & PravniForma.Firma
                Case PravniForma.Fyzicka_osoba
                    s = "SELECT * FROM (" & s & ") DTBL" & " WHERE isnull(Typ_Kontaktu,0)=" & PravniForma.Fyzicka_osoba
                Case PravniForma.Pobocka
                    s = "SELECT * FROM (" & s & ") DTBL" & " WHERE isnull(Typ_Kontaktu,0)=" & PravniForma.Pobocka
                Case PravniForma.Nerozhodnuto
                    s = "SELECT * FROM (" & s & ") DTBL" & " WHERE isnull(Typ_Kontaktu,0)=" & PravniForma.Nerozhodnuto
            End Select

            ' ORDER BY is applied only on the outermost SELECT, since SQL Server rejects ORDER BY
            ' inside a derived table without TOP. Within one head and its branches, rows with
            ' equal SortLevel are ordered by street.
            s = "SELECT  * FROM (" & s & ") DTBL  ORDER BY SortLevel, Adresa_Ulice  "

            Grd.LoadData(s, True)

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub

#Region " Grid Konec"
    ''' <summary>
    ''' Inicializuje grid.
    ''' </summary>
    ''' <param name="sender">Objekt, který vyvolal událost.</param>
    ''' <param name="e">Data události.</param>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try

            ' A header click re-sorts the grid by that single column, which can separate branches
            ' from their head contact until the data is reloaded.
            e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
            e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
            e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]

            ' Columns 0 to 9 are hidden by position. In the SELECT list these are ID, IDStredisko,
            ' Level, SortLevel, ID_Status, Archivace, ID_Slozka, ID_Provereni, ID_Vlastnik and
            ' Typ_Kontaktu, so moving a column in Nacist shifts what gets hidden. ID and Level are
            ' still read from their hidden cells by the other handlers.
            Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(1).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(2).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(3).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(4).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(5).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(6).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(7).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(8).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(9).Hidden = True
            ' These four start hidden, but Adresa_Okres and Adresa_Kraj are set visible again
            ' further down, and the later setting is the one that holds.
            Grd.DisplayLayout.Bands(0).Columns("Poznamka_1").Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("Adresa_Okres").Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("Adresa_Kraj").Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("Zkratka_Dodavatele").Hidden = True


            Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").Header.Caption = "Odběratel"
            Grd.DisplayLayout.Bands(0).Columns("Zaradit_Jako").Header.Caption = "Zkratka"
            Grd.DisplayLayout.Bands(0).Columns("Adresa_Ulice").Header.Caption = "Ulice"
            Grd.DisplayLayout.Bands(0).Columns("Adresa_PSC").Header.Caption = "PSČ"
            Grd.DisplayLayout.Bands(0).Columns("Adresa_Mesto").Header.Caption = "Město"
            Grd.DisplayLayout.Bands(0).Columns("Adresa_Okres").Header.Caption = "Okres"
            Grd.DisplayLayout.Bands(0).Columns("Adresa_Kraj").Header.Caption = "Kraj"
            Grd.DisplayLayout.Bands(0).Columns("Adresa_Stat").Header.Caption = "Stát"
            Grd.DisplayLayout.Bands(0).Columns("ICO_Text").Header.Caption = "ICO"
            Grd.DisplayLayout.Bands(0).Columns("DIC_Text").Header.Caption = "DIC"
            Grd.DisplayLayout.Bands(0).Columns("Poznamka_1").Header.Caption = "Poznámka"
            Grd.DisplayLayout.Bands(0).Columns("DatumZavedeni").Header.Caption = "Zavedeno"
            Grd.DisplayLayout.Bands(0).Columns("GPSLon").Header.Caption = "GPS (Lon)"
            Grd.DisplayLayout.Bands(0).Columns("GPSLat").Header.Caption = "GPS (Lat)"

            ' ImgTyp, the icon column, is placed left of the name. The GPS columns get no explicit
            ' position here.
            Grd.DisplayLayout.Bands(0).Columns("ImgTyp").Header.VisiblePosition = 1
            Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").Header.VisiblePosition = 2
            Grd.DisplayLayout.Bands(0).Columns("Zaradit_Jako").Header.VisiblePosition = 3
            Grd.DisplayLayout.Bands(0).Columns("Adresa_Ulice").Header.VisiblePosition = 4
            Grd.DisplayLayout.Bands(0).Columns("Adresa_PSC").Header.VisiblePosition = 5
            Grd.DisplayLayout.Bands(0).Columns("Adresa_Mesto").Header.VisiblePosition = 6
            Grd.DisplayLayout.Bands(0).Columns("Adresa_Okres").Header.VisiblePosition = 7
            Grd.DisplayLayout.Bands(0).Columns("Adresa_Kraj").Header.VisiblePosition = 8
            Grd.DisplayLayout.Bands(0).Columns("Adresa_Stat").Header.VisiblePosition = 9
            Grd.DisplayLayout.Bands(0).Columns("ICO_Text").Header.VisiblePosition = 10
            Grd.DisplayLayout.Bands(0).Columns("DIC_Text").Header.VisiblePosition = 11
            Grd.DisplayLayout.Bands(0).Columns("Poznamka_1").Header.VisiblePosition = 12
            Grd.DisplayLayout.Bands(0).Columns("DatumZavedeni").Header.VisiblePosition = 13


            ' Net visibility after this block: name, street, postcode, town, district, region,
            ' state, ICO and both GPS columns show, while Zaradit_Jako, DIC_Text, Poznamka_1 and
            ' DatumZavedeni stay hidden.
            Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").Hidden = False
            Grd.DisplayLayout.Bands(0).Columns("Zaradit_Jako").Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("Adresa_Ulice").Hidden = False
            Grd.DisplayLayout.Bands(0).Columns("Adresa_PSC").Hidden = False
            Grd.DisplayLayout.Bands(0).Columns("Adresa_Mesto").Hidden = False
            Grd.DisplayLayout.Bands(0).Columns("Adresa_Okres").Hidden = False
            Grd.DisplayLayout.Bands(0).Columns("Adresa_Kraj").Hidden = False
            Grd.DisplayLayout.Bands(0).Columns("Adresa_Stat").Hidden = False
            Grd.DisplayLayout.Bands(0).Columns("ICO_Text").Hidden = False
            Grd.DisplayLayout.Bands(0).Columns("DIC_Text").Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("Poznamka_1").Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("DatumZavedeni").Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("GPSLon").Hidden = False
            Grd.DisplayLayout.Bands(0).Columns("GPSLat").Hidden = False


            ' ImgTyp holds an empty string and only shows the icon assigned in Grd_InitializeRow.
            ' It is therefore fixed at 25 pixels, unsortable, unfilterable and without caption.
            With e.Layout.Bands(0).Columns("ImgTyp")
                .Header.Caption = ""
                .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.None
                .Width = 25
                .LockedWidth = True
                .MaxWidth = 25
                .MinWidth = 25
                .CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
                .CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
            End With

            ' The date format only shows while DatumZavedeni is visible, and it is hidden above.
            Grd.DisplayLayout.Bands(0).Columns("DatumZavedeni").Format = "dd.MM.yyyy"
            Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").CellAppearance.FontData.Name = "Arial"
            Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").Width = 210
            Grd.DisplayLayout.Bands(0).Columns("Adresa_Ulice").Width = 180


        Catch ex As Exception
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)

        End Try
    End Sub


    ''' <summary>
    ''' Runs for each row as the grid initializes it and styles the row by its Level value.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            ' The three named appearances are created on the first row only. After that, Exists
            ' finds them in the layout's collection and every later row reuses the same objects.
            If Not Grd.DisplayLayout.Appearances.Exists("ApBranch") Then
                Dim apNew As New Infragistics.Win.Appearance("ApBranch")
                apNew.ForeColor = Color.FromArgb(100, 100, 100)
                apNew.BackColor = Color.White
                Grd.DisplayLayout.Appearances.Add(apNew)
            End If

            If Not Grd.DisplayLayout.Appearances.Exists("ApCellBranch") Then
                Dim apNew As New Infragistics.Win.Appearance("ApCellBranch")
                apNew.Image = My.Resources.arrow_state_blue_right
                Grd.DisplayLayout.Appearances.Add(apNew)
            End If

            If Not Grd.DisplayLayout.Appearances.Exists("ApCellHead") Then
                Dim apNew As New Infragistics.Win.Appearance("ApCellHead")
                apNew.Image = My.Resources.Contact_Card_Blue_Anonymous
                Grd.DisplayLayout.Appearances.Add(apNew)
            End If

            ' Level comes from the query. A value of 1 marks a branch, which gets grey text on
            ' white and the arrow icon; any other value gets only the contact-card icon. Any
            ' exception is caught and dropped without reporting, so the row keeps its default
            ' look.
            If e.Row.Cells("Level").Value = 1 Then
                e.Row.Appearance = Grd.DisplayLayout.Appearances("ApBranch")
                e.Row.Cells("ImgTyp").Appearance = Grd.DisplayLayout.Appearances("ApCellBranch")
            Else
                e.Row.Cells("ImgTyp").Appearance = Grd.DisplayLayout.Appearances("ApCellHead")


            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Edit and Delete read Selected.Rows(0), so they are enabled only while a row is selected.
    ''' SharedProps are shared by every instance of a tool key, so this covers both the toolbar and
    ''' the context menu. Grid key and mouse events and the Delete and Refresh tools call this.
    ''' </summary>
    Private Sub Set_Tlacitka()

        If Grd.Selected.Rows.Count > 0 Then
            'Editace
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
    ''' Errors from any tool action are reported through ErrorHandler.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try

            ' Dispatches by tool key; keys not listed here do nothing.
            Select Case e.Tool.Key
                Case "Add"
                    ' Opens a new record through Partner. This handler does not reload the grid
                    ' afterward, so a new contact appears only after Refresh.
                    Partner.GetNew.Add()

                Case "Edit"

                    ' Val turns the ID into a number, and a non-numeric value gives 0. Rows(0)
                    ' needs a selection, and Set_Tlacitka enables Edit only while a row is
                    ' selected.
                    Partner.GetNew.Open(Val(CType(Grd.Selected.Rows(0).Cells("ID").Value, Object)))

                Case "Delete"
                    ' Any answer other than Yes cancels the delete before Partner.Delete is
                    ' called.
                    If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit vybraný záznam?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub
                    Select Case Partner.Delete(Val(Grd.SelectedID), False)
                        Case Partner.DeleteResponse.OK
                            ' On success the row is removed only from the grid, with no second
                            ' prompt (False) and no reload. The buttons are then re-evaluated
                            ' because the selection is gone.
                            Grd.Selected.Rows(0).Delete(False)
                            Set_Tlacitka()
                        ' Each refusal shows a translated message. TranslateObject receives the
                        ' method name and a key, and the Czech text serves as the fallback.
                        Case Partner.DeleteResponse.DeleteError
                            Ixleza.Controls.UI.MsgboxTranslated(Ixleza.Controls.TSaver.TranslateObject(MethodBase.GetCurrentMethod.Name, "_Error", "Při odstranění záznamu došlo k chybě."), MsgBoxStyle.Information, Nothing, "")
                        Case Partner.DeleteResponse.UndeletableVazby
                            Ixleza.Controls.UI.MsgboxTranslated(Ixleza.Controls.TSaver.TranslateObject(MethodBase.GetCurrentMethod.Name, "Undeletable", "Záznam nelze odstranit protože se k němu vztahují vazby na dokumenty nebo karty zboží."), MsgBoxStyle.Information, Nothing, "")
                        Case Partner.DeleteResponse.UnderApprovationLevel
                            Ixleza.Controls.UI.MsgboxTranslated(Ixleza.Controls.TSaver.TranslateObject(MethodBase.GetCurrentMethod.Name, "NoApproved", "Pro odstranění záznamu nemáte dostatečné prověření."), MsgBoxStyle.Information, Nothing, "")
                        Case Partner.DeleteResponse.UnderAccessRightLevel
                            Ixleza.Controls.UI.MsgboxTranslated(Ixleza.Controls.TSaver.TranslateObject(MethodBase.GetCurrentMethod.Name, "NoRights", "Pro odstranění záznamu nemáte potřebné oprávnění."), MsgBoxStyle.Information, Nothing, "")
                    End Select

                Case "Export"
                    ' Export runs only when OveritOpravneni(156) returns True; otherwise this
                    ' handler returns without exporting.
                    If Not AccessRightManager.OveritOpravneni(156) Then
                        Exit Sub
                    End If
                    Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)
                Case "Refresh"
                    ' Reloads with the current filter fields, then re-evaluates Edit and Delete
                    ' for whatever selection remains.
                    Nacist()
                    Set_Tlacitka()
            End Select
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        End Try


    End Sub

    Private Sub Grd_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Dim iGr As Infragistics.Win.UltraWinGrid.UltraGrid = sender

        'Pokud se doubleklikne na plátnu gridu, neřeší se to
        Dim eh As Infragistics.Win.UIElement = iGr.DisplayLayout.UIElement.LastElementEntered
        ' LastElementEntered is the element the mouse last entered. If it is neither a row element
        ' nor inside one, for example a header or the empty grid area, the handler returns without
        ' opening anything.
        Dim rui As Infragistics.Win.UltraWinGrid.RowUIElement
        If TypeOf eh Is Infragistics.Win.UltraWinGrid.RowUIElement Then
            rui = CType(eh, Infragistics.Win.UltraWinGrid.RowUIElement)
        Else
            rui = CType(eh.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement)), Infragistics.Win.UltraWinGrid.RowUIElement)
            If rui Is Nothing Then Exit Sub
        End If

        Try

            ' The record opened is the first selected row. Errors are reported through ErrorHandler.
            Partner.GetNew.Open(Val(Grd.Selected.Rows(0).Cells("ID").Value))

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        End Try

    End Sub


#End Region

End Class
