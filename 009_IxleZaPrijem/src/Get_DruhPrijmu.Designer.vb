<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Get_DruhPrijmu
    Inherits Ixleza.Controls.IForm

    'Form přepisuje metodu Dispose, aby vyčistil seznam součástí.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Vyžadováno pro Návrháře formulářů systému Windows
    Private components As System.ComponentModel.IContainer

    Friend WithEvents CboDruhPrijmu As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents LblPopis As Ixleza.Controls.ILabel
    Friend WithEvents LblStatist As Ixleza.Controls.ILabel
    Friend WithEvents Get_DruhPrijmu_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents FrmArchivace_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents Label3 As Ixleza.Controls.ILabel

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.CboDruhPrijmu = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.LblStatist = New Ixleza.Controls.ILabel()
        Me.LblPopis = New Ixleza.Controls.ILabel()
        Me.Get_DruhPrijmu_Fill_Panel = New System.Windows.Forms.Panel()
        Me.FrmArchivace_Fill_Panel = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.Label3 = New Ixleza.Controls.ILabel()
        CType(Me.CboDruhPrijmu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Get_DruhPrijmu_Fill_Panel.SuspendLayout()
        Me.FrmArchivace_Fill_Panel.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'CboDruhPrijmu
        '
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Me.CboDruhPrijmu.Appearance = Appearance1
        Me.CboDruhPrijmu.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboDruhPrijmu.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.CboDruhPrijmu.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboDruhPrijmu.Location = New System.Drawing.Point(191, 96)
        Me.CboDruhPrijmu.Name = "CboDruhPrijmu"
        Me.CboDruhPrijmu.Size = New System.Drawing.Size(238, 19)
        Me.CboDruhPrijmu.TabIndex = 250
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance2
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(335, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 249
        Me.BtnOK.Tag = "<LS:697#>"
        Me.BtnOK.Text = "OK"
        Me.BtnOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(413, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 247
        Me.BtnStorno.Tag = "<LS:698#>"
        Me.BtnStorno.Text = "Zavřít"
        Me.BtnStorno.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LblStatist
        '
        Appearance3.TextHAlignAsString = "Left"
        Me.LblStatist.Appearance = Appearance3
        Me.LblStatist.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblStatist.ForeColor = System.Drawing.Color.Crimson
        Me.LblStatist.Location = New System.Drawing.Point(191, 196)
        Me.LblStatist.Name = "LblStatist"
        Me.LblStatist.Size = New System.Drawing.Size(238, 20)
        Me.LblStatist.TabIndex = 257
        '
        'LblPopis
        '
        Me.LblPopis.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblPopis.ForeColor = System.Drawing.Color.DimGray
        Me.LblPopis.Location = New System.Drawing.Point(191, 121)
        Me.LblPopis.Name = "LblPopis"
        Me.LblPopis.Size = New System.Drawing.Size(238, 70)
        Me.LblPopis.TabIndex = 253
        '
        'Get_DruhPrijmu_Fill_Panel
        '
        Me.Get_DruhPrijmu_Fill_Panel.Controls.Add(Me.FrmArchivace_Fill_Panel)
        Me.Get_DruhPrijmu_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Get_DruhPrijmu_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Get_DruhPrijmu_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Get_DruhPrijmu_Fill_Panel.Name = "Get_DruhPrijmu_Fill_Panel"
        Me.Get_DruhPrijmu_Fill_Panel.Size = New System.Drawing.Size(496, 322)
        Me.Get_DruhPrijmu_Fill_Panel.TabIndex = 0
        '
        'FrmArchivace_Fill_Panel
        '
        Me.FrmArchivace_Fill_Panel.Controls.Add(Me.LblStatist)
        Me.FrmArchivace_Fill_Panel.Controls.Add(Me.Panel2)
        Me.FrmArchivace_Fill_Panel.Controls.Add(Me.LblPopis)
        Me.FrmArchivace_Fill_Panel.Controls.Add(Me.Label2)
        Me.FrmArchivace_Fill_Panel.Controls.Add(Me.CboDruhPrijmu)
        Me.FrmArchivace_Fill_Panel.Controls.Add(Me.Label3)
        Me.FrmArchivace_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmArchivace_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmArchivace_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.FrmArchivace_Fill_Panel.Name = "FrmArchivace_Fill_Panel"
        Me.FrmArchivace_Fill_Panel.Size = New System.Drawing.Size(496, 322)
        Me.FrmArchivace_Fill_Panel.TabIndex = 252
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.Controls.Add(Me.UltraLabel1)
        Me.Panel2.Controls.Add(Me.BtnStorno)
        Me.Panel2.Controls.Add(Me.BtnOK)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 278)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(496, 44)
        Me.Panel2.TabIndex = 365
        '
        'UltraLabel1
        '
        Appearance4.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance4.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel1.Appearance = Appearance4
        Me.UltraLabel1.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(496, 1)
        Me.UltraLabel1.TabIndex = 8
        Me.UltraLabel1.TextRenderingMode = Infragistics.Win.TextRenderingMode.[Default]
        Me.UltraLabel1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label2
        '
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Appearance5.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance5
        Me.Label2.BackColorInternal = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(9, 198)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(176, 18)
        Me.Label2.TabIndex = 13
        Me.Label2.Tag = "<LS:696#>"
        Me.Label2.Text = "Zahrnout do statistiky nákupů :"
        '
        'Label3
        '
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Appearance6.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance6
        Me.Label3.BackColorInternal = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(33, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(154, 20)
        Me.Label3.TabIndex = 9
        Me.Label3.Tag = "<LS:695#>"
        Me.Label3.Text = "Druh příjmu :"
        '
        'Get_DruhPrijmu
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(496, 322)
        Me.Controls.Add(Me.Get_DruhPrijmu_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Get_DruhPrijmu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:694#>"
        Me.Text = "Výběr druhu příjmu"
        CType(Me.CboDruhPrijmu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Get_DruhPrijmu_Fill_Panel.ResumeLayout(False)
        Me.FrmArchivace_Fill_Panel.ResumeLayout(False)
        Me.FrmArchivace_Fill_Panel.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
