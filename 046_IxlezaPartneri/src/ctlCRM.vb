''' <summary>
''' Shows CRM session entries from System_Kontakty_CRM_Session in a grid, joined to user, code-list,
''' contact and document tables, and lets the user add, edit, delete, export, map and open linked
''' records. Every load goes through the private Nacist, which reads the four ID fields as shared
''' state, so the public overload, the toolbar, the caption search and grid editing all reload with
''' the same filters. The grid's layout and row events set captions, formats and a status image.
''' Selection, key and mouse events call Set_Tlacitka so toolbar tools follow the first selected
''' row. Add, Edit and Delete reload the grid only when the called dialog reports success.
''' </summary>
Public Class ctlCRM

#Region "Create"
    Sub New()
        MyBase.New()

        'Required by the Windows Form Designer
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        IxlezaCaption1.AddDateColumn("Datum zápisu", "Datum")
        IxlezaCaption1.AddSearchColumn("Název partnera", "Kontakt")
        IxlezaCaption1.AddSearchColumn("Osoba", "Uzivatel")
        IxlezaCaption1.AddSearchColumn("Typ jednání", "Typ", False)
        IxlezaCaption1.AddSearchColumn("Předmět jednání", "Duvod")
        IxlezaCaption1.AddSearchColumn("Popis jednání", "Popis")
        IxlezaCaption1.AddSearchColumn("Číslo obchodního případu", "Pripad", False)
        IxlezaCaption1.AddSearchColumn("Číslo dokladu", "Doklad", False)

        ' The semicolon-separated names are aliases of key and flag columns from the Nacist query.
        IxlezaCaption1.GridLayout.HiddenColumns = "IDKontakt;ID_Typ;IDUzivatel;CRM_Done;StavIko"
    End Sub
#End Region

#Region "Properties"
    ''' <summary>
    ''' -1 means no partner filter. Nacist filters only on values above zero, so 0 and any negative
    ''' value also turn the filter off.
    ''' </summary>
    Dim iIDPartner As Integer = -1
    ''' <summary>
    ''' Setting the property does not reload the grid. The next call to Nacist uses the new value.
    ''' </summary>
    Public Property IDPartner() As Integer
        Get
            Return iIDPartner
        End Get
        Set(ByVal value As Integer)
            iIDPartner = value
        End Set
    End Property

    ''' <summary>
    ''' These use the same sentinel as iIDPartner and are set only through the public Nacist
    ''' overload.
    ''' </summary>
    Dim iIDPripad As Integer = -1
    Dim iIDUzivatel As Integer = -1
    Dim iIDDoklad As Integer = -1
#End Region


#Region "Komponenty"

    ''' <summary>
    ''' Overwrites all four filters, then reloads. For example, Nacist(15, -1, -1, -1) shows only
    ''' rows with IDKontakt=15 for every user, and because one ID is positive the role-based
    ''' restriction is skipped.
    ''' </summary>
    Public Sub Nacist(ByVal IDPartner As Integer, ByVal IDPripad As Integer, ByVal IDUzivatel As Integer, ByVal IDDoklad As Integer)
        iIDPartner = IDPartner
        iIDPripad = IDPripad
        iIDUzivatel = IDUzivatel
        iIDDoklad = IDDoklad
        Nacist()
    End Sub

    Dim Loaded As Boolean = False
    Private Sub Nacist()

        ' Lets pending window messages run before the query is built.
        System.Windows.Forms.Application.DoEvents()

        Try

            Dim SQL As String
            ' All joins are LEFT, so a session with no user, type, contact or document still
            ' appears, with NULLs in those columns. StavIko and Pripad are constant empty strings.
            ' Stav becomes 'Vyřízeno' only when CRM_Done=1, and any other value, including NULL,
            ' gives 'Nevyřízeno'. GPS joins Latitude and Longitude, each converted to char(9),
            ' with ';', which is the format the ShowOnMap branch splits.
            SQL = "SELECT  System_Kontakty_CRM_Session.ID, " + _
                vbTab + "    System_Kontakty_CRM_Session.ID_Pripad, " + _
                vbTab + "    System_Kontakty_CRM_Session.ID_Doklad, " + _
                vbTab + "    System_Kontakty_CRM_Session.IDKontakt, " + _
                vbTab + "    System_Kontakty_CRM_Session.IDTypCrmKontakt as ID_Typ, " + _
                vbTab + "    System_Kontakty_CRM_Session.IDUzivatel, " + _
                vbTab + "    System_Kontakty_CRM_Session.CRM_Done,  " + _
                "      '' as StavIko, " + _
                vbTab + "    System_Kontakty_CRM_Session.Datum, " + _
                vbTab + "    v_UZIVATELE_Jmeno.Uzivatel as Uzivatel,  " + _
                "      a_Ciselnik.Val_1 as Typ,  " + _
                vbTab + "    System_Kontakty_CRM_Session.Duvod, " + _
                vbTab + "    System_Kontakty_CRM_Session.Popis,  " + _
                "      V_KONTAKTY_Nazev.Nazev as Kontakt," + vbTab + _
                "    Case WHEN System_Kontakty_CRM_Session.CRM_Done=1 THEN 'Vyřízeno' ELSE 'Nevyřízeno' END as Stav,  " + _
                "      DOKLADY.Cislo_Dokladu as Doklad ,  " + _
                "      '' as Pripad, " + _
                vbTab + vbTab + vbTab + vbTab + "convert(char(9),Latitude) + ';' + convert(char(9),Longitude) as GPS" + _
                " FROM   System_Kontakty_CRM_Session with (nolock) " + _
                vbTab + vbTab + vbTab + vbTab + "Left join " + _
                vbTab + vbTab + vbTab + vbTab + "v_UZIVATELE_Jmeno ON  System_Kontakty_CRM_Session.IDUzivatel= v_UZIVATELE_Jmeno.ID " + _
                vbTab + vbTab + vbTab + vbTab + "Left join  " + _
                "      a_Ciselnik ON  System_Kontakty_CRM_Session.IDTypCRMKontakt = a_Ciselnik.ID  " + _
                "      LEFT JOIN  " + _
                "      v_KONTAKTY_Nazev with (nolock) On System_Kontakty_CRM_Session.IDKontakt = v_Kontakty_Nazev.ID  " + _
                "      LEFT JOIN  " + _
                "      SYSTEM_Kontakty with (nolock) On SYSTEM_Kontakty.ID = v_Kontakty_Nazev.ID  " + _
                "      LEFT JOIN  " + _
                "      DOKLADY with (nolock) ON System_Kontakty_CRM_Session.ID_Doklad = DOKLADY.ID "


            ' Each ID filter wraps the query built so far as derived table DTBL and adds its own
            ' WHERE, so all positive filters apply together. For example, partner 15 and document
            ' 7 give SELECT * FROM (SELECT * FROM (base) DTBL WHERE IDKontakt=15) DTBL WHERE
            ' ID_Doklad=7. The values are Integers, so only digits and a sign enter the SQL.
            If iIDPartner > 0 Then
                SQL = "SELECT * FROM (" + SQL + ") DTBL WHERE IDKontakt=" + CType(iIDPartner, String)
            End If

            If iIDPripad > 0 Then
                SQL = "SELECT * FROM (" + SQL + ") DTBL WHERE ID_Pripad=" + CType(iIDPripad, String)
            End If

            If iIDDoklad > 0 Then
                SQL = "SELECT * FROM (" + SQL + ") DTBL WHERE ID_Doklad=" + CType(iIDDoklad, String)
            End If

            If iIDUzivatel > 0 Then
                SQL = "SELECT * FROM (" + SQL + ") DTBL WHERE IDUzivatel=" + CType(iIDUzivatel, String)
            End If

            ' The caption's date and text filters are applied after the ID filters. Each call
            ' returns the query text that is used from then on.
            SQL = IxlezaCaption1.SQL_GetDateQry(SQL)
            SQL = IxlezaCaption1.SQL_GetTextQry(SQL)

            ' Role-based row limits apply only when none of the four IDs is positive, that is,
            ' when the control lists entries without a fixed partner, case, document or user.
            If iIDDoklad < 1 And iIDPartner < 1 And iIDPripad < 1 And iIDUzivatel < 1 Then

                ' The current user's option for the CRM section decides which contacts are
                ' visible.
                Select Case Core.NETCore.Users.User.RoleOption(Core.CurrentConnection.mdCurrent.User.ID, Core.NETCore.Users.User.RoleSectionFilter.ktCRM)

                    Case Core.NETCore.Users.User.RoleSectionOption.Administrator
                        ' Administrators get the query wrapped without a WHERE, so no rows are
                        ' removed.
                        SQL = "SELECT * FROM (" + SQL + ") DTBL   "

                    Case Core.NETCore.Users.User.RoleSectionOption.IDRegionu
                        ' Keeps contacts owned by the current user (ID_Vlastnik), plus the
                        ' ID_Centraly of every branch (Je_Provozovna=1) the user owns.
                        SQL = "SELECT * FROM (" + SQL + ") DTBL  WHERE IDKontakt IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty WHERE Je_Provozovna =1 AND ID_Vlastnik=" + CType(Core.CurrentConnection.mdCurrent.User.ID, String) + " UNION SELECT ID FROM SYSTEM_Kontakty WHERE ID_Vlastnik=" + CType(Core.CurrentConnection.mdCurrent.User.ID, String) + ") "

                    Case Core.NETCore.Users.User.RoleSectionOption.IDStredisko
                        ' Same shape as the owner case, but it matches eshop_IDStredisko against
                        ' the IDStredisko of the current session.
                        SQL = "SELECT * FROM (" + SQL + ") DTBL  WHERE IDKontakt IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty WHERE Je_Provozovna =1 AND eshop_IDStredisko=" + CType(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko, String) + " UNION SELECT ID FROM SYSTEM_Kontakty WHERE eshop_IDStredisko=" + CType(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko, String) + ") "

                    Case Core.NETCore.Users.User.RoleSectionOption.IDStrediskoAcPripojena
                        ' The inner SELECT <id> UNION SELECT ID_Stredisko_Pripojene builds a list
                        ' of the session's centre plus every centre linked to it in
                        ' PROVOZOVNY_PripojeneStrediska, and both branch and direct contacts are
                        ' matched against that list.
                        SQL = "SELECT * FROM (" + SQL + ") DTBL  WHERE IDKontakt IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty WHERE Je_Provozovna =1 AND eshop_IDStredisko IN (SELECT " + CType(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko, String) + " UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska WHERE ID_Stredisko=" + CType(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko, String) + ") UNION SELECT ID FROM SYSTEM_Kontakty WHERE eshop_IDStredisko IN (SELECT " + CType(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko, String) + " UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska WHERE ID_Stredisko=" + CType(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko, String) + ") ) "

                    Case Core.NETCore.Users.User.RoleSectionOption.IDStrediskoCentra
                        ' Takes the centre from User.IDStredisko of the current user instead of
                        ' from session info.
                        SQL = "SELECT * FROM (" + SQL + ") DTBL  WHERE IDKontakt IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty WHERE Je_Provozovna =1 AND eshop_IDStredisko=" + CType(Core.NETCore.Users.User.IDStredisko(Core.CurrentConnection.mdCurrent.User.ID), String) + " UNION SELECT ID FROM SYSTEM_Kontakty WHERE eshop_IDStredisko=" + CType(Core.NETCore.Users.User.IDStredisko(Core.CurrentConnection.mdCurrent.User.ID), String) + ") "

                    Case Core.NETCore.Users.User.RoleSectionOption.IDStrediskoCentraAcPripojena
                        ' Combines the user's own centre with its linked centres, as in the
                        ' session-based variant.
                        SQL = "SELECT * FROM (" + SQL + ") DTBL  WHERE IDKontakt IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty WHERE Je_Provozovna =1 AND eshop_IDStredisko IN (SELECT " + CType(Core.NETCore.Users.User.IDStredisko(Core.CurrentConnection.mdCurrent.User.ID), String) + " UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska WHERE ID_Stredisko=" + CType(Core.NETCore.Users.User.IDStredisko(Core.CurrentConnection.mdCurrent.User.ID), String) + ") UNION SELECT ID FROM SYSTEM_Kontakty WHERE eshop_IDStredisko IN (SELECT " + CType(Core.NETCore.Users.User.IDStredisko(Core.CurrentConnection.mdCurrent.User.ID), String) + " UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska WHERE ID_Stredisko=" + CType(Core.NETCore.Users.User.IDStredisko(Core.CurrentConnection.mdCurrent.User.ID), String) + ") ) "

                    ' Any other option leaves the query as it is.
                    Case Else

                End Select

            End If

            ' Sorting is applied in the outermost wrapper, after all filters, because SQL Server
            ' rejects ORDER BY inside a derived table unless TOP or similar is used. Rows are
            ' shown newest first.
            SQL = "SELECT * FROM (" + SQL + ") DTBL ORDER BY Datum DESC "

            Grd.LoadDataAsync(SQL, True, Me.ParentForm)

        Catch ex As System.Exception
            ' Failures while building or submitting the query go to the shared error handler. The
            ' cursor reset below still runs because it is outside the Try.
            Call Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        End Try

        System.Windows.Forms.Application.DoEvents()

        ' The default cursor is restored on both this control and the main form whether loading
        ' succeeded or not.
        Me.Cursor = Cursors.Default
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        System.Windows.Forms.Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Clicking selects whole rows, several rows can be selected, and columns are resized to fill
    ''' the grid width.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout

        Try

            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended

            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

            ' Columns are hidden by position. Positions 0 to 6 are ID, ID_Pripad, ID_Doklad,
            ' IDKontakt, ID_Typ, IDUzivatel and CRM_Done in the order of the SELECT, so reordering
            ' the query would hide different columns.
            Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(1).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(2).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(3).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(4).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(5).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(6).Hidden = True

            Dim bnd As Infragistics.Win.UltraWinGrid.UltraGridBand = e.Layout.Bands(0)

            bnd.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
            bnd.Override.RowAlternateAppearance.BackColor = Drawing.Color.WhiteSmoke
            bnd.Override.RowSizingAutoMaxLines = 5
            bnd.Override.HeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Left

            bnd = Nothing
            ' Columns are looked up by key. A missing alias throws, which jumps to the handler and
            ' skips the rest of the layout.
            e.Layout.Bands(0).Columns("StavIko").Header.Caption = ""
            e.Layout.Bands(0).Columns("Datum").Header.Caption = "Datum"
            e.Layout.Bands(0).Columns("Uzivatel").Header.Caption = "Zavedl"
            e.Layout.Bands(0).Columns("Typ").Header.Caption = "Typ"
            e.Layout.Bands(0).Columns("Duvod").Header.Caption = "Předmět"
            e.Layout.Bands(0).Columns("Popis").Header.Caption = "Obsah"
            e.Layout.Bands(0).Columns("Stav").Header.Caption = "Stav"
            e.Layout.Bands(0).Columns("Kontakt").Header.Caption = "Partner"

            e.Layout.Bands(0).Columns("Pripad").Header.Caption = "OP"
            e.Layout.Bands(0).Columns("Doklad").Header.Caption = "Doklad"

            e.Layout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy HH:mm"

            ' The saved appearance is loaded after captions and format. The StavIko settings that
            ' follow come after it, so they are the ones that finally apply.
            IxlezaCaption1.GridLayout.LoadVzhled(Grd, "KONTAKTY_CRM_ACT_7_1_260")

            'ikona pro stav
            e.Layout.Bands(0).Columns("StavIko").Header.Caption = ""
            e.Layout.Bands(0).Columns("StavIko").Header.Appearance.Image = Nothing
            e.Layout.Bands(0).Columns("StavIko").Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).Columns("StavIko").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
            e.Layout.Bands(0).Columns("StavIko").CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
            ' Places the status icon column second, at a fixed 40-pixel width, with no auto-sizing
            ' and no row filtering.
            e.Layout.Bands(0).Columns("StavIko").Header.VisiblePosition = 1
            e.Layout.Bands(0).Columns("StavIko").Width = 40
            e.Layout.Bands(0).Columns("StavIko").LockedWidth = True
            e.Layout.Bands(0).Columns("StavIko").AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.None


        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try


    End Sub

    ''' <summary>
    ''' The "CRMClosed" appearance is created on the first row and stored in the layout's
    ''' Appearances collection. Every later row reuses it, and each row's StavIko cell gets the same
    ''' image. Any error here is ignored.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            If Not Grd.DisplayLayout.Appearances.Exists("CRMClosed") Then
                Dim sp As New Infragistics.Win.Appearance("CRMClosed")
                sp.Image = My.Resources.CRM_Activity_32
                Grd.DisplayLayout.Appearances.Add(sp)
            End If

            e.Row.Cells("StavIko").Appearance = Grd.DisplayLayout.Appearances("CRMClosed")

        Catch ex As System.Exception
        End Try
    End Sub

    ''' <summary>
    ''' Edit and Delete need at least one selected row. The Open tools look only at the first
    ''' selected row. Val(value &amp; "") turns a DBNull into "" and then 0, so for example
    ''' IDKontakt 42 enables OpenPartner and NULL disables it.
    ''' </summary>
    Private Sub Set_Tlacitka()
        'Povoleni tlačítek, pokud je řádek zepředu označený
        Try
            If Grd.Selected.Rows.Count > 0 Then
                UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True

                If Val(Grd.Selected.Rows(0).Cells("IDKontakt").Value & "") > 0 Then
                    UltraToolbarsManager1.Tools("OpenPartner").SharedProps.Enabled = True
                Else
                    UltraToolbarsManager1.Tools("OpenPartner").SharedProps.Enabled = False
                End If

                If Val(Grd.Selected.Rows(0).Cells("ID_Pripad").Value & "") > 0 Then
                    UltraToolbarsManager1.Tools("OpenPripad").SharedProps.Enabled = True
                Else
                    UltraToolbarsManager1.Tools("OpenPripad").SharedProps.Enabled = False
                End If

                If Val(Grd.Selected.Rows(0).Cells("ID_Doklad").Value & "") > 0 Then
                    UltraToolbarsManager1.Tools("OpenDoklad").SharedProps.Enabled = True
                Else
                    UltraToolbarsManager1.Tools("OpenDoklad").SharedProps.Enabled = False
                End If

                If Trim(Grd.Selected.Rows(0).Cells("GPS").Value.ToString.Length & "") > 0 Then
                    UltraToolbarsManager1.Tools("ShowOnMap").SharedProps.Enabled = True
                Else
                    UltraToolbarsManager1.Tools("ShowOnMap").SharedProps.Enabled = False
                End If
            Else
                ' With nothing selected, all six row-dependent tools are disabled.
                UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("OpenPartner").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("OpenPripad").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("OpenDoklad").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("ShowOnMap").SharedProps.Enabled = False
            End If
        Catch ex As System.Exception
        End Try

    End Sub

    ''' <summary>
    ''' Key presses, mouse releases and selection changes all refresh the tool state, so it follows
    ''' both keyboard and mouse navigation.
    ''' </summary>
    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        Set_Tlacitka()
    End Sub

    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' The first Select handles list actions and the second handles opening linked records. The
    ''' keys are distinct, so at most one branch runs per click.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        Try

            Select Case e.Tool.Key
                Case "Add"
                    ' The new entry receives the current partner, case and document filters but
                    ' not the user filter. The grid reloads only when the returned value is above
                    ' zero.
                    Dim IDPripad As Integer = PCLInterface_CRM.GetNew.Add_CRM(iIDPartner, iIDPripad, iIDDoklad)
                    If IDPripad > 0 Then
                        Nacist()
                    End If
                Case "Edit"
                    ' Edit and Delete act on the ID of the first selected row only, even when
                    ' several rows are selected.
                    If PCLInterface_CRM.GetNew.OpenCRM(CInt(Grd.Selected.Rows(0).Cells("ID").Value)) Then
                        Nacist()
                    End If
                Case "Delete"
                    If PCLInterface_CRM.GetNew.DeleteCRM(CInt(Grd.Selected.Rows(0).Cells("ID").Value)) Then
                        Nacist()
                    End If
                Case "Export"
                    Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)
                Case "Aktualizovat"
                    Nacist()
                Case "ShowOnMap"
                    ' GPS must split on ';' into exactly two parts. A NULL GPS gives "", which
                    ' splits into one part, so nothing is shown. Because of the char(9)
                    ' conversion, each part may carry trailing spaces, and these are passed to
                    ' frmGoogleMap as they are.
                    Dim sVstup As String = Grd.Selected.Rows(0).Cells("GPS").Value.ToString
                    If Split(sVstup, ";").Length = 2 Then
                        Dim Latitude As String = Split(sVstup, ";")(0)
                        Dim Longitude As String = Split(sVstup, ";")(1)

                        Dim frm As New frmGoogleMap(Latitude, Longitude)
                        Core.NETCore.UserInterface.FormManager.Show(frm, Me)
                    End If

            End Select

            Select Case e.Tool.Key
                Case "OpenDoklad"
                    ' Each Open tool converts the first selected row's ID with CInt. Set_Tlacitka
                    ' enables these tools only when that ID is above zero.
                    Call Core.NETCore.Doklady.UniversalController.Open(CInt(Grd.Selected.Rows(0).Cells("ID_Doklad").Value))
                Case "OpenPripad"
                    Call Core.ObchodniPripady.UI.Edit(CInt(Grd.Selected.Rows(0).Cells("ID_Pripad").Value))
                Case "OpenPartner"
                    Call Core.NETCore.Partneri.Partner.GetNew.Open(CInt(Grd.Selected.Rows(0).Cells("IDKontakt").Value))
            End Select

        Catch ex As System.Exception
            ' Any error from the actions above is reported to the user from Err.Description
            ' instead of going to the shared error handler.
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try

    End Sub

    ''' <summary>
    ''' A caption search reloads with the current ID filters plus the caption's date and text
    ''' filters.
    ''' </summary>
    Private Sub IxlezaCaption1_OnSearch() Handles IxlezaCaption1.OnSearch
        Nacist()
    End Sub

    ''' <summary>
    ''' Editing from the grid does the same as the Edit tool: it opens the first selected row and
    ''' reloads on success.
    ''' </summary>
    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        If PCLInterface_CRM.GetNew.OpenCRM(CInt(Grd.Selected.Rows(0).Cells("ID").Value)) Then
            Nacist()
        End If
    End Sub

    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        Set_Tlacitka()
    End Sub

#End Region

End Class
