' A user control that lists the items of one return document in a grid and lets the user add,
' edit, delete and mark them as received, and open the documents linked to an item. The host first
' stores the return, contact and recipient IDs through the four-argument Nacist, then the
' parameterless Nacist builds the SQL query for that return ID, passes it through the caption
' sublist and loads the grid. Grid layout and row events format columns and draw status icons,
' while Set_Tlacitka enables toolbar buttons from the current selection. After a change, OnEdit
' reports the new row count; OnAdd lets the host veto adding.
Imports Core
Imports Core.NETCore
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Public Class Synaptic_Vracenky_Polozky

    ''' <summary>
    ''' Raised with Grd.Rows.Count after a successful add or delete, and after every Edit dialog
    ''' whether or not it was confirmed, so the host sees the item count as it stands after the
    ''' reload.
    ''' </summary>
    Public Event OnEdit(ByVal ItemsCount As Integer)

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.IxlezaCaptionSublist1.AddSearchColumn("Poznámka", "Poznamka")
        ' The second argument of each search column is a column alias from the query built in
        ' Nacist, so renaming an alias there means changing it here too.
        Me.IxlezaCaptionSublist1.AddSearchColumn("Skladové číslo", "CisloProduktu")
        Me.IxlezaCaptionSublist1.AddSearchColumn("Číslo skupiny (kat. číslo)", "CisloSkupiny")

        Me.IxlezaCaptionSublist1.GridLayout.HiddenColumns = "ID_Doklad,ID_Polozka,ID_Doklad_Polozka,ID_Posouzeni,ID_Reseni,ID_Dobropis,ID_Kontakt,ID_Stav,"

    End Sub

    ''' <summary>
    ''' The three IDs start at -1 until the host sets them, so calling Nacist or Add before that
    ''' queries and creates items for return ID -1.
    ''' </summary>
    Dim iIDVracenka As Integer = -1
    Dim iIDKontakt As Integer = -1
    Dim iIDPrijemce As Integer = -1

    ''' <summary>
    ''' With SetOnly True the IDs are only stored and the grid is left as it is, letting the host
    ''' load later; with False the grid is reloaded at once from the new return ID.
    ''' </summary>
    Public Overloads Sub Nacist(ByVal IDVracenka As Integer, ByVal IDKontakt As Integer, ByVal IDPrijemce As Integer, ByVal SetOnly As Boolean)


        iIDKontakt = IDKontakt
        iIDVracenka = IDVracenka
        iIDPrijemce = IDPrijemce

        If SetOnly = False Then Nacist()

    End Sub

    ''' <summary>
    ''' Reloads the grid for the stored return ID; it is called after every add, delete, received
    ''' mark, refresh and search, and after edits confirmed with OK.
    ''' </summary>
    Public Overloads Sub Nacist()

        Try

            ' The empty-string columns IcoFinished, V, D and P carry no data and exist only as
            ' cells for the icons set in Grd_InitializeRow. LEFT JOINs keep an item even when its
            ' product, group, name, reason or supplier row is missing. The CASE expressions turn
            ' codes into text, e.g. ID_Posouzeni 3 gives 'Na kulanc' and ID_Reseni 6 gives
            ' 'Odkup'; any other value, NULL included, gives 'Nerozhodnuto'. The return ID is an
            ' Integer, so it is concatenated as digits.
            Dim SQL As String = "SELECT			" & _
                                "VRACENKY.ID as ID_Vracenka, 						" & _
                                "VRACENKY_Polozky.ID as ID_Polozka, 						" & _
                                "VRACENKY_Polozky.STAV_IDStav as IDStav, 						" & _
                                "VRACENKY_Polozky.ID_Produkt, 						" & _
                                "VRACENKY_Polozky.ID_Skupina, 						" & _
                                "VRACENKY_Polozky.Poznamka, 						" & _
                                "VRACENKY_Polozky.ID_Doklad, 						" & _
                                "VRACENKY_Polozky.ID_Vydejka, 						" & _
                                "VRACENKY_Polozky.ID_Prijemka, 						" & _
                                "VRACENKY_Polozky.RS_Dobropis_ID, 						" & _
                                "VRACENKY.Cislo, 						" & _
                                "'' as IcoFinished, 						" & _
                                "'' as V, 						" & _
                                "'' as D, 						" & _
                                "'' as P, 						" & _
                                "Produkty.Kod_Zbozi as CisloProduktu, 						" & _
                                "Skupiny.Kod_Zbozi as CisloSkupiny, 						" & _
                                "Dodavatele.JeDodavatel_Zkratka as Dodavatel, 						" & _
                                "Skupiny.TecDoc_BrandName as Vyrobce, 						" & _
                                "SKLAD_CIS_Nazvy.Nazev, 						" & _
                                "VRACENKY_Polozky.Mnozstvi, 						" & _
                                "VRACENKY_Polozky.DT_PrijetiZbozi,                        " & _
                                "Skupiny.IdentifA,                        " & _
                                "Skupiny.IdentifB,                        " & _
                                "Skupiny.IdentifC, 						" & _
                                "DuvodyVraceni.Val_1 as DuvodVraceni, 						" & _
                                "CASE 						" & _
                                "WHEN ID_Posouzeni = " & 1 & " THEN 'Uznano' 						" & _
                                "WHEN ID_Posouzeni=" & 3 & " THEN 'Na kulanc' 						" & _
                                "WHEN ID_Posouzeni=" & 2 & " THEN 'Neuznáno' 						" & _
                                "ELSE 'Nerozhodnuto' END as Posouzeni, 						" & _
                                "CASE 						" & _
                                "WHEN ID_Reseni =" & 1 & " THEN 'Vrácení' 						" & _
                                "WHEN ID_Reseni =" & 6 & " THEN 'Odkup' 						" & _
                                "WHEN ID_Reseni =" & 5 & " THEN 'Storno prodeje' 						" & _
                                "WHEN ID_Reseni =" & 4 & " THEN 'Vrácení odběrateli' 						" & _
                                "ELSE 'Nerozhodnuto' 						" & _
                                "END as Reseni " & _
        "FROM				VRACENKY_Polozky 						" & _
        "Left Join 						VRACENKY ON VRACENKY.ID=VRACENKY_Polozky.ID_Vracenka  						" & _
            "Left Join 						SKLAD_Produkty Skupiny ON Skupiny.ID = VRACENKY_Polozky.ID_Skupina  						" & _
            "Left Join 						SKLAD_Produkty Produkty ON Produkty.ID = VRACENKY_Polozky.ID_Produkt  						" & _
            "Left Join 						SKLAD_CIS_Nazvy ON Skupiny.ID_Nazev = SKLAD_CIS_Nazvy.ID  						" & _
            "Left Join 						a_Ciselnik DuvodyVraceni ON DuvodyVraceni.ID= VRACENKY_Polozky.ID_DuvodVraceni  						" & _
            "Left Join 						SYSTEM_Kontakty Dodavatele ON Dodavatele.ID= Produkty.ID_Dodavatel WHERE			VRACENKY_Polozky.ID_Vracenka=" & iIDVracenka & "  "

            ' The query text returned by the caption sublist replaces the base query before it is
            ' loaded.
            SQL = IxlezaCaptionSublist1.SQL_GetTextQry(SQL)
            ' Wrapping the query in a derived table lets ORDER BY apply to whatever text came back
            ' from the sublist, listing the highest ID_Polozka first.
            SQL = "SELECT * FROM (" & SQL & ") DTBL ORDER BY ID_Polozka Desc "

            Grd.LoadData(SQL, True)


        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            ' Runs after a failed load as well, so the toolbar always matches the grid's selection
            ' after Nacist.
            Set_Tlacitka()
        End Try

    End Sub

    ''' <summary>
    ''' The first eleven columns are hidden by position, not name: in query order they are
    ''' ID_Vracenka, ID_Polozka, IDStav, ID_Produkt, ID_Skupina, Poznamka, ID_Doklad, ID_Vydejka,
    ''' ID_Prijemka, RS_Dobropis_ID and Cislo, so adding or moving a field in the SELECT list
    ''' changes which columns disappear.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout

        Try
            e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns


            With e.Layout.Bands(0)

                'Schování sloupců
                .Columns(0).Hidden = True
                .Columns(1).Hidden = True
                .Columns(2).Hidden = True
                .Columns(3).Hidden = True
                .Columns(4).Hidden = True
                .Columns(5).Hidden = True
                .Columns(6).Hidden = True
                .Columns(7).Hidden = True
                .Columns(8).Hidden = True
                .Columns(9).Hidden = True
                .Columns(10).Hidden = True
                .Columns("CisloProduktu").Hidden = True
                .Columns("IdentifA").Hidden = True
                .Columns("IdentifB").Hidden = True
                .Columns("IdentifC").Hidden = True


                ' The four icon columns are pinned at 15 pixels with no auto size and no row
                ' filtering because they hold only an image and an empty string.
                .Columns("IcoFinished").Width = 15
                .Columns("IcoFinished").LockedWidth = True
                .Columns("IcoFinished").AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.None

                .Columns("IcoFinished").AllowRowFiltering = DefaultableBoolean.False
                .Columns("IcoFinished").Header.Caption = ""

                .Columns("V").Width = 15
                .Columns("V").LockedWidth = True
                .Columns("V").AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.None
                .Columns("V").AllowRowFiltering = DefaultableBoolean.False

                .Columns("P").Width = 15
                .Columns("P").LockedWidth = True
                .Columns("P").AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.None
                .Columns("P").AllowRowFiltering = DefaultableBoolean.False

                .Columns("D").Width = 15
                .Columns("D").LockedWidth = True
                .Columns("D").AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.None
                .Columns("D").AllowRowFiltering = DefaultableBoolean.False

                .Columns("CisloProduktu").Header.Caption = "Skladové" & vbNewLine & "číslo"
                .Columns("CisloSkupiny").Header.Caption = "Číslo skupiny" & vbNewLine & "Kat. číslo"
                .Columns("Dodavatel").Header.Caption = "Dodavatel" & vbNewLine & "(zkratka)"
                .Columns("Vyrobce").Header.Caption = "Výrobce"
                .Columns("Nazev").Header.Caption = "Název položky"
                .Columns("Mnozstvi").Header.Caption = "Množství"
                .Columns("DT_PrijetiZbozi").Header.Caption = "Datum" & vbNewLine & "přijetí zboží"
                .Columns("Reseni").Header.Caption = "Způsob" & vbNewLine & "řešení"
                .Columns("Posouzeni").Header.Caption = "Posouzení"
                .Columns("DuvodVraceni").Header.Caption = "Důvod" & vbNewLine & "vrácení"

                .Columns("IdentifA").Header.Caption = "I1"
                .Columns("IdentifB").Header.Caption = "I2"
                .Columns("IdentifC").Header.Caption = "I3"

                .Columns("CisloSkupiny").CellAppearance.TextHAlign = HAlign.Left
                .Columns("Vyrobce").CellAppearance.TextHAlign = HAlign.Left
                .Columns("Nazev").CellAppearance.TextHAlign = HAlign.Left
                .Columns("Mnozstvi").CellAppearance.TextHAlign = HAlign.Right
                .Columns("Reseni").CellAppearance.TextHAlign = HAlign.Left
                .Columns("Posouzeni").CellAppearance.TextHAlign = HAlign.Left
                .Columns("DuvodVraceni").CellAppearance.TextHAlign = HAlign.Left

                .Columns("IdentifA").CellAppearance.TextHAlign = HAlign.Right
                .Columns("IdentifB").CellAppearance.TextHAlign = HAlign.Right
                .Columns("IdentifC").CellAppearance.TextHAlign = HAlign.Right

                .Columns("CisloSkupiny").CellAppearance.FontData.Bold = DefaultableBoolean.True
                .Columns("Mnozstvi").CellAppearance.FontData.Bold = DefaultableBoolean.True

                ' A quantity of 3 shows as 3.00 and 0.5 as 0.50; the identifier columns use the
                ' same two-decimal format.
                .Columns("Mnozstvi").Format = "#0.00"
                .Columns("IdentifA").Format = "#0.00"
                .Columns("IdentifB").Format = "#0.00"
                .Columns("IdentifC").Format = "#0.00"

                .Columns("CisloProduktu").Width = 100
                .Columns("CisloSkupiny").Width = 100
                .Columns("Dodavatel").Width = 60
                .Columns("Vyrobce").Width = 80
                .Columns("Nazev").Width = 150
                .Columns("DT_PrijetiZbozi").Width = 60
                .Columns("Mnozstvi").Width = 50
                .Columns("Reseni").Width = 85
                .Columns("Posouzeni").Width = 85
                .Columns("DuvodVraceni").Width = 120

            End With

            'preview
            e.Layout.Bands(0).AutoPreviewField = "Poznamka"
            ' Poznamka is hidden by index above but still shown as up to five lines of grey
            ' preview text under each row.
            e.Layout.Bands(0).AutoPreviewEnabled = True
            e.Layout.Bands(0).AutoPreviewMaxLines = 5
            e.Layout.Bands(0).AutoPreviewIndentation = 25
            e.Layout.Bands(0).Override.RowPreviewAppearance.ForeColor = Color.DarkGray
            e.Layout.Bands(0).Override.RowPreviewAppearance.BackColor = Color.White

            ' The saved appearance is loaded under this key after all the defaults above have been
            ' set.
            Me.IxlezaCaptionSublist1.GridLayout.LoadVzhled(Me.Grd, "VRATKY_POLOZLY_V7_1_206")

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try

    End Sub

    ''' <summary>
    ''' The OK and CLOSED appearances are created once in the grid's shared collection on the first
    ''' row and then reused by every later row.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try

            If Not Grd.DisplayLayout.Appearances.Exists("OK") Then
                With Grd.DisplayLayout.Appearances.Add("OK")

                    .Image = My.Resources.Resources.ok_16_2
                    .ImageHAlign = HAlign.Center
                    .ImageVAlign = VAlign.Middle
                End With
            End If

            If Not Grd.DisplayLayout.Appearances.Exists("CLOSED") Then
                With Grd.DisplayLayout.Appearances.Add("CLOSED")

                    .Image = My.Resources.Resources.Security_16
                    .ImageHAlign = HAlign.Center
                    .ImageVAlign = VAlign.Middle
                End With
            End If

            ' Appending "" turns a DBNull cell into "", and Val("") is 0, so an item with no
            ' linked issue slip gets no icon; an ID_Vydejka of 57 gives Val 57 and the OK icon in
            ' column V.
            If Val(e.Row.Cells("ID_Vydejka").Value & "") > 0 Then
                e.Row.Cells("V").Appearance = Grd.DisplayLayout.Appearances.Item("OK")
            End If
            If Val(e.Row.Cells("ID_Prijemka").Value & "") > 0 Then
                e.Row.Cells("P").Appearance = Grd.DisplayLayout.Appearances.Item("OK")
            End If
            If Val(e.Row.Cells("RS_Dobropis_ID").Value & "") > 0 Then
                e.Row.Cells("D").Appearance = Grd.DisplayLayout.Appearances.Item("OK")
            End If
            ' A state of 999 marks the item as finished and puts the CLOSED icon in the first icon
            ' column.
            If Val(e.Row.Cells("IDStav").Value & "") = 999 Then
                e.Row.Cells("IcoFinished").Appearance = Grd.DisplayLayout.Appearances.Item("CLOSED")
            End If

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Add, Export, Aktualizovat and Skladova_skupina are never touched here, so they stay enabled
    ''' whatever is selected.
    ''' </summary>
    Private Sub Set_Tlacitka()
        ' With nothing selected, edit, delete, received and all three open buttons are disabled.
        If Grd.Selected.Rows.Count = 0 Then
            Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False

            Me.UltraToolbarsManager1.Tools("OpenVydejka").SharedProps.Enabled = False

            Me.UltraToolbarsManager1.Tools("OpenPrijemka").SharedProps.Enabled = False

            Me.UltraToolbarsManager1.Tools("OpenDobropis").SharedProps.Enabled = False

            Me.UltraToolbarsManager1.Tools("Doruceno").SharedProps.Enabled = False

        Else

            ' Each open button is enabled only when the selected row links to that document by a
            ' positive ID.
            If Grd.SelectedID("ID_Vydejka") > 0 Then
                UltraToolbarsManager1.Tools("OpenVydejka").SharedProps.Enabled = True
            Else
                UltraToolbarsManager1.Tools("OpenVydejka").SharedProps.Enabled = False
            End If


            If Grd.SelectedID("ID_Prijemka") > 0 Then
                UltraToolbarsManager1.Tools("OpenPrijemka").SharedProps.Enabled = True
            Else
                UltraToolbarsManager1.Tools("OpenPrijemka").SharedProps.Enabled = False
            End If


            If Grd.SelectedID("RS_Dobropis_ID") > 0 Then
                UltraToolbarsManager1.Tools("OpenDobropis").SharedProps.Enabled = True
            Else
                UltraToolbarsManager1.Tools("OpenDobropis").SharedProps.Enabled = False
            End If


            Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("Doruceno").SharedProps.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' A handler sets Cancel to True to stop the add dialog from opening.
    ''' </summary>
    Public Event OnAdd(ByRef Cancel As Boolean)

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        Select Case e.Tool.Key

            Case "Add"

                Dim Cancel As Boolean = False
                RaiseEvent OnAdd(Cancel)
                If Cancel = True Then Exit Sub

                ' A new item ID is reserved from the database before the dialog opens, and the
                ' last argument True marks a new item, where Edit passes the selected item ID and
                ' False.
                Dim wForm As New Add_Polozka(NETCore.Database.NewID("VRACENKY_Polozky"), iIDVracenka, iIDKontakt, iIDPrijemce, True)

                ' Only an OK result reloads the grid and raises OnEdit; a cancelled dialog leaves
                ' both untouched.
                If wForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Call Nacist()
                    'Uprava kvuli zadavani drzici vraceni
                    RaiseEvent OnEdit(Grd.Rows.Count)
                End If

            Case "Edit"

                Call Edit()

            Case "Delete"

                ' Delete reports success as a Boolean; on failure the grid is not reloaded and the
                ' user only gets a message.
                If NETCore.ZpetneListy.Polozka.Delete(Grd.SelectedID("ID_Polozka")) Then
                    Call Nacist()
                    'Uprava kvuli zadavani drzici vraceni
                    RaiseEvent OnEdit(Grd.Rows.Count)
                Else
                    Ixleza.Controls.UI.MsgboxTranslated("Položku nelze odstranit.", MsgBoxStyle.Information, Nothing, "")
                End If

            Case "Export"

                NETCore.Exporting.DataExporter.ExportGrid(Grd)

            Case "Aktualizovat"

                Call Nacist()

            Case "OpenVydejka"

                Warehouse.Vydejka.GetNew.Open(Grd.SelectedID("ID_Vydejka"))

            Case "OpenPrijemka"

                Warehouse.Prijemka.GetNew.Open(Grd.SelectedID("ID_Prijemka"))

            Case "OpenDobropis"

                Doklady.Vydane.Doklad.GetNew.Open(Grd.SelectedID("RS_Dobropis_ID"))


            Case "Skladova_skupina"

                ' Opening the warehouse group card requires access right 30; without it the click
                ' does nothing.
                If Not Users.AccessRightManager.OveritOpravneni(30) Then Exit Sub

                Warehouse.SkladoveKarty.Skupina.GetNew.Open(Grd.SelectedID("ID_Skupina"))

            Case "Doruceno"

                ' Every selected item is marked as physically received one by one, and the grid is
                ' reloaded only once after the loop.
                For Each Id As Integer In Grd.SelectedIDs("ID_Polozka")
                    ZpetneListy.Polozka.FyzickyPrijato(Id)
                Next

                Nacist()

        End Select

    End Sub

    ''' <summary>
    ''' Opens the dialog for the selected item; errors from the dialog or reload go to the shared
    ''' error handler instead of the caller.
    ''' </summary>
    Private Sub Edit()
        Try

            Dim wForm As New Add_Polozka(Grd.SelectedID("ID_Polozka"), iIDVracenka, iIDKontakt, iIDPrijemce, False)

            If wForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Call Nacist()
            End If
            'Uprava kvuli zadavani drzici vraceni
            RaiseEvent OnEdit(Grd.Rows.Count)
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub IxlezaCaptionSublist1_OnSearch() Handles IxlezaCaptionSublist1.OnSearch
        ' A search reloads the grid so the sublist can apply its filter to the query.
        Call Nacist()
    End Sub

    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        ' Keeps the toolbar buttons in step with each selection change.
        Set_Tlacitka()
    End Sub

    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        ' Routes the grid's own edit event to the same dialog as the toolbar Edit button.
        Edit()
    End Sub
End Class
