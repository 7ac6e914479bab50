<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Tisk_PrejimProtokol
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
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents CboTiskarna As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboDokument As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents nm_Kopie As Ixleza.Controls.INumericEditor
    Friend WithEvents BtnTisk As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnNahled As Ixleza.Controls.IStandardButton
    Friend WithEvents Tisk_PrejimProtokol_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents BtnSeting As Ixleza.Controls.IStandardButton
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Tisk_PrejimProtokol))
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.BtnSeting = New Ixleza.Controls.IStandardButton
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.Label3 = New Ixleza.Controls.ILabel
        Me.CboDokument = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.nm_Kopie = New Ixleza.Controls.INumericEditor
        Me.CboTiskarna = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnTisk = New Ixleza.Controls.IStandardButton
        Me.BtnNahled = New Ixleza.Controls.IStandardButton
        Me.Tisk_PrejimProtokol_Fill_Panel = New System.Windows.Forms.Panel
        CType(Me.CboDokument, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Kopie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboTiskarna, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tisk_PrejimProtokol_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnSeting
        '
        Me.BtnSeting.Location = New System.Drawing.Point(352, 20)
        Me.BtnSeting.Name = "BtnSeting"
        Me.BtnSeting.ShowOutline = False
        Me.BtnSeting.Size = New System.Drawing.Size(64, 20)
        Me.BtnSeting.TabIndex = 335
        Me.BtnSeting.Tag = "<LS:71#>"
        Me.BtnSeting.Text = "Nastavení"
        '
        'Label1
        '
        Appearance1.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance1
        Me.Label1.Location = New System.Drawing.Point(12, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Tag = "<LS:70#>"
        Me.Label1.Text = "Tiskárna :"
        '
        'Label3
        '
        Appearance6.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance6
        Me.Label3.Location = New System.Drawing.Point(306, 42)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 20)
        Me.Label3.TabIndex = 2
        Me.Label3.Tag = "<LS:72#>"
        Me.Label3.Text = "Kopie :"
        '
        'CboDokument
        '
        Me.CboDokument.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.CboDokument.ButtonStyle = CType(11, Infragistics.Win.UIElementButtonStyle)
        Me.CboDokument.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboDokument.Location = New System.Drawing.Point(92, 20)
        Me.CboDokument.Name = "CboDokument"
        Me.CboDokument.Size = New System.Drawing.Size(258, 19)
        Me.CboDokument.TabIndex = 251
        Me.CboDokument.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label2
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance3
        Me.Label2.Location = New System.Drawing.Point(12, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 18)
        Me.Label2.TabIndex = 1
        Me.Label2.Tag = "<LS:69#>"
        Me.Label2.Text = "Tiskopis :"
        '
        'nm_Kopie
        '
        Me.nm_Kopie.AutoSize = False
        Me.nm_Kopie.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.nm_Kopie.FormatString = "#0"
        Me.nm_Kopie.Location = New System.Drawing.Point(352, 42)
        Me.nm_Kopie.MaskInput = "nnnn"
        Me.nm_Kopie.MaxValue = CType(10000, Decimal)
        Me.nm_Kopie.MinValue = CType(1, Decimal)
        Me.nm_Kopie.Name = "nm_Kopie"
        Me.nm_Kopie.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Kopie.Size = New System.Drawing.Size(64, 20)
        Me.nm_Kopie.SpinButtonDisplayStyle = CType(1, Infragistics.Win.ButtonDisplayStyle)
        Me.nm_Kopie.TabIndex = 333
        Me.nm_Kopie.Value = CType(1, Decimal)
        '
        'CboTiskarna
        '
        Me.CboTiskarna.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.CboTiskarna.ButtonStyle = CType(11, Infragistics.Win.UIElementButtonStyle)
        Me.CboTiskarna.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboTiskarna.Location = New System.Drawing.Point(92, 42)
        Me.CboTiskarna.Name = "CboTiskarna"
        Me.CboTiskarna.Size = New System.Drawing.Size(210, 19)
        Me.CboTiskarna.TabIndex = 250
        Me.CboTiskarna.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(357, 99)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 280
        Me.BtnStorno.Tag = "<LS:75#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnTisk
        '
        Me.BtnTisk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance10.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance10.ImageHAlign = CType(1, Infragistics.Win.HAlign)
        Me.BtnTisk.Appearance = Appearance10
        Me.BtnTisk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnTisk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BtnTisk.Location = New System.Drawing.Point(201, 99)
        Me.BtnTisk.Name = "BtnTisk"
        Me.BtnTisk.ShowOutline = False
        Me.BtnTisk.Size = New System.Drawing.Size(72, 25)
        Me.BtnTisk.TabIndex = 281
        Me.BtnTisk.Tag = "<LS:73#>"
        Me.BtnTisk.Text = "Tisk"
        '
        'BtnNahled
        '
        Me.BtnNahled.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        Appearance4.ImageHAlign = CType(1, Infragistics.Win.HAlign)
        Me.BtnNahled.Appearance = Appearance4
        Me.BtnNahled.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnNahled.Location = New System.Drawing.Point(279, 99)
        Me.BtnNahled.Name = "BtnNahled"
        Me.BtnNahled.ShowOutline = False
        Me.BtnNahled.Size = New System.Drawing.Size(72, 25)
        Me.BtnNahled.TabIndex = 279
        Me.BtnNahled.Tag = "<LS:74#>"
        Me.BtnNahled.Text = "Náhled"
        '
        'Tisk_PrejimProtokol_Fill_Panel
        '
        Me.Tisk_PrejimProtokol_Fill_Panel.Controls.Add(Me.BtnSeting)
        Me.Tisk_PrejimProtokol_Fill_Panel.Controls.Add(Me.Label1)
        Me.Tisk_PrejimProtokol_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.Tisk_PrejimProtokol_Fill_Panel.Controls.Add(Me.Label3)
        Me.Tisk_PrejimProtokol_Fill_Panel.Controls.Add(Me.BtnTisk)
        Me.Tisk_PrejimProtokol_Fill_Panel.Controls.Add(Me.CboDokument)
        Me.Tisk_PrejimProtokol_Fill_Panel.Controls.Add(Me.Label2)
        Me.Tisk_PrejimProtokol_Fill_Panel.Controls.Add(Me.BtnNahled)
        Me.Tisk_PrejimProtokol_Fill_Panel.Controls.Add(Me.nm_Kopie)
        Me.Tisk_PrejimProtokol_Fill_Panel.Controls.Add(Me.CboTiskarna)
        Me.Tisk_PrejimProtokol_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Tisk_PrejimProtokol_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tisk_PrejimProtokol_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Tisk_PrejimProtokol_Fill_Panel.Name = "Tisk_PrejimProtokol_Fill_Panel"
        Me.Tisk_PrejimProtokol_Fill_Panel.Size = New System.Drawing.Size(446, 136)
        Me.Tisk_PrejimProtokol_Fill_Panel.TabIndex = 0
        '
        'Tisk_PrejimProtokol
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(446, 136)
        Me.Controls.Add(Me.Tisk_PrejimProtokol_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Tisk_PrejimProtokol"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:68#>"
        Me.Text = "Tisk"
        CType(Me.CboDokument, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Kopie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboTiskarna, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tisk_PrejimProtokol_Fill_Panel.ResumeLayout(False)
        Me.Tisk_PrejimProtokol_Fill_Panel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
