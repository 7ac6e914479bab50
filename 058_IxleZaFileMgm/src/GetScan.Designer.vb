<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GetScan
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
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GetScan))
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Label1 = New System.Windows.Forms.Label
        Me.LblText = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.LblSlozka = New System.Windows.Forms.Label
        Me.LblStav = New System.Windows.Forms.Label
        Me.TxtSoubor = New Ixleza.Controls.ITextEditor
        Me.BtnStart = New Ixleza.Controls.IStandardButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.BtnStopSave = New Ixleza.Controls.IStandardButton
        Me.BtnClose = New Ixleza.Controls.IStandardButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.LblStranky = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.CboScanner = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.CboRozliseni = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.CboBarvy = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me.GetScan_Fill_Panel = New System.Windows.Forms.Panel
        Me._GetScan_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._GetScan_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._GetScan_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._GetScan_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        CType(Me.TxtSoubor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.CboScanner, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboRozliseni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboBarvy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GetScan_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(92, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(398, 27)
        Me.Label1.TabIndex = 1
        Me.Label1.Tag = "<LS:42#>"
        Me.Label1.Text = "Skenovat do souboru"
        '
        'LblText
        '
        Me.LblText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblText.ForeColor = System.Drawing.Color.Gray
        Me.LblText.Location = New System.Drawing.Point(96, 32)
        Me.LblText.Name = "LblText"
        Me.LblText.Size = New System.Drawing.Size(394, 39)
        Me.LblText.TabIndex = 2
        Me.LblText.Tag = ""
        Me.LblText.Text = "Label2"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(20, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(163, 20)
        Me.Label3.TabIndex = 3
        Me.Label3.Tag = "<LS:45#>"
        Me.Label3.Text = "Aktuální složka :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(19, 39)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(163, 20)
        Me.Label4.TabIndex = 4
        Me.Label4.Tag = "<LS:46#>"
        Me.Label4.Text = "Název souboru :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(20, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(163, 20)
        Me.Label5.TabIndex = 5
        Me.Label5.Tag = "<LS:51#>"
        Me.Label5.Text = "Aktuální stav :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblSlozka
        '
        Me.LblSlozka.Location = New System.Drawing.Point(189, 16)
        Me.LblSlozka.Name = "LblSlozka"
        Me.LblSlozka.Size = New System.Drawing.Size(278, 20)
        Me.LblSlozka.TabIndex = 6
        Me.LblSlozka.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblStav
        '
        Me.LblStav.Location = New System.Drawing.Point(189, 16)
        Me.LblStav.Name = "LblStav"
        Me.LblStav.Size = New System.Drawing.Size(289, 20)
        Me.LblStav.TabIndex = 7
        Me.LblStav.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtSoubor
        '
        Appearance1.BorderColor = System.Drawing.Color.DarkGray
        Me.TxtSoubor.Appearance = Appearance1
        Me.TxtSoubor.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtSoubor.Location = New System.Drawing.Point(192, 39)
        Me.TxtSoubor.Name = "TxtSoubor"
        Me.TxtSoubor.Size = New System.Drawing.Size(286, 19)
        Me.TxtSoubor.TabIndex = 8
        Me.TxtSoubor.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStart
        '
        Me.BtnStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        Me.BtnStart.Appearance = Appearance2
        Me.BtnStart.Location = New System.Drawing.Point(215, 309)
        Me.BtnStart.Name = "BtnStart"
        Me.BtnStart.Size = New System.Drawing.Size(87, 26)
        Me.BtnStart.TabIndex = 9
        Me.BtnStart.Tag = "<LS:53#>"
        Me.BtnStart.Text = "Skenovat"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.LblText)
        Me.Panel1.Controls.Add(Me.UltraLabel1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(502, 76)
        Me.Panel1.TabIndex = 10
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(83, 74)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'UltraLabel1
        '
        Appearance4.BackColor = System.Drawing.Color.DimGray
        Appearance4.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraLabel1.Appearance = Appearance4
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 74)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(502, 2)
        Me.UltraLabel1.TabIndex = 3
        '
        'BtnStopSave
        '
        Me.BtnStopSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance6.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        Me.BtnStopSave.Appearance = Appearance6
        Me.BtnStopSave.Location = New System.Drawing.Point(308, 309)
        Me.BtnStopSave.Name = "BtnStopSave"
        Me.BtnStopSave.Size = New System.Drawing.Size(87, 26)
        Me.BtnStopSave.TabIndex = 11
        Me.BtnStopSave.Tag = "<LS:54#>"
        Me.BtnStopSave.Text = "Uložit"
        '
        'BtnClose
        '
        Me.BtnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnClose.Location = New System.Drawing.Point(401, 309)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(87, 26)
        Me.BtnClose.TabIndex = 12
        Me.BtnClose.Tag = "<LS:55#>"
        Me.BtnClose.Text = "Zavřít"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(175, 20)
        Me.Label2.TabIndex = 13
        Me.Label2.Tag = "<LS:52#>"
        Me.Label2.Text = "Počet naskenovaných stránek :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblStranky
        '
        Me.LblStranky.Location = New System.Drawing.Point(189, 36)
        Me.LblStranky.Name = "LblStranky"
        Me.LblStranky.Size = New System.Drawing.Size(289, 20)
        Me.LblStranky.TabIndex = 14
        Me.LblStranky.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.LblStranky)
        Me.GroupBox1.Controls.Add(Me.LblStav)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Location = New System.Drawing.Point(12, 238)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(476, 65)
        Me.GroupBox1.TabIndex = 15
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Tag = "<LS:50#>"
        Me.GroupBox1.Text = "Informace o stavu"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.CboScanner)
        Me.GroupBox2.Controls.Add(Me.CboRozliseni)
        Me.GroupBox2.Controls.Add(Me.CboBarvy)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.TxtSoubor)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.LblSlozka)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox2.Location = New System.Drawing.Point(12, 86)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(477, 146)
        Me.GroupBox2.TabIndex = 16
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Tag = "<LS:44#>"
        Me.GroupBox2.Text = "Nastavení skenování"
        '
        'CboScanner
        '
        Appearance7.BorderColor = System.Drawing.Color.DarkGray
        Me.CboScanner.Appearance = Appearance7
        Me.CboScanner.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboScanner.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.CboScanner.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboScanner.Location = New System.Drawing.Point(192, 118)
        Me.CboScanner.Name = "CboScanner"
        Me.CboScanner.Size = New System.Drawing.Size(286, 19)
        Me.CboScanner.TabIndex = 14
        Me.CboScanner.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'CboRozliseni
        '
        Appearance5.BorderColor = System.Drawing.Color.DarkGray
        Me.CboRozliseni.Appearance = Appearance5
        Me.CboRozliseni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboRozliseni.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.CboRozliseni.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboRozliseni.Location = New System.Drawing.Point(192, 91)
        Me.CboRozliseni.Name = "CboRozliseni"
        Me.CboRozliseni.Size = New System.Drawing.Size(286, 19)
        Me.CboRozliseni.TabIndex = 13
        Me.CboRozliseni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'CboBarvy
        '
        Appearance3.BorderColor = System.Drawing.Color.DarkGray
        Me.CboBarvy.Appearance = Appearance3
        Me.CboBarvy.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboBarvy.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.CboBarvy.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboBarvy.Location = New System.Drawing.Point(192, 64)
        Me.CboBarvy.Name = "CboBarvy"
        Me.CboBarvy.Size = New System.Drawing.Size(286, 19)
        Me.CboBarvy.TabIndex = 12
        Me.CboBarvy.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(20, 115)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(163, 20)
        Me.Label8.TabIndex = 11
        Me.Label8.Tag = "<LS:49#>"
        Me.Label8.Text = "Zařízení (skener)  :"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(19, 91)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(163, 20)
        Me.Label7.TabIndex = 10
        Me.Label7.Tag = "<LS:48#>"
        Me.Label7.Text = "Rozlišení (DPI)  :"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(19, 65)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(163, 20)
        Me.Label6.TabIndex = 9
        Me.Label6.Tag = "<LS:47#>"
        Me.Label6.Text = "Barevná hloubka :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.OnWin2000AndWinXP
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        '
        'GetScan_Fill_Panel
        '
        Me.GetScan_Fill_Panel.Controls.Add(Me.GroupBox2)
        Me.GetScan_Fill_Panel.Controls.Add(Me.GroupBox1)
        Me.GetScan_Fill_Panel.Controls.Add(Me.BtnClose)
        Me.GetScan_Fill_Panel.Controls.Add(Me.BtnStopSave)
        Me.GetScan_Fill_Panel.Controls.Add(Me.Panel1)
        Me.GetScan_Fill_Panel.Controls.Add(Me.BtnStart)
        Me.GetScan_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.GetScan_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GetScan_Fill_Panel.Location = New System.Drawing.Point(4, 24)
        Me.GetScan_Fill_Panel.Name = "GetScan_Fill_Panel"
        Me.GetScan_Fill_Panel.Size = New System.Drawing.Size(502, 344)
        Me.GetScan_Fill_Panel.TabIndex = 0
        '
        '_GetScan_Toolbars_Dock_Area_Left
        '
        Me._GetScan_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._GetScan_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._GetScan_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._GetScan_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._GetScan_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._GetScan_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._GetScan_Toolbars_Dock_Area_Left.Name = "_GetScan_Toolbars_Dock_Area_Left"
        Me._GetScan_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 344)
        Me._GetScan_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_GetScan_Toolbars_Dock_Area_Right
        '
        Me._GetScan_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._GetScan_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._GetScan_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._GetScan_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._GetScan_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._GetScan_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(506, 24)
        Me._GetScan_Toolbars_Dock_Area_Right.Name = "_GetScan_Toolbars_Dock_Area_Right"
        Me._GetScan_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 344)
        Me._GetScan_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_GetScan_Toolbars_Dock_Area_Top
        '
        Me._GetScan_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._GetScan_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._GetScan_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._GetScan_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._GetScan_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._GetScan_Toolbars_Dock_Area_Top.Name = "_GetScan_Toolbars_Dock_Area_Top"
        Me._GetScan_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(510, 24)
        Me._GetScan_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_GetScan_Toolbars_Dock_Area_Bottom
        '
        Me._GetScan_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._GetScan_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._GetScan_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._GetScan_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._GetScan_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._GetScan_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 368)
        Me._GetScan_Toolbars_Dock_Area_Bottom.Name = "_GetScan_Toolbars_Dock_Area_Bottom"
        Me._GetScan_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(510, 4)
        Me._GetScan_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'GetScan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(510, 372)
        Me.Controls.Add(Me.GetScan_Fill_Panel)
        Me.Controls.Add(Me._GetScan_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._GetScan_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._GetScan_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._GetScan_Toolbars_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "GetScan"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:41#>"
        Me.Text = "GetScan"
        CType(Me.TxtSoubor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.CboScanner, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboRozliseni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboBarvy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GetScan_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LblText As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LblSlozka As System.Windows.Forms.Label
    Friend WithEvents LblStav As System.Windows.Forms.Label
    Friend WithEvents TxtSoubor As Ixleza.Controls.ITextEditor
    Friend WithEvents BtnStart As Ixleza.Controls.IStandardButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStopSave As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnClose As Ixleza.Controls.IStandardButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LblStranky As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents CboRozliseni As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboBarvy As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboScanner As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents GetScan_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _GetScan_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _GetScan_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _GetScan_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _GetScan_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
End Class
