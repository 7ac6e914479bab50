' Shows the outcome of an import: the source file name, the size of each of three collections
' (imported, ignored, not imported) and a text report listing every entry. The constructor stores
' the collections before anything reads them. GetReport then builds one text from them, used both
' for the editor and for the file the user may save.
Imports Ixleza.Controls

Public Class FrmImportResult
    Inherits IForm

    Private UnsuccessfulAdd As Collection
    Private SuccessfulAdd As Collection
    Private IgnoredAdd As Collection

    ''' <summary>
    ''' The fields are set first because GetReport, called at the end, reads them; a Nothing
    ''' collection would already fail at the Count lines.
    ''' </summary>
    Public Sub New(ByVal File As String, ByVal SuccessfulAdd As Collection, ByVal IgnoredAdd As Collection, ByVal UnsuccessfulAdd As Collection)
        Me.UnsuccessfulAdd = UnsuccessfulAdd
        Me.SuccessfulAdd = SuccessfulAdd
        Me.IgnoredAdd = IgnoredAdd

        ' This call is required by the designer.
        InitializeComponent()
        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)
        ' Add any initialization after the InitializeComponent() call.
        LbFile.Text = File
        LbSuccessfulAdd.Text = SuccessfulAdd.Count
        LbIgnoredAdd.Text = IgnoredAdd.Count
        LbUnSuccessfulAdd.Text = UnsuccessfulAdd.Count

        UltraTextEditor1.Text = GetReport()
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub


    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub


    ''' <summary>
    ''' Each section is a header with its count, then one line per entry in collection order, with a
    ''' line holding one space between sections; two imported, none ignored and one failed entry
    ''' give 8 lines.
    ''' </summary>
    Private Function GetReport() As String
        Dim Builder As New System.Text.StringBuilder

        Builder.AppendLine(String.Format("Naimportovano {0} záznamů.", SuccessfulAdd.Count))
        For Each Ref As String In SuccessfulAdd
            Builder.AppendLine(Ref.ToString())
        Next
        Builder.AppendLine(" ")
        Builder.AppendLine(String.Format("Ignorovano {0} záznamů.", IgnoredAdd.Count))
        For Each Ref As String In IgnoredAdd
            Builder.AppendLine(Ref.ToString())
        Next
        Builder.AppendLine(" ")
        Builder.AppendLine(String.Format("Nenaimportovano {0} záznamů.", UnsuccessfulAdd.Count))
        For Each Ref As String In UnsuccessfulAdd
            Builder.AppendLine(Ref.ToString())
        Next
        Return Builder.ToString()
    End Function

    Private Sub UltraButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton1.Click
        Dim SaveDialog As New SaveFileDialog()
        With SaveDialog
            .DefaultExt = "txt"
            .FileName = "Report importu" & Now.Date()
            .Filter = "Textový dokument (*.txt)|*.txt"
            .FilterIndex = 1
            .OverwritePrompt = True
            .Title = "Uložit"
        End With
        If SaveDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

            ' The writer creates the file or replaces its content, so the overwrite question is
            ' left to the dialog.
            Using SWriter As New System.IO.StreamWriter(SaveDialog.FileName)
                SWriter.Write(GetReport())
            End Using
            MsgboxTranslated("Soubor uložen", MsgBoxStyle.Information, Nothing, "")
        End If

    End Sub
    
End Class
