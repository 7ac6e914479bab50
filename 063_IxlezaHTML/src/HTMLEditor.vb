' The HTML editor control (Ixleza.HTML.Editor.HTMLEditor) that 031, 022, 024 and Core place on
' their forms. It edits the HTML source in a text box: DocumentHTML is the whole document,
' DocumentBody the part inside <body>, GetImageSrcs the src of each <img>. The toolbar buttons
' the designers switch on and off are kept as settings only.
Imports System.Text.RegularExpressions

Namespace Ixleza.HTML.Editor

    ''' <summary>
    ''' The HTML is plain text in the Source box; nothing is rendered or parsed beyond the regular
    ''' expressions below.
    ''' </summary>
    Public Class HTMLEditor
        Inherits UserControl

        Public Enum Visibility
            Show
            visible
            hidden
            dVisible
            dHide
        End Enum

        ''' <summary>
        ''' Language only stores one of these values; this class never reads it.
        ''' </summary>
        Public Enum Lang
            cs
            czech
            czechSpellCheck
            CSTina
        End Enum

        Public Event HTMLChanged()
        Public Event HTMLBodyChanged()

        Private ReadOnly Source As New TextBox With {.Multiline = True, .Dock = DockStyle.Fill, .ScrollBars = ScrollBars.Both, .AcceptsReturn = True, .AcceptsTab = True}

        Public Sub New()
            Controls.Add(Source)
            ' Both events fire together on every text change, whether or not the body changed, and
            ' also when DocumentHTML or DocumentBody is set, since both write Source.Text.
            AddHandler Source.TextChanged, Sub()
                                               RaiseEvent HTMLChanged()
                                               RaiseEvent HTMLBodyChanged()
                                           End Sub
        End Sub

        ''' <summary>The whole HTML document.</summary>
        Public Property DocumentHTML As String
            Get
                Return Source.Text
            End Get
            Set(value As String)
                ' Nothing is stored as an empty string, so the getters never return Nothing.
                Source.Text = If(value, "")
            End Set
        End Property

        ''' <summary>The inner HTML of &lt;body&gt;; a document without &lt;body&gt; is all body.</summary>
        Public Property DocumentBody As String
            Get
                ' The greedy (.*) with Singleline crosses line breaks and runs to the last
                ' </body>. For example, "<html><body class=x>Hi</body></html>" gives "Hi". Without
                ' a match the whole text counts as body.
                Dim m As Match = Regex.Match(Source.Text, "<body[^>]*>(.*)</body>", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
                Return If(m.Success, m.Groups(1).Value, Source.Text)
            End Get
            Set(value As String)
                ' Group 2 is the body content and group 3 the closing tag; their indexes mark
                ' where to cut.
                Dim m As Match = Regex.Match(Source.Text, "(<body[^>]*>)(.*)(</body>)", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
                If m.Success Then
                    ' The opening tag with its attributes and everything from </body> onward are
                    ' kept, and only the content between them is replaced. A Nothing value
                    ' concatenates as empty and leaves an empty body.
                    Source.Text = Source.Text.Substring(0, m.Groups(2).Index) & value & Source.Text.Substring(m.Groups(3).Index)
                Else
                    ' With no body element the whole text is replaced, matching the getter, which
                    ' treats the whole text as body.
                    Source.Text = If(value, "")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Kept apart from the document text: it is neither read from nor written to a
        ''' &lt;title&gt; element.
        ''' </summary>
        Public Property DocumentTitle As String = ""
        Public Property Language As Lang = Lang.cs

        ''' <summary>The src attribute of each image in the document, in order.</summary>
        Public Function GetImageSrcs() As List(Of String)
            Dim list As New List(Of String)
            ' Needs whitespace before src and a quoted value. For example, <img alt="a"
            ' src='x.png'> gives x.png, while an unquoted src is not matched.
            For Each m As Match In Regex.Matches(Source.Text, "<img[^>]*?\ssrc\s*=\s*[""']([^""']*)[""']", RegexOptions.IgnoreCase)
                list.Add(m.Groups(1).Value)
            Next
            Return list
        End Function

        Public Property ShowBtnAlignCenter As Visibility
        Public Property ShowBtnAlignLeft As Visibility
        Public Property ShowBtnAlignRight As Visibility
        Public Property ShowBtnBodyStyle As Visibility
        Public Property ShowBtnBold As Visibility
        Public Property ShowBtnCopy As Visibility
        Public Property ShowBtnCut As Visibility
        Public Property ShowBtnEditSource As Visibility
        Public Property ShowBtnFontColor As Visibility
        Public Property ShowBtnFormatReset As Visibility
        Public Property ShowBtnHighlightColor As Visibility
        Public Property ShowBtnHorizontalRule As Visibility
        Public Property ShowBtnHyperlink As Visibility
        Public Property ShowBtnImage As Visibility
        Public Property ShowBtnIndent As Visibility
        Public Property ShowBtnItalic As Visibility
        Public Property ShowBtnNew As Visibility
        Public Property ShowBtnOpen As Visibility
        Public Property ShowBtnOrderedList As Visibility
        Public Property ShowBtnOutdent As Visibility
        Public Property ShowBtnPaste As Visibility
        Public Property ShowBtnPrint As Visibility
        Public Property ShowBtnRedo As Visibility
        Public Property ShowBtnSave As Visibility
        Public Property ShowBtnSpellCheck As Visibility
        Public Property ShowBtnStrikeThrough As Visibility
        Public Property ShowBtnSubscript As Visibility
        Public Property ShowBtnSuperScript As Visibility
        Public Property ShowBtnTable As Visibility
        Public Property ShowBtnUnderline As Visibility
        Public Property ShowBtnUndo As Visibility
        Public Property ShowBtnUnOrderedList As Visibility
        Public Property ShowCmbFontName As Visibility
        Public Property ShowCmbTitleInsert As Visibility
    End Class

End Namespace
