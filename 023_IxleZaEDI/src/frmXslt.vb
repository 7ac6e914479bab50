''' <summary>
''' Shows XSLT text in a rich-text editor with angle-bracket markup coloured, and returns the edited
''' text through the public xslt field. The constructor stores the given text and has Nacist render
''' it through AddColouredText only when it is non-empty. OK saves the trimmed editor text into xslt
''' before closing, while Storno leaves it unchanged. Colouring edits the control's own RTF: a
''' colour table is written in, colour switches are spliced around each tag, and the result is
''' loaded back.
''' </summary>
Public Class frmXslt

    Public xslt As String = ""

    Public Sub New(_xslt As String)
        ' Toto volání je vyžadováno Návrhářem.
        InitializeComponent()

        ' Přidejte všechny inicializace po volání InitializeComponent().
        xslt = _xslt
        Nacist()
    End Sub

    Public Sub Ulozit()
        ' Trim drops leading and trailing whitespace, so text made only of blanks is saved as an
        ' empty string, which Nacist then does not render.
        xslt = Trim(txtXslt.Text)
    End Sub

    Public Sub Nacist()
        If xslt.Length > 0 Then
            AddColouredText(xslt)
        End If
    End Sub

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        Ulozit()
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(sender As Object, e As EventArgs) Handles BtnStorno.Click
        Me.Close()
    End Sub

    Private Shared Function beautify(ByVal xml As String) As String
        Dim doc = New System.Xml.XmlDocument()
        doc.LoadXml(xml)
        Dim settings = New System.Xml.XmlWriterSettings() With {
          .Indent = True,
          .IndentChars = vbTab,
          .NewLineChars = System.Environment.NewLine,
          .NewLineHandling = System.Xml.NewLineHandling.Replace,
          .Encoding = New System.Text.UTF8Encoding(False)
        }
        Using ms = New System.IO.MemoryStream()
            Using writer = System.Xml.XmlWriter.Create(ms, settings)
                doc.Save(writer)
                Dim result = System.Text.Encoding.UTF8.GetString(ms.ToArray())
                Return result
            End Using
        End Using
    End Function

    Private Sub AddColouredText(ByVal strTextToAdd As String)
        txtXslt.Clear()
        txtXslt.AppendText(strTextToAdd)

        Dim strTextAsRtf As String, intStartIndex As Integer, intClosestOpenCurlyBracket As Integer

        ' Passing the plain text through the control yields RTF with the control's own escaping,
        ' into which the colour switches are then inserted.
        strTextAsRtf = txtXslt.Rtf       'get Rtf description of text in RichTextBox component)
        txtXslt.Clear()                 'clear text box

        intStartIndex = strTextAsRtf.IndexOf("colortbl;")

        ' přidání barvy do document.colortable
        If intStartIndex <> -1 Then
            ' existuje document.colortable
            Dim intEndIndex As Integer = strTextAsRtf.IndexOf("}"c, intStartIndex)
            strTextAsRtf = strTextAsRtf.Remove(intStartIndex, intEndIndex - intStartIndex + 1)
            ' After the empty automatic entry 0, the new table defines entries 1 red, 2 green and
            ' 3 blue, which the \cf1 to \cf3 switches below select.
            strTextAsRtf = strTextAsRtf.Insert(intStartIndex, "colortbl ;\red255\green0\blue0;\red0\green128\blue0;\red0\green0\blue255;}")
        Else
            ' neexistuje document.colortable
            intStartIndex = strTextAsRtf.IndexOf("\rtf")
            intClosestOpenCurlyBracket = strTextAsRtf.IndexOf("{"c, intStartIndex)
            If intClosestOpenCurlyBracket = -1 Then
                intClosestOpenCurlyBracket = strTextAsRtf.IndexOf("}"c, intStartIndex) - 1
            End If
            strTextAsRtf = strTextAsRtf.Insert(intClosestOpenCurlyBracket, "{\colortbl ;\red128\green0\blue0;\red0\green128\blue0;\red0\green0\blue255;}")
        End If

        Dim intLoop As Integer = 0
        Do While intLoop < strTextAsRtf.Length

            ' Je-li znak < , obarvi text <!-comment než se ojeví >
            ' Je-li znak < !- , text <-comment-> se obarví celý
            If strTextAsRtf.Chars(intLoop) = "<"c Then
                If strTextAsRtf.Chars(intLoop + 1) = "!"c Then
                    ' For <!-- green starts after the four opening characters; otherwise red
                    ' starts right after the < sign.
                    strTextAsRtf = strTextAsRtf.Insert(intLoop + 4, "\cf2 ")
                Else
                    strTextAsRtf = strTextAsRtf.Insert(intLoop + 1, "\cf1 ")
                End If
                strTextAsRtf = strTextAsRtf.Insert(intLoop, "\cf3 ")
                ' Example: with < at index i, inserting \cf3 before it moves it to i+5; adding 6
                ' here and 1 below resumes at i+7, inside the inserted switch, which holds no
                ' brackets.
                intLoop = intLoop + 6

                ' Je-li znak >, ukonči obarvování textu <!-comment
                ' Je-li znak > , skonči obarvování textu <-comment->
            ElseIf strTextAsRtf.Chars(intLoop) = ">"c Then
                strTextAsRtf = strTextAsRtf.Insert(intLoop + 1, "\cf0 ")

                ' A dash before > marks a comment end, so blue starts before the two dashes, and
                ' the larger step moves past the > into the inserted \cf0.
                If strTextAsRtf.Chars(intLoop - 1) = "-"c Then
                    strTextAsRtf = strTextAsRtf.Insert(intLoop - 2, "\cf3 ")
                    intLoop = intLoop + 8
                Else
                    strTextAsRtf = strTextAsRtf.Insert(intLoop, "\cf3 ")
                    intLoop = intLoop + 6
                End If
            End If

            intLoop = intLoop + 1
        Loop

        txtXslt.Rtf = strTextAsRtf
    End Sub

End Class
