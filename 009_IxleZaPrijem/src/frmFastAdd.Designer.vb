<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFastAdd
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.nmPozadavek = New Ixleza.Controls.INumericEditor
        Me.lblNazev = New Ixleza.Controls.ILabel
        Me.lblPolozka = New Ixleza.Controls.ILabel
        Me.UltraLabel8 = New Ixleza.Controls.ILabel
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.nmCena = New Ixleza.Controls.INumericEditor
        Me.lblMena = New Ixleza.Controls.ILabel
        Me.btnPravidla = New Ixleza.Controls.IStandardButton
        Me.btnNacenitRC = New Ixleza.Controls.IStandardButton
        Me.cboRefCena = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.chkVzdyPravidlem = New Ixleza.Controls.IStandardCheckBox
        Me.lblMJ = New Ixleza.Controls.ILabel
        Me.Panel1.SuspendLayout()
        CType(Me.nmPozadavek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboRefCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVzdyPravidlem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.UltraLabel1)
        Me.Panel1.Controls.Add(Me.BtnStorno)
        Me.Panel1.Controls.Add(Me.BtnOK)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 264)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(497, 44)
        Me.Panel1.TabIndex = 1
        '
        'UltraLabel1
        '
        Appearance1.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance1.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel1.Appearance = Appearance1
        Me.UltraLabel1.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(497, 1)
        Me.UltraLabel1.TabIndex = 8
        Me.UltraLabel1.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        Me.UltraLabel1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(414, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 1
        Me.BtnStorno.Tag = ""
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(336, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Tag = ""
        Me.BtnOK.Text = "Provést"
        '
        'Label2
        '
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.Label2.Appearance = Appearance6
        Me.Label2.Location = New System.Drawing.Point(86, 76)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 26)
        Me.Label2.TabIndex = 368
        Me.Label2.Tag = ""
        Me.Label2.Text = "Množství:"
        Me.Label2.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        '
        'nmPozadavek
        '
        Appearance7.BorderColor = System.Drawing.Color.Silver
        Appearance7.FontData.SizeInPoints = 12.0!
        Appearance7.ForeColorDisabled = System.Drawing.Color.Black
        Me.nmPozadavek.Appearance = Appearance7
        Me.nmPozadavek.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmPozadavek.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.nmPozadavek.FormatString = "#0.00"
        Me.nmPozadavek.Location = New System.Drawing.Point(168, 76)
        Me.nmPozadavek.MaskInput = "nnnnnn.nn"
        Me.nmPozadavek.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.nmPozadavek.Name = "nmPozadavek"
        Me.nmPozadavek.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmPozadavek.Size = New System.Drawing.Size(136, 27)
        Me.nmPozadavek.TabIndex = 0
        Me.nmPozadavek.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nmPozadavek.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        Me.nmPozadavek.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblNazev
        '
        Appearance9.FontData.BoldAsString = "False"
        Appearance9.TextHAlignAsString = "Left"
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblNazev.Appearance = Appearance9
        Me.lblNazev.Location = New System.Drawing.Point(168, 45)
        Me.lblNazev.Name = "lblNazev"
        Me.lblNazev.Size = New System.Drawing.Size(347, 22)
        Me.lblNazev.TabIndex = 511
        Me.lblNazev.Tag = ""
        Me.lblNazev.Text = "---"
        Me.lblNazev.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        '
        'lblPolozka
        '
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.TextHAlignAsString = "Left"
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblPolozka.Appearance = Appearance3
        Me.lblPolozka.Location = New System.Drawing.Point(168, 22)
        Me.lblPolozka.Name = "lblPolozka"
        Me.lblPolozka.Size = New System.Drawing.Size(347, 22)
        Me.lblPolozka.TabIndex = 510
        Me.lblPolozka.Tag = ""
        Me.lblPolozka.Text = "---"
        Me.lblPolozka.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        '
        'UltraLabel8
        '
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance2
        Me.UltraLabel8.Location = New System.Drawing.Point(86, 22)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(78, 22)
        Me.UltraLabel8.TabIndex = 509
        Me.UltraLabel8.Tag = ""
        Me.UltraLabel8.Text = "Položka:"
        Me.UltraLabel8.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        '
        'UltraLabel2
        '
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance5
        Me.UltraLabel2.Location = New System.Drawing.Point(18, 110)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(144, 26)
        Me.UltraLabel2.TabIndex = 513
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.Text = "Nákupní/skladová cena:"
        Me.UltraLabel2.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        '
        'nmCena
        '
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Appearance8.FontData.SizeInPoints = 12.0!
        Appearance8.ForeColorDisabled = System.Drawing.Color.Black
        Me.nmCena.Appearance = Appearance8
        Me.nmCena.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmCena.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.nmCena.FormatString = "# ### ##0.00"
        Me.nmCena.Location = New System.Drawing.Point(168, 109)
        Me.nmCena.MaskInput = "nnnnnnn.nn"
        Me.nmCena.Name = "nmCena"
        Me.nmCena.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmCena.Size = New System.Drawing.Size(136, 27)
        Me.nmCena.TabIndex = 1
        Me.nmCena.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nmCena.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        Me.nmCena.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblMena
        '
        Appearance4.FontData.BoldAsString = "False"
        Appearance4.TextHAlignAsString = "Left"
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblMena.Appearance = Appearance4
        Me.lblMena.Location = New System.Drawing.Point(310, 108)
        Me.lblMena.Name = "lblMena"
        Me.lblMena.Size = New System.Drawing.Size(72, 28)
        Me.lblMena.TabIndex = 514
        Me.lblMena.Tag = ""
        Me.lblMena.Text = "---"
        Me.lblMena.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        '
        'btnPravidla
        '
        Me.btnPravidla.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.btnPravidla.Location = New System.Drawing.Point(168, 197)
        Me.btnPravidla.Name = "btnPravidla"
        Me.btnPravidla.Size = New System.Drawing.Size(138, 25)
        Me.btnPravidla.TabIndex = 525
        Me.btnPravidla.TabStop = False
        Me.btnPravidla.Tag = ""
        Me.btnPravidla.Text = "Nastavení pravidel RC"
        '
        'btnNacenitRC
        '
        Me.btnNacenitRC.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.btnNacenitRC.Location = New System.Drawing.Point(403, 111)
        Me.btnNacenitRC.Name = "btnNacenitRC"
        Me.btnNacenitRC.ShowOutline = False
        Me.btnNacenitRC.Size = New System.Drawing.Size(70, 25)
        Me.btnNacenitRC.TabIndex = 526
        Me.btnNacenitRC.TabStop = False
        Me.btnNacenitRC.Tag = ""
        Me.btnNacenitRC.Text = "Nacenit RC"
        '
        'cboRefCena
        '
        Me.cboRefCena.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboRefCena.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cboRefCena.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.cboRefCena.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboRefCena.Location = New System.Drawing.Point(168, 142)
        Me.cboRefCena.Name = "cboRefCena"
        Me.cboRefCena.Size = New System.Drawing.Size(305, 19)
        Me.cboRefCena.TabIndex = 527
        Me.cboRefCena.TabStop = False
        Me.cboRefCena.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkVzdyPravidlem
        '
        Me.chkVzdyPravidlem.Location = New System.Drawing.Point(168, 164)
        Me.chkVzdyPravidlem.Name = "chkVzdyPravidlem"
        Me.chkVzdyPravidlem.Size = New System.Drawing.Size(320, 27)
        Me.chkVzdyPravidlem.TabIndex = 528
        Me.chkVzdyPravidlem.TabStop = False
        Me.chkVzdyPravidlem.Text = "Požít vybrané pravidlo i pokud má karta nastavené jiné"
        '
        'lblMJ
        '
        Appearance10.FontData.BoldAsString = "False"
        Appearance10.TextHAlignAsString = "Left"
        Appearance10.TextVAlignAsString = "Middle"
        Me.lblMJ.Appearance = Appearance10
        Me.lblMJ.Location = New System.Drawing.Point(310, 76)
        Me.lblMJ.Name = "lblMJ"
        Me.lblMJ.Size = New System.Drawing.Size(72, 28)
        Me.lblMJ.TabIndex = 529
        Me.lblMJ.Tag = ""
        Me.lblMJ.Text = "---"
        Me.lblMJ.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        '
        'frmFastAdd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(497, 308)
        Me.Controls.Add(Me.lblMJ)
        Me.Controls.Add(Me.btnPravidla)
        Me.Controls.Add(Me.btnNacenitRC)
        Me.Controls.Add(Me.cboRefCena)
        Me.Controls.Add(Me.chkVzdyPravidlem)
        Me.Controls.Add(Me.lblMena)
        Me.Controls.Add(Me.UltraLabel2)
        Me.Controls.Add(Me.nmCena)
        Me.Controls.Add(Me.lblNazev)
        Me.Controls.Add(Me.lblPolozka)
        Me.Controls.Add(Me.UltraLabel8)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.nmPozadavek)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmFastAdd"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Rychlé naskladnění (inventární)"
        Me.Panel1.ResumeLayout(False)
        CType(Me.nmPozadavek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboRefCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVzdyPravidlem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents nmPozadavek As Ixleza.Controls.INumericEditor
    Friend WithEvents lblNazev As Ixleza.Controls.ILabel
    Friend WithEvents lblPolozka As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents nmCena As Ixleza.Controls.INumericEditor
    Friend WithEvents lblMena As Ixleza.Controls.ILabel
    Friend WithEvents btnPravidla As Ixleza.Controls.IStandardButton
    Friend WithEvents btnNacenitRC As Ixleza.Controls.IStandardButton
    Friend WithEvents cboRefCena As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkVzdyPravidlem As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents lblMJ As Ixleza.Controls.ILabel
End Class
