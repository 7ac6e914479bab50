<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ASTZaloha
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
        Me.components = New System.ComponentModel.Container()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.AstZalohy_Polozky1 = New IxleZa.ASTZalohy.ASTZalohy_Polozky()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LblHodnota = New Ixleza.Controls.ILabel()
        Me.Label8 = New Ixleza.Controls.ILabel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LblZustatek = New Ixleza.Controls.ILabel()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.LblKVraceni = New Ixleza.Controls.ILabel()
        Me.Label7 = New Ixleza.Controls.ILabel()
        Me.LblKProdeji = New Ixleza.Controls.ILabel()
        Me.Label5 = New Ixleza.Controls.ILabel()
        Me.LblDodavatel = New Ixleza.Controls.ILabel()
        Me.LblNazev = New Ixleza.Controls.ILabel()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.LblSkladCislo = New Ixleza.Controls.ILabel()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.UltraTabControl2 = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me.ASTZaloha_Fill_Panel = New System.Windows.Forms.Panel()
        Me._ASTZaloha_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ASTZaloha_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ASTZaloha_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ASTZaloha_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ASTZaloha_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.AstZalohy_Polozky1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(729, 364)
        '
        'AstZalohy_Polozky1
        '
        Me.AstZalohy_Polozky1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AstZalohy_Polozky1.Location = New System.Drawing.Point(0, 0)
        Me.AstZalohy_Polozky1.Name = "AstZalohy_Polozky1"
        Me.AstZalohy_Polozky1.Size = New System.Drawing.Size(729, 364)
        Me.AstZalohy_Polozky1.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.LblHodnota)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.LblZustatek)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.LblKVraceni)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.LblKProdeji)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.LblDodavatel)
        Me.Panel1.Controls.Add(Me.LblNazev)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.LblSkladCislo)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(755, 108)
        Me.Panel1.TabIndex = 1
        '
        'LblHodnota
        '
        Appearance17.TextHAlignAsString = "Right"
        Me.LblHodnota.Appearance = Appearance17
        Me.LblHodnota.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblHodnota.Location = New System.Drawing.Point(667, 70)
        Me.LblHodnota.Name = "LblHodnota"
        Me.LblHodnota.Size = New System.Drawing.Size(83, 20)
        Me.LblHodnota.TabIndex = 14
        Me.LblHodnota.Text = "Label5"
        '
        'Label8
        '
        Appearance18.TextHAlignAsString = "Right"
        Me.Label8.Appearance = Appearance18
        Me.Label8.Location = New System.Drawing.Point(542, 70)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(119, 20)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "Aktuální hodnota :"
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox1.Image = My.Resources.Resources.Folder_with_file_48
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(84, 108)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 12
        Me.PictureBox1.TabStop = False
        '
        'LblZustatek
        '
        Appearance25.TextHAlignAsString = "Right"
        Me.LblZustatek.Appearance = Appearance25
        Me.LblZustatek.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblZustatek.Location = New System.Drawing.Point(667, 50)
        Me.LblZustatek.Name = "LblZustatek"
        Me.LblZustatek.Size = New System.Drawing.Size(83, 20)
        Me.LblZustatek.TabIndex = 11
        Me.LblZustatek.Text = "Label5"
        '
        'Label2
        '
        Appearance26.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance26
        Me.Label2.Location = New System.Drawing.Point(542, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(119, 20)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Aktuální zůstatek :"
        '
        'LblKVraceni
        '
        Appearance27.TextHAlignAsString = "Right"
        Me.LblKVraceni.Appearance = Appearance27
        Me.LblKVraceni.Location = New System.Drawing.Point(667, 30)
        Me.LblKVraceni.Name = "LblKVraceni"
        Me.LblKVraceni.Size = New System.Drawing.Size(83, 20)
        Me.LblKVraceni.TabIndex = 9
        Me.LblKVraceni.Text = "Label5"
        '
        'Label7
        '
        Appearance28.TextHAlignAsString = "Right"
        Me.Label7.Appearance = Appearance28
        Me.Label7.Location = New System.Drawing.Point(542, 30)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(119, 20)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Množství k vrácení :"
        '
        'LblKProdeji
        '
        Appearance13.TextHAlignAsString = "Right"
        Me.LblKProdeji.Appearance = Appearance13
        Me.LblKProdeji.Location = New System.Drawing.Point(667, 10)
        Me.LblKProdeji.Name = "LblKProdeji"
        Me.LblKProdeji.Size = New System.Drawing.Size(83, 20)
        Me.LblKProdeji.TabIndex = 7
        Me.LblKProdeji.Text = "Label5"
        '
        'Label5
        '
        Appearance14.TextHAlignAsString = "Right"
        Me.Label5.Appearance = Appearance14
        Me.Label5.Location = New System.Drawing.Point(542, 10)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(119, 20)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Množství k prodeji :"
        '
        'LblDodavatel
        '
        Appearance19.TextHAlignAsString = "Left"
        Me.LblDodavatel.Appearance = Appearance19
        Me.LblDodavatel.Location = New System.Drawing.Point(163, 73)
        Me.LblDodavatel.Name = "LblDodavatel"
        Me.LblDodavatel.Size = New System.Drawing.Size(314, 20)
        Me.LblDodavatel.TabIndex = 5
        Me.LblDodavatel.Text = "Label5"
        '
        'LblNazev
        '
        Appearance20.TextHAlignAsString = "Left"
        Me.LblNazev.Appearance = Appearance20
        Me.LblNazev.Location = New System.Drawing.Point(163, 53)
        Me.LblNazev.Name = "LblNazev"
        Me.LblNazev.Size = New System.Drawing.Size(314, 20)
        Me.LblNazev.TabIndex = 4
        Me.LblNazev.Text = "Label5"
        '
        'Label4
        '
        Appearance1.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance1
        Me.Label4.Location = New System.Drawing.Point(80, 53)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(86, 20)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Název :"
        '
        'Label3
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance2
        Me.Label3.Location = New System.Drawing.Point(80, 73)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(86, 20)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Dodavatel :"
        '
        'LblSkladCislo
        '
        Appearance3.TextHAlignAsString = "Left"
        Me.LblSkladCislo.Appearance = Appearance3
        Me.LblSkladCislo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblSkladCislo.Location = New System.Drawing.Point(162, 3)
        Me.LblSkladCislo.Name = "LblSkladCislo"
        Me.LblSkladCislo.Size = New System.Drawing.Size(235, 30)
        Me.LblSkladCislo.TabIndex = 1
        Me.LblSkladCislo.Text = "Label2"
        '
        'Label1
        '
        Appearance4.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance4
        Me.Label1.Location = New System.Drawing.Point(80, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 30)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "AST položka :"
        '
        'UltraLabel4
        '
        Me.UltraLabel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel4.Location = New System.Drawing.Point(0, 108)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(755, 2)
        Me.UltraLabel4.TabIndex = 343
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(659, 11)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(88, 28)
        Me.BtnStorno.TabIndex = 345
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(565, 11)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(88, 28)
        Me.BtnOK.TabIndex = 344
        Me.BtnOK.Text = "Uložit"
        '
        'UltraTabControl2
        '
        Me.UltraTabControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabSharedControlsPage3)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl2.Location = New System.Drawing.Point(12, 116)
        Me.UltraTabControl2.Name = "UltraTabControl2"
        Me.UltraTabControl2.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl2.Size = New System.Drawing.Size(731, 385)
        Me.UltraTabControl2.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2007Ribbon
        Me.UltraTabControl2.TabIndex = 364
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Pohyby na kartě"
        Me.UltraTabControl2.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
        Me.UltraTabControl2.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio2005
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(729, 364)
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(691, 425)
        '
        'UltraTabSharedControlsPage3
        '
        Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(421, 203)
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(712, 416)
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.Controls.Add(Me.BtnOK)
        Me.Panel2.Controls.Add(Me.BtnStorno)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 507)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(755, 51)
        Me.Panel2.TabIndex = 365
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.Standard
        '
        'ASTZaloha_Fill_Panel
        '
        Me.ASTZaloha_Fill_Panel.Controls.Add(Me.Panel2)
        Me.ASTZaloha_Fill_Panel.Controls.Add(Me.UltraTabControl2)
        Me.ASTZaloha_Fill_Panel.Controls.Add(Me.UltraLabel4)
        Me.ASTZaloha_Fill_Panel.Controls.Add(Me.Panel1)
        Me.ASTZaloha_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.ASTZaloha_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ASTZaloha_Fill_Panel.Location = New System.Drawing.Point(4, 24)
        Me.ASTZaloha_Fill_Panel.Name = "ASTZaloha_Fill_Panel"
        Me.ASTZaloha_Fill_Panel.Size = New System.Drawing.Size(755, 558)
        Me.ASTZaloha_Fill_Panel.TabIndex = 0
        '
        '_ASTZaloha_Toolbars_Dock_Area_Left
        '
        Me._ASTZaloha_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ASTZaloha_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._ASTZaloha_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._ASTZaloha_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ASTZaloha_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._ASTZaloha_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._ASTZaloha_Toolbars_Dock_Area_Left.Name = "_ASTZaloha_Toolbars_Dock_Area_Left"
        Me._ASTZaloha_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 558)
        Me._ASTZaloha_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ASTZaloha_Toolbars_Dock_Area_Right
        '
        Me._ASTZaloha_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ASTZaloha_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._ASTZaloha_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._ASTZaloha_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ASTZaloha_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._ASTZaloha_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(759, 24)
        Me._ASTZaloha_Toolbars_Dock_Area_Right.Name = "_ASTZaloha_Toolbars_Dock_Area_Right"
        Me._ASTZaloha_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 558)
        Me._ASTZaloha_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ASTZaloha_Toolbars_Dock_Area_Top
        '
        Me._ASTZaloha_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ASTZaloha_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._ASTZaloha_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._ASTZaloha_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ASTZaloha_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._ASTZaloha_Toolbars_Dock_Area_Top.Name = "_ASTZaloha_Toolbars_Dock_Area_Top"
        Me._ASTZaloha_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(763, 24)
        Me._ASTZaloha_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ASTZaloha_Toolbars_Dock_Area_Bottom
        '
        Me._ASTZaloha_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ASTZaloha_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._ASTZaloha_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._ASTZaloha_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ASTZaloha_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._ASTZaloha_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 582)
        Me._ASTZaloha_Toolbars_Dock_Area_Bottom.Name = "_ASTZaloha_Toolbars_Dock_Area_Bottom"
        Me._ASTZaloha_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(763, 4)
        Me._ASTZaloha_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'ASTZaloha
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(763, 586)
        Me.Controls.Add(Me.ASTZaloha_Fill_Panel)
        Me.Controls.Add(Me._ASTZaloha_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._ASTZaloha_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._ASTZaloha_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._ASTZaloha_Toolbars_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "ASTZaloha"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Karta AST"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ASTZaloha_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents AstZalohy_Polozky1 As IxleZa.ASTZalohy.ASTZalohy_Polozky
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LblDodavatel As Ixleza.Controls.ILabel
    Friend WithEvents LblNazev As Ixleza.Controls.ILabel
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents LblSkladCislo As Ixleza.Controls.ILabel
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents LblKVraceni As Ixleza.Controls.ILabel
    Friend WithEvents Label7 As Ixleza.Controls.ILabel
    Friend WithEvents LblKProdeji As Ixleza.Controls.ILabel
    Friend WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents LblZustatek As Ixleza.Controls.ILabel
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraTabControl2 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage3 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage4 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents LblHodnota As Ixleza.Controls.ILabel
    Friend WithEvents Label8 As Ixleza.Controls.ILabel
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents ASTZaloha_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _ASTZaloha_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ASTZaloha_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ASTZaloha_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ASTZaloha_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
End Class
