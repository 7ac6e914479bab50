' Displays and edits one employee's monthly task-sheet grid for a chosen month, year and
' employment relation, backed by the PRACOVNIVYKAZY_UkoloveListy table. The public Nacist must run
' first, because it stores that context in fields that every later action reuses. It rebuilds the
' work-type context submenu, fills and binds a DataSet through Fncs, colours weekend and holiday
' rows, shows totals and updates the toolbar. Each action that writes rows (work-type menus, lock,
' unlock, a confirmed edit) ends by calling Nacist again, so the grid always shows the database
' state. Grid rows carry a dbid cell, where -1 marks a day with no stored record and -2 a day that
' cannot be changed.
Imports Infragistics.Win.UltraWinGrid
Imports Core
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Core.NETCore.UserInterface
Imports System.Reflection
Imports System.Data.SqlClient

Namespace PracovniVykazy
Public Class AX_UkoloveListy

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Context of the last load. The parameterless Nacist and every reload after a write read these
    ''' fields, so they hold whatever the most recent public Nacist call received.
    ''' </summary>
    Dim _dts As Yearbook
    Dim _month as Integer
    Dim _year As Integer
    Dim _user As Integer
    Dim _idpp As Integer

    ''' <summary>
    ''' Parallel arrays: _mic(i) is a dynamic work-type menu item and _miind(i) is the DruhPrace ID
    ''' it applies. Menu_Click finds the clicked item by reference to get its ID, so both arrays
    ''' must stay the same length and order.
    ''' </summary>
    Private _mic() As MenuItem
    Private _miind() As Integer

    ''' <summary>
    ''' All three are passed to Fncs.UkoloveListy_FillDataset. After that call _so and _sp are
    ''' formatted for the stats panel as worked time and overtime; _pd is only passed along.
    ''' </summary>
    Private _pd As Integer
    Private _so As Integer
    Private _sp As Integer

    ''' <summary>
    ''' Raised on every grid selection change with the grid's Selected collection, so a host can
    ''' react to which days are picked.
    ''' </summary>
    Public Event AX_SelectedChanged(Selected As Infragistics.Win.UltraWinGrid.Selected)
    Public Event AX_DoubleClick()

    ''' <summary>
    ''' Reloads with the stored context; used after writes where the caller has no arguments of its
    ''' own.
    ''' </summary>
    Private Sub Nacist()
        Nacist(_dts, _month, _year, _user, _idpp)
    End Sub

    ''' <summary>
    ''' The context is stored before the Try, so even a failed load changes what later reloads use.
    ''' On any error the grid keeps its previous binding and the user sees the error number and
    ''' description.
    ''' </summary>
    Public Sub Nacist(dts As Yearbook, month As Integer, year As Integer, iduser As Integer, idpp As Integer)
        Dim dtsSource As DataSet

        _user = iduser
        _dts = dts
        _month = month
        _year = year
        _idpp = idpp

        ' Rebuilds the work-type submenu so its items and IDs match the current DruhPrace table
        ' before the grid is refreshed.
        ContextMenu_Reinit()

        Try
            dtsSource = New DataSet ()

            Fncs.UkoloveListy_CreateDataset(dtsSource)
            Fncs.UkoloveListy_FillDataset(dtsSource, dts, _user, _idpp, year, month, _pd, _so, _sp)

            ' The grid binds to the "UkolovyList" table, whose column names Grd_InitializeLayout
            ' and the row-painting code look up by key.
            Grd.SetDataBinding(dtsSource, "UkolovyList")

            ' Painting must follow binding because it walks the bound rows. Holidays are painted
            ' second, so a holiday that falls on a weekend ends up with the holiday colour.
            WeekDaysColorPaint()
            HolidaysColorPaint()

            AX_Stats1.Prescas = Fncs.GetTimeString(_sp)
            AX_Stats1.Odpracovano = Fncs.GetTimeString(_so)

            Set_Tlacitka()

        Catch
            Ixleza.Controls.UI.MsgboxTranslated(Err.Number & " " & Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    ''' <summary>
    ''' Hides the helper columns that the code reads (ID, dbid, den, locked and others) and sets
    ''' localized captions on the visible ones. If any named column is absent, the exception skips
    ''' all later settings and a message box is shown.
    ''' </summary>
    Private Sub Grd_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try
            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            e.Layout.Override.DefaultRowHeight     = 4
            e.Layout.Override.RowSizing            = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
            e.Layout.Grid.Height                   = 0
            e.Layout.Override.CellSpacing          = 0
            e.Layout.Override.CellPadding          = 0
            e.Layout.Bands(0).Override.CellAppearance.BorderColor = System.Drawing.Color.LightGray
            e.Layout.Bands(0).Override.RowAppearance.BorderColor = System.Drawing.Color.LightGray
            e.Layout.Bands(0).Columns("ID").Hidden = True
            e.Layout.Bands(0).Columns("dbid").Hidden = True
            e.Layout.Bands(0).Columns("den").Hidden = True
            e.Layout.Bands(0).Columns("mesic").Hidden = True
            e.Layout.Bands(0).Columns("rok").Hidden = True
            e.Layout.Bands(0).Columns("dencislo").Hidden = True
            e.Layout.Bands(0).Columns("isholiday").Hidden = True
            e.Layout.Bands(0).Columns("IDPP").Hidden = True
            e.Layout.Bands(0).Columns("druhprace").Header.Caption = Translator.LocalizedString(89)
            e.Layout.Bands(0).Columns("druhpraceID").Hidden = True
            e.Layout.Bands(0).Columns("locked").Hidden = True
            e.Layout.Bands(0).Columns("lockedimage").Width = 40
            e.Layout.Bands(0).Columns("lockedimage").LockedWidth = True
            e.Layout.Bands(0).Columns("lockedimage").Header.Caption = Translator.LocalizedString(90)
            e.Layout.Bands(0).Columns("pdod").Header.Caption = Translator.LocalizedString(91)
            e.Layout.Bands(0).Columns("prod").Header.Caption = Translator.LocalizedString(92)
            e.Layout.Bands(0).Columns("prdo").Header.Caption = Translator.LocalizedString(93)
            e.Layout.Bands(0).Columns("pddo").Header.Caption = Translator.LocalizedString(94)
            e.Layout.Bands(0).Columns("opod").Header.Caption = Translator.LocalizedString(95)
            e.Layout.Bands(0).Columns("opduvod").Header.Caption = Translator.LocalizedString(96)
            e.Layout.Bands(0).Columns("opdo").Header.Caption = Translator.LocalizedString(97)
            e.Layout.Bands(0).Columns("odprcelkem").Header.Caption = Translator.LocalizedString(98)
            e.Layout.Bands(0).Columns("datum").Header.Caption = Translator.LocalizedString(99)
            e.Layout.Bands(0).Columns("dennazev").Header.Caption = Translator.LocalizedString(100)
            e.Layout.Bands(0).Override.RowPreviewAppearance.ForeColor = System.Drawing.Color.Crimson
            e.Layout.Bands(0).Override.RowPreviewAppearance.BackColor = System.Drawing.Color.White
            e.Layout.Bands(0).ColHeaderLines       = 2
            Grd.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            Grd.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti

        Catch
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    ''' <summary>
    ''' Runs as each row is bound; only rows whose Locked cell is True get the padlock image,
    ''' centred in the LockedImage cell.
    ''' </summary>
    Private Sub Grd_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow

        If e.Row.Cells("Locked").Value = True Then
            e.Row.Cells("LockedImage").Appearance.Image = ImgZamek.Image
            e.Row.Cells("LockedImage").Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
            e.Row.Cells("LockedImage").Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle
        End If

    End Sub


    Private Sub eBar_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs)

        Try
            Select Case (e.Item.Key)
                Case "AdrKarta"

            End Select

        Catch
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try

    End Sub

    Private Sub Grd_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown

    End Sub


    Private Sub Grd_MouseUp(sender As Object, e As MouseEventArgs) Handles Grd.MouseUp

    End Sub

    ''' <summary>
    ''' Double-click goes through fncEdit, which does nothing unless exactly one row is selected.
    ''' </summary>
    Private Sub Grd_DoubleClick(sender As Object, e As EventArgs) Handles Grd.DoubleClick

        fncEdit ()

    End Sub




    ''' <summary>
    ''' Counts the grid's top-level rows; the two painting loops use it as their bound.
    ''' </summary>
    Public ReadOnly Property RowCount As Long
        Get
            RowCount = Grd.Rows.Count
        End Get
    End Property

    ''' <summary>
    ''' Mirrors the precondition of fncEdit: with 0 rows selected the edit tool is disabled, with 1
    ''' it is enabled, and with 3 it is disabled again.
    ''' </summary>
    Private Sub Set_Tlacitka()
        Select Case Grd.Selected.Rows.Count
            Case 0
                UltraToolbarsManager1.Tools("fncEdit").SharedProps.Enabled = False
            Case 1
                UltraToolbarsManager1.Tools("fncEdit").SharedProps.Enabled = True
            Case Else
                UltraToolbarsManager1.Tools("fncEdit").SharedProps.Enabled = False
        End Select
    End Sub

    ''' <summary>
    ''' Raises the host event first and then refreshes the toolbar, so the edit tool follows the new
    ''' selection count.
    ''' </summary>
    Private Sub Grd_AfterSelectChange(sender As Object, e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles Grd.AfterSelectChange
        RaiseEvent AX_SelectedChanged(Grd.Selected)
        Set_Tlacitka ()
    End Sub

    ''' <summary>
    ''' A dencislo value from 1 through 5 counts as a weekday and is left alone; any other value,
    ''' such as 6 or 0, gets the weekend colour.
    ''' </summary>
    Private Sub WeekDaysColorPaint ()
        For i As Integer = 0 To RowCount - 1
            If Grd.Rows(i).Cells("dencislo").Value < 1 Or Grd.Rows(i).Cells("dencislo").Value > 5 Then
                Grd.Rows(i).Appearance.BackColor = PredefinedValues.gridweekendcolor
            End If
        Next
    End Sub

    Private Sub HolidaysColorPaint ()
        For i As Integer = 0 To RowCount - 1
            If Grd.Rows(i).Cells("isholiday").Value = True Then
                Grd.Rows(i).Appearance.BackColor = PredefinedValues.gridholidaycolor
            End If
        Next
    End Sub

    ''' <summary>
    ''' Edits the single selected day in frm_UkoloveListy_Edit. The row ID is decoded by
    ''' Yearbook.DatumStructure into the year, month and day passed to the form.
    ''' </summary>
    Sub fncEdit ()
        If Grd.Selected.Rows.Count = 1 Then
            Dim bID As Long
            Dim dbid As Integer
            Dim dstv As Yearbook.stctDateValue
            Dim Form_Edit As frm_UkoloveListy_Edit

            bID = Grd.Selected.Rows(0).Cells("ID").Text
            dbid = Grd.Selected.Rows(0).Cells("dbid").Text

            ' A dbid of -2 stops the edit with a localized notice, the same kind of row that lock
            ' and unlock skip.
            If dbid = -2 Then
                Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(501), MsgBoxStyle.Information, "Zaměstnanec", "")
                Exit Sub
            End If

            dstv = Yearbook.DatumStructure(bID)

            ' The first argument is 0 when the day has no stored record (dbid -1) and 1 otherwise.
            ' The form also gets the user, the row's IDPP and its Locked value.
            Form_Edit = New frm_UkoloveListy_Edit(IIf(dbid = -1, 0, 1), _user, Grd.Selected.Rows(0).Cells("IDPP").Value, dstv.Year, dstv.Month, dstv.Day, Grd.Selected.Rows(0).Cells("Locked").Value)

            ' Only a confirmed dialog triggers a reload. A cancel just disposes the form, so the
            ' grid keeps its selection.
            If Form_Edit.ShowDialog = Windows.Forms.DialogResult.OK Then
                Form_Edit.Dispose ()
                Form_Edit = Nothing
                Nacist (_dts, _month, _year, _user, _idpp)

                ' The reload rebinds the grid and drops the selection, so the edited row is found
                ' again by its ID text and re-activated and selected.
                For i As Long = 0 To Grd.Rows.Count - 1
                    If (Grd.Rows(i).Cells("ID").Text = bID) Then
                        Grd.Rows(i).Activated = True
                        Grd.Rows(i).Selected = True
                        Exit For
                    End If
                Next i

            Else
                Form_Edit.Dispose ()
                Form_Edit = Nothing

            End If

        End If

    End Sub

    ''' <summary>
    ''' Defaults to True. When set to False, the lock and unlock menu items stay disabled even while
    ''' rows are selected.
    ''' </summary>
    Private _allowLock As Boolean = True

    Property AllowLock As Boolean
        Get
            Return _allowLock
        End Get
        Set(value As Boolean)
            _allowLock = value
        End Set
    End Property

    ''' <summary>
    ''' Rebuilds the work-type submenu every time the menu opens. The work submenu is disabled when
    ''' no offered work types were loaded.
    ''' </summary>
    Private Sub ContextMenu1_Popup(sender As Object, e As EventArgs) Handles ContextMenu1.Popup
        ContextMenu_Init ()

        If Grd.Selected.Rows.Count = 1 Then
            mnuOpen.Enabled = True
        Else
            mnuOpen.Enabled = False
        End If

        If Grd.Selected.Rows.Count > 0 Then
            mnuLock.Enabled = _allowLock
            mnuUnlock.Enabled = _allowLock
        Else
            mnuLock.Enabled = False
            mnuUnlock.Enabled = False
        End If

        If mnuWork.MenuItems.Count = 0 Then
            mnuWork.Enabled = False
        Else
            mnuWork.Enabled = True
        End If
    End Sub


    ''' <summary>
    ''' Handles every dynamically built work-type item. It resolves the clicked item to its
    ''' DruhPrace ID and reads that type's default times. It then writes the type and times into
    ''' each selected unlocked day, finding the day's existing record or taking a new ID.
    ''' </summary>
    Private Sub Menu_Click(sender As Object, e As EventArgs)

        Dim i As Integer
        Dim j As Integer

        Dim sql As SqlCommand
        Dim dr As SqlDataReader

        Dim id As Integer
        Dim cmd As SqlCommand
        Dim datum As Date

        Dim i_iddruhprace As Integer

        ' Does nothing without a selection or before ContextMenu_Init has filled the arrays; _mic
        ' stays Nothing when no work types were loaded.
        If Grd.Selected.Rows.Count = 0 Then Exit Sub

        If IsNothing ( _mic) Then Exit Sub

        For i = 0 To _mic.Length - 1

            If _mic(i) Is sender Then

                i_iddruhprace = _miind(i)

                Dim sPdOd As String = ""
                Dim sPdDo As String = ""
                Dim sPrOd As String = ""
                Dim sPrDo As String = ""

                sql = New SqlCommand("SELECT * FROM PRACOVNIVYKAZY_DruhPrace WHERE ID = @id", Database.Connection)
                sql.Parameters.AddWithValue("@id", _miind(i))
                dr = sql.ExecuteReader()

                ' If the work type row is missing, all four times stay empty and the UPDATE below
                ' sets the matching columns to NULL.
                If dr.Read Then
                    sPdOd = Trim (dr("PdOd") & "")
                    sPdDo = Trim (dr("PdDo") & "")
                    sPrOd = Trim (dr("PrOd") & "")
                    sPrDo = Trim (dr("PrDo") & "")
                End If

                Database.Close (dr, sql)

                For j = 0 To Grd.Selected.Rows.Count - 1

                    ' Locked days are skipped, so applying a work type never overwrites a locked
                    ' day.
                    If Grd.Selected.Rows(j).Cells("Locked").Value = False Then

                        sql = New SqlCommand ( "SELECT ID FROM PRACOVNIVYKAZY_UkoloveListy WHERE (ID_Zamestnanec = @user) AND (Rok = @rok) AND (Mesic = @mesic) AND (Den = @den)", Database.Connection)
                        sql.Parameters.AddWithValue("@user", _user)
                        sql.Parameters.AddWithValue("@rok", _year)
                        sql.Parameters.AddWithValue("@mesic", _month)
                        sql.Parameters.AddWithValue("@den", Grd.Selected.Rows(j).Cells("den").Value)
                        dr = sql.ExecuteReader ()

                        ' Reuses the ID of an existing record for this employee and day. Otherwise
                        ' it takes a new ID from Database.NewID, which the UPDATE below then
                        ' fills.
                        If dr.Read Then
                            id = Val (dr("ID") & "")
                        Else
                            id = Database.NewID("PRACOVNIVYKAZY_UkoloveListy")
                        End If

                        Database.Close (dr, sql)

                        datum = Yearbook.GetDateFromParts (_year, _month, Grd.Selected.Rows(j).Cells("den").Value)

                        ' Each time column is set from its parameter only when the work type
                        ' defines that time, otherwise it is set to NULL. For example, PdOd "7:00"
                        ' with an empty PrOd writes PracovniDobaOd from @pdod and sets PrestavkaOd
                        ' to NULL. The fields for leaving work are cleared and the day is stored
                        ' unlocked.
                        Dim scom As String = _
                        "UPDATE PRACOVNIVYKAZY_UkoloveListy SET " & _
                            "ID_Zamestnanec = @user, " & _
                            "ID_PracovniPomer = @idpp, " & _
                            "Rok = @rok, " & _
                            "Mesic = @mesic, " & _
                            "Den = @den, " & _
                            "Datum = @datum, " & _
                            "DruhPrace = @druh, " & _
                            "PraceSpec = '', " & _
                            IIf(sPdOd.Trim <> "", "PracovniDobaOd = @pdod, ", "PracovniDobaOd = NULL, ") & _
                            IIf(sPdDo.Trim <> "", "PracovniDobaDo = @pddo, ", "PracovniDobaDo = NULL, ") & _
                            IIf(sPrOd.Trim <> "", "PrestavkaOd = @prod, ", "PrestavkaOd = NULL, ") & _
                            IIf(sPrDo.Trim <> "", "PrestavkaDo = @prdo, ", "PrestavkaDo = NULL, ") & _
                            "OpusteniAno = 0, " & _
                            "OpusteniDuvod = NULL, " & _
                            "OpusteniSpec = NULL, " & _
                            "OpusteniOd = NULL, " & _
                            "OpusteniDo = NULL, " & _
                            "Locked = 0 " & _
                        "WHERE ID = @id"

                        cmd = New SqlCommand(scom, Database.Connection)
                        cmd.Parameters.AddWithValue("@user", _user)
                        cmd.Parameters.AddWithValue("@idpp", Grd.Selected.Rows(j).Cells("IDPP").Value)
                        cmd.Parameters.AddWithValue("@rok", _year)
                        cmd.Parameters.AddWithValue("@mesic", _month)
                        cmd.Parameters.AddWithValue("@den", Grd.Selected.Rows(j).Cells("den").Value)
                        cmd.Parameters.AddWithValue("@datum", datum)
                        cmd.Parameters.AddWithValue("@druh", i_iddruhprace)
                        ' Each time is sent as text made of the date's default string form, a
                        ' space and the time text, so converting it to the column type is left to
                        ' the database.
                        cmd.Parameters.AddWithValue("@pdod", datum & " " & sPdOd)
                        cmd.Parameters.AddWithValue("@pddo", datum & " " & sPdDo)
                        cmd.Parameters.AddWithValue("@prod", datum & " " & sPrOd)
                        cmd.Parameters.AddWithValue("@prdo", datum & " " & sPrDo)
                        cmd.Parameters.AddWithValue("@id", id)
                        cmd.ExecuteNonQuery ()
                        Database.Close (cmd)

                    End If

                Next

                ' Only one menu item can match the sender, so the reload runs once per click,
                ' after all selected days are written.
                Nacist (_dts, _month, _year, _user, _idpp)

            End If

        Next

    End Sub

    Private Sub Menu_Popup(sender As Object, e As EventArgs)

    End Sub

    Private Sub Menu_Select(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Loads the work types flagged Nabizet = 1 in Poradi order and adds one menu item per row,
    ''' each wired to Menu_Click. Any database error is swallowed, so the submenu may end up empty
    ''' or partly filled, but the adapter is still closed.
    ''' </summary>
    Private Sub ContextMenu_Init()

        Dim da As SqlDataAdapter
        Dim dts As DataSet
        Dim rows As DataRowCollection

        Dim mi As MenuItem

        da = New SqlDataAdapter("SELECT ID, Nazev FROM PRACOVNIVYKAZY_DruhPrace WHERE Nabizet = 1 ORDER BY Poradi", Database.Connection)

        Try

            Dim i As Integer

            dts = New DataSet
            da.Fill(dts)

            rows = dts.Tables(0).Rows
            ContextMenu1.MenuItems(mnuWork.Index).MenuItems.Clear()

            For i = 0 To rows.Count - 1
                mi = New MenuItem(MenuMerge.Add, _
                                  i, _
                                  Shortcut.None, _
                                  rows(i)("Nazev"), _
                                  AddressOf Menu_Click, _
                                  AddressOf Menu_Popup, _
                                  AddressOf Menu_Select, _
                                  Nothing)

                ' ReDim Preserve to index i on each pass grows both arrays in step; with 3 rows
                ' their lengths go 1, 2, 3. With no rows they are left untouched, which after
                ' ContextMenu_Reinit means Nothing.
                ReDim Preserve _mic(i)
                ReDim Preserve _miind(i)
                _mic(i) = mi
                _miind(i) = rows(i)("ID")

                ContextMenu1.MenuItems(mnuWork.Index).MenuItems.Add(mi)
            Next

        Catch
        Finally
            Database.Close (da)

        End Try

    End Sub

    ''' <summary>
    ''' Clears the submenu and both arrays before rebuilding, so items and IDs from an earlier load
    ''' cannot answer clicks.
    ''' </summary>
    Private Sub ContextMenu_Reinit()

        mnuWork.MenuItems.Clear ()
        _mic = Nothing
        _miind = Nothing

        ContextMenu_Init ()

    End Sub

    Private Sub mnuOpen_Click(sender As Object, e As EventArgs) Handles mnuOpen.Click

        fncEdit ()

    End Sub

    ''' <summary>
    ''' Locks each selected day. Days with dbid -2 are skipped. Days with no record (dbid -1) get a
    ''' new record through Fncs.UkoloveListy_CreateRec with a fresh ID, and existing records get
    ''' Locked = 1. A single reload follows the loop.
    ''' </summary>
    Private Sub mnuLock_Click(sender As Object, e As EventArgs) Handles mnuLock.Click

        Dim i As Integer
        Dim dta As SqlDataAdapter
        Dim dbid As Integer

        For i = 0 To Grd.Selected.Rows.Count - 1

            If Grd.Selected.Rows(i).Cells("dbid").Value = -2 Then Continue For ' zaměstnanec nemá pracovní poměr v aktuálně zobrazovaném měsíci, řádek je uzavřen

            If Grd.Selected.Rows(i).Cells("dbid").Value = -1 Then

                dbid = Database.NewID ( "PRACOVNIVYKAZY_UkoloveListy")

                Fncs.UkoloveListy_CreateRec (dbid, _user, _year, _month, Grd.Selected.Rows(i).Cells("den").Value, True, -1)

            Else

                ' The adapter only holds the UPDATE as its SelectCommand, which is run directly
                ' with ExecuteNonQuery.
                dta = New SqlDataAdapter("UPDATE PRACOVNIVYKAZY_UkoloveListy SET Locked = 1 WHERE ID = @id", Database.Connection)
                dta.SelectCommand.Parameters.AddWithValue("@id", Grd.Selected.Rows(i).Cells("dbid").Value)
                dta.SelectCommand.ExecuteNonQuery()
                Database.Close (dta)

            End If

        Next

        Nacist (_dts, _month, _year, _user, _idpp)

    End Sub

    ''' <summary>
    ''' Sets Locked = 0 on the stored records of the selected days. Days without a record (-1) are
    ''' skipped because there is nothing to unlock.
    ''' </summary>
    Private Sub mnuUnlock_Click(sender As Object, e As EventArgs) Handles mnuUnlock.Click

        Dim i As Integer
        Dim dta As SqlDataAdapter

        For i = 0 To Grd.Selected.Rows.Count - 1

            If Grd.Selected.Rows(i).Cells("dbid").Value = -2 Then Continue For ' zaměstnanec nemá pracovní poměr v aktuálně zobrazovaném měsíci, řádek je uzavřen
            If Grd.Selected.Rows(i).Cells("dbid").Value = -1 Then Continue For

            dta = New SqlDataAdapter("UPDATE PRACOVNIVYKAZY_UkoloveListy SET Locked = 0 WHERE ID = @id", Database.Connection)
            dta.SelectCommand.Parameters.AddWithValue("@id", Grd.Selected.Rows(i).Cells("dbid").Value)
            dta.SelectCommand.ExecuteNonQuery()
            Database.Close (dta)

        Next

        Nacist (_dts, _month, _year, _user, _idpp)

    End Sub

    ''' <summary>
    ''' Routes toolbar clicks; fncAdd and fncDelete perform no action here.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        Dim Form_Print As Tisk_VykazPrace

        Select Case e.Tool.Key
            Case "fncAdd"

            Case "fncEdit"
                fncEdit()

            Case "fncDelete"

            Case "Export"
                Exporting.DataExporter.ExportGrid (Me.Grd)

            ' Before printing, every day of the month is given a record, so the print form can
            ' read a complete month for this employee.
            Case "Tisk"
                DoplnitPrazdneDny (_user, _idpp, _month, _year)

                Form_Print = New Tisk_VykazPrace()
                Form_Print.Nacist (_user, _month, _year)
                Form_Print.ShowDialog ()
                Form_Print.Dispose ()
        End Select


    End Sub

    ''' <summary>
    ''' Takes the month before the year, matching the call from the print tool. For each day from 1
    ''' to DaysInMonth (29 for February 2024) it finds or creates the day's record, reports progress
    ''' and passes the ID to Fncs.UpdateRecord. Any error ends the loop silently, and the Finally
    ''' block still resets the progress display.
    ''' </summary>
    Private Sub DoplnitPrazdneDny(IDZamestanec As Integer,IDPracPomer As Integer, Mesic As Integer, Rok As Integer)
        Dim dtadoplnit As New SqlCommand
        dtadoplnit.Connection = Database.Connection

        Try
            For difference = 1 To Date.DaysInMonth(Rok, Mesic)

                Dim i_idvPracovniVykazy As Integer = -1

                i_idvPracovniVykazy = GetRecordID(IDZamestanec, IDPracPomer, Mesic, Rok, difference)
                If i_idvPracovniVykazy <= -1 Then
                    i_idvPracovniVykazy = GetNewRecordID(IDZamestanec, IDPracPomer, Mesic, Rok, difference)
                End If

                MainForm.GetNew.RaiseProgress(Date.DaysInMonth(Rok, Mesic), difference, "Příprava pracovního výkazu")
                Fncs.UpdateRecord(i_idvPracovniVykazy)
            Next difference

        Catch

        Finally
            Database.Close(dtadoplnit)
            MainForm.GetNew.RaiseProgress()
        End Try
    End Sub

    ' Zjisti ID zaznamu i_idVykazy, pokud existuje. Pokud ne, vrati -1.
    Private Function GetRecordID(IDZamestanec As Integer, IDPracPomer As Integer, Mesic As Integer, Rok As Integer, Den As Integer) As Integer
        ' Matches on employee, employment relation, year, month and day. WITH (NOLOCK) reads
        ' without waiting on row locks. Both a missing row and any exception give -1, so callers
        ' cannot tell them apart.
        Dim cmd As New SqlCommand()
        cmd.Connection = Database.Connection

        Dim dr As SqlDataReader = Nothing
        Dim Result As Integer = -1

        Try

            cmd.CommandText = "SELECT ID from PRACOVNIVYKAZY_UkoloveListy WITH (NOLOCK) WHERE " & _
                "     ID_Zamestnanec=@user AND " & _
                "            ID_PracovniPomer=@idpp AND " & _
                "            Rok=@rok AND " & _
                "            Mesic=@mesic AND " & _
                "            Den=@den"
            cmd.Parameters.AddWithValue("@user", IDZamestanec)
            cmd.Parameters.AddWithValue("@idpp", IDPracPomer)
            cmd.Parameters.AddWithValue("@rok", Rok)
            cmd.Parameters.AddWithValue("@mesic", Mesic)
            cmd.Parameters.AddWithValue("@den", Den)

            dr = cmd.ExecuteReader()

            If dr.Read Then
                Return Val(dr("ID") & "")
            End If

            Return -1
        Catch ex As Exception
            Return -1
        Finally
            Database.Close(dr, cmd)
        End Try
    End Function

    ' Vrati novy identifikator zaznamu pro aktualni udaje
    Private Function GetNewRecordID(IDZamestanec As Integer, IDPracPomer As Integer, Mesic As Integer, Rok As Integer, Den As Integer) As Integer
        ' Takes a fresh ID and fills that record through an UPDATE with the keys, the date built
        ' by DateSerial, Locked = 0 and DruhPrace = -1. Returns the new ID, or -1 if anything
        ' throws.
        Dim cmd As New SqlCommand
        cmd.Connection = Database.Connection

        Dim Result As Integer = -1

        Try
            Dim NewID As Integer = Database.NewID("PRACOVNIVYKAZY_UkoloveListy")
            cmd.CommandText = "UPDATE PRACOVNIVYKAZY_UkoloveListy SET " & _
                "ID_Zamestnanec=@user, " & _
                "ID_PracovniPomer=@idpp, " & _
                "Rok=@rok, " & _
                "Mesic=@mesic, " & _
                "Den=@den, " & _
                "Datum=@datum, " & _
                "Locked=0, DruhPrace=-1 WHERE ID=@id"
            cmd.Parameters.AddWithValue("@user", IDZamestanec)
            cmd.Parameters.AddWithValue("@idpp", IDPracPomer)
            cmd.Parameters.AddWithValue("@rok", Rok)
            cmd.Parameters.AddWithValue("@mesic", Mesic)
            cmd.Parameters.AddWithValue("@den", Den)
            cmd.Parameters.AddWithValue("@datum", DateSerial(Rok, Mesic, Den))
            cmd.Parameters.AddWithValue("@id", NewID)
            cmd.ExecuteNonQuery()
            Return NewID

        Catch ex As Exception
            Return -1

        Finally
            Database.Close(cmd)

        End Try
    End Function

    ''' <summary>
    ''' Each fixed menu item applies one Core.Enums.DruhPrace value to the selected days through
    ''' SetPraceNaDen.
    ''' </summary>
    Private Sub mn_SluzebniCesta_Click(sender As Object, e As EventArgs) Handles mn_SluzebniCesta.Click
        SetPraceNaDen(Core.Enums.DruhPrace.SluzebniCesta)
    End Sub

    Private Sub mn_Dovolena_Click(sender As Object, e As EventArgs) Handles mn_Dovolena.Click
        SetPraceNaDen(Core.Enums.DruhPrace.Dovolena)
    End Sub

    Private Sub mn_Nemocenska_Click(sender As Object, e As EventArgs) Handles mn_Nemocenska.Click
        SetPraceNaDen(Core.Enums.DruhPrace.Nemocenska)
    End Sub

    Private Sub mn_Paragraf_Click(sender As Object, e As EventArgs) Handles mn_Paragraf.Click
        SetPraceNaDen(Core.Enums.DruhPrace.Paragraf)
    End Sub

    Private Sub mn_NahradniVolno_Click(sender As Object, e As EventArgs) Handles mn_NahradniVolno.Click
        SetPraceNaDen(Core.Enums.DruhPrace.Nahradni)
    End Sub

    Private Sub mn_Svatek_Click(sender As Object, e As EventArgs) Handles mn_Svatek.Click
        SetPraceNaDen(Core.Enums.DruhPrace.Svatek)
    End Sub

    Private Sub mn_Osetrovne_Click(sender As Object, e As EventArgs) Handles mn_Osetrovne.Click
        SetPraceNaDen(Core.Enums.DruhPrace.Osetrovne)
    End Sub

    Private Sub mn_Neni_Click(sender As Object, e As EventArgs) Handles mn_Neni.Click
        SetPraceNaDen(Core.Enums.DruhPrace.Neni)
    End Sub

    ''' <summary>
    ''' For each selected day, finds the record by employee, the stored employment relation and the
    ''' date, or takes a new ID. It then writes the given work type, clears all times, sets
    ''' OpusteniDuvod to -1 and stores the day with Locked = 0. The Locked cell is not checked here.
    ''' </summary>
    Private Sub SetPraceNaDen(Druh As Core.Enums.DruhPrace)
        Dim cmd As SqlCommand
        Dim i_idm_pv As Integer
        Dim dr As SqlDataReader

        Try
            For i = 0 To Grd.Selected.Rows.Count - 1
                cmd = New SqlCommand( _
                "SELECT ID from PRACOVNIVYKAZY_UkoloveListy WHERE " & _
                        "     ID_Zamestnanec=@user AND " & _
                        "           ID_PracovniPomer=@idpp AND " & _
                        "           Rok=@rok AND " & _
                        "           Mesic=@mesic AND " & _
                        "           Den=@den" _
                    , Database.Connection)
                cmd.Parameters.AddWithValue("@user", _user)
                cmd.Parameters.AddWithValue("@idpp", _idpp)
                cmd.Parameters.AddWithValue("@rok", _year)
                cmd.Parameters.AddWithValue("@mesic", _month)
                cmd.Parameters.AddWithValue("@den", Grd.Selected.Rows(i).Cells("den").Value)

                dr = cmd.ExecuteReader()
                If dr.Read Then
                    ' The existing record's ID is used as returned, without the Val conversion
                    ' used in Menu_Click.
                    i_idm_pv = dr("ID")
                Else
                    i_idm_pv = Database.NewID("PRACOVNIVYKAZY_UkoloveListy")
                End If

                Database.Close(dr, cmd)

                cmd = New SqlCommand( _
                "UPDATE PRACOVNIVYKAZY_UkoloveListy SET " & _
                        "ID_Zamestnanec=@user, " & _
                        "ID_PracovniPomer=@idpp, " & _
                        "Rok=@rok, " & _
                        "Mesic=@mesic, " & _
                        "Den=@den, " & _
                        "Datum=@datum, " & _
                        "DruhPrace=@druh, " & _
                        "PraceSpec='', " & _
                        "PracovniDobaOd=NULL, " & _
                        "PracovniDobaDo=NULL, " & _
                        "PrestavkaOd=NULL, " & _
                        "PrestavkaDo=NULL, " & _
                        "OpusteniAno=0, " & _
                        "OpusteniDuvod=-1, " & _
                        "Locked=0 WHERE ID=@id" _
                    , Database.Connection)
                cmd.Parameters.AddWithValue("@user", _user)
                cmd.Parameters.AddWithValue("@idpp", _idpp)
                cmd.Parameters.AddWithValue("@rok", _year)
                cmd.Parameters.AddWithValue("@mesic", _month)
                cmd.Parameters.AddWithValue("@den", Grd.Selected.Rows(i).Cells("den").Value)
                cmd.Parameters.AddWithValue("@datum", DateSerial(_year, _month, Grd.Selected.Rows(i).Cells("den").Value))
                cmd.Parameters.AddWithValue("@druh", CInt(Druh))
                cmd.Parameters.AddWithValue("@id", i_idm_pv)

                cmd.ExecuteNonQuery()
                Database.Close(cmd)
            Next
            ' One reload after all days are written. If any step throws, ErrorHandler receives the
            ' exception and the current method, the days already written stay written, and no
            ' reload happens.
            Nacist()

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)

        End Try
    End Sub

    Private Sub mnuWork_Click(sender As Object, e As EventArgs) Handles mnuWork.Click


    End Sub
End Class
End Namespace
