' Shows one partner's contacts in a three-level grid, with fixed group rows for the headquarters,
' its branches and its persons, and handles adding, editing, deleting and dialling them. The
' public Nacist stores the partner ID, and the private Nacist runs four queries into one DataSet.
' Relations on ID_Parent hang each contact under its group row, and the result is bound to the
' grid. Set_Tlacitka turns toolbar buttons on or off from the selected row's band, and it runs
' after each load and each mouse or key release on the grid. Add, edit and delete go through a
' dialog or a database call, then reload through Nacist. Only headquarters rows can be edited or
' deleted.
Imports Core
Imports Core.SQL
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Core.NETCore


Public Class AX_Kontakty_Telefony_Full


    ''' <summary>
    ''' Partner whose contacts are shown. It stays -1 until the public Nacist sets it, and every
    ''' query filter, the add dialog and Add_Kontakt read it.
    ''' </summary>
    Dim iIDPartner As Integer = -1

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Stores the ID first so that later reloads after add, edit, delete or refresh call the
    ''' private Nacist and reuse the same partner.
    ''' </summary>
    Public Sub Nacist(ByVal IDPartner As Integer)
        iIDPartner = IDPartner
        Nacist()
    End Sub

    ''' <summary>
    ''' The grid's band keys come from the DataSet: TOPINFO is the root band (index 0), and the
    ''' child bands are keyed by the relation names SIDLO, PROVOZOVNY and OSOBY (indexes 1 to 3).
    ''' InitializeLayout, Set_Tlacitka and the edit, delete and call code all depend on these keys
    ''' and this order.
    ''' </summary>
    Private Sub Nacist()
        Dim StrSQL As String = ""
        Dim StrSQL_Sidlo As String = ""
        Dim StrSQL_Provo As String = ""
        Dim StrSQL_Osoby As String = ""
        Dim Da1 As SqlClient.SqlDataAdapter
        Dim Da2 As SqlClient.SqlDataAdapter
        Dim Da3 As SqlClient.SqlDataAdapter
        Dim Da4 As SqlClient.SqlDataAdapter

        ' Three constant rows with IDs 1, 2 and 3 act as group headers. Each child query hardcodes
        ' its ID_Parent to one of these values, so the relations place its rows under the matching
        ' header.
        StrSQL = " SELECT 1 as ID ,'' as Obr, 'Sídlo firmy' as Nazev " & _
                "       UNION SELECT 2 as ID ,'' as Obr, 'Provozovny' as Nazev " & _
                "       UNION SELECT 3 as ID ,'' as Obr, 'Osoby' as Nazev "

        ' Contacts stored on the partner itself. Kontakt becomes "Popis - ObsahKontaktu" when
        ' Popis is non-empty, for example Popis 'Office' and content '123' give 'Office - 123';
        ' otherwise it is just the content. The LEFT JOIN keeps contacts with no matching
        ' a_Ciselnik row, and their Typ is then NULL. Column order matters because
        ' InitializeLayout hides columns 0, 1, 2 and 4 by index.
        StrSQL_Sidlo = "SELECT " & _
                        "           SYSTEM_Kontakty_SeznamKontaktu.ID, " & _
                        "       1 as ID_Parent, " & _
                        "       SYSTEM_Kontakty_SeznamKontaktu.ObsahKontaktu_Unicode, " & _
                        "       '' as OBR , " & _
                        "       ISNULL(SYSTEM_Kontakty_SeznamKontaktu.TypKontaktuID,0) as TypKontaktuID, " & _
                        "       a_Ciselnik.Val_1 as Typ, " & _
                        "       CASE WHEN LEN(ISNULL(SYSTEM_Kontakty_SeznamKontaktu.Popis,'')) > 0 THEN " & _
                        " SYSTEM_Kontakty_SeznamKontaktu.Popis + ' - ' + SYSTEM_Kontakty_SeznamKontaktu.ObsahKontaktu " & _
                        "ELSE SYSTEM_Kontakty_SeznamKontaktu.ObsahKontaktu END as Kontakt, " & _
                        "       SYSTEM_Kontakty_SeznamKontaktu.KontaktID as IDZakaznik " & _
                        "FROM   SYSTEM_Kontakty_SeznamKontaktu " & _
                        "       LEFT JOIN " & _
                        "        a_Ciselnik " & _
                        "       ON  a_Ciselnik.ID = SYSTEM_Kontakty_SeznamKontaktu.TypKontaktuID " & _
                        " WHERE  KontaktID=" & iIDPartner & " ORDER BY Typ DESC  "


        ' Contacts of branch records, meaning SYSTEM_Kontakty rows whose ID_Centraly is this
        ' partner and whose JE_Provozovna is 1. IDZakaznik here is the branch's own ID, not the
        ' partner's, so a call placed from this group passes the branch ID. The extra Provozovna
        ' column sits after TypKontaktuID, so the index-hidden columns 0 to 4 still match the
        ' other queries.
        StrSQL_Provo = "SELECT " & _
                      "      SYSTEM_Kontakty_SeznamKontaktu.ID, " & _
                      "       2 as ID_Parent, " & _
                      "       SYSTEM_Kontakty_SeznamKontaktu.ObsahKontaktu_Unicode, " & _
                      "       '' as OBR , " & _
                      "       ISNULL(SYSTEM_Kontakty_SeznamKontaktu.TypKontaktuID,0) as TypKontaktuID, " & _
                      "       SYSTEM_Kontakty.NazevFirmy + ',' + Ulice + ',' + Mesto as Provozovna , " & _
                      "       a_Ciselnik.Val_1 as Typ, " & _
                      "       CASE WHEN LEN(ISNULL(SYSTEM_Kontakty_SeznamKontaktu.Popis,'')) > 0 THEN " & _
                      " SYSTEM_Kontakty_SeznamKontaktu.Popis + ' - ' + SYSTEM_Kontakty_SeznamKontaktu.ObsahKontaktu " & _
                      "ELSE SYSTEM_Kontakty_SeznamKontaktu.ObsahKontaktu END as Kontakt, " & _
                      "       SYSTEM_Kontakty.ID as IDZakaznik " & _
                      "FROM   SYSTEM_Kontakty_SeznamKontaktu " & _
                      "       INNER JOIN " & _
                      "       SYSTEM_Kontakty " & _
                      "       ON  SYSTEM_Kontakty_SeznamKontaktu.KontaktID=SYSTEM_Kontakty.ID " & _
                      "       LEFT JOIN " & _
                      "        a_Ciselnik " & _
                      "       ON  a_Ciselnik.ID = SYSTEM_Kontakty_SeznamKontaktu.TypKontaktuID " & _
                      " WHERE  SYSTEM_Kontakty.ID_Centraly=" & iIDPartner & " AND SYSTEM_Kontakty.JE_Provozovna=1" & _
                      " ORDER BY SYSTEM_Kontakty.NazevFirmy "

        ' Contacts of the partner's persons, joined through OsobaID. The display name replaces
        ' NULL parts with empty strings and trims only the left side. For example, no titles,
        ' Jmeno 'A' and Prijmeni 'B' give ' A B ', which becomes 'A B ' with its trailing space
        ' kept. Rows are ordered by that same expression, and IDZakaznik is the partner ID taken
        ' from ID_Kontakt.
        StrSQL_Osoby = "SELECT " & _
                     "      SYSTEM_Kontakty_Osoby_SeznamKontaktu.ID, " & _
                     "       3 as ID_Parent, " & _
                     "       SYSTEM_Kontakty_Osoby_SeznamKontaktu.ObsahKontaktu_Unicode, " & _
                     "       '' as OBR , " & _
                     "       ISNULL(SYSTEM_Kontakty_Osoby_SeznamKontaktu.TypKontaktuID,0) as TypKontaktuID, " & _
                     "       LTRIM(ISNULL(SYSTEM_Kontakty_Osoby.TitulPred, N'') + N' ' + ISNULL(SYSTEM_Kontakty_Osoby.Jmeno,'') + ' ' + ISNULL(SYSTEM_Kontakty_Osoby.Prijmeni, '') + ' ' + ISNULL(SYSTEM_Kontakty_Osoby.TitulZa, '')) as Osoba , " & _
                     "       a_Ciselnik.Val_1 as Typ, " & _
                     "       CASE WHEN LEN(ISNULL(SYSTEM_Kontakty_Osoby_SeznamKontaktu.Popis,'')) > 0 THEN " & _
                     " SYSTEM_Kontakty_Osoby_SeznamKontaktu.Popis + ' - ' + SYSTEM_Kontakty_Osoby_SeznamKontaktu.ObsahKontaktu " & _
                     "ELSE SYSTEM_Kontakty_Osoby_SeznamKontaktu.ObsahKontaktu END as Kontakt, " & _
                     "       SYSTEM_Kontakty_Osoby.ID_Kontakt as IDZakaznik " & _
                     "FROM   SYSTEM_Kontakty_Osoby_SeznamKontaktu " & _
                     "       INNER JOIN " & _
                     "       SYSTEM_Kontakty_Osoby " & _
                     "       ON  SYSTEM_Kontakty_Osoby_SeznamKontaktu.OsobaID=SYSTEM_Kontakty_Osoby.ID " & _
                     "       LEFT JOIN " & _
                     "        a_Ciselnik " & _
                     "       ON  a_Ciselnik.ID = SYSTEM_Kontakty_Osoby_SeznamKontaktu.TypKontaktuID " & _
                     " WHERE  SYSTEM_Kontakty_Osoby.ID_Kontakt=" & iIDPartner & _
                     " ORDER BY LTRIM(ISNULL(SYSTEM_Kontakty_Osoby.TitulPred, N'') + N' ' + ISNULL(SYSTEM_Kontakty_Osoby.Jmeno,'') + ' ' + ISNULL(SYSTEM_Kontakty_Osoby.Prijmeni, '') + ' ' + ISNULL(SYSTEM_Kontakty_Osoby.TitulZa, ''))"

        Try
            Dim ds As New DataSet()
            ' All four adapters share NETCore.Database.Connection. Fill opens a closed connection
            ' for its own call and closes it again.
            Da1 = New SqlClient.SqlDataAdapter(StrSQL, NETCore.Database.Connection)
            Da2 = New SqlClient.SqlDataAdapter(StrSQL_Sidlo, NETCore.Database.Connection)
            Da3 = New SqlClient.SqlDataAdapter(StrSQL_Provo, NETCore.Database.Connection)
            Da4 = New SqlClient.SqlDataAdapter(StrSQL_Osoby, NETCore.Database.Connection)

            Da1.Fill(ds, "TOPINFO")
            Da2.Fill(ds, "SIDLO")
            Da3.Fill(ds, "PROVOZOVNY")
            Da4.Fill(ds, "OSOBY")

            'Relace mezi tabulkami
            ds.Relations.Add("SIDLO", ds.Tables("TOPINFO").Columns("ID"), ds.Tables("SIDLO").Columns("ID_Parent"))
            ds.Relations.Add("PROVOZOVNY", ds.Tables("TOPINFO").Columns("ID"), ds.Tables("PROVOZOVNY").Columns("ID_Parent"))
            ds.Relations.Add("OSOBY", ds.Tables("TOPINFO").Columns("ID"), ds.Tables("OSOBY").Columns("ID_Parent"))

            ' Binding with TOPINFO as the data member makes it band 0. If any Fill or relation
            ' step throws, the Catch skips this binding and the grid keeps whatever it showed
            ' before.
            Grd.SetDataBinding(ds, "TOPINFO")

            ' Expands the three header rows and everything beneath them. The constant TOPINFO
            ' query always yields exactly these three rows, so indexes 0 to 2 exist after a
            ' successful load.
            Grd.Rows(0).ExpandAll()
            Grd.Rows(1).ExpandAll()
            Grd.Rows(2).ExpandAll()

            ' Releases each adapter through the shared database helper once the data is in the
            ' DataSet.
            NETCore.Database.Close(Da1)
            NETCore.Database.Close(Da2)
            NETCore.Database.Close(Da3)
            NETCore.Database.Close(Da4)
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

        ' Sits outside the Try, so button states are recomputed even when loading failed.
        Set_Tlacitka()

    End Sub


    ''' <summary>
    ''' Runs when the data source is bound. Band indexes 0 to 3 follow TOPINFO, SIDLO, PROVOZOVNY
    ''' and OSOBY. In every child band, columns 0, 1, 2 and 4 are ID, ID_Parent,
    ''' ObsahKontaktu_Unicode and TypKontaktuID, so these stay hidden while index 3 (OBR) stays
    ''' visible.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.Override.CellClickAction = UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = UltraWinGrid.SelectType.Single
        e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
        Dim i As Integer

        ' Starts at band 1, so only the child bands lose their indentation and their rows line up
        ' under the header rows.
        Dim f As Int32 = 1
        For i = f To e.Layout.Bands.Count - 1
            e.Layout.Bands(i).Indentation = 0
        Next

        'TOPINFO
        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns(1).Hidden = True
        e.Layout.Bands(0).Columns("Obr").Width = 35
        e.Layout.Bands(0).Columns("nazev").CellAppearance.TextHAlign = HAlign.Left
        e.Layout.Bands(0).Columns("nazev").CellAppearance.FontData.Bold = DefaultableBoolean.True
        e.Layout.Bands(0).Columns("nazev").CellAppearance.ForeColor = Color.DimGray
        e.Layout.Bands(0).ColHeadersVisible = False

        'SIDLO
        e.Layout.Bands(1).Columns(0).Hidden = True
        ' The hidden ID and ObsahKontaktu_Unicode values remain in the row cells, where edit,
        ' delete and MakeCall read them by name.
        e.Layout.Bands(1).Columns(1).Hidden = True
        e.Layout.Bands(1).Columns(2).Hidden = True
        e.Layout.Bands(1).Columns(4).Hidden = True
        e.Layout.Bands(1).Columns("IDZakaznik").Hidden = True
        ' Moves the blank image column to visible position 1 in the headquarters band; the persons
        ' band below does not do this.
        e.Layout.Bands(1).Columns("Obr").Header.VisiblePosition = 1
        e.Layout.Bands(1).Columns("Obr").Width = 30
        e.Layout.Bands(1).Columns("Kontakt").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(1).ColHeadersVisible = False


        'PROVOZOVNY
        e.Layout.Bands(2).Columns(0).Hidden = True
        e.Layout.Bands(2).Columns(1).Hidden = True
        e.Layout.Bands(2).Columns(2).Hidden = True
        e.Layout.Bands(2).Columns(4).Hidden = True
        e.Layout.Bands(2).Columns("IDZakaznik").Hidden = True
        e.Layout.Bands(2).Columns("Obr").Header.VisiblePosition = 1
        e.Layout.Bands(2).Columns("Obr").Width = 30
        e.Layout.Bands(2).Columns("Kontakt").CellAppearance.TextHAlign = HAlign.Right

        ' Splits the grid's current width between Typ and Kontakt in a 1 to 2 ratio, for example
        ' 600 pixels gives 200 and 400. The Double result is rounded when assigned to Width, and
        ' ResizeAllColumns then scales all columns to fit.
        e.Layout.Bands(2).Columns("Typ").Width = (Grd.Width / 3) * 1
        e.Layout.Bands(2).Columns("Kontakt").Width = (Grd.Width / 3) * 2
        e.Layout.Bands(2).ColHeadersVisible = False

        'OSOBY

        e.Layout.Bands(3).Columns(0).Hidden = True
        e.Layout.Bands(3).Columns(1).Hidden = True
        e.Layout.Bands(3).Columns(2).Hidden = True
        e.Layout.Bands(3).Columns(4).Hidden = True
        e.Layout.Bands(3).Columns("IDZakaznik").Hidden = True
        e.Layout.Bands(3).Columns("Obr").Width = 30
        e.Layout.Bands(3).Columns("Kontakt").CellAppearance.TextHAlign = HAlign.Right


        ' Uses the same 1 to 2 width split as the branches band, based on the grid width when the
        ' layout is initialized.
        e.Layout.Bands(3).Columns("Typ").Width = (Grd.Width / 3) * 1
        e.Layout.Bands(3).Columns("Kontakt").Width = (Grd.Width / 3) * 2
        e.Layout.Bands(3).ColHeadersVisible = False
        e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns

    End Sub

    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try

        Catch ex As Exception

        End Try

        Select Case e.Row.Band.Key
            Case "SIDLO"
            Case "PROVOZOVNY"
            Case "OSOBY"
            Case "TOPINFO"
        End Select


    End Sub

    ''' <summary>
    ''' Mouse and keyboard can both change the selection, so both recompute the toolbar.
    ''' </summary>
    Private Sub grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub

    Private Sub grd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyUp
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' With no selection, Edit, Delete and MakeCall are all off. Otherwise only the first selected
    ''' row's band counts: Edit and Delete are on only for SIDLO, matching the SIDLO-only guards in
    ''' Edit_Konatkt and Delete_Konatkt. MakeCall follows the same PBX rule in every band, including
    ''' header rows, which the ToolClick handler then ignores.
    ''' </summary>
    Private Sub Set_Tlacitka()

        If Grd.Selected.Rows.Count = 0 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("MakeCall").SharedProps.Enabled = False
            Exit Sub
        End If

        Select Case Grd.Selected.Rows.Item(0).Band.Key
            Case "TOPINFO"
                UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
                ' MakeCall needs a current user line above -1 and a PBX interface type of 3 or 4;
                ' any other combination leaves it disabled.
                If PBX.UI.CurrentUserLine > -1 Then
                    If Setting.SettingForPBX.UsedPBXInterfaceType = 3 Or Setting.SettingForPBX.UsedPBXInterfaceType = 4 Then UltraToolbarsManager1.Tools("MakeCall").SharedProps.Enabled = True Else UltraToolbarsManager1.Tools("MakeCall").SharedProps.Enabled = False
                Else
                    UltraToolbarsManager1.Tools("MakeCall").SharedProps.Enabled = False
                End If

            Case "SIDLO"
                UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
                If PBX.UI.CurrentUserLine > -1 Then
                    If Setting.SettingForPBX.UsedPBXInterfaceType = 3 Or Setting.SettingForPBX.UsedPBXInterfaceType = 4 Then UltraToolbarsManager1.Tools("MakeCall").SharedProps.Enabled = True Else UltraToolbarsManager1.Tools("MakeCall").SharedProps.Enabled = False
                Else
                    UltraToolbarsManager1.Tools("MakeCall").SharedProps.Enabled = False
                End If

            Case "PROVOZOVNY"
                UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
                If PBX.UI.CurrentUserLine > -1 Then
                    If Setting.SettingForPBX.UsedPBXInterfaceType = 3 Or Setting.SettingForPBX.UsedPBXInterfaceType = 4 Then UltraToolbarsManager1.Tools("MakeCall").SharedProps.Enabled = True Else UltraToolbarsManager1.Tools("MakeCall").SharedProps.Enabled = False
                Else
                    UltraToolbarsManager1.Tools("MakeCall").SharedProps.Enabled = False
                End If

            Case "OSOBY"
                UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False

                If PBX.UI.CurrentUserLine > -1 Then
                    If Setting.SettingForPBX.UsedPBXInterfaceType = 3 Or Setting.SettingForPBX.UsedPBXInterfaceType = 4 Then UltraToolbarsManager1.Tools("MakeCall").SharedProps.Enabled = True Else UltraToolbarsManager1.Tools("MakeCall").SharedProps.Enabled = False
                Else
                    UltraToolbarsManager1.Tools("MakeCall").SharedProps.Enabled = False
                End If

        End Select
    End Sub

    Private Sub mn_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Add_Konatkt()
    End Sub

    Private Sub mn_edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Edit_Konatkt()
    End Sub

    Private Sub mn_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Delete_Konatkt()
    End Sub

    ''' <summary>
    ''' Resolves the element under the pointer up to its row. A double-click on a header or empty
    ''' area finds no row and does nothing, and Edit_Konatkt still ignores rows outside SIDLO.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Dim grid As UltraGrid = CType(sender, UltraGrid)

        Dim element As UIElement = grid.DisplayLayout.UIElement.LastElementEntered
        Dim row As RowUIElement

        If TypeOf element Is RowUIElement Then
            row = CType(element, RowUIElement)
        Else
            row = CType(element.GetAncestor(GetType(RowUIElement)), RowUIElement)

            If row Is Nothing Then
                Exit Sub
            End If
        End If

        Try
            If Grd.Selected.Rows.Count = 1 Then
                Edit_Konatkt()
            End If
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub

    ''' <summary>
    ''' Adds a contact for the current partner without a dialog. Empty or whitespace-only text is
    ''' ignored, and the grid is not reloaded, so the new row appears only after the next Nacist.
    ''' </summary>
    Public Sub Add_Kontakt(ByVal ID_Typ As Integer, ByVal Kontakt As String)
        If Trim(Kontakt) = "" Then Exit Sub
        NETCore.Partneri.Partner.AddKontakt(iIDPartner, Kontakt, ID_Typ)
    End Sub

    ''' <summary>
    ''' Reserves a new record ID before the dialog opens and passes True along with the partner ID.
    ''' The grid reloads only when the dialog returns OK, so a cancelled dialog leaves the display
    ''' as it was.
    ''' </summary>
    Public Sub Add_Konatkt()
        Dim AddForm As New Add_Kontakt(NETCore.Database.NewID("SYSTEM_Kontakty_SeznamKontaktu"), iIDPartner, -1, AX_Kontakty_Telefony.cnt_TypKarty.cnt_KartaFirmy, True)
        If AddForm.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            Nacist()
        End If
    End Sub

    ''' <summary>
    ''' Expects at least one selected row; Set_Tlacitka keeps Edit disabled otherwise. The selected
    ''' ID is saved before the dialog because Nacist rebinds the grid. Afterwards the row with that
    ''' ID under the first header's SIDLO child band is reselected, and if no row matches, nothing
    ''' ends up selected.
    ''' </summary>
    Public Sub Edit_Konatkt()
        If Grd.Selected.Rows.Item(0).Band.Key <> "SIDLO" Then Exit Sub
        Dim rad As Integer = Val(Grd.Selected.Rows.Item(0).Cells("ID").Value)
        Dim AddForm As New Add_Kontakt(Grd.SelectedID, iIDPartner, -1, AX_Kontakty_Telefony.cnt_TypKarty.cnt_KartaFirmy, False)
        If AddForm.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            Nacist()
            For Each r As UltraGridRow In Grd.Rows(0).ChildBands("SIDLO").Rows
                If Val(r.Cells("ID").Value) = rad Then r.Selected = True
            Next
        End If
    End Sub

    ''' <summary>
    ''' Works only on headquarters rows, deleting by the hidden ID cell. The grid reloads only when
    ''' DeleteRecord returns True.
    ''' </summary>
    Public Sub Delete_Konatkt()

        If Grd.Selected.Rows.Item(0).Band.Key <> "SIDLO" Then Exit Sub
        If NETCore.Database.DeleteRecord("SYSTEM_Kontakty_SeznamKontaktu", Val(Grd.Selected.Rows.Item(0).Cells("ID").Value), True, "") = True Then
            Nacist()
        End If
    End Sub

    Private Sub ToolKontakty_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs)
        Select Case e.Button.Name
            Case "Add"
                Add_Konatkt()
            Case "Open"
                Edit_Konatkt()
            Case "Delete"
                Delete_Konatkt()
        End Select
    End Sub

    ''' <summary>
    ''' Add, Edit, Delete and Aktualizovat all end in a reload through Nacist when they change data.
    ''' Export passes the grid as currently shown.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Dim Kontakt As String
        Select Case e.Tool.Key
            Case "Add"
                Add_Konatkt()
            Case "Edit"
                Edit_Konatkt()
            Case "Delete"
                Delete_Konatkt()
            Case "Export"
                NETCore.Exporting.DataExporter.ExportGrid(Grd)
            Case "Aktualizovat"
                Nacist()
            Case "MakeCall"
                If Grd.Selected.Rows.Item(0).Band.Key = "TOPINFO" Then Exit Sub
                ' Dials the stored ObsahKontaktu_Unicode value, not the combined Kontakt label, so
                ' the description prefix is never sent.
                Kontakt = Grd.Selected.Rows.Item(0).Cells("ObsahKontaktu_Unicode").Value
                If Kontakt.Length > 0 Then  'automaticky zavolani z cisleniku
                    ' Appending "" turns a DBNull IDZakaznik into an empty string, which Val reads
                    ' as 0. A filled value such as 42 passes 42, and for branch rows that value is
                    ' the branch ID.
                    PBX.UI.RequestDialNumber(PBX.UI.CurrentUserLine, Kontakt, Val(Grd.Selected.Rows.Item(0).Cells("IDZakaznik").Value & ""))
                End If
        End Select
    End Sub
End Class
