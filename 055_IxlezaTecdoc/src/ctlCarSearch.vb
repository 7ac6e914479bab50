' A search box for vehicles that filters the rows of a grid shown on a separate popup form while
' the user types. Each edit of the text raises ValueChanged and, when the auto-predict checkbox is
' on, starts a BackgroundWorker. The worker splits the text on spaces, reads each grid row on the
' UI thread through Invoke, and hides any row that does not match every word. The fields
' SearchText and SearchTextChanged let a new keystroke restart a scan that is already running.
' When the scan finishes, SetButtonLayout shows, sizes or hides the popup by the number of visible
' rows, and choosing a row with Enter or on the popup raises OnCarSelect with three IDs.
Imports System.ComponentModel
Imports Core
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Ixleza.Controls

Public Class ctlCarSearch

    ''' <summary>
    ''' Set only at the end of New. It keeps chkSearchEnabled_CheckedChanged from writing the user
    ''' setting back while the constructor assigns the checkbox its stored value.
    ''' </summary>
    Dim Loaded As Boolean = False

    Public Event KeyUp(sender As Object, e As KeyEventArgs)
    Public Event KeyDown(sender As Object, e As KeyEventArgs)
    Public Event EditorButtonClick(sender As Object, e As EditorButtonEventArgs)
    ''' <summary>
    ''' Obsahu vyhledavaciho pole
    ''' </summary>
    ''' <returns>Ziskany text</returns>
    Public Property Text() As String
        Get
            Return txtSearchCar.Text
        End Get
        Set(value As String)
            txtSearchCar.Text = value
        End Set
    End Property
    ''' <summary>
    ''' Status vyhledavaciho pole je v zerizeni
    ''' </summary>
    ''' <returns>True=v zerizeni false=neni v zerizeni</returns>
    Public ReadOnly Property Focused() As Boolean
        Get
            Return txtSearchCar.Focused
        End Get
    End Property
    Public Function Focus() As Boolean
        Return txtSearchCar.Focus()
    End Function
    ''' <summary>
    ''' Propoerta Tecode vyhledavaciho pole
    ''' </summary>
    ''' <returns>Obsah hledaneho pole po spusteni vyhledani v tecode</returns>
    Public ReadOnly Property TextField() As Ixleza.Controls.ITextEditor
        Get
            Return txtSearchCar
        End Get
    End Property
    Public Property BorderColor() As Color
        Get
            Return UltraPanel1.Appearance.BorderColor
        End Get
        Set(value As Color)
            UltraPanel1.Appearance.BorderColor = value
        End Set
    End Property
    Public Property BorderColor2() As Color
        Get
            Return UltraPanel1.Appearance.BorderColor2
        End Get
        Set(value As Color)
            UltraPanel1.Appearance.BorderColor2 = value
        End Set
    End Property
    Public Property BorderColor3DBase() As Color
        Get
            Return UltraPanel1.Appearance.BorderColor3DBase
        End Get
        Set(value As Color)
            UltraPanel1.Appearance.BorderColor3DBase = value
        End Set
    End Property
    Public Property BorderStyle() As UIElementBorderStyle
        Get
            Return UltraPanel1.BorderStyle
        End Get
        Set(value As UIElementBorderStyle)
            UltraPanel1.BorderStyle = value
        End Set
    End Property


    ''' <summary>
    ''' Created only in New when the core state is known; nearly every handler and the Grd property
    ''' dereference it without a check.
    ''' </summary>
    Private WithEvents frmPopUp As ctlCarSearchPopUpForm


    ''' <summary>
    ''' The popup is hidden and pending messages are pumped first, so it has disappeared before
    ''' OnCarSelect subscribers run.
    ''' </summary>
    Private Sub frmPopUp_OnCarSelect(ManuID As Integer, ModelID As Integer, EngineID As Integer) Handles frmPopUp.OnCarSelect
        If DesignMode Then Exit Sub
        frmPopUp.Hide()
        System.Windows.Forms.Application.DoEvents()
        RaiseEvent OnCarSelect(ManuID, ModelID, EngineID)
    End Sub


    ''' <summary>
    ''' A filter change on the popup reruns the scan with the text already in the box.
    ''' </summary>
    Private Sub frmPopUp_OnFilterChanged() Handles frmPopUp.OnFilterChanged
        If DesignMode Then Exit Sub
        Search(txtSearchCar.Text)
    End Sub

    Public Sub New()
        InitializeComponent()
        ' When the core state is Unknown, only InitializeComponent runs: frmPopUp stays Nothing
        ' and Loaded stays False.
        If CoreProperties.CoreInfo.State <> Enums.SystemState.Unknown Then
            frmPopUp = New ctlCarSearchPopUpForm


            'Nastaveni Progress Bar
            PG1.Maximum = 100
            ' The bar starts full. ProgressChanged later rescales it to the grid's row count.
            PG1.Value = 100

            'Predvoleny stav
            btnDropDown.Visible = False
            btnClear.Visible = False
            SetSearchButtonLayout()
            SetButtonLayout()

            ' The checkbox takes its stored per-user value. Loaded is still False here, so the
            ' CheckedChanged handler neither saves the value nor focuses the box.
            chkSearchEnabled.Checked = Core.Settings.User.TecDoc.AutoPredictCars(Core.CurrentConnection.mdCurrent.User.ID)

            Me.Loaded = True
        End If
    End Sub

    ''' <summary>
    ''' The popup is a separate form held by this control, so it is disposed here. The null check
    ''' covers the case where New skipped creating it.
    ''' </summary>
    Private Sub Me_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        If DesignMode Then Exit Sub
        BGSearch.Dispose()
        If frmPopUp IsNot Nothing Then frmPopUp.Dispose()
    End Sub

    Private Sub txtSearchCar_EditorButtonClick(sender As System.Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtSearchCar.EditorButtonClick
        If DesignMode Then Exit Sub
        RaiseEvent EditorButtonClick(sender, e)
    End Sub

    Public Event OnCarSelect(ManuID As Integer, ModelID As Integer, EngineID As Integer)
    Private ReadOnly Property Grd As IxleZaGrid
        Get
            Return frmPopUp.Grd
        End Get
    End Property

    ''' <summary>
    ''' Up and Down move the selection in the popup grid while focus stays in the text box. Enter
    ''' with the popup visible selects the current row only when its ManuID is positive, and that
    ''' Enter is not forwarded as KeyDown. Every other key is forwarded.
    ''' </summary>
    Private Sub txtSearchCar_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtSearchCar.KeyDown
        If DesignMode Then Exit Sub
        Select Case e.KeyCode
            Case Keys.Down
                Grd.PerformAction(UltraGridAction.NextRowByTabSequence) : RaiseEvent KeyDown(sender, e)
            Case Keys.Up
                Grd.PerformAction(UltraGridAction.PrevRowByTabSequence)
                RaiseEvent KeyDown(sender, e)
            Case Keys.Enter
                If frmPopUp.Visible Then
                    If Grd.SelectedID("ManuID") > 0 Then
                        frmPopUp.Hide() : RaiseEvent OnCarSelect(Grd.SelectedID("ManuID"), Grd.SelectedID("ModelID"), Grd.SelectedID("EngID"))
                    End If
                Else : RaiseEvent KeyDown(sender, e) : End If
            Case Else : RaiseEvent KeyDown(sender, e)
        End Select
    End Sub

    ''' <summary>
    ''' After Up or Down while the popup is open, the caret is placed at the end of the text, then
    ''' KeyUp is forwarded for every key.
    ''' </summary>
    Private Sub txtSearchCar_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtSearchCar.KeyUp
        If DesignMode Then Exit Sub
        Select Case e.KeyCode
            Case Keys.Down
                If frmPopUp.Visible Then
                    txtSearchCar.Select(txtSearchCar.Text.Length + 1, 0)
                End If
            Case Keys.Up
                If frmPopUp.Visible Then
                    txtSearchCar.Select(txtSearchCar.Text.Length + 1, 0)
                End If
        End Select

        RaiseEvent KeyUp(sender, e)
    End Sub


    Public Event ValueChanged(sender As Object, e As EventArgs)

    ''' <summary>
    ''' Order: subscribers are notified, the buttons are updated, and the grid is filtered only if
    ''' auto-predict is checked.
    ''' </summary>
    Private Sub ITextEditor1_ValueChanged(sender As Object, e As EventArgs) Handles txtSearchCar.ValueChanged
        If DesignMode Then Exit Sub
        RaiseEvent ValueChanged(sender, e)
        Me.SetSearchButtonLayout()
        If Me.chkSearchEnabled.Checked Then Me.Search(txtSearchCar.Text)
    End Sub

    Private Sub SetSearchButtonLayout()
        If DesignMode Then Exit Sub
        ' If(...,"") turns a Nothing text into an empty string. Text containing ">" shows the
        ' FilterInfo button captioned as a compound search and turns on word wrap.
        If Trim(If(txtSearchCar.Text, "")).Length = 0 Then
            txtSearchCar.ButtonsLeft("FilterInfo").Visible = False
            Me.btnClear.Visible = False
        Else
            Me.btnClear.Visible = True

            If txtSearchCar.Text.Contains(">") = True Then
                CType(txtSearchCar.ButtonsLeft("FilterInfo"), EditorButton).Text = "Složené hledání"
                txtSearchCar.WordWrap = True
                txtSearchCar.ButtonsLeft("FilterInfo").Visible = True
            Else
                txtSearchCar.ButtonsLeft("FilterInfo").Visible = False
            End If

        End If

    End Sub

#Region "Vyhledavani"

    ''' <summary>
    ''' Shared between the UI thread and the worker. SearchText holds the newest text, and
    ''' SearchTextChanged tells a running scan to restart.
    ''' </summary>
    Dim WithEvents BGSearch As New BackgroundWorker()
    Private SearchTextChanged As Boolean = False
    Dim SearchText As String = ""
    Dim ProgressValue As Integer = 0

    ''' <summary>
    ''' When the worker is busy, only the new text and the restart flag are stored, and the running
    ''' DoWork picks them up. Otherwise painting of the grid is suspended and hidden until
    ''' RunWorkerCompleted calls EndUpdate.
    ''' </summary>
    Private Sub Search(Text As String)
        If DesignMode Then Exit Sub
        SearchText = Text
        If BGSearch.IsBusy = False Then
            SearchTextChanged = False
            Grd.BeginUpdate()
            Grd.Visible = False

            BGSearch.WorkerSupportsCancellation = False
            BGSearch.WorkerReportsProgress = True
            BGSearch.RunWorkerAsync(Text)
        Else
            SearchTextChanged = True
        End If
    End Sub

    Private Sub BGSearch_DoWork(sender As System.Object, e As System.ComponentModel.DoWorkEventArgs) Handles BGSearch.DoWork
' A restart jumps back here. It re-reads SearchText, splits it again and takes a fresh array of
' rows.
SearchStart:
        ' Records the text this pass filters for. RunWorkerCompleted compares it with SearchText
        ' to detect a text that arrived too late to restart the scan.
        e.Result = SearchText
        Try
            Dim flagHideRowByModifikatory As Boolean = False
            Dim i As Integer = 1
            Dim arrSplit As Array = Split(CStr(e.Result), " ")


            ' The grid belongs to the UI thread: the rows are taken, read and hidden there through
            ' Invoke, while this loop and its restarts run on the worker.
            For Each Row As UltraGridRow In CType(Me.Invoke(New Func(Of Object)(Function() Grd.Rows.Cast(Of UltraGridRow).ToArray)), UltraGridRow())
                i = i + 1
                ProgressValue = i
                ' The percentage argument is ignored. ProgressChanged reads ProgressValue instead,
                ' and i starts at 2 for the first row, so with 50 rows the bar goes from 1 to 50.
                BGSearch.ReportProgress(0)


                Try

                    ' With an empty search text, every row is made visible again.
                    If SearchText.Length > 0 Then
                        If SearchTextChanged = True Then
                            SearchTextChanged = False
                            GoTo SearchStart
                        End If
                        ' The row text joins the maker, engine and model fields, dates, codes and
                        ' power. PS and KW are also appended with suffixes, so EngPS=110 and
                        ' EngKw=81 produce "110 81110PS 81KW", and a word such as "81kw" matches.
                        Dim strProductLine As String = "", ModelFrom, ModelTo As Integer
                        Me.Invoke(New MethodInvoker(Sub()
                                                        strProductLine = Trim(If(Row.Cells("Manu").Value, "")) & " " & Trim(If(Row.Cells("EngLit").Value, "")) & " " & Trim(If(Row.Cells("Model").Value, "")) & " " & Trim(If(Row.Cells("ModelFrom").Value, "")) & " " & Trim(If(Row.Cells("ModelTo").Value, "")) & " " & Trim(If(Row.Cells("EngMCode").Value, "")) & " " & Trim(If(Row.Cells("EngPS").Value, "")) & " " & Trim(If(Row.Cells("EngKw").Value, "")) & Trim(If(Row.Cells("EngPS").Value, "")) & "PS " & Trim(If(Row.Cells("EngKw").Value, "")) & "KW " & Trim(If(Row.Cells("Eng").Value, "")) & ""
                                                        ' Val yields 0 for empty or non-numeric cells. The
                                                        ' values are compared with numbers built as year
                                                        ' followed by month, such as 201001.
                                                        ModelFrom = Val(Row.Cells("ModelFromNum").Value)
                                                        ModelTo = Val(Row.Cells("ModelToNum").Value)
                                                    End Sub))
                        ' A model with no end is treated as running to December of the current
                        ' year, i.e. the current year followed by 12.
                        If ModelTo < 1 Then
                            Dim dat As Date = Now()
                            ModelTo = Val(dat.Year & "12")
                        End If
                        ' Every word must pass, or the row is hidden and the loop stops. A word of
                        ' four digits between 1900 and 2100 passes when its whole year lies in the
                        ' model range, e.g. "2010" needs ModelFrom ≤ 201001 and ModelTo ≥ 201012.
                        ' A year outside that range still passes if it appears in the row text.
                        ' Empty words from repeated spaces are contained in any text, so they
                        ' never hide a row.
                        For Each relIDStr As String In arrSplit
                            'IF str is roce then is repair filter
                            If (Val(Trim(relIDStr.Length)) = 4) AndAlso ((Val(relIDStr) > 1900) And (Val(relIDStr) < 2100)) AndAlso ((Val(relIDStr & "01") >= ModelFrom) And (Val(relIDStr & "12") <= ModelTo)) Then
                            ElseIf (strProductLine.ToLower.Contains(relIDStr.ToLower) = False) Then
                                flagHideRowByModifikatory = True
                                Exit For
                            End If
                            If SearchTextChanged = True Then
                                SearchTextChanged = False
                                GoTo SearchStart
                            End If
                        Next
                        ' The result is applied on the UI thread, then the flag is reset for the
                        ' next row.
                        Me.Invoke(New MethodInvoker(Sub() Row.Hidden = flagHideRowByModifikatory))
                        flagHideRowByModifikatory = False
                    Else
                        Me.Invoke(New MethodInvoker(Sub() Row.Hidden = False))
                    End If
                Catch

                End Try
            Next
            ' A final check restarts the scan for text that changed while the last row was being
            ' processed.
            If SearchTextChanged = True Then
                SearchTextChanged = False
                GoTo SearchStart
            End If
        Finally
            SearchTextChanged = False
        End Try

    End Sub

    Private Sub BGSearch_ProgressChanged(sender As System.Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles BGSearch.ProgressChanged
        If DesignMode Then Exit Sub
        ' The maximum tracks the current row count, because the grid can change between scans.
        PG1.Maximum = Grd.Rows.Count
        PG1.Value = ProgressValue - 1
    End Sub

    ''' <summary>
    ''' Grid updates are resumed before anything else, pairing the BeginUpdate in Search. On error
    ''' the popup and count button are hidden. If SearchText changed after the worker's last check,
    ''' the Finally block has cleared the flag, so the text comparison starts a new search instead.
    ''' </summary>
    Private Sub BGSearch_RunWorkerCompleted(sender As System.Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGSearch.RunWorkerCompleted
        If DesignMode Then
            Exit Sub
        End If
        Grd.Visible = True
        Grd.EndUpdate()
        If e.Error IsNot Nothing Then
            frmPopUp.Hide()
            btnDropDown.Visible = False
            Core.NETCore.UI.ErrorHandler.HandleErr(e.Error, System.Reflection.MethodBase.GetCurrentMethod)
            Exit Sub
        End If
        If CStr(e.Result) <> SearchText Then
            Search(SearchText)
            Exit Sub
        End If
        SetButtonLayout()
    End Sub

    ''' <summary>
    ''' Some but not all rows visible: the popup is shown if hidden, and the button shows the count,
    ''' e.g. "(8)" for 8 of 120. All rows visible, including an empty grid where both counts are 0:
    ''' the popup is hidden but the count button stays when auto-predict is on. No rows visible:
    ''' both are hidden.
    ''' </summary>
    Private Sub SetButtonLayout()
        If DesignMode Then Exit Sub
        frmPopUp.UltraPanel1.Appearance.BorderColor = UltraPanel1.Appearance.BorderColor

        If Grd.Rows.VisibleRowCount > 0 And Grd.Rows.VisibleRowCount < Grd.Rows.Count Then
            If frmPopUp.Visible = False Then
                ' Showing the popup with the parent form as owner takes activation. The parent, or
                ' its MDI container, is reactivated so typing continues in the box.
                frmPopUp.Show(Me.ParentForm)
                SetPopupSize()
                If Me.ParentForm.MdiParent Is Nothing Then
                    Me.ParentForm.Activate()
                Else
                    Me.ParentForm.MdiParent.Activate()
                End If
            End If
            Grd.PerformAction(UltraGridAction.EnterEditMode)
            btnDropDown.Text = "(" & Grd.Rows.VisibleRowCount & ")"
            btnDropDown.Visible = chkSearchEnabled.Checked
        Else
            If Grd.Rows.VisibleRowCount = Grd.Rows.Count Then
                Grd.PerformAction(UltraGridAction.EnterEditMode)
                btnDropDown.Text = "(" & Grd.Rows.VisibleRowCount & ")"
                btnDropDown.Visible = chkSearchEnabled.Checked
                frmPopUp.Hide()
            Else
                frmPopUp.Hide()
                btnDropDown.Visible = False
            End If
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Vraci a nastavuje pocet pixelu o ktere je rozsireno okno
    ''' </summary>
    Public Property HeightAdded() As Integer = 0

    ''' <summary>
    ''' Places the popup directly under the panel, overlapping its bottom border by one pixel, with
    ''' the same width. The height reaches the parent form's bottom edge less 25 plus HeightAdded,
    ''' e.g. a form at top 100 with height 600 and the popup at top 400 gives 275 + HeightAdded.
    ''' </summary>
    Private Sub SetPopupSize()
        If DesignMode Then Exit Sub
        'Umisteni panelu
        frmPopUp.Location = New Point(UltraPanel1.PointToScreen(New Point(0, 0)).X, UltraPanel1.PointToScreen(New Point(0, 0)).Y + UltraPanel1.Height - 1)
        frmPopUp.Width = UltraPanel1.Width
        Dim rest As Integer = Me.ParentForm.Top + Me.ParentForm.Height - frmPopUp.Top
        frmPopUp.Height = rest - 25 + Me.HeightAdded

    End Sub
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs)
        If DesignMode Then Exit Sub
        UltraPopupControlContainer1.Show(UltraPanel1)

    End Sub

    ''' <summary>
    ''' Toggles the popup, with the same show, size and reactivate steps as SetButtonLayout.
    ''' </summary>
    Private Sub btnDropDown_Click(sender As System.Object, e As System.EventArgs) Handles btnDropDown.Click
        If DesignMode Then
            Exit Sub
        End If
        If frmPopUp.Visible = False Then
            frmPopUp.Show(Me.ParentForm)
            SetPopupSize()
            If Me.ParentForm.MdiParent Is Nothing Then
                Me.ParentForm.Activate()
            Else
                Me.ParentForm.MdiParent.Activate()
            End If
        Else
            frmPopUp.Hide()
        End If
    End Sub

    Private Sub ctlCarSearch_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
    End Sub

    Private Sub IButton1_Click(sender As System.Object, e As System.EventArgs) Handles btnClear.Click
        If DesignMode Then Exit Sub
        ' Clearing the text raises ValueChanged, which with auto-predict on runs a scan that
        ' unhides every row.
        txtSearchCar.Text = ""
    End Sub

    Private Sub SetFindButtons()
        If DesignMode Then Exit Sub
        If Trim(If(txtSearchCar.Text, "")).Length = 0 Then
            txtSearchCar.ButtonsLeft("FilterInfo").Visible = False
        Else
            If txtSearchCar.Text.Contains(">") = True Then
                CType(txtSearchCar.ButtonsLeft("FilterInfo"), EditorButton).Text = "Složené hledání"
                txtSearchCar.WordWrap = True
                txtSearchCar.ButtonsLeft("FilterInfo").Visible = True
            Else
                txtSearchCar.ButtonsLeft("FilterInfo").Visible = False
            End If
            txtSearchCar.ButtonsRight("FindClear").Visible = True
        End If
    End Sub

    ''' <summary>
    ''' The dropdown button follows the checkbox always, but the setting is saved and the popup
    ''' closed only after construction has finished.
    ''' </summary>
    Private Sub chkSearchEnabled_CheckedChanged(sender As Object, e As EventArgs) Handles chkSearchEnabled.CheckedChanged
        If DesignMode Then Exit Sub
        btnDropDown.Visible = chkSearchEnabled.Checked
        If Loaded = True Then
            Core.Settings.User.TecDoc.AutoPredictCars(Core.CurrentConnection.mdCurrent.User.ID) = chkSearchEnabled.Checked
            txtSearchCar.Focus()
            If chkSearchEnabled.Checked = False Then
                frmPopUp.Hide()
            End If
        End If

    End Sub
End Class
