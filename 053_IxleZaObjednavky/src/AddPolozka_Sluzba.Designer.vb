<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddPolozka_Sluzba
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AddPolozka_Sluzba))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnSave = New Ixleza.Controls.IFormButton()
        Me.btnEditInfo = New Ixleza.Controls.IFormButton()
        Me.btnCancel = New Ixleza.Controls.IFormButton()
        Me.Add_Polozka_Fill_Panel = New System.Windows.Forms.Panel()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.nmDodano = New Ixleza.Controls.INumericEditor()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.nm_Zruseno = New Ixleza.Controls.INumericEditor()
        Me.CtlVozidlo1 = New Ixleza.Partneri.ctlVozidlo()
        Me.CtlServiceItem1 = New Core.ctlServiceItem()
        Me.CtlCeny1 = New IxleZa.Objednavky.ctlCeny()
        Me.btnRefreshPrice = New Ixleza.Controls.IStandardButton()
        Me.Label5 = New Ixleza.Controls.ILabel()
        Me.cboMJednotky = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.nmeMnozstvi = New Ixleza.Controls.INumericEditor()
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor()
        Me.IxlezaInfoPanel1 = New Core.IxlezaInfoPanel()
        Me.Panel1.SuspendLayout()
        Me.Add_Polozka_Fill_Panel.SuspendLayout()
        CType(Me.nmDodano, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Zruseno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMJednotky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmeMnozstvi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnSave)
        Me.Panel1.Controls.Add(Me.btnEditInfo)
        Me.Panel1.Controls.Add(Me.btnCancel)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 441)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(607, 45)
        Me.Panel1.TabIndex = 0
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.AutoTranslate = True
        Me.btnSave.BackColor = System.Drawing.Color.Transparent
        Me.btnSave.Image = Nothing
        Me.btnSave.Location = New System.Drawing.Point(411, 9)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(91, 28)
        Me.btnSave.TabIndex = 4
        Me.btnSave.Text = "Uložit"
        '
        'btnEditInfo
        '
        Me.btnEditInfo.AutoTranslate = True
        Me.btnEditInfo.BackColor = System.Drawing.Color.Transparent
        Me.btnEditInfo.Image = My.Resources.Resources.eye_16b
        Me.btnEditInfo.Location = New System.Drawing.Point(12, 9)
        Me.btnEditInfo.Name = "btnEditInfo"
        Me.btnEditInfo.Size = New System.Drawing.Size(28, 28)
        Me.btnEditInfo.TabIndex = 2
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoTranslate = True
        Me.btnCancel.BackColor = System.Drawing.Color.Transparent
        Me.btnCancel.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnCancel.Image = Nothing
        Me.btnCancel.Location = New System.Drawing.Point(508, 9)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(91, 28)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Zavřít"
        '
        'Add_Polozka_Fill_Panel
        '
        Me.Add_Polozka_Fill_Panel.Controls.Add(Me.Label4)
        Me.Add_Polozka_Fill_Panel.Controls.Add(Me.nmDodano)
        Me.Add_Polozka_Fill_Panel.Controls.Add(Me.Label1)
        Me.Add_Polozka_Fill_Panel.Controls.Add(Me.nm_Zruseno)
        Me.Add_Polozka_Fill_Panel.Controls.Add(Me.CtlVozidlo1)
        Me.Add_Polozka_Fill_Panel.Controls.Add(Me.CtlServiceItem1)
        Me.Add_Polozka_Fill_Panel.Controls.Add(Me.CtlCeny1)
        Me.Add_Polozka_Fill_Panel.Controls.Add(Me.btnRefreshPrice)
        Me.Add_Polozka_Fill_Panel.Controls.Add(Me.Label5)
        Me.Add_Polozka_Fill_Panel.Controls.Add(Me.cboMJednotky)
        Me.Add_Polozka_Fill_Panel.Controls.Add(Me.UltraLabel1)
        Me.Add_Polozka_Fill_Panel.Controls.Add(Me.nmeMnozstvi)
        Me.Add_Polozka_Fill_Panel.Controls.Add(Me.TxtPoznamka)
        Me.Add_Polozka_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Add_Polozka_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Add_Polozka_Fill_Panel.Location = New System.Drawing.Point(0, 30)
        Me.Add_Polozka_Fill_Panel.Name = "Add_Polozka_Fill_Panel"
        Me.Add_Polozka_Fill_Panel.Padding = New System.Windows.Forms.Padding(5)
        Me.Add_Polozka_Fill_Panel.Size = New System.Drawing.Size(607, 411)
        Me.Add_Polozka_Fill_Panel.TabIndex = 4
        '
        'Label4
        '
        Appearance1.TextHAlignAsString = "Center"
        Appearance1.TextVAlignAsString = "Middle"
        Me.Label4.Appearance = Appearance1
        Me.Label4.AutoTranslate = True
        Me.Label4.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(263, 67)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(82, 16)
        Me.Label4.TabIndex = 517
        Me.Label4.Text = "Dodáno"
        '
        'nmDodano
        '
        Me.nmDodano.AcceptNegative = False
        Me.nmDodano.AutoRound = False
        Me.nmDodano.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmDodano.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.nmDodano.FormatString = "#0.00"
        Me.nmDodano.IsCurrencyEditor = False
        Me.nmDodano.Location = New System.Drawing.Point(263, 85)
        Me.nmDodano.MaskInput = "nnnnnn.nn"
        Me.nmDodano.Name = "nmDodano"
        Me.nmDodano.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nmDodano.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmDodano.ReadOnly = True
        Me.nmDodano.Size = New System.Drawing.Size(82, 29)
        Me.nmDodano.TabIndex = 515
        Me.nmDodano.TabStop = False
        Me.nmDodano.Value = 1.0R
        '
        'Label1
        '
        Appearance2.TextHAlignAsString = "Center"
        Appearance2.TextVAlignAsString = "Middle"
        Me.Label1.Appearance = Appearance2
        Me.Label1.AutoTranslate = True
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(348, 67)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(82, 16)
        Me.Label1.TabIndex = 516
        Me.Label1.Text = "Zrušeno"
        '
        'nm_Zruseno
        '
        Me.nm_Zruseno.AcceptNegative = False
        Me.nm_Zruseno.AutoRound = False
        Me.nm_Zruseno.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Zruseno.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.nm_Zruseno.FormatString = "#0.00"
        Me.nm_Zruseno.IsCurrencyEditor = False
        Me.nm_Zruseno.Location = New System.Drawing.Point(348, 85)
        Me.nm_Zruseno.MaskInput = "nnnnnn.nn"
        Me.nm_Zruseno.Name = "nm_Zruseno"
        Me.nm_Zruseno.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nm_Zruseno.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Zruseno.Size = New System.Drawing.Size(82, 29)
        Me.nm_Zruseno.TabIndex = 2
        Me.nm_Zruseno.Value = 1.0R
        '
        'CtlVozidlo1
        '
        Me.CtlVozidlo1.BorderStyle = Infragistics.Win.UIElementBorderStyle.[Default]
        Me.CtlVozidlo1.IDVozidlo = -1
        Me.CtlVozidlo1.IsReadOnly = False
        Me.CtlVozidlo1.Location = New System.Drawing.Point(178, 350)
        Me.CtlVozidlo1.Name = "CtlVozidlo1"
        Me.CtlVozidlo1.Size = New System.Drawing.Size(356, 24)
        Me.CtlVozidlo1.TabIndex = 6
        '
        'CtlServiceItem1
        '
        Me.CtlServiceItem1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CtlServiceItem1.IDPartner = -1
        Me.CtlServiceItem1.IDSluzba = -1
        Me.CtlServiceItem1.isReadOnly = False
        Me.CtlServiceItem1.Location = New System.Drawing.Point(5, 5)
        Me.CtlServiceItem1.Name = "CtlServiceItem1"
        Me.CtlServiceItem1.p_VypocetCeny = Core.ctlServiceItem.TypCeny.Fyzicka_osoba
        Me.CtlServiceItem1.Size = New System.Drawing.Size(597, 50)
        Me.CtlServiceItem1.TabIndex = 0
        Me.CtlServiceItem1.ViewAddButton = True
        Me.CtlServiceItem1.ViewEditButton = True
        Me.CtlServiceItem1.ViewFindButton = True
        '
        'CtlCeny1
        '
        Me.CtlCeny1.CenaMO = 0.0R
        Me.CtlCeny1.CenaPC = 0.0R
        Me.CtlCeny1.DPHSazba = 20.0R
        Me.CtlCeny1.IDMena = -1
        Me.CtlCeny1.IDMenaCizi = -1
        Me.CtlCeny1.IDProdukt = -1
        Me.CtlCeny1.Location = New System.Drawing.Point(16, 117)
        Me.CtlCeny1.Mnozstvi = 0.0R
        Me.CtlCeny1.Name = "CtlCeny1"
        Me.CtlCeny1.Size = New System.Drawing.Size(589, 130)
        Me.CtlCeny1.Sleva_Procenta = 0.0R
        Me.CtlCeny1.TabIndex = 3
        '
        'btnRefreshPrice
        '
        Me.btnRefreshPrice.AutoTranslate = True
        Me.btnRefreshPrice.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.btnRefreshPrice.ImageSize = New System.Drawing.Size(12, 12)
        Me.btnRefreshPrice.Location = New System.Drawing.Point(418, 298)
        Me.btnRefreshPrice.Name = "btnRefreshPrice"
        Me.btnRefreshPrice.ShowOutline = False
        Me.btnRefreshPrice.Size = New System.Drawing.Size(116, 36)
        Me.btnRefreshPrice.TabIndex = 5
        Me.btnRefreshPrice.TabStop = False
        Me.btnRefreshPrice.Text = "Aktualizovat cenu"
        '
        'Label5
        '
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.Label5.Appearance = Appearance3
        Me.Label5.AutoTranslate = True
        Me.Label5.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(20, 85)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(156, 29)
        Me.Label5.TabIndex = 35
        Me.Label5.Text = "Množství:"
        '
        'cboMJednotky
        '
        Me.cboMJednotky.AutoSize = False
        Me.cboMJednotky.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance4.FontData.SizeInPoints = 12.0!
        Appearance4.TextHAlignAsString = "Center"
        Appearance4.TextVAlignAsString = "Middle"
        EditorButton1.Appearance = Appearance4
        EditorButton1.Key = "Get"
        EditorButton1.Text = "..."
        EditorButton1.Width = 30
        Me.cboMJednotky.ButtonsRight.Add(EditorButton1)
        Me.cboMJednotky.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.cboMJednotky.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.cboMJednotky.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboMJednotky.Location = New System.Drawing.Point(436, 85)
        Me.cboMJednotky.Name = "cboMJednotky"
        Me.cboMJednotky.Size = New System.Drawing.Size(137, 29)
        Me.cboMJednotky.TabIndex = 3
        Me.cboMJednotky.TabStop = False
        '
        'UltraLabel1
        '
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance5
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel1.Location = New System.Drawing.Point(20, 253)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel1.Size = New System.Drawing.Size(156, 20)
        Me.UltraLabel1.TabIndex = 394
        Me.UltraLabel1.Text = "Poznámka :"
        '
        'nmeMnozstvi
        '
        Me.nmeMnozstvi.AcceptNegative = False
        Me.nmeMnozstvi.AutoRound = False
        Me.nmeMnozstvi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmeMnozstvi.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.nmeMnozstvi.FormatString = "#0.00"
        Me.nmeMnozstvi.IsCurrencyEditor = False
        Me.nmeMnozstvi.Location = New System.Drawing.Point(178, 85)
        Me.nmeMnozstvi.MaskInput = "nnnnnn.nn"
        Me.nmeMnozstvi.Name = "nmeMnozstvi"
        Me.nmeMnozstvi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nmeMnozstvi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmeMnozstvi.Size = New System.Drawing.Size(82, 29)
        Me.nmeMnozstvi.TabIndex = 1
        Me.nmeMnozstvi.Value = 1.0R
        '
        'TxtPoznamka
        '
        Me.TxtPoznamka.AutoTranslate = True
        Me.TxtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.[Default]
        Me.TxtPoznamka.Location = New System.Drawing.Point(178, 253)
        Me.TxtPoznamka.Multiline = True
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(356, 39)
        Me.TxtPoznamka.TabIndex = 4
        Me.TxtPoznamka.TabStop = False
        Me.TxtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'IxlezaInfoPanel1
        '
        Me.IxlezaInfoPanel1.CloseButton = True
        Me.IxlezaInfoPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaInfoPanel1.Key = ""
        Me.IxlezaInfoPanel1.LinkButtonEnabled = False
        Me.IxlezaInfoPanel1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaInfoPanel1.Name = "IxlezaInfoPanel1"
        Me.IxlezaInfoPanel1.Size = New System.Drawing.Size(607, 30)
        Me.IxlezaInfoPanel1.TabIndex = 5
        Me.IxlezaInfoPanel1.Visible = False
        '
        'AddPolozka_Sluzba
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(607, 486)
        Me.Controls.Add(Me.Add_Polozka_Fill_Panel)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.IxlezaInfoPanel1)
        Me.Name = "AddPolozka_Sluzba"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Položka objednávky - služba"
        Me.Panel1.ResumeLayout(False)
        Me.Add_Polozka_Fill_Panel.ResumeLayout(False)
        Me.Add_Polozka_Fill_Panel.PerformLayout()
        CType(Me.nmDodano, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Zruseno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMJednotky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmeMnozstvi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnCancel As Ixleza.Controls.IFormButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Add_Polozka_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents CtlVozidlo1 As Ixleza.Partneri.ctlVozidlo
    Friend WithEvents CtlCeny1 As IxleZa.Objednavky.ctlCeny
    Friend WithEvents btnRefreshPrice As Ixleza.Controls.IStandardButton
    Friend WithEvents Label5 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents nmeMnozstvi As Ixleza.Controls.INumericEditor
    Public WithEvents cboMJednotky As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents IxlezaInfoPanel1 As Core.IxlezaInfoPanel
    Friend WithEvents CtlServiceItem1 As Core.ctlServiceItem
    Friend WithEvents btnEditInfo As Ixleza.Controls.IFormButton
    Public WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents nmDodano As Ixleza.Controls.INumericEditor
    Public WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Zruseno As Ixleza.Controls.INumericEditor
    Friend WithEvents btnSave As Ixleza.Controls.IFormButton
End Class
