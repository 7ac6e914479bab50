<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHTMLPopis
    Inherits Ixleza.Controls.NForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHTMLPopis))
        Me.HtmlEditor1 = New Ixleza.HTML.Editor.HTMLEditor()
        Me.IFormMainBar1 = New Ixleza.Controls.IFormMainBar()
        Me.SuspendLayout()
        '
        'HtmlEditor1
        '
        Me.HtmlEditor1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HtmlEditor1.DocumentBody = Nothing
        Me.HtmlEditor1.DocumentHTML = resources.GetString("HtmlEditor1.DocumentHTML")
        Me.HtmlEditor1.DocumentTitle = ""
        Me.HtmlEditor1.Language = Ixleza.HTML.Editor.HTMLEditor.Lang.cs
        Me.HtmlEditor1.Location = New System.Drawing.Point(0, 35)
        Me.HtmlEditor1.Name = "HtmlEditor1"
        Me.HtmlEditor1.ShowBtnAlignCenter = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnAlignLeft = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnAlignRight = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnBodyStyle = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnBold = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnCopy = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnCut = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnEditSource = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnFontColor = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnFormatReset = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnHighlightColor = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnHorizontalRule = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnHyperlink = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnImage = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnIndent = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnItalic = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnNew = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnOpen = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnOrderedList = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnOutdent = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnPaste = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnPrint = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnRedo = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnSave = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnSpellCheck = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnStrikeThrough = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnSubscript = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnSuperScript = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnTable = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnUnderline = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnUndo = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnUnOrderedList = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowCmbFontName = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowCmbTitleInsert = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.Size = New System.Drawing.Size(897, 506)
        Me.HtmlEditor1.TabIndex = 1
        '
        'IFormMainBar1
        '
        Me.IFormMainBar1.BackgroundImage = CType(resources.GetObject("IFormMainBar1.BackgroundImage"), System.Drawing.Image)
        Me.IFormMainBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IFormMainBar1.Location = New System.Drawing.Point(0, 0)
        Me.IFormMainBar1.Name = "IFormMainBar1"
        Me.IFormMainBar1.Padding = New System.Windows.Forms.Padding(10)
        Me.IFormMainBar1.Size = New System.Drawing.Size(897, 35)
        Me.IFormMainBar1.TabIndex = 4
        Me.IFormMainBar1.Text = "HTML popis"
        '
        'frmHTMLPopis
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(897, 585)
        Me.Controls.Add(Me.HtmlEditor1)
        Me.Controls.Add(Me.IFormMainBar1)
        Me.Name = "frmHTMLPopis"
        Me.Text = "HTML popis"
        Me.Controls.SetChildIndex(Me.IFormMainBar1, 0)
        Me.Controls.SetChildIndex(Me.HtmlEditor1, 0)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents HtmlEditor1 As Ixleza.HTML.Editor.HTMLEditor
    Friend WithEvents IFormMainBar1 As Ixleza.Controls.IFormMainBar
End Class
