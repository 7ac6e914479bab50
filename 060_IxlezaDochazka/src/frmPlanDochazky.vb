' Shows and edits a monthly shift plan for the active employees of the selected centre, year and
' month. Nacist binds Grd with one row per person and one empty column per day; Grd_InitializeRow
' then fills each day cell from DOCHAZKA_PlanSmen and colours it. NacistVykryti binds Grd2 with
' one row per shift and recounts from Grd how many people hold that shift on each day. The toolbar
' popup offers the shifts permitted for the selected person, and a click writes that shift ID into
' the selected cells. btnUlozit writes every day cell back to DOCHAZKA_PlanSmen. The Loaded flag
' decides which events do work while a load is in progress.
Imports Core.NETCore

Public Class frmPlanDochazky

    ''' <summary>
    ''' Background and text colour pair that GetBarvaSmena returns and Grd_InitializeRow applies to
    ''' a plan cell.
    ''' </summary>
    Private Structure BarvaSmeny
        Public Pozadi As Color
        Public Text As Color
    End Structure

    ''' <summary>
    ''' Stays False during construction and while Nacist rebinds Grd. In that state
    ''' Grd_InitializeRow loads the plan row by row, and the combo and cell-update handlers skip
    ''' their work. This stops the filling of cells from triggering reloads or recounts.
    ''' </summary>
    Private Loaded As Boolean = False

#Region "Public methods"

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        AxCaption1.Caption = Translator.LocalizedString(55)
        AxCaption1.Description = Translator.LocalizedString(56)

        ' All three combos must have a selected item before Nacist runs, because it reads their
        ' DataValue. The year list covers 2000 to 2050, and the current year and month are
        ' preselected.
        Call Core.Periody.UI.SeznamRoku(Me.cboRok, 2000, 2050, Now.Year, False)
        Call Core.Periody.UI.SeznamMesicu(Me.cboMesic, Now.Month, False, True)
        Call Core.NETCore.Strediska.UI.FillListOfStrediska(Me.cboStredisko, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko, False, "")

        ' Loaded is still False here, so the combo fills above did not trigger a reload through
        ' the ValueChanged handlers.
        Nacist()

        Loaded = True

    End Sub

#End Region


    Private Sub Nacist()
        Try
            ' Must be False before SetDataBinding so that Grd_InitializeRow reads each person's
            ' plan while the rows are created.
            Loaded = False
            Dim sSQL As String
            Dim mSLDP As String
            Dim KolikTo As Integer
            Dim ii As Integer
            Dim d As Date
            Dim IDDen As Integer
            Dim je_svatek As Object

            sSQL = ""
            mSLDP = ""

            ' Builds one empty string column per day of the selected month, named DofM__<day>. For
            ' February 2024, for example, DaysInMonth gives 29, producing DofM__1 through
            ' DofM__29. Other methods split these keys on "__" to recover the day.
            sSQL = "SELECT     v_UZIVATELE_Jmeno.ID as ID_Osoba, " & _
                                       "           v_UZIVATELE_Jmeno.Uzivatel as Uzivatel , "

            KolikTo = DateTime.DaysInMonth(Me.cboRok.SelectedItem.DataValue, Me.cboMesic.SelectedItem.DataValue)
            For ii = 1 To KolikTo
                d = DateSerial(Me.cboRok.SelectedItem.DataValue, Me.cboMesic.SelectedItem.DataValue, ii)
                IDDen = d.DayOfWeek()
                je_svatek = Core.DateTime.mdDateTime.JeSvatek(d)

                ' A comma goes after every day column except the last, so the FROM clause follows
                ' the final column directly.
                If ii < KolikTo Then
                    sSQL = sSQL & "          '' as [DofM__" & d.Day & "] , "
                Else
                    sSQL = sSQL & "          '' as [DofM__" & d.Day & "]  "
                End If
            Next

            ' Limits rows to people flagged as employee and active whose default centre equals the
            ' selected one. The centre is passed as the @IDStredisko parameter.
            sSQL = sSQL & "   FROM    v_UZIVATELE_Jmeno " & _
                          "           JOIN    " & _
                          "           UZIVATELE ON v_UZIVATELE_Jmeno.ID=UZIVATELE.ID " & _
                          "   WHERE   UZIVATELE.Je_Zamestnanec=1 AND " & _
                          "           UZIVATELE.Je_Zamestnanec_Aktivni=1 AND " & _
                          "           UZIVATELE.DefaultIDStredisko=@IDStredisko"

            Dim oDataSet01 As Data.DataSet
            Dim oDataAdapter01 As SqlClient.SqlDataAdapter
            oDataSet01 = New Data.DataSet()
            oDataAdapter01 = New SqlClient.SqlDataAdapter(sSQL, Database.Connection)
            oDataAdapter01.SelectCommand.Parameters.AddWithValue("@IDStredisko", Me.cboStredisko.SelectedItem.DataValue)
            oDataSet01.Clear()
            oDataAdapter01.Fill(oDataSet01, "Tbl1")

            ' Binding raises Grd_InitializeLayout for the day headers and Grd_InitializeRow for
            ' each row. With Loaded False, every cell gets its stored shift at this point.
            Me.Grd.SetDataBinding(oDataSet01, "Tbl1")

            Database.Close(oDataAdapter01)

            ' Runs after binding because the per-day counts in Grd2 are read from the cells just
            ' filled in Grd. Loaded is set True only afterwards, so later cell edits trigger
            ' recounts.
            NacistVykryti()
            Loaded = True
            Call Set_Tlacitka()
        Catch ex As Exception
            ' Loaded is restored on the error path as well, so combo changes still trigger a
            ' reload after a failed load.
            Loaded = True
            Call Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try


        ' Called without arguments after the per-row progress calls from Grd_InitializeRow, on
        ' both the success and the error path.
        Core.NETCore.UserInterface.MainForm.GetNew().RaiseProgress()
    End Sub

    Private Sub NacistVykryti()
        Try
            Dim sSQL As String
            Dim KolikTo As Integer
            Dim ii As Integer
            Dim d As Date
            Dim IDDen As Integer
            Dim je_svatek As Object

            sSQL = ""


            ' Grd2 has the same DofM__<day> columns as Grd so the two grids line up day by day.
            ' Each cell starts empty and is filled by PrepocitatVykryti.
            sSQL = "SELECT     DOCHAZKA_CIS_PracovniSmeny.ID as IDSmena, " & _
                                       "           DOCHAZKA_CIS_PracovniSmeny.Nazev as Smena , "

            KolikTo = DateTime.DaysInMonth(Me.cboRok.SelectedItem.DataValue, Me.cboMesic.SelectedItem.DataValue)
            For ii = 1 To KolikTo

                d = DateSerial(Me.cboRok.SelectedItem.DataValue, Me.cboMesic.SelectedItem.DataValue, ii)
                IDDen = d.DayOfWeek()
                je_svatek = Core.DateTime.mdDateTime.JeSvatek(d)

                If ii < KolikTo Then
                    sSQL = sSQL & "          '' as [DofM__" & d.Day & "] , "
                Else
                    sSQL = sSQL & "          '' as [DofM__" & d.Day & "]  "
                End If
            Next

            ' There is no WHERE clause, so every shift in DOCHAZKA_CIS_PracovniSmeny gets a row,
            ' whatever centre is selected.
            sSQL = sSQL & "   FROM    DOCHAZKA_CIS_PracovniSmeny " & _
                          "           "

            Dim oDataSet01 As Data.DataSet
            Dim oDataAdapter01 As SqlClient.SqlDataAdapter
            oDataSet01 = New Data.DataSet()
            oDataAdapter01 = New SqlClient.SqlDataAdapter(sSQL, Database.Connection)
            oDataSet01.Clear()
            oDataAdapter01.Fill(oDataSet01, "Tbl1")

            Me.Grd2.SetDataBinding(oDataSet01, "Tbl1")

            Database.Close(oDataAdapter01)


            Call Set_Tlacitka()
            Call PrepocitatVykryti()
        Catch ex As Exception
            Call Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' For each Grd2 row and each day column, stores how many Grd rows hold that row's shift on
    ''' that day. This is a full recount: shifts × days × people cell reads. For example, the key
    ''' "DofM__14" splits into "DofM" and "14", giving day 14.
    ''' </summary>
    Private Sub PrepocitatVykryti()
        Dim r As Infragistics.Win.UltraWinGrid.UltraGridRow
        Dim c As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim IDSmena As Integer
        Dim xx() As String
        Dim DenVMesici As Integer

        For Each r In Me.Grd2.Rows
            IDSmena = r.Cells("IDSmena").Value
            For Each c In Me.Grd2.DisplayLayout.Bands(0).Columns
                ' InStr returns the 1-based match position, or 0 when there is no match; any
                ' nonzero value counts as True.
                If InStr(c.Key, "DofM__") Then
                    xx = Split(c.Key, "__")
                    DenVMesici = Val(xx(1))
                    r.Cells(c.Key).Value = Me.GetPocetOsobNaSmenu(IDSmena, DenVMesici)
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Counts the people whose cell in column DofM__&lt;Den&gt; equals IDSmena. Appending "" lets
    ''' Val turn an empty or Nothing cell into 0, so empty cells can only match a shift whose ID is
    ''' 0. If three rows hold 5 in DofM__3, then (5, 3) returns 3.
    ''' </summary>
    Private Function GetPocetOsobNaSmenu(ByVal IDSmena As Integer, ByVal Den As Integer) As Integer
        Dim r1 As Infragistics.Win.UltraWinGrid.UltraGridRow
        Dim PocetOsob As Integer = 0

        For Each r1 In Me.Grd.Rows
            If Val(r1.Cells("DofM__" & Den).Value & "") = IDSmena Then PocetOsob = PocetOsob + 1
        Next

        Return PocetOsob
    End Function

    Private Sub Set_Tlacitka()

    End Sub

    ''' <summary>
    ''' After construction, any change of year, month or centre rebuilds both grids from the
    ''' database.
    ''' </summary>
    Private Sub cboRok_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboRok.ValueChanged
        If Loaded = False Then Exit Sub

        Call Nacist()
    End Sub

    Private Sub cboMesic_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMesic.ValueChanged
        If Loaded = False Then Exit Sub

        Call Nacist()
    End Sub

    Private Sub cboStredisko_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStredisko.ValueChanged
        If Loaded = False Then Exit Sub
        Call Nacist()
    End Sub

    ''' <summary>
    ''' Rebuilds the setSmena popup in four groups: the -1 entry, the -2 entry, the shifts permitted
    ''' for the selected person, and setSmeny. The tools stay in the toolbar manager's collection
    ''' and are created only on first use; only the menu's instances are cleared on each call. Shift
    ''' keys take the form "&lt;ID&gt;_SMENA", which ToolClick reads back with Val.
    ''' </summary>
    Private Sub NacistPoUpSmeny()
        Try
            Dim oP As Infragistics.Win.UltraWinToolbars.ButtonTool
            Dim pMenu As Infragistics.Win.UltraWinToolbars.PopupMenuTool
            pMenu = Me.UltraToolbarsManager1.Tools("setSmena")
            pMenu.Tools.Clear()

            If Not UltraToolbarsManager1.Tools.Exists("-1_SMENA") Then
                oP = New Infragistics.Win.UltraWinToolbars.ButtonTool("-1_SMENA")
                oP.SharedProps.Caption = "Směna : <žádná směna>"
                Me.UltraToolbarsManager1.Tools.Add(oP)
            End If
            pMenu.Tools.AddTool("-1_SMENA")
            pMenu.Tools("-1_SMENA").InstanceProps.IsFirstInGroup = True

            If Not UltraToolbarsManager1.Tools.Exists("-2_SMENA") Then
                oP = New Infragistics.Win.UltraWinToolbars.ButtonTool("-2_SMENA")
                oP.SharedProps.Caption = "Směna : dovolená"
                Me.UltraToolbarsManager1.Tools.Add(oP)
            End If
            pMenu.Tools.AddTool("-2_SMENA")
            pMenu.Tools("-2_SMENA").InstanceProps.IsFirstInGroup = True

            Dim rs As New ADODB.Recordset
            ' The permissions are read for the person in the row of the first selected Grd cell,
            ' taken from its ID_Osoba column.
            rs.Open("SELECT     DOCHAZKA_CIS_PracovniSmeny.ID, " & _
                     "           DOCHAZKA_CIS_PracovniSmeny.Zkratka, " & _
                     "           DOCHAZKA_CIS_PracovniSmeny.Nazev " & _
                     "FROM       DOCHAZKA_CIS_PracovniSmeny " & _
                     "             JOIN " & _
                     "           DOCHAZKA_PracovniSmeny_Opravneni " & _
                     "           ON DOCHAZKA_PracovniSmeny_Opravneni.ID_Smena=DOCHAZKA_CIS_PracovniSmeny.ID " & _
                     "WHERE      DOCHAZKA_PracovniSmeny_Opravneni.ID_Uzivatel=" & CInt(Me.Grd.Selected.Cells(0).Row.Cells("ID_Osoba").Value), Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockReadOnly)
            ' Only the first permitted shift starts a new group, so all permitted shifts form one
            ' block between the fixed entries and setSmeny.
            Dim FirstRow As Boolean = True
            Do Until rs.EOF
                ' An existing tool is reused as it is, so its caption is built only when the tool
                ' is first created.
                If Not UltraToolbarsManager1.Tools.Exists(rs.Fields("ID").Value & "_SMENA") Then
                    oP = New Infragistics.Win.UltraWinToolbars.ButtonTool(rs.Fields("ID").Value & "_SMENA")
                    oP.SharedProps.Caption = "Směna : [" & Trim(rs.Fields("Zkratka").Value & "") & "] " & Trim(rs.Fields("Nazev").Value & "")
                    Me.UltraToolbarsManager1.Tools.Add(oP)
                End If
                pMenu.Tools.AddTool(rs.Fields("ID").Value & "_SMENA")
                If FirstRow = True Then
                    pMenu.Tools(rs.Fields("ID").Value & "_SMENA").InstanceProps.IsFirstInGroup = True
                    FirstRow = False
                End If
                rs.MoveNext()
            Loop
            rs.Close()
            rs = Nothing

            ' setSmeny is appended last, in its own group.
            If Not UltraToolbarsManager1.Tools.Exists("setSmeny") Then
                oP = New Infragistics.Win.UltraWinToolbars.ButtonTool("setSmeny")
                oP.SharedProps.Caption = "Nastavení směn"
                Me.UltraToolbarsManager1.Tools.Add(oP)
            End If
            pMenu.Tools.AddTool("setSmeny")
            pMenu.Tools("setSmeny").InstanceProps.IsFirstInGroup = True
        Catch ex As Exception
            Call Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub


    ''' <summary>
    ''' Any edit of a Grd cell after loading, including each cell written by ToolClick, triggers a
    ''' full recount of Grd2.
    ''' </summary>
    Private Sub Grd_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grd.AfterCellUpdate
        If Loaded = False Then Exit Sub

        Call PrepocitatVykryti()
    End Sub

    ''' <summary>
    ''' Day headers get two lines: the abbreviated weekday name from Format "ddd", then
    ''' "(day.month)". For 14 March, for example, the second line is "(14.3)"; ColHeaderLines = 2 is
    ''' needed to show both lines. The holiday check comes before the weekday check, so a holiday on
    ''' a weekend shows crimson, not orange.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout

        Me.Grd.UseAppStyling = True
        Me.Grd.UseOsThemes = Infragistics.Win.DefaultableBoolean.False

        e.Layout.Bands(0).ColHeaderLines = 2

        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.CellAppearance.BorderColor = Color.Gray
        e.Layout.Override.RowAppearance.BorderColor = Color.Gray
        e.Layout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        e.Layout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted

        ' Column 0 is ID_Osoba from the query. The Uzivatel column stays fixed so names remain
        ' visible while the day columns scroll.
        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns("Uzivatel").Header.Fixed = True
        e.Layout.Bands(0).Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Solid
        e.Layout.Bands(0).Override.HeaderAppearance.BorderColor = Color.Gray

        Dim d As Date
        Dim jmenoMesice As String
        Dim ix() As String
        Dim DenVMesici As Integer
        Dim IDDen As Integer
        Dim je_svatek As Boolean

        For ii As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            If InStr(e.Layout.Bands(0).Columns(ii).Key, "DofM__", CompareMethod.Text) Then
                ix = Split(e.Layout.Bands(0).Columns(ii).Key, "__")
                DenVMesici = Val(ix(1))
                ' The date is rebuilt from the combos and the day number in the key, so it depends
                ' on the combos still holding the values used when the query was built.
                d = DateSerial(Me.cboRok.SelectedItem.DataValue, Me.cboMesic.SelectedItem.DataValue, DenVMesici)
                IDDen = d.DayOfWeek()
                je_svatek = Core.DateTime.mdDateTime.JeSvatek(d)

                jmenoMesice = ""
                jmenoMesice = Format(d, "ddd") & vbCrLf & "(" & d.Day & "." & d.Month & ")"
                e.Layout.Bands(0).Columns(ii).Header.Caption = jmenoMesice
                If je_svatek = True Then
                    e.Layout.Bands(0).Columns(ii).Header.Appearance.BackColor = Color.Crimson
                    e.Layout.Bands(0).Columns(ii).Header.Appearance.ForeColor = Color.White
                Else
                    ' DayOfWeek gives 0 for Sunday and 6 for Saturday; both get the same orange
                    ' header.
                    Select Case IDDen
                        Case 6          ' sobota
                            e.Layout.Bands(0).Columns(ii).Header.Appearance.BackColor = Color.Orange
                            e.Layout.Bands(0).Columns(ii).Header.Appearance.ForeColor = Color.White
                        Case 0          ' neděle
                            e.Layout.Bands(0).Columns(ii).Header.Appearance.BackColor = Color.Orange
                            e.Layout.Bands(0).Columns(ii).Header.Appearance.ForeColor = Color.White
                        Case Else
                            e.Layout.Bands(0).Columns(ii).Header.Appearance.BackColor = Color.DarkGray
                            e.Layout.Bands(0).Columns(ii).Header.Appearance.ForeColor = Color.White
                    End Select
                End If
                e.Layout.Bands(0).Columns(ii).Width = 40
                e.Layout.Bands(0).Columns(ii).Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
                ' Day cells cannot be edited directly in Grd; their values are set in code by
                ' Grd_InitializeRow and ToolClick.
                e.Layout.Bands(0).Columns(ii).CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            End If
        Next

    End Sub

    ''' <summary>
    ''' Applies the same header captions and colours as Grd_InitializeLayout, so the count grid
    ''' lines up visually with the plan. Here the day cells are not disabled.
    ''' </summary>
    Private Sub Grd2_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd2.InitializeLayout

        Me.Grd2.UseAppStyling = True
        Me.Grd2.UseOsThemes = Infragistics.Win.DefaultableBoolean.False

        e.Layout.Bands(0).ColHeaderLines = 2

        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.CellAppearance.BorderColor = Color.Gray
        e.Layout.Override.RowAppearance.BorderColor = Color.Gray
        e.Layout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        e.Layout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted

        ' Column 0 is IDSmena from the query; the Smena name column stays fixed while scrolling.
        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns("Smena").Header.Fixed = True
        e.Layout.Bands(0).Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Solid
        e.Layout.Bands(0).Override.HeaderAppearance.BorderColor = Color.Gray

        Dim d As Date
        Dim jmenoMesice As String
        Dim ix() As String
        Dim DenVMesici As Integer
        Dim IDDen As Integer
        Dim je_svatek As Boolean

        For ii As Integer = 0 To e.Layout.Bands(0).Columns.Count - 1
            If InStr(e.Layout.Bands(0).Columns(ii).Key, "DofM__", CompareMethod.Text) Then
                ix = Split(e.Layout.Bands(0).Columns(ii).Key, "__")
                DenVMesici = Val(ix(1))
                d = DateSerial(Me.cboRok.SelectedItem.DataValue, Me.cboMesic.SelectedItem.DataValue, DenVMesici)
                IDDen = d.DayOfWeek()
                je_svatek = Core.DateTime.mdDateTime.JeSvatek(d)

                jmenoMesice = ""
                jmenoMesice = Format(d, "ddd") & vbCrLf & "(" & d.Day & "." & d.Month & ")"
                e.Layout.Bands(0).Columns(ii).Header.Caption = jmenoMesice
                If je_svatek = True Then
                    e.Layout.Bands(0).Columns(ii).Header.Appearance.BackColor = Color.Crimson
                    e.Layout.Bands(0).Columns(ii).Header.Appearance.ForeColor = Color.White
                Else

                    Select Case IDDen
                        Case 6          ' sobota
                            e.Layout.Bands(0).Columns(ii).Header.Appearance.BackColor = Color.Orange
                            e.Layout.Bands(0).Columns(ii).Header.Appearance.ForeColor = Color.White
                        Case 0          ' neděle
                            e.Layout.Bands(0).Columns(ii).Header.Appearance.BackColor = Color.Orange
                            e.Layout.Bands(0).Columns(ii).Header.Appearance.ForeColor = Color.White
                        Case Else
                            e.Layout.Bands(0).Columns(ii).Header.Appearance.BackColor = Color.DarkGray
                            e.Layout.Bands(0).Columns(ii).Header.Appearance.ForeColor = Color.White
                    End Select
                End If
                e.Layout.Bands(0).Columns(ii).Width = 40
                e.Layout.Bands(0).Columns(ii).Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
            End If
        Next

    End Sub

    ''' <summary>
    ''' Does work only while Loaded is False, that is, during Nacist's binding. For each day cell it
    ''' reads the stored shift, attaches the person's value list so the ID shows as its
    ''' abbreviation, and colours the cell. This costs two queries per day cell, plus one per row
    ''' for the value list.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        If Loaded = True Then Exit Sub

        Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(Grd.Rows.Count, e.Row.Index, "Načítání plánu směn")

        Dim xx() As String
        Dim DenVMesici As Integer
        Dim Mesic As Integer
        Dim Rok As Integer
        Dim IDOsoba As Integer
        Dim c As Infragistics.Win.UltraWinGrid.UltraGridCell
        Dim VL As Infragistics.Win.ValueList
        Dim i As Integer
        Dim Barva As BarvaSmeny

        IDOsoba = Val(e.Row.Cells("ID_Osoba").Value & "")
        ' Built once per row and shared by all of that person's day cells. The -1 and -2 entries
        ' always display as "-" and "D".
        VL = Me.GetSmeny(IDOsoba)
        For Each c In e.Row.Cells
            If InStr(c.Column.Key, "DofM__") Then
                Rok = Me.cboRok.SelectedItem.DataValue
                Mesic = Me.cboMesic.SelectedItem.DataValue

                xx = Split(c.Column.Key, "__")
                DenVMesici = Val(xx(1))
                ' GetSmena returns the stored ID_Smena, or -1 when no plan row exists for that
                ' person and day.
                i = GetSmena(IDOsoba, DenVMesici, Mesic, Rok)
                ' Only a positive shift ID or -2 for vacation is written into the cell. Any other
                ' value, including the -1 returned when no plan row exists, leaves the query's
                ' empty string.
                If i > 0 OrElse i = -2 Then
                    c.Value = i
                End If

                ' SaveSmeny saves only day cells with a value list, so this assignment is what
                ' marks a cell for saving.
                c.ValueList = VL
                ' Val turns an empty cell into 0. Any value without a matching shift row gets
                ' white background and black text from GetBarvaSmena.
                Barva = GetBarvaSmena(Val(c.Value & ""))
                c.Appearance.ForeColor = Barva.Text
                c.Appearance.BackColor = Barva.Pozadi
            End If
        Next
    End Sub

    ''' <summary>
    ''' Looks up the plan row for one person and date. If the row exists, Val of ID_Smena is
    ''' returned, which gives 0 for a null; if no row exists, -1 is returned. When several rows
    ''' match, only the first is read.
    ''' </summary>
    Private Function GetSmena(ByVal IDOsoba As Integer, _
                            ByVal Den As Integer, _
                            ByVal Mesic As Integer, _
                            ByVal Rok As Integer) As Integer
        Dim rs As New ADODB.Recordset
        rs.Open("SELECT * FROM DOCHAZKA_PlanSmen " & _
                "WHERE      ID_Osoba=" & IDOsoba & " AND " & _
                "           Rok=" & Rok & " AND " & _
                "           Mesic=" & Mesic & " AND " & _
                "           Den=" & Den & "", Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Dim IDSmena As Integer
        If rs.EOF = False Then
            IDSmena = Val(rs.Fields("ID_Smena").Value & "")
        Else
            IDSmena = -1
        End If
        rs.Close()
        rs = Nothing

        Return IDSmena
    End Function

    ''' <summary>
    ''' Reads the shift's colours, stored as KnownColor numbers in Barvapozadi and Barvatextu and
    ''' converted with Color.FromKnownColor. When no shift has this ID, white background with black
    ''' text is returned.
    ''' </summary>
    Private Function GetBarvaSmena(ByVal IDSmena) As BarvaSmeny
        Dim rs As New ADODB.Recordset
        rs.Open("SELECT * FROM DOCHAZKA_CIS_PracovniSmeny " & _
                "WHERE      ID=" & IDSmena & "", Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Dim Barva As BarvaSmeny
        If (rs.EOF = False) Then
            Barva.Pozadi = Color.FromKnownColor(Val(rs.Fields("Barvapozadi").Value & ""))
            Barva.Text = Color.FromKnownColor(Val(rs.Fields("Barvatextu").Value & ""))
        Else
            Barva.Pozadi = Color.White
            Barva.Text = Color.Black
        End If
        rs.Close()
        rs = Nothing

        Return Barva
    End Function

    ''' <summary>
    ''' Returns a value list that starts with -1 shown as "-" and -2 shown as "D", followed by each
    ''' shift permitted for the person. Each shift maps its ID to its trimmed Zkratka. Callers pass
    ''' an Integer person ID, which becomes text in the SQL.
    ''' </summary>
    Private Function GetSmeny(ByVal IDOsoba As String) As Infragistics.Win.ValueList
        Dim VL As New Infragistics.Win.ValueList
        VL.ValueListItems.Add(-1, "-")
        VL.ValueListItems.Add(-2, "D")
        Dim rs As New ADODB.Recordset
        rs.Open("SELECT     DOCHAZKA_CIS_PracovniSmeny.ID, " & _
                "           DOCHAZKA_CIS_PracovniSmeny.Zkratka " & _
                "FROM       DOCHAZKA_CIS_PracovniSmeny " & _
                "             JOIN " & _
                "           DOCHAZKA_PracovniSmeny_Opravneni " & _
                "           ON DOCHAZKA_PracovniSmeny_Opravneni.ID_Smena=DOCHAZKA_CIS_PracovniSmeny.ID " & _
                "WHERE      DOCHAZKA_PracovniSmeny_Opravneni.ID_Uzivatel=" & IDOsoba & "", Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockReadOnly)
        Do Until rs.EOF
            ' Text : Text, ValueList: value
            VL.ValueListItems.Add(Val(rs.Fields("ID").Value & ""), Trim(rs.Fields("Zkratka").Value & ""))
            rs.MoveNext()
        Loop
        rs.Close()
        rs = Nothing

        Return VL
    End Function

    ''' <summary>
    ''' Saves every day cell that has a value list. An existing plan row for the person and date
    ''' gets a new ID_Smena and ID_Provedl; otherwise a row is written under an ID from
    ''' Database.NewID. Cell values pass through Val, so an empty cell is saved as 0.
    ''' </summary>
    Private Sub SaveSmeny()
        Dim r As Infragistics.Win.UltraWinGrid.UltraGridRow
        Dim IDOsoba As Integer
        Dim Den As Integer
        Dim Mesic As Integer
        Dim Rok As Integer
        Dim rs As New ADODB.Recordset
        Dim c As Infragistics.Win.UltraWinGrid.UltraGridCell
        Dim xx() As String

        For Each r In Me.Grd.Rows
            ' Reports progress per row, like Grd_InitializeRow does during loading.
            Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(Grd.Rows.Count, r.Index, "Ukládání plánu směn")
            IDOsoba = r.Cells("ID_Osoba").Value
            Mesic = Me.cboMesic.SelectedItem.DataValue
            Rok = Me.cboRok.SelectedItem.DataValue
            For Each c In r.Cells
                ' InStr returns an Integer, so "And" combines it bitwise with the Boolean, which
                ' is -1 when True. For a key starting with DofM__, 1 And -1 = 1, which is nonzero
                ' and therefore True; a missing match gives 0 and so False.
                If InStr(c.Column.Key, "DofM__") And c.ValueList IsNot Nothing Then
                    ' Splitting "DofM__14" on "DofM__" gives "" and "14", so xx(1) holds the day
                    ' number.
                    xx = Split(c.Column.Key, "DofM__")
                    Den = Val(xx(1))
                    rs.Open("SELECT * FROM DOCHAZKA_PlanSmen " & _
                            "WHERE      ID_Osoba=" & IDOsoba & " AND " & _
                            "           Rok=" & Rok & " AND " & _
                            "           Mesic=" & Mesic & " AND " & _
                            "           Den=" & Den & "", Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    If rs.EOF = False Then
                        rs.Fields("ID_Smena").Value = Val(c.Value & "")
                        rs.Fields("ID_Provedl").Value = Core.CurrentConnection.mdCurrent.User.ID
                        rs.Update()
                    Else
                        rs.Close()
                        ' The new row's fields are written only when the SELECT by the freshly
                        ' issued ID returns a row. If it returns none, that day is skipped without
                        ' an error.
                        rs.Open("SELECT * FROM DOCHAZKA_PlanSmen " & _
                                "WHERE      ID=" & Database.NewID("DOCHAZKA_PlanSmen") & " " & _
                                "           ", Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                        If rs.EOF = False Then
                            rs.Fields("ID_Smena").Value = Val(c.Value & "")
                            rs.Fields("ID_Osoba").Value = IDOsoba
                            rs.Fields("Rok").Value = Rok
                            rs.Fields("Mesic").Value = Mesic
                            rs.Fields("Den").Value = Den
                            rs.Fields("ID_Provedl").Value = Core.CurrentConnection.mdCurrent.User.ID
                            rs.Update()
                        End If
                    End If
                    ' The same Recordset is reused for every cell, so it must be closed before the
                    ' next Open.
                    rs.Close()
                End If
            Next
        Next
        rs = Nothing
        Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress()
    End Sub

    Private Sub LoadSmeny()

    End Sub

    Private Sub btnUlozit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUlozit.Click
        Call SaveSmeny()
    End Sub

    ''' <summary>
    ''' The popup is rebuilt whenever a tool drops down, so its shift list follows the person
    ''' currently selected in Grd.
    ''' </summary>
    Private Sub UltraToolbarsManager1_BeforeToolDropdown(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.BeforeToolDropdownEventArgs) Handles UltraToolbarsManager1.BeforeToolDropdown
        Call NacistPoUpSmeny()
    End Sub


    ''' <summary>
    ''' For a key containing "_SMENA", Val reads the leading number and stops at "_". For example,
    ''' "15_SMENA" gives 15 and "-2_SMENA" gives -2. That ID is written into every selected Grd
    ''' cell, and each write raises Grd_AfterCellUpdate and a recount.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Dim C As Infragistics.Win.UltraWinGrid.UltraGridCell

        If InStr(e.Tool.Key, "_SMENA") Then
            Dim IDSmena As Integer
            IDSmena = Val(e.Tool.Key)
            For Each C In Me.Grd.Selected.Cells
                C.Value = IDSmena
            Next
        Else
            Select Case e.Tool.Key
                Case "SetSmena"

            End Select
        End If
    End Sub

End Class
