<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddStavSkladu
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
    Private components As Global.System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.txtPobocka = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtPrefix = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.txtZnacka = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.TxtCiziKod = New Ixleza.Controls.ITextEditor()
        Me.Label9 = New Ixleza.Controls.ILabel()
        Me.nmMnozstvi = New Ixleza.Controls.INumericEditor()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.txtIDPobocka = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel5 = New Ixleza.Controls.ILabel()
        Me.Panel2.SuspendLayout()
        CType(Me.txtPobocka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrefix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZnacka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCiziKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmMnozstvi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIDPobocka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.Controls.Add(Me.BtnStorno)
        Me.Panel2.Controls.Add(Me.BtnOK)
        Me.Panel2.Controls.Add(Me.UltraLabel2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 167)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(590, 44)
        Me.Panel2.TabIndex = 5
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.ForeColor = System.Drawing.Color.Black
        Me.BtnStorno.Location = New System.Drawing.Point(510, 9)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 1
        Me.BtnStorno.Tag = "<LS:205#>"
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnOK.ForeColor = System.Drawing.Color.Black
        Me.BtnOK.Location = New System.Drawing.Point(432, 9)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Tag = "<LS:204#>"
        Me.BtnOK.Text = "Uložit"
        '
        'UltraLabel2
        '
        Appearance1.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance1.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraLabel2.Appearance = Appearance1
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(590, 1)
        Me.UltraLabel2.TabIndex = 9
        Me.UltraLabel2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label3
        '
        Appearance4.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.Label3.Appearance = Appearance4
        Me.Label3.Location = New System.Drawing.Point(170, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(124, 33)
        Me.Label3.TabIndex = 378
        Me.Label3.Tag = ""
        Me.Label3.Text = "Stav skladu (MJ):"
        '
        'txtPobocka
        '
        Me.txtPobocka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtPobocka.Location = New System.Drawing.Point(300, 124)
        Me.txtPobocka.Name = "txtPobocka"
        Me.txtPobocka.Size = New System.Drawing.Size(188, 19)
        Me.txtPobocka.TabIndex = 4
        '
        'UltraLabel3
        '
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance5
        Me.UltraLabel3.Location = New System.Drawing.Point(173, 124)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(121, 19)
        Me.UltraLabel3.TabIndex = 381
        Me.UltraLabel3.Tag = ""
        Me.UltraLabel3.Text = "Pobočka:"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.DarkGray
        Me.Panel1.Location = New System.Drawing.Point(16, 71)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(555, 1)
        Me.Panel1.TabIndex = 495
        '
        'txtPrefix
        '
        Appearance6.FontData.SizeInPoints = 14.0!
        Me.txtPrefix.Appearance = Appearance6
        Me.txtPrefix.AutoSize = False
        Me.txtPrefix.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtPrefix.Location = New System.Drawing.Point(16, 31)
        Me.txtPrefix.MaxLength = 3
        Me.txtPrefix.Name = "txtPrefix"
        Me.txtPrefix.Size = New System.Drawing.Size(62, 33)
        Me.txtPrefix.TabIndex = 0
        Me.txtPrefix.Text = "BBB"
        '
        'UltraLabel1
        '
        Appearance7.TextHAlignAsString = "Left"
        Appearance7.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance7
        Me.UltraLabel1.Location = New System.Drawing.Point(16, 14)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(62, 16)
        Me.UltraLabel1.TabIndex = 494
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "Prefix:"
        '
        'txtZnacka
        '
        Appearance8.FontData.SizeInPoints = 14.0!
        Me.txtZnacka.Appearance = Appearance8
        Me.txtZnacka.AutoSize = False
        Me.txtZnacka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtZnacka.Location = New System.Drawing.Point(300, 31)
        Me.txtZnacka.Name = "txtZnacka"
        Me.txtZnacka.Size = New System.Drawing.Size(271, 33)
        Me.txtZnacka.TabIndex = 2
        '
        'UltraLabel4
        '
        Appearance9.TextHAlignAsString = "Left"
        Appearance9.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance9
        Me.UltraLabel4.Location = New System.Drawing.Point(300, 14)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(271, 16)
        Me.UltraLabel4.TabIndex = 493
        Me.UltraLabel4.Tag = ""
        Me.UltraLabel4.Text = "Výrobce/značka (u dodavatele):"
        '
        'TxtCiziKod
        '
        Appearance10.FontData.SizeInPoints = 14.0!
        Me.TxtCiziKod.Appearance = Appearance10
        Me.TxtCiziKod.AutoSize = False
        Me.TxtCiziKod.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtCiziKod.Location = New System.Drawing.Point(80, 31)
        Me.TxtCiziKod.Name = "TxtCiziKod"
        Me.TxtCiziKod.Size = New System.Drawing.Size(218, 33)
        Me.TxtCiziKod.TabIndex = 1
        Me.TxtCiziKod.Text = "000000 0000"
        '
        'Label9
        '
        Appearance11.TextHAlignAsString = "Left"
        Appearance11.TextVAlignAsString = "Middle"
        Me.Label9.Appearance = Appearance11
        Me.Label9.Location = New System.Drawing.Point(80, 14)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(218, 16)
        Me.Label9.TabIndex = 492
        Me.Label9.Tag = ""
        Me.Label9.Text = "Objednací číslo:"
        '
        'nmMnozstvi
        '
        Appearance2.FontData.SizeInPoints = 14.0!
        Me.nmMnozstvi.Appearance = Appearance2
        Me.nmMnozstvi.AutoSize = False
        Me.nmMnozstvi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmMnozstvi.FormatString = "## ### ##0.000"
        Me.nmMnozstvi.Location = New System.Drawing.Point(300, 78)
        Me.nmMnozstvi.MaskInput = "nnnnnnnn.nnn"
        Me.nmMnozstvi.Name = "nmMnozstvi"
        Me.nmMnozstvi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmMnozstvi.Size = New System.Drawing.Size(118, 33)
        Me.nmMnozstvi.TabIndex = 3
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.DarkGray
        Me.Panel3.Location = New System.Drawing.Point(16, 117)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(555, 1)
        Me.Panel3.TabIndex = 497
        '
        'txtIDPobocka
        '
        Me.txtIDPobocka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtIDPobocka.Location = New System.Drawing.Point(532, 124)
        Me.txtIDPobocka.Name = "txtIDPobocka"
        Me.txtIDPobocka.Size = New System.Drawing.Size(39, 19)
        Me.txtIDPobocka.TabIndex = 498
        '
        'UltraLabel5
        '
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance3
        Me.UltraLabel5.Location = New System.Drawing.Point(494, 124)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(32, 19)
        Me.UltraLabel5.TabIndex = 499
        Me.UltraLabel5.Tag = ""
        Me.UltraLabel5.Text = "ID:"
        '
        'frmAddStavSkladu
        '
        Me.AcceptButton = Me.BtnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(590, 211)
        Me.Controls.Add(Me.txtIDPobocka)
        Me.Controls.Add(Me.UltraLabel5)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.nmMnozstvi)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.txtPrefix)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.txtZnacka)
        Me.Controls.Add(Me.UltraLabel4)
        Me.Controls.Add(Me.TxtCiziKod)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtPobocka)
        Me.Controls.Add(Me.UltraLabel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddStavSkladu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stav skladu dodavatele"
        Me.Panel2.ResumeLayout(False)
        CType(Me.txtPobocka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrefix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZnacka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCiziKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmMnozstvi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIDPobocka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Public WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents txtPobocka As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtPrefix As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents txtZnacka As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents TxtCiziKod As Ixleza.Controls.ITextEditor
    Friend WithEvents Label9 As Ixleza.Controls.ILabel
    Friend WithEvents nmMnozstvi As Ixleza.Controls.INumericEditor
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents txtIDPobocka As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
End Class
