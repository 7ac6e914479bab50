' Lists the script files with the ".ns" extension from a folder kept in the application's saved
' settings and manages them through a toolbar. Add and Edit open FrmConnectFileEdit as a modal
' dialog, and the list is reloaded only when that dialog returns OK. Delete removes the selected
' file from disk and then reloads. After every action and list interaction, Set_Tlacitka enables
' Edit and Delete only while an item is selected.
Imports Ixleza.Controls
Imports Infragistics.Win.UltraWinToolbars

Public Class FrmConnectFiles
    ''' <summary>
    ''' Sets the translated texts for the controls of this form.
    ''' </summary>
    Private Sub Translate()
        Dim controlName As String
        Me.SuspendLayout()
        controlName = Me.Name.ToString()
        Me.Text = TSaver.TranslateObject(controlName, "FormName", "Připojení k serveru")
        Me.ResumeLayout()
    End Sub
    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        Nacist()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

    End Sub

    Private Sub Nacist()
        ' Any error, such as a missing folder, skips that statement and continues, so the list may
        ' end up only partly filled, and Set_Tlacitka still runs.
        On Error Resume Next
        LstFiles.Items.Clear()
        Dim path As String = My.Application.Info.ProductName.ToString
        ' Reads the SCRIPT_PATH value from the START_RUN_SCRIPT section under the product name,
        ' falling back to the application folder, then appends a backslash so that, for example,
        ' "C:\Scripts" becomes the pattern "C:\Scripts\*.ns".
        Dim Adresar As String = GetSetting(path, "START_RUN_SCRIPT", "SCRIPT_PATH", My.Application.Info.DirectoryPath) & "\"
        ' Dir with a pattern returns only the first matching file name, without the folder; the
        ' argument-less Dir() below continues the same search and returns an empty string when no
        ' matches are left, which ends the loop.
        Dim List As String = Dir(Adresar & "*.ns", FileAttribute.Normal)
        While List <> ""
            If (GetAttr(Adresar & List) And FileAttribute.Normal) = 0 Then
                ' The item key and Tag hold the full path and the text holds the bare name; Edit
                ' and Delete read the path back from Tag.
                With LstFiles.Items.Add(Adresar & List, List)
                    .Tag = Adresar & List
                End With
            End If
            List = Dir()
        End While
        Set_Tlacitka()
    End Sub


    Private Sub LstFiles_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)

        If LstFiles.SelectedItems.Count = 0 Then Exit Sub

        Dim Vybrany_SKript As String

        Vybrany_SKript = CType(LstFiles.SelectedItems(0).Tag, String)

        Dim FrmEditScript As New FrmConnectFileEdit(Vybrany_SKript)

        If FrmEditScript.ShowDialog() = Windows.Forms.DialogResult.OK Then Nacist()

        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Recomputes the enabled state of Edit and Delete from the current selection.
    ''' </summary>
    Public Sub Set_Tlacitka()
        If LstFiles.SelectedItems.Count = 0 Then
            UltraToolbarsManager1.Tools.Item("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools.Item("Delete").SharedProps.Enabled = False
        Else
            UltraToolbarsManager1.Tools.Item("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools.Item("Delete").SharedProps.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The Case strings must match the toolbar tool keys; a key that matches none falls through to
    ''' the button refresh only.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Add"
                Add()
            Case "Edit"
                Edit()
            Case "Delete"
                Delete()
            Case "Aktualizovat"
                Nacist()
            Case "Close"
                ' Closing reports Yes to the caller, as BtnCancel does.
                Me.DialogResult = Windows.Forms.DialogResult.Yes
                Close()
        End Select
        Set_Tlacitka()
    End Sub


    Private Sub LstFiles_DoubleClick1(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstFiles.DoubleClick
        Edit()
    End Sub

    Private Sub LstFiles_ItemSelectionChanging(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListView.ItemSelectionChangingEventArgs) Handles LstFiles.ItemSelectionChanging
        Set_Tlacitka()
    End Sub

    Private Sub Add()
        Try
            ' The constructor without a path opens the editor for a new script, while Edit passes
            ' the selected file's path.
            Dim FrmEditScript As New FrmConnectFileEdit()
            If FrmEditScript.ShowDialog() = Windows.Forms.DialogResult.OK Then Nacist()
            Set_Tlacitka()
        Catch ex As Exception
            ' The exception text is shown with the current method's name, here "Add", as the
            ' caption argument.
            Ixleza.Controls.UI.MsgboxTranslated(ex.ToString, MsgBoxStyle.Exclamation, System.Reflection.MethodBase.GetCurrentMethod().Name.ToString, "")
        End Try
    End Sub
    Private Sub Edit()
        Try
            If LstFiles.SelectedItems.Count = 0 Then Exit Sub

            Dim Vybrany_SKript As String

            Vybrany_SKript = CType(LstFiles.SelectedItems(0).Tag, String)

            Dim FrmEditScript As New FrmConnectFileEdit(Vybrany_SKript)

            If FrmEditScript.ShowDialog() = Windows.Forms.DialogResult.OK Then Nacist()
            Set_Tlacitka()
        Catch ex As Exception
            Ixleza.Controls.UI.MsgboxTranslated(ex.ToString, MsgBoxStyle.Exclamation, System.Reflection.MethodBase.GetCurrentMethod().Name.ToString, "")
        End Try
    End Sub


    Private Sub Delete()
        Try
            If LstFiles.SelectedItems.Count = 0 Then Exit Sub
            ' The confirmation text is translated with a Czech fallback, and any answer other than
            ' Yes leaves the file untouched.
            Dim Odpoved As MsgBoxResult = Ixleza.Controls.UI.MsgboxTranslated(TSaver.TranslateObject(Me.Name.ToString, "DeleteSkript", "Opravdu odstranit vybraný skript?"), MsgBoxStyle.YesNo, Nothing, "")
            If Odpoved <> Microsoft.VisualBasic.MsgBoxResult.Yes Then Exit Sub
            Dim Vybrany_SKript As String
            Vybrany_SKript = CType(LstFiles.SelectedItems(0).Tag, String)
            ' Kill deletes the file from disk, then the list is rebuilt so the removed entry
            ' disappears.
            Kill(Vybrany_SKript)
            Nacist()
            Set_Tlacitka()
        Catch ex As Exception
            Ixleza.Controls.UI.MsgboxTranslated(ex.ToString, MsgBoxStyle.Exclamation, System.Reflection.MethodBase.GetCurrentMethod().Name.ToString, "")
        End Try
    End Sub


    Private Sub LstFiles_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LstFiles.KeyDown
        Set_Tlacitka()
    End Sub

    Private Sub LstFiles_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LstFiles.MouseDown
        Set_Tlacitka()
    End Sub


    ''' <summary>
    ''' Cancel sets the same Yes result as the Close tool.
    ''' </summary>
    Private Sub BtnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Yes
        Close()
    End Sub

End Class
