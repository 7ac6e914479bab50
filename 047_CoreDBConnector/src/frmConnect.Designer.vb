<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConnect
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
        Dim appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance2 As Infragistics.Win.Appearance
        Dim editorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Edit")
        Dim appearance3 As Infragistics.Win.Appearance
        Dim appearance4 As Infragistics.Win.Appearance
        Dim appearance5 As Infragistics.Win.Appearance
        Dim appearance6 As Infragistics.Win.Appearance
        Dim appearance7 As Infragistics.Win.Appearance
        Dim appearance8 As Infragistics.Win.Appearance
        Dim appearance9 As Infragistics.Win.Appearance
        appearance2 = New Infragistics.Win.Appearance()
        appearance3 = New Infragistics.Win.Appearance()
        appearance4 = New Infragistics.Win.Appearance()
        appearance5 = New Infragistics.Win.Appearance()
        appearance6 = New Infragistics.Win.Appearance()
        appearance7 = New Infragistics.Win.Appearance()
        appearance8 = New Infragistics.Win.Appearance()
        appearance9 = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConnect))
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.BtnCancel = New Ixleza.Controls.IStandardButton()
        Me.CboPripojeni = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel156 = New Ixleza.Controls.ILabel()
        Me.frmConnect_Fill_Panel = New System.Windows.Forms.Panel()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.cboJazyk = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UP1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.LblInfo = New Ixleza.Controls.ILabel()
        Me.ChkAutoConnect = New Ixleza.Controls.IStandardCheckBox()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        CType(Me.CboPripojeni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frmConnect_Fill_Panel.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.cboJazyk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkAutoConnect, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Classic
        Me.BtnOK.Location = New System.Drawing.Point(286, 9)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(70, 25)
        Me.BtnOK.TabIndex = 2
        Me.BtnOK.Tag = "<LS:23#>"
        Me.BtnOK.Text = "OK"
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.AutoTranslate = True
        Me.BtnCancel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Classic
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(364, 9)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.ShowOutline = False
        Me.BtnCancel.Size = New System.Drawing.Size(70, 25)
        Me.BtnCancel.TabIndex = 3
        Me.BtnCancel.Tag = "<LS:24#>"
        Me.BtnCancel.Text = "Storno"
        '
        'CboPripojeni
        '
        appearance1.BorderColor = System.Drawing.Color.DarkGray
        Me.CboPripojeni.Appearance = appearance1
        Me.CboPripojeni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        appearance2.Image = My.Resources.Resources.view_list_16
        appearance2.ImageHAlign = Infragistics.Win.HAlign.Center
        appearance2.ImageVAlign = Infragistics.Win.VAlign.Middle
        appearance2.TextHAlignAsString = "Center"
        editorButton1.Appearance = appearance2
        editorButton1.Key = "Edit"
        editorButton1.Text = ""
        editorButton1.Width = 22
        Me.CboPripojeni.ButtonsRight.Add(editorButton1)
        Me.CboPripojeni.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Classic
        Me.CboPripojeni.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboPripojeni.Location = New System.Drawing.Point(135, 97)
        Me.CboPripojeni.MaxDropDownItems = 20
        Me.CboPripojeni.Name = "CboPripojeni"
        Me.CboPripojeni.Size = New System.Drawing.Size(271, 19)
        Me.CboPripojeni.TabIndex = 0
        '
        'UltraLabel156
        '
        appearance3.TextHAlignAsString = "Right"
        appearance3.TextVAlignAsString = "Middle"
        Me.UltraLabel156.Appearance = appearance3
        Me.UltraLabel156.AutoTranslate = True
        Me.UltraLabel156.Location = New System.Drawing.Point(12, 97)
        Me.UltraLabel156.Name = "UltraLabel156"
        Me.UltraLabel156.Size = New System.Drawing.Size(117, 21)
        Me.UltraLabel156.TabIndex = 3
        Me.UltraLabel156.Tag = ""
        Me.UltraLabel156.Text = "Soubor připojení:"
        Me.UltraLabel156.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'frmConnect_Fill_Panel
        '
        Me.frmConnect_Fill_Panel.BackColor = System.Drawing.SystemColors.Control
        Me.frmConnect_Fill_Panel.Controls.Add(Me.ILabel1)
        Me.frmConnect_Fill_Panel.Controls.Add(Me.Panel1)
        Me.frmConnect_Fill_Panel.Controls.Add(Me.cboJazyk)
        Me.frmConnect_Fill_Panel.Controls.Add(Me.UP1)
        Me.frmConnect_Fill_Panel.Controls.Add(Me.LblInfo)
        Me.frmConnect_Fill_Panel.Controls.Add(Me.ChkAutoConnect)
        Me.frmConnect_Fill_Panel.Controls.Add(Me.UltraLabel156)
        Me.frmConnect_Fill_Panel.Controls.Add(Me.CboPripojeni)
        Me.frmConnect_Fill_Panel.Controls.Add(Me.ICaptionEditForm1)
        Me.frmConnect_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.frmConnect_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frmConnect_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.frmConnect_Fill_Panel.Name = "frmConnect_Fill_Panel"
        Me.frmConnect_Fill_Panel.Size = New System.Drawing.Size(444, 262)
        Me.frmConnect_Fill_Panel.TabIndex = 0
        '
        'ILabel1
        '
        appearance4.TextHAlignAsString = "Right"
        appearance4.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = appearance4
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Location = New System.Drawing.Point(12, 76)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(117, 19)
        Me.ILabel1.TabIndex = 359
        Me.ILabel1.Tag = ""
        Me.ILabel1.Text = "Jazyk:"
        Me.ILabel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.UltraLabel2)
        Me.Panel1.Controls.Add(Me.BtnCancel)
        Me.Panel1.Controls.Add(Me.BtnOK)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 218)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(444, 44)
        Me.Panel1.TabIndex = 357
        '
        'UltraLabel2
        '
        appearance5.BackColor = System.Drawing.Color.DeepSkyBlue
        appearance5.BackColor2 = System.Drawing.Color.SteelBlue
        appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.DiagonalRight
        Me.UltraLabel2.Appearance = appearance5
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(444, 1)
        Me.UltraLabel2.TabIndex = 9
        Me.UltraLabel2.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        Me.UltraLabel2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboJazyk
        '
        appearance6.BorderColor = System.Drawing.Color.DarkGray
        Me.cboJazyk.Appearance = appearance6
        Me.cboJazyk.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboJazyk.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Classic
        Me.cboJazyk.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboJazyk.Location = New System.Drawing.Point(135, 76)
        Me.cboJazyk.Name = "cboJazyk"
        Me.cboJazyk.Size = New System.Drawing.Size(127, 19)
        Me.cboJazyk.TabIndex = 358
        '
        'UP1
        '
        Me.UP1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        appearance7.BackColor = System.Drawing.Color.LightGray
        appearance7.BackColor2 = System.Drawing.Color.Gainsboro
        appearance7.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance7.BorderAlpha = Infragistics.Win.Alpha.Transparent
        appearance7.BorderColor = System.Drawing.Color.DarkGray
        appearance7.BorderColor2 = System.Drawing.Color.DarkGray
        appearance7.BorderColor3DBase = System.Drawing.Color.DarkGray
        Me.UP1.Appearance = appearance7
        Me.UP1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        appearance8.BackColor = System.Drawing.Color.SteelBlue
        appearance8.BackColor2 = System.Drawing.Color.MidnightBlue
        appearance8.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UP1.FillAppearance = appearance8
        Me.UP1.Location = New System.Drawing.Point(135, 180)
        Me.UP1.Margin = New System.Windows.Forms.Padding(0)
        Me.UP1.Name = "UP1"
        Me.UP1.SegmentWidth = 0
        Me.UP1.Size = New System.Drawing.Size(263, 18)
        Me.UP1.TabIndex = 355
        Me.UP1.Text = "[Formatted]"
        Me.UP1.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        Me.UP1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UP1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UP1.Value = 20
        Me.UP1.Visible = False
        '
        'LblInfo
        '
        appearance9.TextVAlignAsString = "Bottom"
        Me.LblInfo.Appearance = appearance9
        Me.LblInfo.AutoTranslate = True
        Me.LblInfo.Location = New System.Drawing.Point(135, 154)
        Me.LblInfo.Name = "LblInfo"
        Me.LblInfo.Size = New System.Drawing.Size(271, 23)
        Me.LblInfo.TabIndex = 354
        Me.LblInfo.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ChkAutoConnect
        '
        Me.ChkAutoConnect.AutoTranslate = True
        Me.ChkAutoConnect.Location = New System.Drawing.Point(135, 119)
        Me.ChkAutoConnect.Name = "ChkAutoConnect"
        Me.ChkAutoConnect.Size = New System.Drawing.Size(271, 20)
        Me.ChkAutoConnect.TabIndex = 1
        Me.ChkAutoConnect.Tag = "<LS:22#>"
        Me.ChkAutoConnect.Text = "Připojovat automaticky"
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Připojení k serveru"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = My.Resources.Resources.Database_Connect
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(444, 42)
        Me.ICaptionEditForm1.TabIndex = 358
        '
        'frmConnect
        '
        Me.AcceptButton = Me.BtnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(444, 262)
        Me.Controls.Add(Me.frmConnect_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(460, 300)
        Me.MinimumSize = New System.Drawing.Size(460, 300)
        Me.Name = "frmConnect"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = ""
        Me.Text = "IxleZa.NET - Připojení k serveru"
        CType(Me.CboPripojeni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frmConnect_Fill_Panel.ResumeLayout(False)
        Me.frmConnect_Fill_Panel.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.cboJazyk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkAutoConnect, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents CboPripojeni As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel156 As Ixleza.Controls.ILabel
    Friend WithEvents frmConnect_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents ChkAutoConnect As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents LblInfo As Ixleza.Controls.ILabel
    Friend WithEvents UP1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents cboJazyk As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
End Class
