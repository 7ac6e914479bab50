<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DashboardPaneConfig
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.nmSloupce = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.tbVyska = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.UltraLabel5 = New Ixleza.Controls.ILabel()
        Me.nmPoradi = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel6 = New Ixleza.Controls.ILabel()
        Me.nmAutoRefresh = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.chkAutoRefresh = New Ixleza.Controls.IStandardCheckBox()
        Me.Panel1.SuspendLayout()
        CType(Me.nmSloupce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbVyska, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmPoradi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmAutoRefresh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAutoRefresh, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.UltraLabel3)
        Me.Panel1.Controls.Add(Me.BtnStorno)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 139)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(388, 44)
        Me.Panel1.TabIndex = 6
        '
        'UltraLabel3
        '
        Appearance1.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance1.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraLabel3.Appearance = Appearance1
        Me.UltraLabel3.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel3.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(388, 1)
        Me.UltraLabel3.TabIndex = 9
        Me.UltraLabel3.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(306, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 1
        Me.BtnStorno.Tag = "<LS:150#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'nmSloupce
        '
        Me.nmSloupce.AutoSize = False
        Me.nmSloupce.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmSloupce.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.nmSloupce.FormatString = "#0"
        Me.nmSloupce.Location = New System.Drawing.Point(187, 36)
        Me.nmSloupce.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmSloupce.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmSloupce.MaskInput = "n"
        Me.nmSloupce.MaxValue = 6
        Me.nmSloupce.MinValue = 1
        Me.nmSloupce.Name = "nmSloupce"
        Me.nmSloupce.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmSloupce.Size = New System.Drawing.Size(47, 20)
        Me.nmSloupce.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nmSloupce.TabIndex = 11
        Me.nmSloupce.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'tbVyska
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Me.tbVyska.Appearance = Appearance2
        Me.tbVyska.AutoSize = False
        Me.tbVyska.BackColor = System.Drawing.Color.Transparent
        Me.tbVyska.BackColorInternal = System.Drawing.Color.Transparent
        Me.tbVyska.ButtonSettings.ShowIncrementButtons = Infragistics.Win.DefaultableBoolean.[True]
        Me.tbVyska.ButtonSettings.ShowMinMaxButtons = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbVyska.LargeChange = 10
        Me.tbVyska.Location = New System.Drawing.Point(187, 62)
        Me.tbVyska.MaxValue = 1000
        Me.tbVyska.Name = "tbVyska"
        Me.tbVyska.Padding = New System.Drawing.Size(0, 2)
        Me.tbVyska.Size = New System.Drawing.Size(179, 24)
        Me.tbVyska.SmallChange = 10
        Me.tbVyska.TabIndex = 12
        Me.tbVyska.TickmarkSettingsMajor.Extent = 100
        Me.tbVyska.TickmarkSettingsMajor.Visible = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbVyska.TickmarkSettingsMinor.Frequency = 50
        Me.tbVyska.TickmarkSettingsMinor.TrackOffset = 0
        Me.tbVyska.Value = 1
        Me.tbVyska.ValueObject = 1
        Me.tbVyska.ViewStyle = Infragistics.Win.UltraWinEditors.TrackBarViewStyle.Office2007
        '
        'UltraLabel1
        '
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance3
        Me.UltraLabel1.Location = New System.Drawing.Point(12, 36)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(169, 20)
        Me.UltraLabel1.TabIndex = 13
        Me.UltraLabel1.Text = "Roztáhnout do:"
        '
        'UltraLabel2
        '
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance9
        Me.UltraLabel2.Location = New System.Drawing.Point(12, 62)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(169, 24)
        Me.UltraLabel2.TabIndex = 14
        Me.UltraLabel2.Text = "Výška:"
        '
        'UltraLabel4
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance10
        Me.UltraLabel4.Location = New System.Drawing.Point(240, 36)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(126, 20)
        Me.UltraLabel4.TabIndex = 15
        Me.UltraLabel4.Text = "sloupců z 6"
        '
        'UltraLabel5
        '
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance7
        Me.UltraLabel5.Location = New System.Drawing.Point(12, 10)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(169, 20)
        Me.UltraLabel5.TabIndex = 17
        Me.UltraLabel5.Text = "Pořadí:"
        '
        'nmPoradi
        '
        Me.nmPoradi.AutoSize = False
        Me.nmPoradi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmPoradi.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.nmPoradi.FormatString = "#0"
        Me.nmPoradi.Location = New System.Drawing.Point(187, 10)
        Me.nmPoradi.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmPoradi.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmPoradi.MaskInput = "n"
        Me.nmPoradi.MaxValue = 6
        Me.nmPoradi.MinValue = 0
        Me.nmPoradi.Name = "nmPoradi"
        Me.nmPoradi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmPoradi.Size = New System.Drawing.Size(47, 20)
        Me.nmPoradi.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nmPoradi.TabIndex = 16
        Me.nmPoradi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel6
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance8
        Me.UltraLabel6.Location = New System.Drawing.Point(240, 92)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(73, 20)
        Me.UltraLabel6.TabIndex = 19
        Me.UltraLabel6.Text = "(minuty)"
        '
        'nmAutoRefresh
        '
        Me.nmAutoRefresh.AutoSize = False
        Me.nmAutoRefresh.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmAutoRefresh.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.nmAutoRefresh.FormatString = "#0"
        Me.nmAutoRefresh.Location = New System.Drawing.Point(187, 92)
        Me.nmAutoRefresh.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmAutoRefresh.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmAutoRefresh.MaskInput = "nnnnn"
        Me.nmAutoRefresh.MaxValue = 10000
        Me.nmAutoRefresh.MinValue = 1
        Me.nmAutoRefresh.Name = "nmAutoRefresh"
        Me.nmAutoRefresh.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmAutoRefresh.Size = New System.Drawing.Size(47, 20)
        Me.nmAutoRefresh.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nmAutoRefresh.TabIndex = 18
        Me.nmAutoRefresh.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkAutoRefresh
        '
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.chkAutoRefresh.Appearance = Appearance6
        Me.chkAutoRefresh.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkAutoRefresh.Location = New System.Drawing.Point(12, 92)
        Me.chkAutoRefresh.Name = "chkAutoRefresh"
        Me.chkAutoRefresh.Size = New System.Drawing.Size(169, 20)
        Me.chkAutoRefresh.TabIndex = 20
        Me.chkAutoRefresh.Text = "Automaticky aktualizovat"
        '
        'DashboardPaneConfig
        '
        Me.AcceptButton = Me.BtnStorno
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(388, 183)
        Me.Controls.Add(Me.chkAutoRefresh)
        Me.Controls.Add(Me.UltraLabel6)
        Me.Controls.Add(Me.nmAutoRefresh)
        Me.Controls.Add(Me.UltraLabel5)
        Me.Controls.Add(Me.nmPoradi)
        Me.Controls.Add(Me.UltraLabel4)
        Me.Controls.Add(Me.UltraLabel2)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.tbVyska)
        Me.Controls.Add(Me.nmSloupce)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "DashboardPaneConfig"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "DashboardPaneConfig"
        Me.Panel1.ResumeLayout(False)
        CType(Me.nmSloupce, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbVyska, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmPoradi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmAutoRefresh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAutoRefresh, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents nmSloupce As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents tbVyska As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents nmPoradi As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents nmAutoRefresh As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents chkAutoRefresh As Ixleza.Controls.IStandardCheckBox
End Class
