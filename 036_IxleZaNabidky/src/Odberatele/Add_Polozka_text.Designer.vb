Namespace Odberatele
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Add_Polozka_text
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnRetry As Ixleza.Controls.IStandardButton
    Friend WithEvents Add_Polozka_text_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents InfoLabel1 As Core.InfoLabel
    Public WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtPolozka As Ixleza.Controls.ITextEditor
    Friend WithEvents CtlCeny1 As IxleZa.Vydej.ctlCeny
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Appearance3 = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Add_Polozka_text))
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.BtnRetry = New Ixleza.Controls.IStandardButton()
        Me.Add_Polozka_text_Fill_Panel = New System.Windows.Forms.Panel()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor()
        Me.TxtPolozka = New Ixleza.Controls.ITextEditor()
        Me.CtlCeny1 = New IxleZa.Vydej.ctlCeny()
        Me.InfoLabel1 = New Core.InfoLabel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.Add_Polozka_text_Fill_Panel.SuspendLayout()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPolozka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(562, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 378
        Me.BtnStorno.Tag = "<LS:331#>"
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(385, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 376
        Me.BtnOK.Tag = "<LS:329#>"
        Me.BtnOK.Text = "Uložit"
        '
        'BtnRetry
        '
        Me.BtnRetry.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnRetry.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnRetry.DialogResult = System.Windows.Forms.DialogResult.Retry
        Me.BtnRetry.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnRetry.Location = New System.Drawing.Point(463, 10)
        Me.BtnRetry.Name = "BtnRetry"
        Me.BtnRetry.ShowOutline = False
        Me.BtnRetry.Size = New System.Drawing.Size(94, 25)
        Me.BtnRetry.TabIndex = 377
        Me.BtnRetry.Tag = "<LS:330#>"
        Me.BtnRetry.Text = "Uložit + nová"
        '
        'Add_Polozka_text_Fill_Panel
        '
        Me.Add_Polozka_text_Fill_Panel.Controls.Add(Me.UltraLabel1)
        Me.Add_Polozka_text_Fill_Panel.Controls.Add(Me.UltraLabel2)
        Me.Add_Polozka_text_Fill_Panel.Controls.Add(Me.TxtPoznamka)
        Me.Add_Polozka_text_Fill_Panel.Controls.Add(Me.TxtPolozka)
        Me.Add_Polozka_text_Fill_Panel.Controls.Add(Me.CtlCeny1)
        Me.Add_Polozka_text_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Add_Polozka_text_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Add_Polozka_text_Fill_Panel.Location = New System.Drawing.Point(0, 22)
        Me.Add_Polozka_text_Fill_Panel.Name = "Add_Polozka_text_Fill_Panel"
        Me.Add_Polozka_text_Fill_Panel.Size = New System.Drawing.Size(646, 336)
        Me.Add_Polozka_text_Fill_Panel.TabIndex = 0
        '
        'UltraLabel1
        '
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance1
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel1.Location = New System.Drawing.Point(10, 20)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel1.Size = New System.Drawing.Size(156, 20)
        Me.UltraLabel1.TabIndex = 438
        Me.UltraLabel1.Tag = "<LS:324#>"
        Me.UltraLabel1.Text = "Text položky :"
        '
        'UltraLabel2
        '
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance2
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel2.Location = New System.Drawing.Point(14, 257)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel2.Size = New System.Drawing.Size(156, 20)
        Me.UltraLabel2.TabIndex = 437
        Me.UltraLabel2.Tag = "<LS:326#>"
        Me.UltraLabel2.Text = "Poznámka :"
        '
        'TxtPoznamka
        '
        Appearance4.BorderColor = System.Drawing.Color.Silver
        Me.TxtPoznamka.Appearance = Appearance4
        Me.TxtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPoznamka.Location = New System.Drawing.Point(172, 264)
        Me.TxtPoznamka.MaxLength = 100
        Me.TxtPoznamka.Multiline = True
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(368, 47)
        Me.TxtPoznamka.TabIndex = 436
        Me.TxtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TxtPolozka
        '
        Me.TxtPolozka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPolozka.Location = New System.Drawing.Point(172, 20)
        Me.TxtPolozka.MaxLength = 80
        Me.TxtPolozka.Multiline = True
        Me.TxtPolozka.Name = "TxtPolozka"
        Me.TxtPolozka.Size = New System.Drawing.Size(368, 39)
        Me.TxtPolozka.TabIndex = 433
        Me.TxtPolozka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'CtlCeny1
        '
        Me.CtlCeny1.AllowNegative = True
        Me.CtlCeny1.IDMena = -1
        Me.CtlCeny1.IDMenaCizi = -1
        Me.CtlCeny1.Location = New System.Drawing.Point(11, 71)
        Me.CtlCeny1.Mnozstvi = 1.0R
        Me.CtlCeny1.Name = "CtlCeny1"
        Me.CtlCeny1.Size = New System.Drawing.Size(625, 182)
        Me.CtlCeny1.TabIndex = 435
        Me.CtlCeny1.LogItemType = Core.NETCore.ChangeLog.Enums.RecordTypes.NEW_NABIDKY_POLOZKA
        '
        'InfoLabel1
        '
        Me.InfoLabel1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.InfoLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoLabel1.InfoKey = ""
        Me.InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.Info
        Me.InfoLabel1.Location = New System.Drawing.Point(0, 0)
        Me.InfoLabel1.Name = "InfoLabel1"
        Me.InfoLabel1.Size = New System.Drawing.Size(646, 22)
        Me.InfoLabel1.TabIndex = 384
        Me.InfoLabel1.UnlockButton = False
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnRetry)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 358)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(646, 44)
        Me.Panel6.TabIndex = 431
        '
        'UltraLabel7
        '
        Appearance3.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance3.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel7.Appearance = Appearance3
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(646, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Add_Polozka_text
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(646, 402)
        Me.Controls.Add(Me.Add_Polozka_text_Fill_Panel)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.InfoLabel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Add_Polozka_text"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = ""
        Me.Text = "Položka nabídky - text"
        Me.Add_Polozka_text_Fill_Panel.ResumeLayout(False)
        Me.Add_Polozka_text_Fill_Panel.PerformLayout()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPolozka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
