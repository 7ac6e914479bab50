<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Vydejka_Storno
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Doklad_Storno_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents InfoLabel1 As Core.InfoLabel
    Friend WithEvents InboxControlStyler1 As Infragistics.Win.AppStyling.Runtime.InboxControlStyler
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents TxtDuvod As Ixleza.Controls.ITextEditor
    Friend WithEvents Label6 As Ixleza.Controls.ILabel
    Friend WithEvents LblStornoval As Ixleza.Controls.ILabel
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents LblDatumStorno As Ixleza.Controls.ILabel
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents LblUzivatel As Ixleza.Controls.ILabel
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents LblCislo As Ixleza.Controls.ILabel
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents LblDatum As Ixleza.Controls.ILabel
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Label6 = New Ixleza.Controls.ILabel
        Me.LblStornoval = New Ixleza.Controls.ILabel
        Me.LblDatumStorno = New Ixleza.Controls.ILabel
        Me.Label3 = New Ixleza.Controls.ILabel
        Me.LblUzivatel = New Ixleza.Controls.ILabel
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.Label4 = New Ixleza.Controls.ILabel
        Me.LblCislo = New Ixleza.Controls.ILabel
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.LblDatum = New Ixleza.Controls.ILabel
        Me.TxtDuvod = New Ixleza.Controls.ITextEditor
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.Doklad_Storno_Fill_Panel = New System.Windows.Forms.Panel
        Me.InfoLabel1 = New Core.InfoLabel
        Me.InboxControlStyler1 = New Infragistics.Win.AppStyling.Runtime.InboxControlStyler(Me.components)
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        CType(Me.TxtDuvod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Doklad_Storno_Fill_Panel.SuspendLayout()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label6
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.Label6.Appearance = Appearance3
        Me.Label6.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(19, 84)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(114, 16)
        Me.Label6.TabIndex = 23
        Me.Label6.Tag = "<LS:705#>"
        Me.Label6.Text = "Stornoval :"
        '
        'LblStornoval
        '
        Appearance4.TextHAlignAsString = "Left"
        Me.LblStornoval.Appearance = Appearance4
        Me.LblStornoval.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblStornoval.ForeColor = System.Drawing.Color.Red
        Me.LblStornoval.Location = New System.Drawing.Point(135, 84)
        Me.LblStornoval.Name = "LblStornoval"
        Me.LblStornoval.Size = New System.Drawing.Size(284, 16)
        Me.LblStornoval.TabIndex = 22
        '
        'LblDatumStorno
        '
        Appearance5.TextHAlignAsString = "Left"
        Me.LblDatumStorno.Appearance = Appearance5
        Me.LblDatumStorno.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblDatumStorno.ForeColor = System.Drawing.Color.Red
        Me.LblDatumStorno.Location = New System.Drawing.Point(135, 66)
        Me.LblDatumStorno.Name = "LblDatumStorno"
        Me.LblDatumStorno.Size = New System.Drawing.Size(138, 16)
        Me.LblDatumStorno.TabIndex = 20
        '
        'Label3
        '
        Appearance6.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance6
        Me.Label3.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(19, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(114, 16)
        Me.Label3.TabIndex = 19
        Me.Label3.Tag = "<LS:703#>"
        Me.Label3.Text = "Vystavil :"
        '
        'LblUzivatel
        '
        Appearance7.TextHAlignAsString = "Left"
        Me.LblUzivatel.Appearance = Appearance7
        Me.LblUzivatel.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblUzivatel.Location = New System.Drawing.Point(135, 48)
        Me.LblUzivatel.Name = "LblUzivatel"
        Me.LblUzivatel.Size = New System.Drawing.Size(284, 16)
        Me.LblUzivatel.TabIndex = 16
        '
        'Label2
        '
        Appearance8.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance8
        Me.Label2.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(19, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(114, 16)
        Me.Label2.TabIndex = 18
        Me.Label2.Tag = "<LS:702#>"
        Me.Label2.Text = "Datum vystavení :"
        '
        'Label4
        '
        Appearance9.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance9
        Me.Label4.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(19, 66)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(114, 16)
        Me.Label4.TabIndex = 21
        Me.Label4.Tag = "<LS:704#>"
        Me.Label4.Text = "Datum storna :"
        '
        'LblCislo
        '
        Appearance10.TextHAlignAsString = "Left"
        Me.LblCislo.Appearance = Appearance10
        Me.LblCislo.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCislo.Location = New System.Drawing.Point(135, 12)
        Me.LblCislo.Name = "LblCislo"
        Me.LblCislo.Size = New System.Drawing.Size(138, 16)
        Me.LblCislo.TabIndex = 14
        '
        'Label1
        '
        Appearance1.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance1
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(19, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(114, 16)
        Me.Label1.TabIndex = 17
        Me.Label1.Tag = "<LS:701#>"
        Me.Label1.Text = "Číslo dokladu :"
        '
        'LblDatum
        '
        Appearance2.TextHAlignAsString = "Left"
        Me.LblDatum.Appearance = Appearance2
        Me.LblDatum.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblDatum.Location = New System.Drawing.Point(135, 30)
        Me.LblDatum.Name = "LblDatum"
        Me.LblDatum.Size = New System.Drawing.Size(138, 16)
        Me.LblDatum.TabIndex = 15
        '
        'TxtDuvod
        '
        Me.TxtDuvod.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtDuvod.Location = New System.Drawing.Point(135, 106)
        Me.TxtDuvod.Multiline = True
        Me.TxtDuvod.Name = "TxtDuvod"
        Me.TxtDuvod.Size = New System.Drawing.Size(264, 53)
        Me.TxtDuvod.TabIndex = 0
        Me.TxtDuvod.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance11.Image = Global.IxleZa.Vydej.My.Resources.Resources.Save16
        Appearance11.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance11
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(256, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 1
        Me.BtnOK.Tag = "<LS:707#>"
        Me.BtnOK.Text = "Uložit"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(334, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 2
        Me.BtnStorno.Tag = "<LS:708#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'Doklad_Storno_Fill_Panel
        '
        Me.Doklad_Storno_Fill_Panel.Controls.Add(Me.TxtDuvod)
        Me.Doklad_Storno_Fill_Panel.Controls.Add(Me.Label6)
        Me.Doklad_Storno_Fill_Panel.Controls.Add(Me.LblStornoval)
        Me.Doklad_Storno_Fill_Panel.Controls.Add(Me.LblDatumStorno)
        Me.Doklad_Storno_Fill_Panel.Controls.Add(Me.Label3)
        Me.Doklad_Storno_Fill_Panel.Controls.Add(Me.LblUzivatel)
        Me.Doklad_Storno_Fill_Panel.Controls.Add(Me.Label1)
        Me.Doklad_Storno_Fill_Panel.Controls.Add(Me.Label2)
        Me.Doklad_Storno_Fill_Panel.Controls.Add(Me.LblDatum)
        Me.Doklad_Storno_Fill_Panel.Controls.Add(Me.Label4)
        Me.Doklad_Storno_Fill_Panel.Controls.Add(Me.LblCislo)
        Me.Doklad_Storno_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Doklad_Storno_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Doklad_Storno_Fill_Panel.Location = New System.Drawing.Point(0, 22)
        Me.Doklad_Storno_Fill_Panel.Name = "Doklad_Storno_Fill_Panel"
        Me.Doklad_Storno_Fill_Panel.Size = New System.Drawing.Size(416, 178)
        Me.InboxControlStyler1.SetStyleSettings(Me.Doklad_Storno_Fill_Panel, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Doklad_Storno_Fill_Panel.TabIndex = 0
        '
        'InfoLabel1
        '
        Me.InfoLabel1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.InfoLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoLabel1.InfoKey = ""
        Me.InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.WarningInfoImage
        Me.InfoLabel1.Location = New System.Drawing.Point(0, 0)
        Me.InfoLabel1.Name = "InfoLabel1"
        Me.InfoLabel1.Size = New System.Drawing.Size(416, 22)
        Me.InfoLabel1.TabIndex = 285
        Me.InfoLabel1.UnlockButton = False
        '
        'InboxControlStyler1
        '
        Me.InboxControlStyler1.ApplyAppStyling = CType(0, Infragistics.Win.AppStyling.Runtime.ApplyAppStyling)
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 200)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(416, 44)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel6, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel6.TabIndex = 430
        '
        'UltraLabel7
        '
        Appearance12.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance12.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance12.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Me.UltraLabel7.Appearance = Appearance12
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(416, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.TextRenderingMode = CType(0, Infragistics.Win.TextRenderingMode)
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Vydejka_Storno
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(416, 244)
        Me.Controls.Add(Me.Doklad_Storno_Fill_Panel)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.InfoLabel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Vydejka_Storno"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.InboxControlStyler1.SetStyleSettings(Me, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings("", Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Tag = "<LS:699#>"
        Me.Text = "Stornování dokladu"
        CType(Me.TxtDuvod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Doklad_Storno_Fill_Panel.ResumeLayout(False)
        Me.Doklad_Storno_Fill_Panel.PerformLayout()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
