' Lets the user edit the translations of one control property's text into every supported language
' except the base one. The constructor stores the control, property key and original text, then
' calls Nacist, which loads each other language's text through TSaver.LoadObjectOnDemand into a
' DataTable bound to the grid. Grid edits are committed to that table as they happen. When the
' form closes with DialogResult OK, Ulozit writes the original text under the base language and
' each row's text under its language ID. Any exception during loading or saving is shown in a
' message box.
Imports System.Windows.Forms

Public Class frmTranslator


    ''' <summary>
    ''' Control whose property is being translated; it is passed to every TSaver load and save call.
    ''' </summary>
    Private iObject As Control = Nothing
    ''' <summary>
    ''' Key that identifies the translated property; it is always paired with iObject in TSaver
    ''' calls.
    ''' </summary>
    Private iPropertyKey As String = ""
    ''' <summary>
    ''' Base-language text. It appears in the title, is passed to each load, and is saved under
    ''' BasicLanguage on OK.
    ''' </summary>
    Private iOriginalText As String = ""

    Public Sub New(ByVal Obj As Control, ByVal PropertyKey As String, ByVal OriginalText As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' The fields must be set before Nacist runs, because Nacist reads all three.
        iObject = Obj
        iPropertyKey = PropertyKey
        iOriginalText = OriginalText

        Me.Text = "(" & TSaver.BasicLanguage.ToString & ") " & iOriginalText

        Nacist()

    End Sub

    ''' <summary>
    ''' Builds one row per language in the fixed order cs, en, pl, sk, hu, de, skipping the row
    ''' equal to TSaver.BasicLanguage. With BasicLanguage = en the grid gets five rows: cs, pl, sk,
    ''' hu, de. If an exception is thrown partway, the message box shows it and the grid is never
    ''' bound.
    ''' </summary>
    Private Sub Nacist()

        Try

            Dim dt As New DataTable

            ' The LangID column is hidden in the grid, but Ulozit reads it back to choose the
            ' language each row is saved under.
            dt.Columns.Add("LangID", GetType(Integer))
            dt.Columns.Add("LangName", GetType(String))
            dt.Columns.Add("Text", GetType(String))

            Dim dr As DataRow

            If TSaver.BasicLanguage <> TSaver.Languages.cs Then
                'Cestina
                dr = dt.Rows.Add(New Object() {})
                dr("LangID") = TSaver.Languages.cs
                dr("LangName") = TSaver.Languages.cs.ToString
                dr("Text") = TSaver.LoadObjectOnDemand(iObject, iPropertyKey, iOriginalText, TSaver.Languages.cs, False)
            End If

            If TSaver.BasicLanguage <> TSaver.Languages.en Then
                'Anglictina
                dr = dt.Rows.Add(New Object() {})
                dr("LangID") = TSaver.Languages.en
                dr("LangName") = TSaver.Languages.en.ToString
                dr("Text") = TSaver.LoadObjectOnDemand(iObject, iPropertyKey, iOriginalText, TSaver.Languages.en, False)
            End If

            If TSaver.BasicLanguage <> TSaver.Languages.pl Then
                'Polstina
                dr = dt.Rows.Add(New Object() {})
                dr("LangID") = TSaver.Languages.pl
                dr("LangName") = TSaver.Languages.pl.ToString
                dr("Text") = TSaver.LoadObjectOnDemand(iObject, iPropertyKey, iOriginalText, TSaver.Languages.pl, False)
            End If

            If TSaver.BasicLanguage <> TSaver.Languages.sk Then
                'Slovencina
                dr = dt.Rows.Add(New Object() {})
                dr("LangID") = TSaver.Languages.sk
                dr("LangName") = TSaver.Languages.sk.ToString
                dr("Text") = TSaver.LoadObjectOnDemand(iObject, iPropertyKey, iOriginalText, TSaver.Languages.sk, False)
            End If

            If TSaver.BasicLanguage <> TSaver.Languages.hu Then
                'Madarstina
                dr = dt.Rows.Add(New Object() {})
                dr("LangID") = TSaver.Languages.hu
                dr("LangName") = TSaver.Languages.hu.ToString
                dr("Text") = TSaver.LoadObjectOnDemand(iObject, iPropertyKey, iOriginalText, TSaver.Languages.hu, False)
            End If

            If TSaver.BasicLanguage <> TSaver.Languages.de Then
                'Nemcina
                dr = dt.Rows.Add(New Object() {})
                dr("LangID") = TSaver.Languages.de
                dr("LangName") = TSaver.Languages.de.ToString
                dr("Text") = TSaver.LoadObjectOnDemand(iObject, iPropertyKey, iOriginalText, TSaver.Languages.de, False)
            End If

            ' Binding raises InitializeLayout, which hides LangID and styles the other two
            ' columns.
            IxleZaGrid1.DataSource = dt

            IxleZaGrid1.DataBind()
            IxleZaGrid1.Refresh()

        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Saves the untranslated text under the base language first. It then saves every grid row's
    ''' Text under that row's LangID. It is called only from FormClosing, and only when DialogResult
    ''' is OK.
    ''' </summary>
    Private Sub Ulozit()

        Try

            TSaver.SaveObjectOnDemand(iObject, iPropertyKey, iOriginalText, TSaver.BasicLanguage)

            ' Row values already hold the user's edits, because CellChange commits each change to
            ' the bound row.
            For Each r As Infragistics.Win.UltraWinGrid.UltraGridRow In IxleZaGrid1.Rows
                ' A cell the user has cleared holds an empty string rather than null, because of
                ' the Text column's Nullable setting.
                TSaver.SaveObjectOnDemand(iObject, iPropertyKey, CStr(r.Cells("Text").Value), CInt(r.Cells("LangID").Value))
            Next

        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally

        End Try

    End Sub

    Private Sub IxleZaGrid1_CellChange(sender As Object, e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles IxleZaGrid1.CellChange
        ' Commits the row to the bound DataTable on every cell change, so an edit still in
        ' progress is not left pending when OK closes the form.
        e.Cell.Row.Update()
    End Sub

    ''' <summary>
    ''' Configures the grid so that LangID is hidden, LangName is a bold read-only label column of
    ''' fixed width, and Text is the single editable column.
    ''' </summary>
    Private Sub IxleZaGrid1_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout

        ' Grid Layout
        With e.Layout

            ' Nastaveni AutoFit pro vsechny sloupce
            .AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

            .Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
            .Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.Select
            ' A single click puts a cell straight into edit mode, so no separate activate step is
            ' needed before typing.
            .Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.Edit
            .Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False

            ' Aktivni bunka ma 2bodovy okraj
            .Override.ActiveCellBorderThickness = 2
            .Override.ActiveCellAppearance.BorderColor = Color.RoyalBlue

            With .Bands(0)

                'Text
                .Columns("Text").NullText = "(not translated)"

                'Column Headers
                .ColHeaderLines = 1
                ' Column headers are hidden, so the captions set below are not shown.
                .HeaderVisible = False

                'LangID
                With .Columns("LangID")
                    .Hidden = True
                End With

                'LangName
                With .Columns("LangName")
                    ' Language names cannot be edited; ForeColorDisabled keeps their text black
                    ' instead of greyed.
                    .CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                    .CellAppearance.BackColor = Color.WhiteSmoke
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                    .CellAppearance.ForeColorDisabled = Color.Black

                    .Header.Caption = "Lang"
                    ' Equal width, minimum and maximum pin the column at 95, so ResizeAllColumns
                    ' gives the remaining width to Text.
                    .Width = 95
                    .MinWidth = 95
                    .MaxWidth = 95

                    .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                End With


                'Text
                With .Columns("Text")
                    ' Clearing a cell stores an empty string, not a null value.
                    .Nullable = Infragistics.Win.UltraWinGrid.Nullable.EmptyString
                    .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
                    .CellAppearance.BackColor = Color.White
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False

                    .Header.Caption = "Text"
                    .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
                    .Width = 500

                End With

            End With
        End With
    End Sub

    ''' <summary>
    ''' Up, Down and Enter leave edit mode, move to the neighbouring cell and re-enter edit mode.
    ''' This lets the user type through the languages without clicking. Enter behaves the same as
    ''' Down.
    ''' </summary>
    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles IxleZaGrid1.KeyDown

        Select Case e.KeyCode

            Case Keys.Up

                Me.IxleZaGrid1.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ExitEditMode, False, False)

                Me.IxleZaGrid1.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.AboveCell, False, False)
                ' Marking the key as handled stops the grid from also applying its own handling of
                ' the arrow key.
                e.Handled = True

                Me.IxleZaGrid1.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode, False, False)

            Case Keys.Down

                Me.IxleZaGrid1.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ExitEditMode, False, False)

                Me.IxleZaGrid1.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.BelowCell, False, False)
                e.Handled = True

                Me.IxleZaGrid1.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode, False, False)

            Case Keys.Enter

                Me.IxleZaGrid1.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ExitEditMode, False, False)

                Me.IxleZaGrid1.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.BelowCell, False, False)
                e.Handled = True

                Me.IxleZaGrid1.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode, False, False)

        End Select

    End Sub

    Private Sub IxleZaGrid1_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles IxleZaGrid1.InitializeRow

    End Sub

    ''' <summary>
    ''' DialogResult is set before Close because FormClosing checks it to decide whether to save.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' With DialogResult set to Cancel, FormClosing skips Ulozit, so no edits are written.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub ITextBoxTranslatable_EditForm_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Only a close carrying the OK result persists the translations; any other close discards
        ' them.
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            Call Ulozit()
        End If

    End Sub

    ''' <summary>
    ''' The click handler has an empty body, so this button performs no action.
    ''' </summary>
    Private Sub IFormButtonSilver1_Click(sender As Object, e As EventArgs) Handles IFormButtonSilver1.Click

    End Sub

End Class
