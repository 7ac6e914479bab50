Namespace Forms.Vydejky
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Add_Polozka_Sluzba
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
    Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Me.UltraLabel7 = New Ixleza.Controls.ILabel
    Me.BtnCleneniDPH = New Ixleza.Controls.IStandardButton
    Me.BtnRetry = New Ixleza.Controls.IStandardButton
    Me.Add_Polozka_Sluzba_Fill_Panel = New System.Windows.Forms.Panel
    Me.UltraLabel2 = New Ixleza.Controls.ILabel
    Me.TxtPoznamka = New Ixleza.Controls.ITextEditor
    Me.CtlCeny1 = New ctlCeny
    Me.chkMinusem = New System.Windows.Forms.CheckBox
    Me.Synaptic_Vydej_Sluzba1 = New Core.NETCore.Produkty.ActiveXControls.Polozka_Sluzba
    Me.BtnStorno = New Ixleza.Controls.IStandardButton
    Me.BtnOK = New Ixleza.Controls.IStandardButton
    Me.BtnPredkontace = New Ixleza.Controls.IStandardButton
    Me.Panel6 = New System.Windows.Forms.Panel
    Me.InfoLabel1 = New Core.InfoLabel
    Me.Add_Polozka_Sluzba_Fill_Panel.SuspendLayout()
    CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.Panel6.SuspendLayout()
    Me.SuspendLayout()
    '
    'UltraLabel7
    '
    Appearance3.BackColor = System.Drawing.Color.DeepSkyBlue
    Appearance3.BackColor2 = System.Drawing.Color.SteelBlue
    Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
    Me.UltraLabel7.Appearance = Appearance3
    Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
    Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
    Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
    Me.UltraLabel7.Name = "UltraLabel7"
    Me.UltraLabel7.Size = New System.Drawing.Size(643, 1)
    Me.UltraLabel7.TabIndex = 8
    Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
    Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
    '
    'BtnCleneniDPH
    '
    Me.BtnCleneniDPH.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.BtnCleneniDPH.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
    Me.BtnCleneniDPH.Location = New System.Drawing.Point(101, 9)
    Me.BtnCleneniDPH.Name = "BtnCleneniDPH"
    Me.BtnCleneniDPH.ShowOutline = False
    Me.BtnCleneniDPH.Size = New System.Drawing.Size(85, 25)
    Me.BtnCleneniDPH.TabIndex = 384
    Me.BtnCleneniDPH.Tag = "<LS:319#>"
    Me.BtnCleneniDPH.Text = "Členění DPH"
    '
    'BtnRetry
    '
    Me.BtnRetry.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.BtnRetry.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
    Me.BtnRetry.DialogResult = System.Windows.Forms.DialogResult.Retry
    Me.BtnRetry.ImageSize = New System.Drawing.Size(12, 12)
    Me.BtnRetry.Location = New System.Drawing.Point(465, 9)
    Me.BtnRetry.Name = "BtnRetry"
    Me.BtnRetry.ShowOutline = False
    Me.BtnRetry.Size = New System.Drawing.Size(93, 25)
    Me.BtnRetry.TabIndex = 377
    Me.BtnRetry.Tag = "<LS:321#>"
    Me.BtnRetry.Text = "Uložit + nová"
    '
    'Add_Polozka_Sluzba_Fill_Panel
    '
    Me.Add_Polozka_Sluzba_Fill_Panel.Controls.Add(Me.UltraLabel2)
    Me.Add_Polozka_Sluzba_Fill_Panel.Controls.Add(Me.TxtPoznamka)
    Me.Add_Polozka_Sluzba_Fill_Panel.Controls.Add(Me.CtlCeny1)
    Me.Add_Polozka_Sluzba_Fill_Panel.Controls.Add(Me.chkMinusem)
    Me.Add_Polozka_Sluzba_Fill_Panel.Controls.Add(Me.Synaptic_Vydej_Sluzba1)
    Me.Add_Polozka_Sluzba_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
    Me.Add_Polozka_Sluzba_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Add_Polozka_Sluzba_Fill_Panel.Location = New System.Drawing.Point(0, 22)
    Me.Add_Polozka_Sluzba_Fill_Panel.Name = "Add_Polozka_Sluzba_Fill_Panel"
    Me.Add_Polozka_Sluzba_Fill_Panel.Size = New System.Drawing.Size(643, 318)
    Me.Add_Polozka_Sluzba_Fill_Panel.TabIndex = 436
    '
    'UltraLabel2
    '
    Appearance1.TextHAlignAsString = "Right"
    Appearance1.TextVAlignAsString = "Middle"
    Me.UltraLabel2.Appearance = Appearance1
    Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
    Me.UltraLabel2.Cursor = System.Windows.Forms.Cursors.Default
    Me.UltraLabel2.ForeColor = System.Drawing.SystemColors.ControlText
    Me.UltraLabel2.Location = New System.Drawing.Point(11, 261)
    Me.UltraLabel2.Name = "UltraLabel2"
    Me.UltraLabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.UltraLabel2.Size = New System.Drawing.Size(156, 20)
    Me.UltraLabel2.TabIndex = 439
    Me.UltraLabel2.Tag = "<LS:317#>"
    Me.UltraLabel2.Text = "Poznámka :"
    '
    'TxtPoznamka
    '
    Appearance2.BorderColor = System.Drawing.Color.Silver
    Me.TxtPoznamka.Appearance = Appearance2
    Me.TxtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
    Me.TxtPoznamka.Location = New System.Drawing.Point(169, 261)
    Me.TxtPoznamka.Multiline = True
    Me.TxtPoznamka.Name = "TxtPoznamka"
    Me.TxtPoznamka.Size = New System.Drawing.Size(368, 47)
    Me.TxtPoznamka.TabIndex = 438
    Me.TxtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
    '
    'CtlCeny1
    '
    Me.CtlCeny1.AllowNegative = True
    Me.CtlCeny1.IDMena = -1
    Me.CtlCeny1.IDMenaCizi = -1
    Me.CtlCeny1.Location = New System.Drawing.Point(11, 46)
    Me.CtlCeny1.Mnozstvi = 1.0R
    Me.CtlCeny1.Name = "CtlCeny1"
    Me.CtlCeny1.Size = New System.Drawing.Size(625, 185)
    Me.CtlCeny1.TabIndex = 436
    Me.CtlCeny1.LogItemType = Core.NETCore.ChangeLog.Enums.RecordTypes.Sluzby
    '
    'chkMinusem
    '
    Me.chkMinusem.Location = New System.Drawing.Point(169, 232)
    Me.chkMinusem.Name = "chkMinusem"
    Me.chkMinusem.Size = New System.Drawing.Size(474, 26)
    Me.chkMinusem.TabIndex = 110
    Me.chkMinusem.Tag = "<LS:316#>"
    Me.chkMinusem.Text = "Zavést mínusem"
    Me.chkMinusem.UseVisualStyleBackColor = True
    '
    'Synaptic_Vydej_Sluzba1
    '
    Me.Synaptic_Vydej_Sluzba1.IDPartner = -1
    Me.Synaptic_Vydej_Sluzba1.IDSluzba = -1
    Me.Synaptic_Vydej_Sluzba1.isReadOnly = False
    Me.Synaptic_Vydej_Sluzba1.Location = New System.Drawing.Point(81, 18)
    Me.Synaptic_Vydej_Sluzba1.Name = "Synaptic_Vydej_Sluzba1"
    Me.Synaptic_Vydej_Sluzba1.p_VypocetCeny = Core.NETCore.Produkty.ActiveXControls.Polozka_Sluzba.TypCeny.Nabidkova
    Me.Synaptic_Vydej_Sluzba1.Size = New System.Drawing.Size(555, 22)
    Me.Synaptic_Vydej_Sluzba1.TabIndex = 109
    Me.Synaptic_Vydej_Sluzba1.Tag = 0
    Me.Synaptic_Vydej_Sluzba1.ViewClearButton = True
    Me.Synaptic_Vydej_Sluzba1.ViewEditButton = True
    Me.Synaptic_Vydej_Sluzba1.ViewFindButton = True
    '
    'BtnStorno
    '
    Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
    Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.BtnStorno.Location = New System.Drawing.Point(562, 9)
    Me.BtnStorno.Name = "BtnStorno"
    Me.BtnStorno.ShowOutline = False
    Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
    Me.BtnStorno.TabIndex = 378
    Me.BtnStorno.Tag = "<LS:322#>"
    Me.BtnStorno.Text = "Storno"
    '
    'BtnOK
    '
    Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
    Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
    Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
    Me.BtnOK.Location = New System.Drawing.Point(388, 9)
    Me.BtnOK.Name = "BtnOK"
    Me.BtnOK.ShowOutline = False
    Me.BtnOK.Size = New System.Drawing.Size(72, 25)
    Me.BtnOK.TabIndex = 376
    Me.BtnOK.Tag = "<LS:320#>"
    Me.BtnOK.Text = "Uložit"
    '
    'BtnPredkontace
    '
    Me.BtnPredkontace.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.BtnPredkontace.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
    Me.BtnPredkontace.Location = New System.Drawing.Point(10, 9)
    Me.BtnPredkontace.Name = "BtnPredkontace"
    Me.BtnPredkontace.ShowOutline = False
    Me.BtnPredkontace.Size = New System.Drawing.Size(85, 25)
    Me.BtnPredkontace.TabIndex = 383
    Me.BtnPredkontace.Tag = "<LS:318#>"
    Me.BtnPredkontace.Text = "Předkontace"
    '
    'Panel6
    '
    Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
    Me.Panel6.Controls.Add(Me.UltraLabel7)
    Me.Panel6.Controls.Add(Me.BtnCleneniDPH)
    Me.Panel6.Controls.Add(Me.BtnRetry)
    Me.Panel6.Controls.Add(Me.BtnStorno)
    Me.Panel6.Controls.Add(Me.BtnOK)
    Me.Panel6.Controls.Add(Me.BtnPredkontace)
    Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.Panel6.Location = New System.Drawing.Point(0, 340)
    Me.Panel6.Name = "Panel6"
    Me.Panel6.Size = New System.Drawing.Size(643, 44)
    Me.Panel6.TabIndex = 438
    '
    'InfoLabel1
    '
    Me.InfoLabel1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
    Me.InfoLabel1.Dock = System.Windows.Forms.DockStyle.Top
    Me.InfoLabel1.InfoKey = ""
    Me.InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.Informace
    Me.InfoLabel1.Location = New System.Drawing.Point(0, 0)
    Me.InfoLabel1.Name = "InfoLabel1"
    Me.InfoLabel1.Size = New System.Drawing.Size(643, 22)
    Me.InfoLabel1.TabIndex = 437
    Me.InfoLabel1.UnlockButton = False
    '
    'Add_Polozka_Sluzba
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(643, 384)
    Me.Controls.Add(Me.Add_Polozka_Sluzba_Fill_Panel)
    Me.Controls.Add(Me.Panel6)
    Me.Controls.Add(Me.InfoLabel1)
    Me.Name = "Add_Polozka_Sluzba"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Add_Polozka_Sluzba"
    Me.Add_Polozka_Sluzba_Fill_Panel.ResumeLayout(False)
    Me.Add_Polozka_Sluzba_Fill_Panel.PerformLayout()
    CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
    Me.Panel6.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
  Friend WithEvents BtnCleneniDPH As Ixleza.Controls.IStandardButton
  Friend WithEvents BtnRetry As Ixleza.Controls.IStandardButton
  Friend WithEvents Add_Polozka_Sluzba_Fill_Panel As System.Windows.Forms.Panel
  Public WithEvents UltraLabel2 As Ixleza.Controls.ILabel
  Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
  Friend WithEvents CtlCeny1 As ctlCeny
  Friend WithEvents chkMinusem As System.Windows.Forms.CheckBox
  Friend WithEvents Synaptic_Vydej_Sluzba1 As Core.NETCore.Produkty.ActiveXControls.Polozka_Sluzba
  Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
  Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
  Friend WithEvents BtnPredkontace As Ixleza.Controls.IStandardButton
  Friend WithEvents Panel6 As System.Windows.Forms.Panel
  Friend WithEvents InfoLabel1 As Core.InfoLabel
End Class
End Namespace
