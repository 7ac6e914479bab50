' Shows contracts in a grid and lets the user search, add, edit, delete and export them. Nacist
' builds one SQL string in four stages: a base query over contracts with party names, code-list
' labels, attachment counts and the open balance; a row filter chosen by the user's role option or
' centre; text and date search conditions added by IxlezaCaption1; and a final descending sort by
' ID. It then fills a DataSet and binds the grid to it. A search, a find or a successful delete
' runs Nacist again. Selection changes drive the Edit and Delete buttons and the attachments
' panel.
Imports Core
Imports Core.NETCore
Imports Core.NETCore.Database
Imports Core.NETCore.Users
Imports Core.NETCore.UserInterface
Public Class Synaptic_Smlouvy

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        IxlezaCaption1.AddSearchColumn("Interní číslo", "CisloInterni")
        ' The second argument is a column alias from the query Nacist builds: CisloInterni is the
        ' table's Cislo and Cislo is its Cislo_2.
        IxlezaCaption1.AddSearchColumn("Číslo smlouvy", "Cislo")
        IxlezaCaption1.AddSearchColumn("Předmět smlouvy", "Poznamka")
        IxlezaCaption1.AddSearchColumn("1.Strana smlouvy", "Strana1")
        IxlezaCaption1.AddSearchColumn("2.Strana smlouvy", "Strana2")

        ' PlatnostOd and PlatnostDo are aliases of Platnost_Od and Platnost_Do, so date searches
        ' work on the aliased names.
        IxlezaCaption1.AddDateColumn("Datum vystavení", "Datum")
        IxlezaCaption1.AddDateColumn("Platnost (Od)", "PlatnostOd")
        IxlezaCaption1.AddDateColumn("Platnost (Do)", "PlatnostDo")
    End Sub
    Public Sub Nacist()

        ' DoEvents runs before and after the cursor change, so the wait cursor is painted before
        ' the blocking query starts.
        Application.DoEvents()
        Me.Cursor = Windows.Forms.Cursors.WaitCursor
        MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()


        Try

            ' Castka is the sum of the contract's documents minus the sum of their payments, and
            ' CastkaTyp labels its sign: documents of 1000 with payments of 1500 give -500, the
            ' "Závazek" label. With no documents or payments, isnull gives 0 and the neutral
            ' label. PocetPriloh counts the FILES rows of the contract attachment type whose
            ' deleted flag is not set, and is 0 when there are none.
            Dim strQry As String =
                " SELECT     	SMLOUVY.ID, " &
                "               SMLOUVY.ID_Typ,   " &
                "               SMLOUVY.ID_Kontakt , " &
                "               SMLOUVY.ID_Stredisko , " &
                "               0 as JeZauctovano , " &
                "               isnull(FILES.PocetPriloh,0) as PocetPriloh , " &
                "               '' as Iko_Prilohy ,  " &
                "               '' as Iko_Zamek , " &
                "               Pozice1.Val_1 + ' : ' + Strana1.Nazev as  Strana1, " &
                "               Pozice2.Val_1 + ' : ' + Strana2.Nazev as  Strana2, " &
                "               Datum, " &
        "               Platnost_Od as PlatnostOd,  " &
        "               Platnost_Do as PlatnostDo,  " &
        "               Osoba_Podepsal_1 as Podepsal1 , " &
        "               Osoba_Podepsal_2 as Podepsal2 , " &
        "               Typy.Val_1 as Typ,  " &
        "               Cislo as CisloInterni, " &
        "               Cislo_2 as Cislo,  " &
        "               '' as IkoInfo,  " &
        "               Predmet as Poznamka,  " &
        "               CASE WHEN (isnull(DOKLADY.Castka,0) - isnull(DOKLADY.CastkaUhrazena,0)) < 0 THEN 'Závazek (zůstatková výše) :' WHEN (isnull(DOKLADY.Castka,0) - isnull(DOKLADY.CastkaUhrazena,0)) > 0 THEN 'Pohledávka (zůstatková výše) :' ELSE 'Není závazek ani pohledávka' END as CastkaTyp,  " &
        "               isnull(DOKLADY.Castka,0) - isnull(DOKLADY.CastkaUhrazena,0) as Castka " &
        "FROM           Smlouvy   " &
        "               Left Join  " &
        "               v_KONTAKTY_Nazev Strana1  " &
        "               ON Strana1.ID=0  " &
                        "      Left Join   " &
                        "              v_KONTAKTY_Nazev Strana2   " &
                        "              ON Strana2.ID=SMLOUVY.ID_Kontakt    " &
                        "Left Join   " &
                        "              a_Ciselnik Typy   " &
                        "              ON Typy.ID=SMLOUVY.ID_Typ    " &
                        "Left Join   " &
                        "              a_Ciselnik Pozice1   " &
                        "              ON Pozice1.ID=SMLOUVY.ID_Pozice_1   " &
                        "Left Join   " &
                        "              a_Ciselnik Pozice2   " &
                        "              ON Pozice2.ID=SMLOUVY.ID_Pozice_2     " &
                        "      LEFT OUTER JOIN   " &
                        "     (SELECT Count(ID) as PocetPriloh, AttachDocID, AttachDocType FROM (SELECT * FROM FILES WHERE AttachDocType=" & Core.IO.Files.Enums.AttachDocType.Smlouvy & " and isnull(deleted,0)=0 ) FILES GROUP BY AttachDocID, AttachDocType ) FILES  " &
        "           ON SMLOUVY.ID=FILES.AttachDocID   " &
        "           LEFT JOIN   " &
        "              (SELECT DOKLADY.ID_Smlouva ,Sum(DOKLADY.Castka) as Castka, " &
        "               SUM(std_Uhrady.Castka) as CastkaUhrazena " &
        "               FROM (SELECT * FROM DOKLADY WHERE ID_Smlouva>0)DOKLADY LEFT JOIN std_Uhrady ON DOKLADY.ID=std_Uhrady.ID_Doklad GROUP BY ID_Smlouva) DOKLADY " &
        "              ON SMLOUVY.ID=DOKLADY.ID_Smlouva "

            ' A role above zero selects a filter by the role's option for the contracts section;
            ' users without a role take the centre rule in the Else branch. Every branch wraps the
            ' query as DTBL, so WHERE can use the aliased ID_Kontakt and ID_Stredisko columns.
            If User.IDRole(CurrentConnection.mdCurrent.User.ID) > 0 Then

                Dim opt As User.RoleSectionOption = Core.NETCore.Users.User.RoleOption(CurrentConnection.mdCurrent.User.ID, User.RoleSectionFilter.Smlouvy)

                If opt = User.RoleSectionOption.VsechnyZaznamy Then

                    strQry = "SELECT * FROM (" & strQry & ") DTBL   "

                ElseIf opt = User.RoleSectionOption.VlastniSamostatnePriliezitosti Then

                    ' Keeps contracts whose party is a contact owned by the user, or is the parent
                    ' (ID_Centraly) of a branch contact (Je_Provozovna = 1) owned by the user.
                    strQry = "SELECT * FROM (" & strQry & ") DTBL  WHERE ID_Kontakt " &
                        " IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty with (nolock) WHERE Je_Provozovna =1 AND ID_Vlastnik=" & CurrentConnection.mdCurrent.User.ID &
                        " UNION SELECT ID FROM SYSTEM_Kontakty with (nolock) WHERE ID_Vlastnik=" & CurrentConnection.mdCurrent.User.ID & ") "

                ElseIf opt = User.RoleSectionOption.VlastniStrediskoPouzeZaznamyKtereVlastnim Then

                    ' Uses the centre of the current session; the _CiselnikUzivatelu variants
                    ' below use the centre stored for the user.
                    strQry = "SELECT * FROM (" & strQry & ") DTBL  WHERE ID_Stredisko =  " & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & "  "
                ElseIf opt = User.RoleSectionOption.VlastniStrediskoObsah Then

                    ' Keeps the session centre plus every centre listed as attached to it in
                    ' PROVOZOVNY_PripojeneStrediska.
                    strQry = "SELECT * FROM (" & strQry & ") DTBL  WHERE ID_Stredisko IN (SELECT " & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & " UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska with (nolock) WHERE ID_Stredisko=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & ") "

                ElseIf opt = User.RoleSectionOption.VlastniStrediskoPouzeZaznamyKtereVlastnim_CiselnikUzivatelu Then

                    strQry = "SELECT * FROM (" & strQry & ") DTBL  WHERE ID_Stredisko = " & User.IDStredisko(CurrentConnection.mdCurrent.User.ID) & "  "

                ElseIf opt = User.RoleSectionOption.VlastniStrediskoObsah_CiselnikUzivatelu Then

                    strQry = "SELECT * FROM (" & strQry & ") DTBL  WHERE ID_Stredisko IN (SELECT " & User.IDStredisko(CurrentConnection.mdCurrent.User.ID) & " UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska with (nolock) WHERE ID_Stredisko=" & User.IDStredisko(CurrentConnection.mdCurrent.User.ID) & ")  "

                ElseIf User.ZobrazitVsechnaStrediska Then

                    strQry = "SELECT * FROM (" & strQry & ") DTBL   "

                Else

                    strQry = "SELECT * FROM (" & strQry & ") DTBL  WHERE ID_Stredisko =  " & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & "  "

                End If

            Else

                ' Users without a role get the same rule: all centres if allowed, otherwise the
                ' session centre.
                If User.ZobrazitVsechnaStrediska Then

                    strQry = "SELECT * FROM (" & strQry & ") DTBL   "

                Else

                    strQry = "SELECT * FROM (" & strQry & ") DTBL  WHERE ID_Stredisko =  " & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & "  "

                End If


            End If


            ' The search conditions are applied to the query after the role filter, so they narrow
            ' rows the user may already see.
            strQry = IxlezaCaption1.SQL_GetTextQry(strQry)
            strQry = IxlezaCaption1.SQL_GetDateQry(strQry)


            ' The ORDER BY sits on the outermost query because SQL Server rejects ORDER BY inside
            ' a derived table without TOP, and every earlier stage wraps the query as a subquery.
            strQry =
            "SELECT * from (" & strQry & ") DTBLORDER ORDER BY ID Desc "


            Dim adp As New SqlClient.SqlDataAdapter(strQry, Connection)
            Dim ds As New DataSet
            Dim dv As New DataView
            ' The table is filled as "Tbl" and read below as "tbl". This works because DataSet
            ' table lookup by name falls back to a case-insensitive match.
            adp.Fill(ds, "Tbl")
            dv.Table = ds.Tables(0)
            ContractGrid.DataSource = dv.Table
            Close(adp)

            ' The date columns are made read-only after binding, so grid cells cannot edit them.
            ds.Tables("tbl").Columns("Datum").ReadOnly = True
            ds.Tables("tbl").Columns("PlatnostOd").ReadOnly = True
            ds.Tables("tbl").Columns("PlatnostDo").ReadOnly = True


            ' Resets the attachments panel to no contract (-1) after a reload, as
            ' AfterSelectChange does when the selection is not a single row.
            Me.Files_Attached1.Nacist(-1, Core.IO.Files.Enums.AttachDocType.Smlouvy)

            Set_Tlacitka()

        Catch ex As Exception
            ' The cursor reset below sits outside the Try, so the cursors are restored even when
            ' loading fails.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

        Application.DoEvents()
        Me.Cursor = Windows.Forms.Cursors.Default
        MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Sets up the grid layout each time a data source is bound.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles ContractGrid.InitializeLayout
        Try


            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            e.Layout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

            ' Hides the columns by position, and the positions follow the SELECT order: ID,
            ' ID_Typ, ID_Kontakt, ID_Stredisko, JeZauctovano and PocetPriloh. Reordering the query
            ' changes which columns are hidden.
            Me.ContractGrid.DisplayLayout.Bands(0).Columns(0).Hidden = True
            Me.ContractGrid.DisplayLayout.Bands(0).Columns(1).Hidden = True
            Me.ContractGrid.DisplayLayout.Bands(0).Columns(2).Hidden = True
            Me.ContractGrid.DisplayLayout.Bands(0).Columns(3).Hidden = True
            Me.ContractGrid.DisplayLayout.Bands(0).Columns(4).Hidden = True
            Me.ContractGrid.DisplayLayout.Bands(0).Columns(5).Hidden = True

            e.Layout.Bands(0).Columns("Iko_Prilohy").Header.Caption = ""
            e.Layout.Bands(0).Columns("Iko_Zamek").Header.Caption = ""
            e.Layout.Bands(0).Columns("Strana1").Header.Caption = Translator.LocalizedString(23)
            e.Layout.Bands(0).Columns("Strana2").Header.Caption = Translator.LocalizedString(24)
            e.Layout.Bands(0).Columns("Datum").Header.Caption = Translator.LocalizedString(25)
            e.Layout.Bands(0).Columns("PlatnostOd").Header.Caption = Translator.LocalizedString(26)
            e.Layout.Bands(0).Columns("PlatnostDo").Header.Caption = Translator.LocalizedString(27)
            e.Layout.Bands(0).Columns("Podepsal1").Header.Caption = Translator.LocalizedString(28)
            e.Layout.Bands(0).Columns("Podepsal2").Header.Caption = Translator.LocalizedString(29)

            e.Layout.Bands(0).Columns("Typ").Header.Caption = Translator.LocalizedString(30)
            e.Layout.Bands(0).Columns("CisloInterni").Header.Caption = Translator.LocalizedString(31)
            e.Layout.Bands(0).Columns("Cislo").Header.Caption = Translator.LocalizedString(32)
            e.Layout.Bands(0).Columns("IkoInfo").Header.Caption = ""
            e.Layout.Bands(0).Columns("Poznamka").Header.Caption = Translator.LocalizedString(33)
            e.Layout.Bands(0).Columns("CastkaTyp").Header.Caption = Translator.LocalizedString(34)
            e.Layout.Bands(0).Columns("Castka").Header.Caption = Translator.LocalizedString(35)

            ' Applies the layout saved under this key after the captions are set. The CisloInterni
            ' font is set afterwards.
            IxlezaCaption1.GridLayout.LoadVzhled(ContractGrid, "SMLOUVY-45gf-45-2-70")

            'Zvýraznění sloupce Kód
            e.Layout.Bands(0).Columns("CisloInterni").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            e.Layout.Bands(0).Columns("CisloInterni").CellAppearance.FontData.Name = "Arial"
        Catch
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description)

        End Try
    End Sub

    ''' <summary>
    ''' Runs for each row as it is bound and chooses the icons from that row's hidden columns.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles ContractGrid.InitializeRow
        Try

            ' PocetPriloh is never null here because the query wraps it in isnull, so any nonzero
            ' count shows the attachment icon.
            If e.Row.Cells("PocetPriloh").Value <> 0 Then

                e.Row.Cells("Iko_Prilohy").Appearance.Image = Global.IxleZa.Smlouvy.My.Resources.Resources.AttachmentHS
                e.Row.Cells("Iko_Prilohy").Appearance.ImageHAlign = Infragistics.Win.HAlign.Center

            End If

            ' Appending "" before Val turns a DBNull into an empty string, which Val reads as 0.
            If Val(e.Row.Cells("JeZauctovano").Value & "") = 1 Then

                e.Row.Cells("Iko_Zamek").Appearance.Image = Global.IxleZa.Smlouvy.My.Resources.Resources.Secure16
                e.Row.Cells("Iko_Zamek").Appearance.ImageHAlign = Infragistics.Win.HAlign.Center

            End If

            ' The lock cell's text is cleared and the icon columns get a fixed width, so these
            ' cells show only an image.
            e.Row.Cells("Iko_Zamek").Value = ""
            e.Row.Cells("Iko_Zamek").Column.LockedWidth = True
            e.Row.Cells("Iko_Prilohy").Column.LockedWidth = True
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Edit and Delete are enabled when at least one row is selected; both then act only on the
    ''' first selected row.
    ''' </summary>
    Private Sub Set_Tlacitka()
        If ContractGrid.Selected.Rows.Count > 0 Then

            Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True

        Else

            Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False

        End If

    End Sub
    Public Sub Add()

        Core.NETCore.Doklady.Ostatni.Smlouva.GetNew.Add()

    End Sub

    ''' <summary>
    ''' Errors are silently ignored, so Edit does nothing when no row is selected.
    ''' </summary>
    Public Sub Edit()
        Try


            Core.NETCore.Doklady.Ostatni.Smlouva.GetNew.Open(Me.ContractGrid.Selected.Rows(0).Cells("ID").Value)

        Catch

        End Try

    End Sub

    ''' <summary>
    ''' The list is reloaded only when the delete call returns True.
    ''' </summary>
    Public Sub Delete()
        Try

            If Core.NETCore.Doklady.Ostatni.Smlouva.Delete(Me.ContractGrid.Selected.Rows(0).Cells("ID").Value) Then
                Nacist()
            End If
        Catch
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Re-runs the full load so the current filters apply again.
    ''' </summary>
    Private Sub AxFindBar1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy)

        Nacist()

    End Sub

    ''' <summary>
    ''' Sends each toolbar key to its action; unknown keys do nothing.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Select Case e.Tool.Key

                Case "Add"
                    Me.Add()

                Case "Edit"

                    Me.Edit()

                Case "Delete"
                    Me.Delete()

                Case "Export"

                    ' Export leaves without exporting when the access-right check fails.
                    If Core.NETCore.Users.AccessRightManager.OveritOpravneni(176) = False Then Exit Sub
                    Core.NETCore.Exporting.DataExporter.ExportGrid(ContractGrid)


            End Select
        Catch
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description)
        End Try
    End Sub


    ''' <summary>
    ''' The attachments panel shows a contract's files only when exactly one row is selected; with
    ''' none or several selected it gets -1.
    ''' </summary>
    Private Sub Grd_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles ContractGrid.AfterSelectChange
        Try

            If ContractGrid.Selected.Rows.Count = 1 Then
                Files_Attached1.Nacist(ContractGrid.Selected.Rows(0).Cells("ID").Value, Core.IO.Files.Enums.AttachDocType.Smlouvy)
            Else
                Files_Attached1.Nacist(-1, Core.IO.Files.Enums.AttachDocType.Smlouvy)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' A search reloads the list so that SQL_GetTextQry and SQL_GetDateQry add the new criteria.
    ''' </summary>
    Private Sub IxlezaCaption1_OnSearch() Handles IxlezaCaption1.OnSearch

        Nacist()

    End Sub

    Private Sub Grd_OnSelectionChange() Handles ContractGrid.OnSelectionChange

        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' A grid edit request opens the first selected contract, as the Edit button does.
    ''' </summary>
    Private Sub Grd_OnEdit() Handles ContractGrid.OnEdit

        Edit()
    End Sub

End Class
