<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmVystrahy
    Inherits Ixleza.Controls.IForm

    'Overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents FrmVystrahy_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents CtlVystraha1 As Ixleza.Partneri.ctlVystraha
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
  
  
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmVystrahy))
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.FrmVystrahy_Fill_Panel = New Infragistics.Win.Misc.UltraPanel
        Me.CtlVystraha1 = New Ixleza.Partneri.ctlVystraha
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar
        Me.Panel2.SuspendLayout()
        Me.FrmVystrahy_Fill_Panel.ClientArea.SuspendLayout()
        Me.FrmVystrahy_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.BackColorInternal = System.Drawing.SystemColors.Control
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(661, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 272
        Me.BtnOK.Tag = "<LS:682#>"
        Me.BtnOK.Text = "Zavřít"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.Controls.Add(Me.BtnOK)
        Me.Panel2.Controls.Add(Me.UltraLabel2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 422)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(743, 44)
        Me.Panel2.TabIndex = 368
        '
        'UltraLabel2
        '
        Appearance1.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance1.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.UltraLabel2.Appearance = Appearance1
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(743, 1)
        Me.UltraLabel2.TabIndex = 8
        Me.UltraLabel2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'FrmVystrahy_Fill_Panel
        '
        '
        'FrmVystrahy_Fill_Panel.ClientArea
        '
        Me.FrmVystrahy_Fill_Panel.ClientArea.Controls.Add(Me.CtlVystraha1)
        Me.FrmVystrahy_Fill_Panel.ClientArea.Controls.Add(Me.Panel2)
        Me.FrmVystrahy_Fill_Panel.ClientArea.Controls.Add(Me.ICaptionEditForm1)
        Me.FrmVystrahy_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmVystrahy_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmVystrahy_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.FrmVystrahy_Fill_Panel.Name = "FrmVystrahy_Fill_Panel"
        Me.FrmVystrahy_Fill_Panel.Size = New System.Drawing.Size(743, 466)
        Me.FrmVystrahy_Fill_Panel.TabIndex = 0
        '
        'CtlVystraha1
        '
        Me.CtlVystraha1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlVystraha1.Location = New System.Drawing.Point(0, 35)
        Me.CtlVystraha1.Name = "CtlVystraha1"
        Me.CtlVystraha1.Size = New System.Drawing.Size(743, 387)
        Me.CtlVystraha1.TabIndex = 372
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.BackgroundImage = CType(resources.GetObject("ICaptionEditForm1.BackgroundImage"), System.Drawing.Image)
        Me.ICaptionEditForm1.DateFrom = New Date(2016, 1, 22, 0, 0, 0, 0)
        Me.ICaptionEditForm1.DateTo = New Date(2016, 1, 22, 0, 0, 0, 0)
        Me.ICaptionEditForm1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.None
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.FilterDateFrom = True
        Me.ICaptionEditForm1.FilterDateTo = True
        Me.ICaptionEditForm1.Image = My.Resources.Resources.Business_Man_Blue_Warning
        Me.ICaptionEditForm1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.MainToolbar = Nothing
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.ICaptionEditForm1.SearchText = ""
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(743, 35)
        Me.ICaptionEditForm1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.[None]
        Me.ICaptionEditForm1.TabIndex = 371
        Me.ICaptionEditForm1.Text = "Výstrahy - informace"
        Me.ICaptionEditForm1.ViewDateSelector = False
        Me.ICaptionEditForm1.ViewDateSelectorTo = False
        Me.ICaptionEditForm1.ViewGridLayoutButton = False
        Me.ICaptionEditForm1.ViewSearchField = False
        Me.ICaptionEditForm1.ViewShowButton = False
        Me.ICaptionEditForm1.ViewToolBox = False
        '
        'FrmVystrahy
        '
        Me.AcceptButton = Me.BtnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnOK
        Me.ClientSize = New System.Drawing.Size(743, 466)
        Me.Controls.Add(Me.FrmVystrahy_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmVystrahy"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        Me.Panel2.ResumeLayout(False)
        Me.FrmVystrahy_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.FrmVystrahy_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
