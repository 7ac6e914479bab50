<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmImport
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmImport))
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LstFiles = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.TxtSoubor = New Ixleza.Controls.ITextEditor()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BtnRefresh = New Ixleza.Controls.IStandardButton()
        Me.BtnAuto = New Ixleza.Controls.IStandardButton()
        Me.Button1 = New Ixleza.Controls.IStandardButton()
        Me.BtnAll = New Ixleza.Controls.IStandardButton()
        Me.BtnStart = New Ixleza.Controls.IStandardButton()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.FrmImport_Fill_Panel = New System.Windows.Forms.Panel()
        Me.BtnSoubor = New Ixleza.Controls.IStandardButton()
        Me.GroupBox1.SuspendLayout()
        CType(Me.TxtSoubor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.FrmImport_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LstFiles)
        Me.GroupBox1.Location = New System.Drawing.Point(61, 53)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(578, 316)
        Me.GroupBox1.TabIndex = 185
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Tag = "<LS:17#>"
        Me.GroupBox1.Text = "Soubory k importu"
        '
        'LstFiles
        '
        Me.LstFiles.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LstFiles.CheckBoxes = True
        Me.LstFiles.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.LstFiles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstFiles.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.LstFiles.Location = New System.Drawing.Point(3, 16)
        Me.LstFiles.Name = "LstFiles"
        Me.LstFiles.Size = New System.Drawing.Size(572, 297)
        Me.LstFiles.TabIndex = 183
        Me.LstFiles.UseCompatibleStateImageBehavior = False
        Me.LstFiles.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Souboru výpisu"
        Me.ColumnHeader1.Width = 627
        '
        'TxtSoubor
        '
        Me.TxtSoubor.AutoTranslate = True
        Me.TxtSoubor.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.TxtSoubor.Location = New System.Drawing.Point(61, 27)
        Me.TxtSoubor.Name = "TxtSoubor"
        Me.TxtSoubor.Size = New System.Drawing.Size(578, 19)
        Me.TxtSoubor.TabIndex = 184
        Me.TxtSoubor.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label1
        '
        Appearance10.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance10
        Me.Label1.AutoTranslate = True
        Me.Label1.Location = New System.Drawing.Point(11, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 20)
        Me.Label1.TabIndex = 160
        Me.Label1.Tag = "<LS:24#>"
        Me.Label1.Text = "Složka :"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.BtnRefresh)
        Me.Panel1.Controls.Add(Me.BtnAuto)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.BtnAll)
        Me.Panel1.Location = New System.Drawing.Point(61, 375)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(578, 32)
        Me.Panel1.TabIndex = 0
        '
        'BtnRefresh
        '
        Me.BtnRefresh.AutoTranslate = True
        Me.BtnRefresh.Location = New System.Drawing.Point(250, 4)
        Me.BtnRefresh.Name = "BtnRefresh"
        Me.BtnRefresh.ShowOutline = False
        Me.BtnRefresh.Size = New System.Drawing.Size(80, 22)
        Me.BtnRefresh.TabIndex = 3
        Me.BtnRefresh.Tag = "<LS:21#>"
        Me.BtnRefresh.Text = "Aktualizovat"
        '
        'BtnAuto
        '
        Me.BtnAuto.AutoTranslate = True
        Me.BtnAuto.Location = New System.Drawing.Point(168, 4)
        Me.BtnAuto.Name = "BtnAuto"
        Me.BtnAuto.ShowOutline = False
        Me.BtnAuto.Size = New System.Drawing.Size(80, 22)
        Me.BtnAuto.TabIndex = 2
        Me.BtnAuto.Tag = "<LS:20#>"
        Me.BtnAuto.Text = "Automaticky"
        '
        'Button1
        '
        Me.Button1.AutoTranslate = True
        Me.Button1.Location = New System.Drawing.Point(86, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.ShowOutline = False
        Me.Button1.Size = New System.Drawing.Size(80, 22)
        Me.Button1.TabIndex = 1
        Me.Button1.Tag = "<LS:19#>"
        Me.Button1.Text = "Žádné"
        '
        'BtnAll
        '
        Me.BtnAll.AutoTranslate = True
        Me.BtnAll.Location = New System.Drawing.Point(4, 4)
        Me.BtnAll.Name = "BtnAll"
        Me.BtnAll.ShowOutline = False
        Me.BtnAll.Size = New System.Drawing.Size(80, 22)
        Me.BtnAll.TabIndex = 0
        Me.BtnAll.Tag = "<LS:18#>"
        Me.BtnAll.Text = "Všechny"
        '
        'BtnStart
        '
        Me.BtnStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance11.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        Appearance11.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnStart.Appearance = Appearance11
        Me.BtnStart.AutoTranslate = True
        Me.BtnStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BtnStart.Location = New System.Drawing.Point(509, 421)
        Me.BtnStart.Name = "BtnStart"
        Me.BtnStart.ShowOutline = False
        Me.BtnStart.Size = New System.Drawing.Size(88, 28)
        Me.BtnStart.TabIndex = 173
        Me.BtnStart.TabStop = False
        Me.BtnStart.Tag = "<LS:22#>"
        Me.BtnStart.Text = "Import"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(601, 421)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(88, 28)
        Me.BtnStorno.TabIndex = 175
        Me.BtnStorno.Tag = "<LS:23#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'FrmImport_Fill_Panel
        '
        Me.FrmImport_Fill_Panel.Controls.Add(Me.BtnSoubor)
        Me.FrmImport_Fill_Panel.Controls.Add(Me.GroupBox1)
        Me.FrmImport_Fill_Panel.Controls.Add(Me.Panel1)
        Me.FrmImport_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.FrmImport_Fill_Panel.Controls.Add(Me.TxtSoubor)
        Me.FrmImport_Fill_Panel.Controls.Add(Me.Label1)
        Me.FrmImport_Fill_Panel.Controls.Add(Me.BtnStart)
        Me.FrmImport_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmImport_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmImport_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.FrmImport_Fill_Panel.Name = "FrmImport_Fill_Panel"
        Me.FrmImport_Fill_Panel.Size = New System.Drawing.Size(695, 453)
        Me.FrmImport_Fill_Panel.TabIndex = 0
        '
        'BtnSoubor
        '
        Appearance12.Image = CType(resources.GetObject("Appearance12.Image"), Object)
        Appearance12.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance12.TextHAlignAsString = "Right"
        Me.BtnSoubor.Appearance = Appearance12
        Me.BtnSoubor.AutoTranslate = True
        Me.BtnSoubor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BtnSoubor.Location = New System.Drawing.Point(645, 27)
        Me.BtnSoubor.Name = "BtnSoubor"
        Me.BtnSoubor.ShowOutline = False
        Me.BtnSoubor.Size = New System.Drawing.Size(26, 20)
        Me.BtnSoubor.TabIndex = 159
        Me.BtnSoubor.TabStop = False
        '
        'FrmImport
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(695, 453)
        Me.Controls.Add(Me.FrmImport_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FrmImport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:15#>"
        Me.Text = "Import bankovních výpisů"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.TxtSoubor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.FrmImport_Fill_Panel.ResumeLayout(False)
        Me.FrmImport_Fill_Panel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BtnStart As Ixleza.Controls.IStandardButton
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LstFiles As System.Windows.Forms.ListView
    Friend WithEvents TxtSoubor As Ixleza.Controls.ITextEditor
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnAll As Ixleza.Controls.IStandardButton
    Friend WithEvents Button1 As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnRefresh As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnAuto As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnSoubor As Ixleza.Controls.IStandardButton
    Friend WithEvents FrmImport_Fill_Panel As System.Windows.Forms.Panel
End Class
