<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAkceHTML
    Inherits Ixleza.Controls.IForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAkceHTML))
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.HtmlEditor1 = New Ixleza.HTML.Editor.HTMLEditor
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'HtmlEditor1
        '
        Me.HtmlEditor1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HtmlEditor1.DocumentHTML = resources.GetString("HtmlEditor1.DocumentHTML")
        Me.HtmlEditor1.DocumentTitle = ""
        Me.HtmlEditor1.Language = Ixleza.HTML.Editor.HTMLEditor.Lang.CSTina
        Me.HtmlEditor1.Location = New System.Drawing.Point(0, 0)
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
        Me.HtmlEditor1.Size = New System.Drawing.Size(907, 510)
        Me.HtmlEditor1.TabIndex = 0
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 510)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(907, 44)
        Me.Panel6.TabIndex = 431
        '
        'UltraLabel7
        '
        Appearance3.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance3.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraLabel7.Appearance = Appearance3
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(907, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(826, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 272
        Me.BtnStorno.Tag = "<LS:52#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.BtnOK.Location = New System.Drawing.Point(748, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 271
        Me.BtnOK.Tag = "<LS:51#>"
        Me.BtnOK.Text = "Uložit"
        '
        'frmAkceHTML
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(907, 554)
        Me.Controls.Add(Me.HtmlEditor1)
        Me.Controls.Add(Me.Panel6)
        Me.Name = "frmAkceHTML"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Akce (HTML editor)"
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents HtmlEditor1 As Ixleza.HTML.Editor.HTMLEditor
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
End Class
