<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmObjednatZeSkladu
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
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.nm_Skladem = New Ixleza.Controls.INumericEditor
        Me.nmPozadavek = New Ixleza.Controls.INumericEditor
        Me.UltraLabel6 = New Ixleza.Controls.ILabel
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.LblMJ_4 = New Ixleza.Controls.ILabel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.UltraLabel5 = New Ixleza.Controls.ILabel
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        CType(Me.nm_Skladem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmPozadavek, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.Label2.Appearance = Appearance1
        Me.Label2.Location = New System.Drawing.Point(12, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 26)
        Me.Label2.TabIndex = 505
        Me.Label2.Tag = ""
        Me.Label2.Text = "Množství:"
        Me.Label2.TextRenderingMode = Infragistics.Win.TextRenderingMode.GdiPlus
        '
        'nm_Skladem
        '
        Appearance19.BorderColor = System.Drawing.Color.Silver
        Appearance19.FontData.SizeInPoints = 12.0!
        Appearance19.ForeColorDisabled = System.Drawing.Color.Black
        Me.nm_Skladem.Appearance = Appearance19
        Me.nm_Skladem.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Skladem.Enabled = False
        Me.nm_Skladem.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.nm_Skladem.FormatString = "#0.00"
        Me.nm_Skladem.Location = New System.Drawing.Point(171, 35)
        Me.nm_Skladem.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nm_Skladem.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nm_Skladem.MaskInput = ""
        Me.nm_Skladem.Name = "nm_Skladem"
        Me.nm_Skladem.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Skladem.ReadOnly = True
        Me.nm_Skladem.Size = New System.Drawing.Size(75, 27)
        Me.nm_Skladem.TabIndex = 1
        Me.nm_Skladem.TabStop = False
        Me.nm_Skladem.TextRenderingMode = Infragistics.Win.TextRenderingMode.GdiPlus
        Me.nm_Skladem.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nmPozadavek
        '
        Appearance20.BorderColor = System.Drawing.Color.Silver
        Appearance20.FontData.SizeInPoints = 12.0!
        Appearance20.ForeColorDisabled = System.Drawing.Color.Black
        Me.nmPozadavek.Appearance = Appearance20
        Me.nmPozadavek.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmPozadavek.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.nmPozadavek.FormatString = "#0.00"
        Me.nmPozadavek.Location = New System.Drawing.Point(94, 35)
        Me.nmPozadavek.MaskInput = "nnnnnn.nn"
        Me.nmPozadavek.Name = "nmPozadavek"
        Me.nmPozadavek.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmPozadavek.Size = New System.Drawing.Size(75, 27)
        Me.nmPozadavek.TabIndex = 0
        Me.nmPozadavek.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nmPozadavek.TextRenderingMode = Infragistics.Win.TextRenderingMode.GdiPlus
        Me.nmPozadavek.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.nmPozadavek.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'UltraLabel6
        '
        Appearance2.TextHAlignAsString = "Left"
        Appearance2.TextVAlignAsString = "Bottom"
        Me.UltraLabel6.Appearance = Appearance2
        Me.UltraLabel6.Location = New System.Drawing.Point(94, 13)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(75, 20)
        Me.UltraLabel6.TabIndex = 507
        Me.UltraLabel6.Tag = ""
        Me.UltraLabel6.Text = "Požadavek"
        Me.UltraLabel6.TextRenderingMode = Infragistics.Win.TextRenderingMode.GdiPlus
        '
        'UltraLabel4
        '
        Appearance3.TextHAlignAsString = "Left"
        Appearance3.TextVAlignAsString = "Bottom"
        Me.UltraLabel4.Appearance = Appearance3
        Me.UltraLabel4.Location = New System.Drawing.Point(171, 13)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(75, 20)
        Me.UltraLabel4.TabIndex = 506
        Me.UltraLabel4.Tag = ""
        Me.UltraLabel4.Text = "Skladem"
        Me.UltraLabel4.TextRenderingMode = Infragistics.Win.TextRenderingMode.GdiPlus
        '
        'LblMJ_4
        '
        Appearance4.TextHAlignAsString = "Left"
        Appearance4.TextVAlignAsString = "Middle"
        Me.LblMJ_4.Appearance = Appearance4
        Me.LblMJ_4.Location = New System.Drawing.Point(252, 35)
        Me.LblMJ_4.Name = "LblMJ_4"
        Me.LblMJ_4.Size = New System.Drawing.Size(28, 26)
        Me.LblMJ_4.TabIndex = 508
        Me.LblMJ_4.Text = "---"
        Me.LblMJ_4.TextRenderingMode = Infragistics.Win.TextRenderingMode.GdiPlus
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.UltraLabel5)
        Me.Panel1.Controls.Add(Me.BtnStorno)
        Me.Panel1.Controls.Add(Me.BtnOK)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 86)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(295, 40)
        Me.Panel1.TabIndex = 2
        '
        'UltraLabel5
        '
        Appearance7.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance7.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel5.Appearance = Appearance7
        Me.UltraLabel5.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel5.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(295, 1)
        Me.UltraLabel5.TabIndex = 1
        Me.UltraLabel5.TextRenderingMode = Infragistics.Win.TextRenderingMode.GdiPlus
        Me.UltraLabel5.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel5.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Automatic
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(215, 8)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 1
        Me.BtnStorno.Tag = "<LS:260#>"
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance6.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance6
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Automatic
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(137, 8)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Tag = "<LS:259#>"
        Me.BtnOK.Text = "Uložit"
        '
        'frmObjednatZeSkladu
        '
        Me.AcceptButton = Me.BtnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(295, 126)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.LblMJ_4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.nm_Skladem)
        Me.Controls.Add(Me.nmPozadavek)
        Me.Controls.Add(Me.UltraLabel6)
        Me.Controls.Add(Me.UltraLabel4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmObjednatZeSkladu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Objednat z pobočky"
        CType(Me.nm_Skladem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmPozadavek, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Skladem As Ixleza.Controls.INumericEditor
    Friend WithEvents nmPozadavek As Ixleza.Controls.INumericEditor
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents LblMJ_4 As Ixleza.Controls.ILabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
End Class
