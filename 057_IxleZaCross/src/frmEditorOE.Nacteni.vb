' Loads the OEM cross-reference rows of two product groups side by side, one group in the left
' grid and one in the right, and lets the user find each group by number or name. A search in
' either panel goes to frmVyberSkupiny.Nacti, which returns a group ID. When that ID is not -1,
' Nacti builds the query and fills that panel's grid, the group labels are filled from
' InfoSkupina, and the search text is added to that panel's history. The history lists, their
' indices and isPorovnano are shared state. SetTlacitka reads all of them and must run again after
' any of them changes, so the buttons match the current state.
Imports Infragistics.Win.UltraWinGrid
Imports Core.NETCore.Produkty
Imports Core.NETCore

Partial Public Class frmEditorOE
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Hold the group ID last returned by the selection dialog for each panel. The value -1 means
    ''' no group has been chosen yet.
    ''' </summary>
    Private iIDSkupinyPravy As Integer = -1
    Private iIDSkupinyLevy As Integer = -1

    ''' <summary>
    ''' Selects which copy buttons SetTlacitka enables. 1 enables only the copy-right pair, 2
    ''' enables only the copy-left pair, and 0 or 3 disables all four.
    ''' </summary>
    Private isPorovnano As Integer = 0
    ''' <summary>
    ''' Set to True after a search whose group loaded no rows. The shown code never sets these back
    ''' to False.
    ''' </summary>
    Private isRightGridClear As Boolean = False
    Private isLeftGridClear As Boolean = False

    Public Property IDSkupinyPravy() As Integer
        Get
            Return iIDSkupinyPravy
        End Get
        Set(value As Integer)
            iIDSkupinyPravy = value
        End Set
    End Property

    Public Property IDSkupinyLevy() As Integer
        Get
            Return iIDSkupinyLevy
        End Get
        Set(value As Integer)
            iIDSkupinyLevy = value
        End Set
    End Property

    ''' <summary>
    ''' Derives every button's enabled state from current fields. It sets no state of its own, so it
    ''' is safe to call after each history move or search. Example: with 3 history entries, index 1
    ''' enables both back and forward, index 2 enables only back, and index 0 enables only forward.
    ''' With 0 or 1 entries there is nowhere to move, so both stay disabled.
    ''' </summary>
    Private Sub SetTlacitka()
        If FindHistoryLeft.Count = 0 Then
            txtLevyBox.ButtonsLeft("back").Enabled = False
            txtLevyBox.ButtonsLeft("fwd").Enabled = False
        ElseIf FindHistoryLeft.Count = 1 Then
            txtLevyBox.ButtonsLeft("back").Enabled = False
            txtLevyBox.ButtonsLeft("fwd").Enabled = False
        ElseIf (FindHistoriIndexLeft > 0 And FindHistoriIndexLeft < (FindHistoryLeft.Count - 1)) Then
            txtLevyBox.ButtonsLeft("back").Enabled = True
            txtLevyBox.ButtonsLeft("fwd").Enabled = True
        ElseIf FindHistoriIndexLeft = (FindHistoryLeft.Count - 1) Then
            txtLevyBox.ButtonsLeft("back").Enabled = True
            txtLevyBox.ButtonsLeft("fwd").Enabled = False
        ElseIf FindHistoriIndexLeft = 0 Then
            txtLevyBox.ButtonsLeft("back").Enabled = False
            txtLevyBox.ButtonsLeft("fwd").Enabled = True
        End If

        If FindHistoryRight.Count = 0 Then
            txtPravyBox.ButtonsLeft("back").Enabled = False
            txtPravyBox.ButtonsLeft("fwd").Enabled = False
        ElseIf FindHistoryRight.Count = 1 Then
            txtPravyBox.ButtonsLeft("back").Enabled = False
            txtPravyBox.ButtonsLeft("fwd").Enabled = False
        ElseIf (FindHistoryIndexRight > 0 And FindHistoryIndexRight < (FindHistoryRight.Count - 1)) Then
            txtPravyBox.ButtonsLeft("back").Enabled = True
            txtPravyBox.ButtonsLeft("fwd").Enabled = True
        ElseIf FindHistoryIndexRight = (FindHistoryRight.Count - 1) Then
            txtPravyBox.ButtonsLeft("back").Enabled = True
            txtPravyBox.ButtonsLeft("fwd").Enabled = False
        ElseIf FindHistoryIndexRight = 0 Then
            txtPravyBox.ButtonsLeft("back").Enabled = False
            txtPravyBox.ButtonsLeft("fwd").Enabled = True
        End If

        ' Comparing needs at least one of the three modes ticked.
        If chkCopyLeft.Checked Or chkCopyRight.Checked Or chkEqual.Checked Then
            btnCompare.Enabled = True
        Else
            btnCompare.Enabled = False
        End If

        Select Case isPorovnano
            Case 0
                btnCopyLeft.Enabled = False
                btnCopyRight.Enabled = False
                btnCopyVseLeft.Enabled = False
                btnCopyVseRight.Enabled = False
            Case 1
                btnCopyRight.Enabled = True
                btnCopyVseRight.Enabled = True
                btnCopyLeft.Enabled = False
                btnCopyVseLeft.Enabled = False
            Case 2
                btnCopyLeft.Enabled = True
                btnCopyVseLeft.Enabled = True
                btnCopyRight.Enabled = False
                btnCopyVseRight.Enabled = False
            Case 3
                btnCopyLeft.Enabled = False
                btnCopyRight.Enabled = False
                btnCopyVseLeft.Enabled = False
                btnCopyVseRight.Enabled = False
        End Select
    End Sub

	''' <summary>
	''' Each combo item stores an enum as its DataValue. The search handlers cast
	''' SelectedItem.DataValue back to that enum.
	''' </summary>
	Public Sub New()

		' This call is required by the designer.
		InitializeComponent()

		' Add any initialization after the InitializeComponent() call.


        cboLevyKdeHledat.Clear()
        cboLevyKdeHledat.Items.Add(RezimyHledani.Skupina, "Skupina - číslo")
        cboLevyKdeHledat.Items.Add(RezimyHledani.SkupinyNazev, "Skupina - název")
        ' Selecting index 0 means SelectedItem is never Nothing when a search handler casts it.
        cboLevyKdeHledat.SelectedIndex = 0


        cboPravyKdeHledat.Clear()
        cboPravyKdeHledat.Items.Add(RezimyHledani.Skupina, "Skupina - číslo")
        cboPravyKdeHledat.Items.Add(RezimyHledani.SkupinyNazev, "Skupina - název")
        cboPravyKdeHledat.SelectedIndex = 0

        cboLevyJakHledat.Items.Clear()
        cboLevyJakHledat.Items.Add(Core.Enums.MetodaHledani.Zacina_na, "Začíná na")
        cboLevyJakHledat.Items.Add(Core.Enums.MetodaHledani.Obsahuje, "Obsahuje")
        cboLevyJakHledat.Items.Add(Core.Enums.MetodaHledani.Konci_na, "Končí na")
        cboLevyJakHledat.Items.Add(Core.Enums.MetodaHledani.Presne, "Přesně se shoduje")
        cboLevyJakHledat.SelectedIndex = 0

        cboPravyJakHledat.Items.Clear()
        cboPravyJakHledat.Items.Add(Core.Enums.MetodaHledani.Zacina_na, "Začíná na")
        cboPravyJakHledat.Items.Add(Core.Enums.MetodaHledani.Obsahuje, "Obsahuje")
        cboPravyJakHledat.Items.Add(Core.Enums.MetodaHledani.Konci_na, "Končí na")
        cboPravyJakHledat.Items.Add(Core.Enums.MetodaHledani.Presne, "Přesně se shoduje")
        cboPravyJakHledat.SelectedIndex = 0

        ' The lists must exist before SetTlacitka, which reads their Count.
        FindHistoryLeft = New ArrayList
        FindHistoryRight = New ArrayList
        SetTlacitka()

        GrdLeft.SetDataReadOnly = False
        GrdRight.SetDataReadOnly = False
    End Sub

    ''' <summary>
    ''' Keeps each search text in the history at most once, with the newest at the end. Example: [A,
    ''' B, C] plus A becomes [B, C, A], and the index becomes 2, so back is enabled and forward is
    ''' disabled. The comparison is exact and case-sensitive, so "abc" and "ABC" are both kept.
    ''' </summary>
    Private Sub AddHistory(Num As String, panel As RozliseniPanelu)
        Select Case panel
            Case RozliseniPanelu.Levy
                For Each polozka As String In FindHistoryLeft
                    If polozka.Equals(Num) Then
                        ' Exit For right after Remove is required. Continuing a For Each over an
                        ' ArrayList that has just changed would throw on the next step.
                        FindHistoryLeft.Remove(polozka)
                        Exit For
                    End If
                Next
                FindHistoryLeft.Add(Num)
                ' Points the cursor at the entry just added, so back/forward navigation restarts
                ' from the newest search.
                FindHistoriIndexLeft = FindHistoryLeft.Count - 1
                SetTlacitka()
            Case RozliseniPanelu.Pravy
                For Each polozka As String In FindHistoryRight
                    If polozka.Equals(Num) Then
                        FindHistoryRight.Remove(polozka)
                        Exit For
                    End If
                Next
                FindHistoryRight.Add(Num)
                FindHistoryIndexRight = FindHistoryRight.Count - 1
                SetTlacitka()
        End Select
    End Sub

    ''' <summary>
    ''' Replaces the content of one grid with the OEM rows linked to the given group, then passes
    ''' the result to ProverZaznamy for that same panel. Any exception is shown in a message box
    ''' with the method name and is not rethrown. The caller therefore continues and fills its
    ''' labels even when loading failed.
    ''' </summary>
    Public Sub Nacti(IDSkupina As Integer, panel As RozliseniPanelu)
        Try
            ' The inner join keeps only OEM rows connected to this group. The left joins keep rows
            ' whose maker or name record is missing, with those columns empty. The empty flag and
            ' Status columns give the grid cells that the layout hides. IDSkupina is an Integer,
            ' so CStr yields only digits and an optional minus sign.
            Dim vQuery As String = "SELECT     CROSS_Oem.ID AS ID_Oem," & _
                                      "             CROSS_Connection.ID AS ID_Spojeni," & _
                                      "             CROSS_Vyrobci.ID_Typ AS TypVyrobce," & _
                                      "             CROSS_Connection.ID_Produkt," & _
                                      "             CROSS_Oem.OEM_Cislo," & _
                                      "             CROSS_Vyrobci.Nazev AS Vyrobce," & _
                                      "             CROSS_Oem.Nazev_2 as Nazev," & _
                                      "            CROSS_Vyrobci.TecDocBrandID," & _
                                      "             '' as flag," & _
                                      "            '' as Status" & _
                                      " FROM       CROSS_Oem INNER JOIN CROSS_Connection ON CROSS_Oem.ID = CROSS_Connection.ID_OEM" & _
                                      "            LEFT OUTER JOIN CROSS_Vyrobci ON CROSS_Oem.ID_Vyrobce = CROSS_Vyrobci.ID" & _
                                      "            LEFT OUTER JOIN SKLAD_CIS_Nazvy ON CROSS_Oem.ID_Nazev = SKLAD_CIS_Nazvy.ID" & _
                                      " WHERE      CROSS_Connection.ID_Produkt=" & CStr(IDSkupina) & " order by CROSS_Vyrobci.Nazev  "

            Select Case panel
				Case RozliseniPanelu.Levy
					GrdLeft.LoadData(vQuery, False)
					ProverZaznamy(RozliseniPanelu.Levy)
				Case RozliseniPanelu.Pravy
					GrdRight.LoadData(vQuery, False)
					ProverZaznamy(RozliseniPanelu.Pravy)
            End Select

		Catch ex As Exception
			Ixleza.Controls.UI.MsgboxTranslated("Chyba v : " & System.Reflection.MethodBase.GetCurrentMethod.ToString & " " & ex.ToString, MsgBoxStyle.Exclamation, Nothing, "")
		End Try
    End Sub


    ''' <summary>
    ''' Find opens the group search with the trimmed text and the two chosen search modes. Unlike
    ''' the Enter handler, it applies no minimum length.
    ''' </summary>
    Private Sub txtLevyBox_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtLevyBox.EditorButtonClick
        If e.Button.Key.Equals("Find") Then
            txtLevyBox.Text = Trim(txtLevyBox.Text)
            Dim vVyber As New frmVyberSkupiny
            IDSkupinyLevy = vVyber.Nacti(txtLevyBox.Text, CType(cboLevyJakHledat.SelectedItem.DataValue, Core.Enums.MetodaHledani), CType(cboLevyKdeHledat.SelectedItem.DataValue, Core.NETCore.Produkty.Enums.FindOptions))
            ' -1 from the dialog means no group was chosen. In that case the grid, labels and
            ' history are left unchanged.
            If IDSkupinyLevy <> -1 Then
                Nacti(IDSkupinyLevy, RozliseniPanelu.Levy)

                If GrdLeft.Rows.Count = 0 Then
                    isLeftGridClear = True
                End If

                ' InfoSkupina entry 1 goes to the maker label and entry 2 to the name label, so
                ' the order of entries is not the order of labels.
                lbCisloSkupinyL.Text = vVyber.InfoSkupina(0)
                lblNazevL.Text = vVyber.InfoSkupina(2)
                lbVyrobceL.Text = vVyber.InfoSkupina(1)
                lblSortimentL.Text = vVyber.InfoSkupina(3)
                ' History stores the search text, not the group ID. Going back later re-runs a
                ' search rather than reopening an exact group.
                AddHistory(txtLevyBox.Text, RozliseniPanelu.Levy)
            End If
        ElseIf e.Button.Key.Equals("back") Then
            ' Back and forward only put an earlier search text into the box; they do not reload
            ' the grid. SetTlacitka disables the button at either end, which keeps the index
            ' inside the list.
            FindHistoriIndexLeft = FindHistoriIndexLeft - 1
            txtLevyBox.Text = CType(FindHistoryLeft.Item(FindHistoriIndexLeft), String)
            SetTlacitka()
        ElseIf e.Button.Key.Equals("fwd") Then
            FindHistoriIndexLeft = FindHistoriIndexLeft + 1
            txtLevyBox.Text = CType(FindHistoryLeft.Item(FindHistoriIndexLeft), String)
            SetTlacitka()
        End If
    End Sub

    ''' <summary>
    ''' Enter runs the same load sequence as the Find button. Here a trimmed text shorter than two
    ''' characters is refused with localized message 374, and the dialog is not opened.
    ''' </summary>
    Private Sub txtLevyBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLevyBox.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtLevyBox.Text = Trim(txtLevyBox.Text)
            If Trim(txtLevyBox.Text).Length >= 2 Then
                Dim vVyber As New frmVyberSkupiny
                IDSkupinyLevy = vVyber.Nacti(txtLevyBox.Text, CType(cboLevyJakHledat.SelectedItem.DataValue, Core.Enums.MetodaHledani), CType(cboLevyKdeHledat.SelectedItem.DataValue, Core.NETCore.Produkty.Enums.FindOptions))
                If IDSkupinyLevy <> -1 Then
                    Nacti(IDSkupinyLevy, RozliseniPanelu.Levy)

                    If GrdLeft.Rows.Count = 0 Then
                        isLeftGridClear = True
                    End If

                    lbCisloSkupinyL.Text = vVyber.InfoSkupina(0)
                    lblNazevL.Text = vVyber.InfoSkupina(2)
                    lbVyrobceL.Text = vVyber.InfoSkupina(1)
                    lblSortimentL.Text = vVyber.InfoSkupina(3)
                    AddHistory(txtLevyBox.Text, RozliseniPanelu.Levy)
                End If
            Else
                Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(374), MsgBoxStyle.Information, Nothing, "")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the left-panel handler, using the right grid, the right labels and the right
    ''' history. A change to one side normally needs the same change on the other.
    ''' </summary>
    Private Sub txtPravyBox_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtPravyBox.EditorButtonClick
        If e.Button.Key.Equals("Find") Then
            txtPravyBox.Text = Trim(txtPravyBox.Text)
            Dim vVyber As New frmVyberSkupiny
            IDSkupinyPravy = vVyber.Nacti(txtPravyBox.Text, CType(cboPravyJakHledat.SelectedItem.DataValue, Core.Enums.MetodaHledani), CType(cboPravyKdeHledat.SelectedItem.DataValue, Core.NETCore.Produkty.Enums.FindOptions))
            If IDSkupinyPravy <> -1 Then
                Nacti(IDSkupinyPravy, RozliseniPanelu.Pravy)

                If GrdRight.Rows.Count = 0 Then
                    isRightGridClear = True
                End If

                lbCisloSkupinyP.Text = vVyber.InfoSkupina(0)
                lblNazevP.Text = vVyber.InfoSkupina(2)
                lbVyrobceP.Text = vVyber.InfoSkupina(1)
                lblSortimentP.Text = vVyber.InfoSkupina(3)
                AddHistory(txtPravyBox.Text, RozliseniPanelu.Pravy)
            End If
        ElseIf e.Button.Key.Equals("back") Then
            FindHistoryIndexRight = FindHistoryIndexRight - 1
            txtPravyBox.Text = CType(FindHistoryRight.Item(FindHistoryIndexRight), String)
            SetTlacitka()
        ElseIf e.Button.Key.Equals("fwd") Then
            FindHistoryIndexRight = FindHistoryIndexRight + 1
            txtPravyBox.Text = CType(FindHistoryRight.Item(FindHistoryIndexRight), String)
            SetTlacitka()
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the left Enter handler, with the same two-character minimum after trimming.
    ''' </summary>
    Private Sub txtPravyBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPravyBox.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtPravyBox.Text = Trim(txtPravyBox.Text)
            If Trim(txtPravyBox.Text).Length >= 2 Then
                Dim vVyber As New frmVyberSkupiny
                IDSkupinyPravy = vVyber.Nacti(txtPravyBox.Text, CType(cboPravyJakHledat.SelectedItem.DataValue, Core.Enums.MetodaHledani), CType(cboPravyKdeHledat.SelectedItem.DataValue, Core.NETCore.Produkty.Enums.FindOptions))
                If IDSkupinyPravy <> -1 Then
                    Nacti(IDSkupinyPravy, RozliseniPanelu.Pravy)

                    If GrdRight.Rows.Count = 0 Then
                        isRightGridClear = True
                    End If

                    lbCisloSkupinyP.Text = vVyber.InfoSkupina(0)
                    lblNazevP.Text = vVyber.InfoSkupina(2)
                    lbVyrobceP.Text = vVyber.InfoSkupina(1)
                    lblSortimentP.Text = vVyber.InfoSkupina(3)

                    AddHistory(txtPravyBox.Text, RozliseniPanelu.Pravy)
                End If
            Else
                Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(374), MsgBoxStyle.Information, Nothing, "")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Handles only GrdLeft; the shown code sets no layout for the right grid. Clicking a cell
    ''' selects the whole row. Header clicks can sort by several columns.
    ''' </summary>
    Private Sub GrdLevy_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GrdLeft.InitializeLayout
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect

        ' Lets make the columns auto fit the control, 
        ' so all will be visible without scrolling 
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

        e.Layout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.Default
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Default
        e.Layout.Bands(0).Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti

        '********************************************
        '************ skryte sloupce ****************
        '********************************************
        e.Layout.Bands(0).Columns(0).Hidden = True
        ' Columns 0 to 3 are hidden by position, not by name. With the SELECT order in Nacti they
        ' are the two IDs, TypVyrobce and ID_Produkt. Reordering the query would hide different
        ' columns.
        e.Layout.Bands(0).Columns(1).Hidden = True
        e.Layout.Bands(0).Columns(2).Hidden = True
        e.Layout.Bands(0).Columns(3).Hidden = True
        e.Layout.Bands(0).Columns("flag").Hidden = True
        e.Layout.Bands(0).Columns("Status").Hidden = True

        '******************************************************
        '************ popisky sloupcu *************************
        '******************************************************
        e.Layout.Bands(0).Columns("OEM_Cislo").Header.Caption = "OE číslo"
        e.Layout.Bands(0).Columns("Nazev").Header.Caption = "Název"
        e.Layout.Bands(0).Columns("Vyrobce").Header.Caption = "Výrobce/značka"
        e.Layout.Bands(0).Columns("flag").Header.Caption = ""

        '****************************************
        '************ vlastnosti ****************
        '****************************************
        e.Layout.Bands(0).Columns("OEM_Cislo").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        ' Visible positions 1 to 3 show the OE number first, then the maker, then the name. The
        ' hidden columns keep the remaining slots.
        e.Layout.Bands(0).Columns("OEM_Cislo").Header.VisiblePosition = 1
        e.Layout.Bands(0).Columns("Vyrobce").Header.VisiblePosition = 2
        e.Layout.Bands(0).Columns("Nazev").Header.VisiblePosition = 3
        e.Layout.Bands(0).Columns("Nazev").Width = 150
        e.Layout.Bands(0).Columns("Vyrobce").Width = 150
        e.Layout.Bands(0).Columns("flag").Width = 26

        ' Each named appearance is added only if missing. InitializeLayout can fire again when new
        ' data is loaded, and this avoids registering the same key twice. The four appearances are
        ' stored by key so cells can refer to them by name.
        If Not e.Layout.Appearances.Exists("RightArrow") Then
            Dim appXClick As New Infragistics.Win.Appearance("RightArrow")
            appXClick.Image = My.Resources.arrowRight
            appXClick.ImageHAlign = Infragistics.Win.HAlign.Center
            appXClick.ImageVAlign = Infragistics.Win.VAlign.Middle
            e.Layout.Appearances.Add(appXClick)
        End If
        If Not e.Layout.Appearances.Exists("LeftArrow") Then
            Dim appXClick As New Infragistics.Win.Appearance("LeftArrow")
            appXClick.Image = My.Resources.ArrowLeft
            appXClick.ImageHAlign = Infragistics.Win.HAlign.Center
            appXClick.ImageVAlign = Infragistics.Win.VAlign.Middle
            e.Layout.Appearances.Add(appXClick)
        End If
        If Not e.Layout.Appearances.Exists("Cross") Then
            Dim appXClick As New Infragistics.Win.Appearance("Cross")
            appXClick.Image = My.Resources.Exit_16
            appXClick.ImageHAlign = Infragistics.Win.HAlign.Center
            appXClick.ImageVAlign = Infragistics.Win.VAlign.Middle
            e.Layout.Appearances.Add(appXClick)
        End If
        If Not e.Layout.Appearances.Exists("Ok") Then
            Dim appXClick As New Infragistics.Win.Appearance("Ok")
            appXClick.Image = My.Resources.OKBlue_16
            appXClick.ImageHAlign = Infragistics.Win.HAlign.Center
            appXClick.ImageVAlign = Infragistics.Win.VAlign.Middle
            e.Layout.Appearances.Add(appXClick)
        End If
    End Sub

End Class
