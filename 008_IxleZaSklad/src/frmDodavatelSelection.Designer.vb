<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDodavatelSelection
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDodavatelSelection))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.frmDodavatelSelection_Fill_Panel = New System.Windows.Forms.Panel()
        Me.UltraPanel1 = New Infragistics.Win.Misc.UltraPanel()
        Me.ClientArea_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cboPrefix = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cboMinOdber = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cboVyrobce = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cboObjednaciKod = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cboNakupCena = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cboNazev = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.PGKonfigurace = New System.Windows.Forms.PropertyGrid()
        Me._ClientArea_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ClientArea_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ClientArea_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.cbo_Databaze = New IxleZa.Sklad.ctlDataSourceDodavatele()
        Me.frmDodavatelSelection_Fill_Panel.SuspendLayout()
        Me.UltraPanel1.ClientArea.SuspendLayout()
        Me.UltraPanel1.SuspendLayout()
        Me.ClientArea_Fill_Panel.ClientArea.SuspendLayout()
        Me.ClientArea_Fill_Panel.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.cboPrefix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMinOdber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboVyrobce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboObjednaciKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboNakupCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboNazev, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 511)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(919, 44)
        Me.Panel6.TabIndex = 433
        '
        'frmDodavatelSelection_Fill_Panel
        '
        Me.frmDodavatelSelection_Fill_Panel.Controls.Add(Me.UltraPanel1)
        Me.frmDodavatelSelection_Fill_Panel.Controls.Add(Me.Panel6)
        Me.frmDodavatelSelection_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.frmDodavatelSelection_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frmDodavatelSelection_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.frmDodavatelSelection_Fill_Panel.Name = "frmDodavatelSelection_Fill_Panel"
        Me.frmDodavatelSelection_Fill_Panel.Size = New System.Drawing.Size(919, 555)
        Me.frmDodavatelSelection_Fill_Panel.TabIndex = 0
        '
        'UltraPanel1
        '
        '
        'UltraPanel1.ClientArea
        '
        Me.UltraPanel1.ClientArea.Controls.Add(Me.ClientArea_Fill_Panel)
        Me.UltraPanel1.ClientArea.Controls.Add(Me._ClientArea_Toolbars_Dock_Area_Right)
        Me.UltraPanel1.ClientArea.Controls.Add(Me._ClientArea_Toolbars_Dock_Area_Bottom)
        Me.UltraPanel1.ClientArea.Controls.Add(Me._ClientArea_Toolbars_Dock_Area_Top)
        Me.UltraPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraPanel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraPanel1.Name = "UltraPanel1"
        Me.UltraPanel1.Size = New System.Drawing.Size(919, 511)
        Me.UltraPanel1.TabIndex = 434
        '
        'ClientArea_Fill_Panel
        '
        '
        'ClientArea_Fill_Panel.ClientArea
        '
        Me.ClientArea_Fill_Panel.ClientArea.Controls.Add(Me.GroupBox1)
        Me.ClientArea_Fill_Panel.ClientArea.Controls.Add(Me.GroupBox2)
        Me.ClientArea_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.ClientArea_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ClientArea_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.ClientArea_Fill_Panel.Name = "ClientArea_Fill_Panel"
        Me.ClientArea_Fill_Panel.Size = New System.Drawing.Size(919, 511)
        Me.ClientArea_Fill_Panel.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cboPrefix)
        Me.GroupBox1.Controls.Add(Me.cboMinOdber)
        Me.GroupBox1.Controls.Add(Me.cboVyrobce)
        Me.GroupBox1.Controls.Add(Me.cboObjednaciKod)
        Me.GroupBox1.Controls.Add(Me.cboNakupCena)
        Me.GroupBox1.Controls.Add(Me.cboNazev)
        Me.GroupBox1.Controls.Add(Me.UltraLabel8)
        Me.GroupBox1.Controls.Add(Me.UltraLabel6)
        Me.GroupBox1.Controls.Add(Me.UltraLabel5)
        Me.GroupBox1.Controls.Add(Me.UltraLabel4)
        Me.GroupBox1.Controls.Add(Me.UltraLabel3)
        Me.GroupBox1.Controls.Add(Me.UltraLabel2)
        Me.GroupBox1.Controls.Add(Me.UltraLabel1)
        Me.GroupBox1.Controls.Add(Me.cbo_Databaze)
        Me.GroupBox1.Location = New System.Drawing.Point(452, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(456, 373)
        Me.GroupBox1.TabIndex = 441
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Mapováni slupců souboru"
        '
        'cboPrefix
        '
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Me.cboPrefix.Appearance = Appearance1
        Me.cboPrefix.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboPrefix.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.cboPrefix.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.cboPrefix.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboPrefix.Location = New System.Drawing.Point(101, 54)
        Me.cboPrefix.Name = "cboPrefix"
        Me.cboPrefix.Size = New System.Drawing.Size(349, 20)
        Me.cboPrefix.TabIndex = 400
        Me.cboPrefix.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboMinOdber
        '
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        Me.cboMinOdber.Appearance = Appearance2
        Me.cboMinOdber.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboMinOdber.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.cboMinOdber.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.cboMinOdber.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboMinOdber.Location = New System.Drawing.Point(101, 179)
        Me.cboMinOdber.Name = "cboMinOdber"
        Me.cboMinOdber.Size = New System.Drawing.Size(349, 20)
        Me.cboMinOdber.TabIndex = 399
        Me.cboMinOdber.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboVyrobce
        '
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        Me.cboVyrobce.Appearance = Appearance3
        Me.cboVyrobce.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboVyrobce.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.cboVyrobce.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.cboVyrobce.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboVyrobce.Location = New System.Drawing.Point(101, 78)
        Me.cboVyrobce.Name = "cboVyrobce"
        Me.cboVyrobce.Size = New System.Drawing.Size(349, 20)
        Me.cboVyrobce.TabIndex = 398
        Me.cboVyrobce.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboObjednaciKod
        '
        Appearance4.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        Me.cboObjednaciKod.Appearance = Appearance4
        Me.cboObjednaciKod.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboObjednaciKod.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.cboObjednaciKod.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.cboObjednaciKod.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboObjednaciKod.Location = New System.Drawing.Point(101, 103)
        Me.cboObjednaciKod.Name = "cboObjednaciKod"
        Me.cboObjednaciKod.Size = New System.Drawing.Size(349, 20)
        Me.cboObjednaciKod.TabIndex = 397
        Me.cboObjednaciKod.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboNakupCena
        '
        Appearance5.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        Me.cboNakupCena.Appearance = Appearance5
        Me.cboNakupCena.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboNakupCena.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.cboNakupCena.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.cboNakupCena.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboNakupCena.Location = New System.Drawing.Point(101, 128)
        Me.cboNakupCena.Name = "cboNakupCena"
        Me.cboNakupCena.Size = New System.Drawing.Size(349, 20)
        Me.cboNakupCena.TabIndex = 396
        Me.cboNakupCena.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboNazev
        '
        Appearance6.Image = CType(resources.GetObject("Appearance6.Image"), Object)
        Me.cboNazev.Appearance = Appearance6
        Me.cboNazev.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboNazev.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.cboNazev.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.cboNazev.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboNazev.Location = New System.Drawing.Point(101, 153)
        Me.cboNazev.Name = "cboNazev"
        Me.cboNazev.Size = New System.Drawing.Size(349, 20)
        Me.cboNazev.TabIndex = 395
        Me.cboNazev.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel8
        '
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance7.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance7
        Me.UltraLabel8.Location = New System.Drawing.Point(10, 174)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(85, 35)
        Me.UltraLabel8.TabIndex = 7
        Me.UltraLabel8.Text = "Min odběrové mno. : "
        '
        'UltraLabel6
        '
        Appearance8.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance8.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance8.TextHAlignAsString = "Right"
        Appearance8.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance8
        Me.UltraLabel6.Location = New System.Drawing.Point(10, 80)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(85, 19)
        Me.UltraLabel6.TabIndex = 6
        Me.UltraLabel6.Text = "Vyrobce : "
        '
        'UltraLabel5
        '
        Appearance9.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance9.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance9
        Me.UltraLabel5.Location = New System.Drawing.Point(10, 105)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(85, 19)
        Me.UltraLabel5.TabIndex = 5
        Me.UltraLabel5.Text = "Objednací kod : "
        '
        'UltraLabel4
        '
        Appearance10.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance10.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance10.TextHAlignAsString = "Right"
        Appearance10.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance10
        Me.UltraLabel4.Location = New System.Drawing.Point(10, 130)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(85, 19)
        Me.UltraLabel4.TabIndex = 4
        Me.UltraLabel4.Text = "Nákupní cena : "
        '
        'UltraLabel3
        '
        Appearance11.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance11.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance11
        Me.UltraLabel3.Location = New System.Drawing.Point(10, 155)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(85, 19)
        Me.UltraLabel3.TabIndex = 3
        Me.UltraLabel3.Text = "Název : "
        '
        'UltraLabel2
        '
        Appearance12.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance12.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance12.TextHAlignAsString = "Right"
        Appearance12.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance12
        Me.UltraLabel2.Location = New System.Drawing.Point(10, 55)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(85, 19)
        Me.UltraLabel2.TabIndex = 2
        Me.UltraLabel2.Text = "Prefix : "
        '
        'UltraLabel1
        '
        Appearance13.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance13.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance13.TextHAlignAsString = "Right"
        Appearance13.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance13
        Me.UltraLabel1.Location = New System.Drawing.Point(6, 19)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(85, 19)
        Me.UltraLabel1.TabIndex = 1
        Me.UltraLabel1.Text = "Datovy soubor : "
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.PGKonfigurace)
        Me.GroupBox2.Location = New System.Drawing.Point(11, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(425, 429)
        Me.GroupBox2.TabIndex = 440
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Konfigurace "
        '
        'PGKonfigurace
        '
        Me.PGKonfigurace.Location = New System.Drawing.Point(6, 19)
        Me.PGKonfigurace.Name = "PGKonfigurace"
        Me.PGKonfigurace.Size = New System.Drawing.Size(413, 404)
        Me.PGKonfigurace.TabIndex = 0
        '
        '_ClientArea_Toolbars_Dock_Area_Right
        '
        Me._ClientArea_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ClientArea_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.ButtonFace
        Me._ClientArea_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._ClientArea_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ClientArea_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(919, 0)
        Me._ClientArea_Toolbars_Dock_Area_Right.Name = "_ClientArea_Toolbars_Dock_Area_Right"
        Me._ClientArea_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 511)
        '
        '_ClientArea_Toolbars_Dock_Area_Bottom
        '
        Me._ClientArea_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ClientArea_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.ButtonFace
        Me._ClientArea_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._ClientArea_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ClientArea_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 511)
        Me._ClientArea_Toolbars_Dock_Area_Bottom.Name = "_ClientArea_Toolbars_Dock_Area_Bottom"
        Me._ClientArea_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(919, 0)
        '
        '_ClientArea_Toolbars_Dock_Area_Top
        '
        Me._ClientArea_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ClientArea_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.ButtonFace
        Me._ClientArea_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._ClientArea_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ClientArea_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._ClientArea_Toolbars_Dock_Area_Top.Name = "_ClientArea_Toolbars_Dock_Area_Top"
        Me._ClientArea_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(919, 0)
        '
        'cbo_Databaze
        '
        Me.cbo_Databaze.ImportFileType = IxleZa.Sklad.ctlDataSourceDodavatele.ImportType.Excel2003
        Me.cbo_Databaze.Location = New System.Drawing.Point(97, 19)
        Me.cbo_Databaze.Name = "cbo_Databaze"
        Me.cbo_Databaze.Size = New System.Drawing.Size(353, 20)
        Me.cbo_Databaze.TabIndex = 0
        '
        'frmDodavatelSelection
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(919, 555)
        Me.Controls.Add(Me.frmDodavatelSelection_Fill_Panel)
        Me.Name = "frmDodavatelSelection"
        Me.Text = "Vyber a parametry importovaneho souboru"
        Me.frmDodavatelSelection_Fill_Panel.ResumeLayout(False)
        Me.UltraPanel1.ClientArea.ResumeLayout(False)
        Me.UltraPanel1.ResumeLayout(False)
        Me.ClientArea_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.ClientArea_Fill_Panel.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.cboPrefix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMinOdber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboVyrobce, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboObjednaciKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboNakupCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboNazev, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents grds As System.Windows.Forms.DataGridView
    Friend WithEvents grd As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents frmDodavatelSelection_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents UltraPanel1 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents ClientArea_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cboPrefix As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboMinOdber As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboVyrobce As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboObjednaciKod As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboNakupCena As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboNazev As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cbo_Databaze As IxleZa.Sklad.ctlDataSourceDodavatele
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents PGKonfigurace As System.Windows.Forms.PropertyGrid
    Friend WithEvents tbProfiles As Ixleza.Controls.IToolbar
    Friend WithEvents _ClientArea_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ClientArea_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ClientArea_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
End Class
