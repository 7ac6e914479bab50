Partial Class FrmArchivaceProduktHromadna
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnZamk = New Ixleza.Controls.IStandardButton
        Me.BtnOdemk = New Ixleza.Controls.IStandardButton
        Me.FrmArchivace_Fill_Panel = New System.Windows.Forms.Panel
        Me.pbStav = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.lbStav = New Ixleza.Controls.ILabel
        Me.lbPocetProduktu = New Ixleza.Controls.ILabel
        Me.LblText = New Ixleza.Controls.ILabel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.FrmArchivace_Fill_Panel.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(412, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 7
        Me.BtnStorno.Tag = "<LS:331#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnZamk
        '
        Me.BtnZamk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnZamk.Appearance = Appearance5
        Me.BtnZamk.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.BtnZamk.Location = New System.Drawing.Point(117, 9)
        Me.BtnZamk.Name = "BtnZamk"
        Me.BtnZamk.Size = New System.Drawing.Size(107, 25)
        Me.BtnZamk.TabIndex = 6
        Me.BtnZamk.Tag = "<LS:330#>"
        Me.BtnZamk.Text = "Spustit archivaci"
        '
        'BtnOdemk
        '
        Me.BtnOdemk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOdemk.Appearance = Appearance1
        Me.BtnOdemk.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.BtnOdemk.Location = New System.Drawing.Point(9, 9)
        Me.BtnOdemk.Name = "BtnOdemk"
        Me.BtnOdemk.Size = New System.Drawing.Size(102, 25)
        Me.BtnOdemk.TabIndex = 8
        Me.BtnOdemk.Tag = "<LS:329#>"
        Me.BtnOdemk.Text = "Spustit aktivaci"
        '
        'FrmArchivace_Fill_Panel
        '
        Me.FrmArchivace_Fill_Panel.BackColor = System.Drawing.SystemColors.Control
        Me.FrmArchivace_Fill_Panel.Controls.Add(Me.pbStav)
        Me.FrmArchivace_Fill_Panel.Controls.Add(Me.lbStav)
        Me.FrmArchivace_Fill_Panel.Controls.Add(Me.lbPocetProduktu)
        Me.FrmArchivace_Fill_Panel.Controls.Add(Me.LblText)
        Me.FrmArchivace_Fill_Panel.Controls.Add(Me.Panel1)
        Me.FrmArchivace_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmArchivace_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmArchivace_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.FrmArchivace_Fill_Panel.Name = "FrmArchivace_Fill_Panel"
        Me.FrmArchivace_Fill_Panel.Size = New System.Drawing.Size(495, 215)
        Me.FrmArchivace_Fill_Panel.TabIndex = 0
        '
        'pbStav
        '
        Appearance2.BackColor = System.Drawing.Color.White
        Appearance2.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.BorderColor = System.Drawing.Color.Silver
        Appearance2.BorderColor2 = System.Drawing.Color.Silver
        Me.pbStav.Appearance = Appearance2
        Me.pbStav.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance3.BackColor = System.Drawing.Color.Green
        Appearance3.BackColor2 = System.Drawing.Color.Lime
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.pbStav.FillAppearance = Appearance3
        Me.pbStav.Location = New System.Drawing.Point(89, 120)
        Me.pbStav.Name = "pbStavTisku"
        Me.pbStav.Size = New System.Drawing.Size(371, 23)
        Me.pbStav.Style = Infragistics.Win.UltraWinProgressBar.ProgressBarStyle.Continuous
        Me.pbStav.TabIndex = 446
        Me.pbStav.Text = "[Formatted]"
        Me.pbStav.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.pbStav.Visible = False
        '
        'lbStav
        '
        Appearance4.TextHAlignAsString = "Right"
        Me.lbStav.Appearance = Appearance4
        Me.lbStav.Location = New System.Drawing.Point(19, 125)
        Me.lbStav.Name = "lbStav"
        Me.lbStav.Size = New System.Drawing.Size(59, 18)
        Me.lbStav.TabIndex = 445
        Me.lbStav.Tag = "<LS:58#>"
        Me.lbStav.Text = "Stav :"
        Me.lbStav.Visible = False
        '
        'lbPocetProduktu
        '
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Appearance6.FontData.BoldAsString = "True"
        Appearance6.FontData.Name = "Tahoma"
        Appearance6.FontData.SizeInPoints = 10.0!
        Appearance6.TextHAlignAsString = "Right"
        Me.lbPocetProduktu.Appearance = Appearance6
        Me.lbPocetProduktu.BackColorInternal = System.Drawing.Color.White
        Me.lbPocetProduktu.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbPocetProduktu.Location = New System.Drawing.Point(47, 90)
        Me.lbPocetProduktu.Name = "lbPocetProduktu"
        Me.lbPocetProduktu.Size = New System.Drawing.Size(75, 24)
        Me.lbPocetProduktu.TabIndex = 367
        Me.lbPocetProduktu.Tag = "<LS:326#>"
        Me.lbPocetProduktu.Text = "500"
        '
        'LblText
        '
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.FontData.Name = "Tahoma"
        Appearance7.FontData.SizeInPoints = 10.0!
        Appearance7.TextHAlignAsString = "Left"
        Me.LblText.Appearance = Appearance7
        Me.LblText.BackColorInternal = System.Drawing.Color.White
        Me.LblText.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblText.Location = New System.Drawing.Point(128, 90)
        Me.LblText.Name = "LblText"
        Me.LblText.Size = New System.Drawing.Size(289, 24)
        Me.LblText.TabIndex = 366
        Me.LblText.Tag = "<LS:326#>"
        Me.LblText.Text = "karet je pripraveno k archivaci/aktivaci."
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.UltraLabel1)
        Me.Panel1.Controls.Add(Me.BtnStorno)
        Me.Panel1.Controls.Add(Me.BtnZamk)
        Me.Panel1.Controls.Add(Me.BtnOdemk)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 171)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(495, 44)
        Me.Panel1.TabIndex = 365
        '
        'UltraLabel1
        '
        Appearance8.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance8.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.UltraLabel1.Appearance = Appearance8
        Me.UltraLabel1.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(495, 1)
        Me.UltraLabel1.TabIndex = 8
        Me.UltraLabel1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'FrmArchivaceProduktHromadna
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(495, 215)
        Me.Controls.Add(Me.FrmArchivace_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmArchivaceProduktHromadna"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:325#>"
        Me.Text = "Archivace/Aktivace karet produktů"
        Me.FrmArchivace_Fill_Panel.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnZamk As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOdemk As Ixleza.Controls.IStandardButton
    Friend WithEvents FrmArchivace_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents LblText As Ixleza.Controls.ILabel
    Friend WithEvents lbPocetProduktu As Ixleza.Controls.ILabel
    Friend WithEvents pbStav As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents lbStav As Ixleza.Controls.ILabel
End Class
