<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRecurrency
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
        Dim Appearance2 As Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance
        Dim SubItemColumn1 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("SubItemColumn 0")
        Dim Appearance13 As Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.nmOpakovani = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.chkRecur_Tyden_Patek = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chkRecur_Tyden_Sobota = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chkRecur_Tyden_Nedele = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chkRecur_Tyden_Ctvrtek = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chkRecur_Tyden_Streda = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chkRecur_Tyden_Utery = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chkRecur_Tyden_Pondeli = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraLabel13 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel12 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel()
        Me.nmRecur_Rocni_Den = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.nmRecur_Rocni_Mesic = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.nmRecur_Mesicni_Den = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.optRecur_Rok = New System.Windows.Forms.RadioButton()
        Me.optRecur_Mesic = New System.Windows.Forms.RadioButton()
        Me.optRecur_Den = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnCancel = New Infragistics.Win.Misc.UltraButton()
        Me.btnOK = New Infragistics.Win.Misc.UltraButton()
        Me.lstRecurDates = New Infragistics.Win.UltraWinListView.UltraListView()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.chkRecurrency = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        CType(Me.nmOpakovani, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkRecur_Tyden_Patek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkRecur_Tyden_Sobota, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkRecur_Tyden_Nedele, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkRecur_Tyden_Ctvrtek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkRecur_Tyden_Streda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkRecur_Tyden_Utery, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkRecur_Tyden_Pondeli, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmRecur_Rocni_Den, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmRecur_Rocni_Mesic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmRecur_Mesicni_Den, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.lstRecurDates, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkRecurrency, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraLabel2
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Appearance1.TextHAlignAsString = "Left"
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance1
        Me.UltraLabel2.Location = New System.Drawing.Point(221, 16)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(128, 21)
        Me.UltraLabel2.TabIndex = 150
        Me.UltraLabel2.Text = "x"
        '
        'nmOpakovani
        '
        Me.nmOpakovani.Location = New System.Drawing.Point(149, 16)
        Me.nmOpakovani.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmOpakovani.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmOpakovani.MaxValue = 1000
        Me.nmOpakovani.MinValue = 0
        Me.nmOpakovani.Name = "nmOpakovani"
        Me.nmOpakovani.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmOpakovani.Size = New System.Drawing.Size(68, 21)
        Me.nmOpakovani.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmOpakovani.TabIndex = 147
        '
        'chkRecur_Tyden_Patek
        '
        Appearance2 = New Infragistics.Win.Appearance()
        Appearance2.BackColor = System.Drawing.SystemColors.Control
        Me.chkRecur_Tyden_Patek.Appearance = Appearance2
        Me.chkRecur_Tyden_Patek.BackColor = System.Drawing.Color.White
        Me.chkRecur_Tyden_Patek.Location = New System.Drawing.Point(309, 58)
        Me.chkRecur_Tyden_Patek.Margin = New System.Windows.Forms.Padding(0)
        Me.chkRecur_Tyden_Patek.Name = "chkRecur_Tyden_Patek"
        Me.chkRecur_Tyden_Patek.Size = New System.Drawing.Size(40, 21)
        Me.chkRecur_Tyden_Patek.TabIndex = 146
        Me.chkRecur_Tyden_Patek.Text = "Pá"
        '
        'chkRecur_Tyden_Sobota
        '
        Appearance4 = New Infragistics.Win.Appearance()
        Appearance4.BackColor = System.Drawing.SystemColors.Control
        Appearance4.ForeColor = System.Drawing.Color.Crimson
        Me.chkRecur_Tyden_Sobota.Appearance = Appearance4
        Me.chkRecur_Tyden_Sobota.BackColor = System.Drawing.Color.White
        Me.chkRecur_Tyden_Sobota.Location = New System.Drawing.Point(349, 58)
        Me.chkRecur_Tyden_Sobota.Margin = New System.Windows.Forms.Padding(0)
        Me.chkRecur_Tyden_Sobota.Name = "chkRecur_Tyden_Sobota"
        Me.chkRecur_Tyden_Sobota.Size = New System.Drawing.Size(40, 21)
        Me.chkRecur_Tyden_Sobota.TabIndex = 145
        Me.chkRecur_Tyden_Sobota.Text = "So"
        '
        'chkRecur_Tyden_Nedele
        '
        Appearance8 = New Infragistics.Win.Appearance()
        Appearance8.BackColor = System.Drawing.SystemColors.Control
        Appearance8.ForeColor = System.Drawing.Color.Crimson
        Me.chkRecur_Tyden_Nedele.Appearance = Appearance8
        Me.chkRecur_Tyden_Nedele.BackColor = System.Drawing.Color.White
        Me.chkRecur_Tyden_Nedele.Location = New System.Drawing.Point(389, 58)
        Me.chkRecur_Tyden_Nedele.Margin = New System.Windows.Forms.Padding(0)
        Me.chkRecur_Tyden_Nedele.Name = "chkRecur_Tyden_Nedele"
        Me.chkRecur_Tyden_Nedele.Size = New System.Drawing.Size(40, 21)
        Me.chkRecur_Tyden_Nedele.TabIndex = 144
        Me.chkRecur_Tyden_Nedele.Text = "Ne"
        '
        'chkRecur_Tyden_Ctvrtek
        '
        Appearance5 = New Infragistics.Win.Appearance()
        Appearance5.BackColor = System.Drawing.SystemColors.Control
        Me.chkRecur_Tyden_Ctvrtek.Appearance = Appearance5
        Me.chkRecur_Tyden_Ctvrtek.BackColor = System.Drawing.Color.White
        Me.chkRecur_Tyden_Ctvrtek.Location = New System.Drawing.Point(269, 58)
        Me.chkRecur_Tyden_Ctvrtek.Margin = New System.Windows.Forms.Padding(0)
        Me.chkRecur_Tyden_Ctvrtek.Name = "chkRecur_Tyden_Ctvrtek"
        Me.chkRecur_Tyden_Ctvrtek.Size = New System.Drawing.Size(40, 21)
        Me.chkRecur_Tyden_Ctvrtek.TabIndex = 143
        Me.chkRecur_Tyden_Ctvrtek.Text = "Čt"
        '
        'chkRecur_Tyden_Streda
        '
        Appearance6 = New Infragistics.Win.Appearance()
        Appearance6.BackColor = System.Drawing.SystemColors.Control
        Me.chkRecur_Tyden_Streda.Appearance = Appearance6
        Me.chkRecur_Tyden_Streda.BackColor = System.Drawing.Color.White
        Me.chkRecur_Tyden_Streda.Location = New System.Drawing.Point(229, 58)
        Me.chkRecur_Tyden_Streda.Margin = New System.Windows.Forms.Padding(0)
        Me.chkRecur_Tyden_Streda.Name = "chkRecur_Tyden_Streda"
        Me.chkRecur_Tyden_Streda.Size = New System.Drawing.Size(40, 21)
        Me.chkRecur_Tyden_Streda.TabIndex = 142
        Me.chkRecur_Tyden_Streda.Text = "St"
        '
        'chkRecur_Tyden_Utery
        '
        Appearance7 = New Infragistics.Win.Appearance()
        Appearance7.BackColor = System.Drawing.SystemColors.Control
        Me.chkRecur_Tyden_Utery.Appearance = Appearance7
        Me.chkRecur_Tyden_Utery.BackColor = System.Drawing.Color.White
        Me.chkRecur_Tyden_Utery.Location = New System.Drawing.Point(189, 58)
        Me.chkRecur_Tyden_Utery.Margin = New System.Windows.Forms.Padding(0)
        Me.chkRecur_Tyden_Utery.Name = "chkRecur_Tyden_Utery"
        Me.chkRecur_Tyden_Utery.Size = New System.Drawing.Size(40, 21)
        Me.chkRecur_Tyden_Utery.TabIndex = 141
        Me.chkRecur_Tyden_Utery.Text = "Út"
        '
        'chkRecur_Tyden_Pondeli
        '
        Appearance10 = New Infragistics.Win.Appearance()
        Appearance10.BackColor = System.Drawing.SystemColors.Control
        Me.chkRecur_Tyden_Pondeli.Appearance = Appearance10
        Me.chkRecur_Tyden_Pondeli.BackColor = System.Drawing.Color.White
        Me.chkRecur_Tyden_Pondeli.Location = New System.Drawing.Point(149, 58)
        Me.chkRecur_Tyden_Pondeli.Margin = New System.Windows.Forms.Padding(0)
        Me.chkRecur_Tyden_Pondeli.Name = "chkRecur_Tyden_Pondeli"
        Me.chkRecur_Tyden_Pondeli.Size = New System.Drawing.Size(40, 21)
        Me.chkRecur_Tyden_Pondeli.TabIndex = 140
        Me.chkRecur_Tyden_Pondeli.Text = "Po"
        '
        'UltraLabel13
        '
        Appearance9 = New Infragistics.Win.Appearance()
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Appearance9.TextHAlignAsString = "Left"
        Appearance9.TextVAlignAsString = "Middle"
        Me.UltraLabel13.Appearance = Appearance9
        Me.UltraLabel13.Location = New System.Drawing.Point(223, 106)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(47, 21)
        Me.UltraLabel13.TabIndex = 139
        Me.UltraLabel13.Text = "Měsíc"
        '
        'UltraLabel12
        '
        Appearance11 = New Infragistics.Win.Appearance()
        Appearance11.BackColor = System.Drawing.Color.Transparent
        Appearance11.TextHAlignAsString = "Left"
        Appearance11.TextVAlignAsString = "Middle"
        Me.UltraLabel12.Appearance = Appearance11
        Me.UltraLabel12.Location = New System.Drawing.Point(407, 94)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(34, 21)
        Me.UltraLabel12.TabIndex = 138
        Me.UltraLabel12.Text = "Den"
        '
        'UltraLabel11
        '
        Appearance13 = New Infragistics.Win.Appearance()
        Appearance13.BackColor = System.Drawing.Color.Transparent
        Appearance13.TextHAlignAsString = "Left"
        Appearance13.TextVAlignAsString = "Middle"
        Me.UltraLabel11.Appearance = Appearance13
        Me.UltraLabel11.Location = New System.Drawing.Point(223, 83)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(47, 21)
        Me.UltraLabel11.TabIndex = 137
        Me.UltraLabel11.Text = "Den"
        '
        'nmRecur_Rocni_Den
        '
        Me.nmRecur_Rocni_Den.Location = New System.Drawing.Point(333, 106)
        Me.nmRecur_Rocni_Den.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmRecur_Rocni_Den.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmRecur_Rocni_Den.MaxValue = 31
        Me.nmRecur_Rocni_Den.MinValue = 1
        Me.nmRecur_Rocni_Den.Name = "nmRecur_Rocni_Den"
        Me.nmRecur_Rocni_Den.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmRecur_Rocni_Den.Size = New System.Drawing.Size(68, 21)
        Me.nmRecur_Rocni_Den.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmRecur_Rocni_Den.TabIndex = 136
        Me.nmRecur_Rocni_Den.Value = 1
        '
        'nmRecur_Rocni_Mesic
        '
        Me.nmRecur_Rocni_Mesic.Location = New System.Drawing.Point(149, 106)
        Me.nmRecur_Rocni_Mesic.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmRecur_Rocni_Mesic.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmRecur_Rocni_Mesic.MaxValue = 12
        Me.nmRecur_Rocni_Mesic.MinValue = 1
        Me.nmRecur_Rocni_Mesic.Name = "nmRecur_Rocni_Mesic"
        Me.nmRecur_Rocni_Mesic.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmRecur_Rocni_Mesic.Size = New System.Drawing.Size(68, 21)
        Me.nmRecur_Rocni_Mesic.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmRecur_Rocni_Mesic.TabIndex = 135
        Me.nmRecur_Rocni_Mesic.Value = 1
        '
        'nmRecur_Mesicni_Den
        '
        Me.nmRecur_Mesicni_Den.Location = New System.Drawing.Point(149, 83)
        Me.nmRecur_Mesicni_Den.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmRecur_Mesicni_Den.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmRecur_Mesicni_Den.MaxValue = 31
        Me.nmRecur_Mesicni_Den.MinValue = 1
        Me.nmRecur_Mesicni_Den.Name = "nmRecur_Mesicni_Den"
        Me.nmRecur_Mesicni_Den.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmRecur_Mesicni_Den.Size = New System.Drawing.Size(68, 21)
        Me.nmRecur_Mesicni_Den.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmRecur_Mesicni_Den.TabIndex = 134
        Me.nmRecur_Mesicni_Den.Value = 1
        '
        'optRecur_Rok
        '
        Me.optRecur_Rok.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.optRecur_Rok.Location = New System.Drawing.Point(35, 106)
        Me.optRecur_Rok.Name = "optRecur_Rok"
        Me.optRecur_Rok.Size = New System.Drawing.Size(108, 21)
        Me.optRecur_Rok.TabIndex = 133
        Me.optRecur_Rok.Text = "ročně"
        Me.optRecur_Rok.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.optRecur_Rok.UseVisualStyleBackColor = True
        '
        'optRecur_Mesic
        '
        Me.optRecur_Mesic.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.optRecur_Mesic.Location = New System.Drawing.Point(35, 83)
        Me.optRecur_Mesic.Name = "optRecur_Mesic"
        Me.optRecur_Mesic.Size = New System.Drawing.Size(108, 21)
        Me.optRecur_Mesic.TabIndex = 132
        Me.optRecur_Mesic.Text = "měsíčně"
        Me.optRecur_Mesic.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.optRecur_Mesic.UseVisualStyleBackColor = True
        '
        'optRecur_Den
        '
        Me.optRecur_Den.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.optRecur_Den.Checked = True
        Me.optRecur_Den.Location = New System.Drawing.Point(35, 61)
        Me.optRecur_Den.Name = "optRecur_Den"
        Me.optRecur_Den.Size = New System.Drawing.Size(108, 18)
        Me.optRecur_Den.TabIndex = 131
        Me.optRecur_Den.TabStop = True
        Me.optRecur_Den.Text = "denně"
        Me.optRecur_Den.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.optRecur_Den.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnCancel)
        Me.Panel1.Controls.Add(Me.btnOK)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 202)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(446, 49)
        Me.Panel1.TabIndex = 152
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(362, 12)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(72, 25)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Storno"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(284, 12)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(72, 25)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "OK"
        '
        'lstRecurDates
        '
        Me.lstRecurDates.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lstRecurDates.Dock = System.Windows.Forms.DockStyle.Right
        Me.lstRecurDates.Location = New System.Drawing.Point(447, 0)
        Me.lstRecurDates.MainColumn.Text = "Datum"
        Me.lstRecurDates.Name = "lstRecurDates"
        Me.lstRecurDates.Size = New System.Drawing.Size(193, 251)
        SubItemColumn1.Key = "SubItemColumn 0"
        SubItemColumn1.Text = "Den"
        SubItemColumn1.Width = 140
        Me.lstRecurDates.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {SubItemColumn1})
        Me.lstRecurDates.TabIndex = 153
        Me.lstRecurDates.Text = "lstRecurDates"
        Me.lstRecurDates.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstRecurDates.ViewSettingsDetails.AutoFitColumns = Infragistics.Win.UltraWinListView.AutoFitColumns.ResizeAllColumns
        Me.lstRecurDates.ViewSettingsDetails.ColumnHeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        '
        'UltraLabel1
        '
        Appearance12 = New Infragistics.Win.Appearance()
        Appearance12.BackColor = System.Drawing.Color.Silver
        Me.UltraLabel1.Appearance = Appearance12
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraLabel1.Location = New System.Drawing.Point(446, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(1, 251)
        Me.UltraLabel1.TabIndex = 154
        '
        'chkRecurrency
        '
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.chkRecurrency.Appearance = Appearance3
        Me.chkRecurrency.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkRecurrency.Location = New System.Drawing.Point(25, 16)
        Me.chkRecurrency.Name = "chkRecurrency"
        Me.chkRecurrency.Size = New System.Drawing.Size(118, 21)
        Me.chkRecurrency.TabIndex = 155
        Me.chkRecurrency.Text = "Opakovat"
        '
        'frmRecurrency
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(640, 251)
        Me.Controls.Add(Me.chkRecurrency)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.UltraLabel2)
        Me.Controls.Add(Me.nmOpakovani)
        Me.Controls.Add(Me.chkRecur_Tyden_Patek)
        Me.Controls.Add(Me.chkRecur_Tyden_Sobota)
        Me.Controls.Add(Me.chkRecur_Tyden_Nedele)
        Me.Controls.Add(Me.chkRecur_Tyden_Ctvrtek)
        Me.Controls.Add(Me.chkRecur_Tyden_Streda)
        Me.Controls.Add(Me.chkRecur_Tyden_Utery)
        Me.Controls.Add(Me.chkRecur_Tyden_Pondeli)
        Me.Controls.Add(Me.UltraLabel13)
        Me.Controls.Add(Me.UltraLabel12)
        Me.Controls.Add(Me.UltraLabel11)
        Me.Controls.Add(Me.nmRecur_Rocni_Den)
        Me.Controls.Add(Me.nmRecur_Rocni_Mesic)
        Me.Controls.Add(Me.nmRecur_Mesicni_Den)
        Me.Controls.Add(Me.optRecur_Rok)
        Me.Controls.Add(Me.optRecur_Mesic)
        Me.Controls.Add(Me.optRecur_Den)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.lstRecurDates)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmRecurrency"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Opakování"
        CType(Me.nmOpakovani, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRecur_Tyden_Patek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRecur_Tyden_Sobota, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRecur_Tyden_Nedele, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRecur_Tyden_Ctvrtek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRecur_Tyden_Streda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRecur_Tyden_Utery, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRecur_Tyden_Pondeli, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmRecur_Rocni_Den, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmRecur_Rocni_Mesic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmRecur_Mesicni_Den, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.lstRecurDates, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRecurrency, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents nmOpakovani As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents chkRecur_Tyden_Patek As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chkRecur_Tyden_Sobota As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chkRecur_Tyden_Nedele As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chkRecur_Tyden_Ctvrtek As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chkRecur_Tyden_Streda As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chkRecur_Tyden_Utery As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chkRecur_Tyden_Pondeli As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraLabel13 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel12 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel11 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents nmRecur_Rocni_Den As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents nmRecur_Rocni_Mesic As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents nmRecur_Mesicni_Den As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents optRecur_Rok As System.Windows.Forms.RadioButton
    Friend WithEvents optRecur_Mesic As System.Windows.Forms.RadioButton
    Friend WithEvents optRecur_Den As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnCancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lstRecurDates As Infragistics.Win.UltraWinListView.UltraListView
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chkRecurrency As Infragistics.Win.UltraWinEditors.UltraCheckEditor
End Class
