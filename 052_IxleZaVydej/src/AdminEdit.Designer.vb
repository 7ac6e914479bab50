Partial Class AdminEdit
    Inherits Ixleza.Controls.IForm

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
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AdminEdit))
        Me.Label21 = New Ixleza.Controls.ILabel
        Me.TxtCislo = New Ixleza.Controls.ITextEditor
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.AX_Zakaznik2 = New Ixleza.Partneri.ctlPartner
        Me.Fr_Odberatel = New System.Windows.Forms.GroupBox
        Me.AX_Zakaznik1 = New Ixleza.Partneri.ctlPartner
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me.AdminEdit_Fill_Panel = New System.Windows.Forms.Panel
        Me._AdminEdit_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._AdminEdit_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._AdminEdit_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._AdminEdit_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        CType(Me.TxtCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.Fr_Odberatel.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AdminEdit_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label21
        '
        Appearance1.TextHAlignAsString = "Right"
        Me.Label21.Appearance = Appearance1
        Me.Label21.AutoTranslate = True
        Me.Label21.Location = New System.Drawing.Point(10, 226)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(112, 20)
        Me.Label21.TabIndex = 13
        Me.Label21.Tag = "<LS:4#>"
        Me.Label21.Text = "Číslo dokladu :"
        '
        'TxtCislo
        '
        Me.TxtCislo.AutoTranslate = True
        Me.TxtCislo.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.TxtCislo.Location = New System.Drawing.Point(124, 226)
        Me.TxtCislo.Multiline = True
        Me.TxtCislo.Name = "TxtCislo"
        Me.TxtCislo.Size = New System.Drawing.Size(258, 20)
        Me.TxtCislo.TabIndex = 277
        Me.TxtCislo.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.AX_Zakaznik2)
        Me.GroupBox2.Location = New System.Drawing.Point(386, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(374, 212)
        Me.GroupBox2.TabIndex = 283
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Tag = "<LS:3#>"
        Me.GroupBox2.Text = "Příjemce"
        '
        'AX_Zakaznik2
        '
        Me.AX_Zakaznik2.BackColor = System.Drawing.Color.Transparent
        Me.AX_Zakaznik2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AX_Zakaznik2.HledanyText = ""
        Me.AX_Zakaznik2.HoldSearchHistory = False
        Me.AX_Zakaznik2.IDKontakt = -1
        Me.AX_Zakaznik2.Location = New System.Drawing.Point(3, 16)
        Me.AX_Zakaznik2.Name = "AX_Zakaznik2"
        Me.AX_Zakaznik2.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.AX_Zakaznik2.Popisek_NazevFirmy = "Název :"
        Me.AX_Zakaznik2.Size = New System.Drawing.Size(368, 193)
        Me.AX_Zakaznik2.TabIndex = 15
        Me.AX_Zakaznik2.ToolsVisible = True
        Me.AX_Zakaznik2.ViewAddButton = True
        Me.AX_Zakaznik2.ViewAdresa = True
        Me.AX_Zakaznik2.ViewBankUcty = True
        Me.AX_Zakaznik2.ViewClearButton = True
        Me.AX_Zakaznik2.ViewDopravy = False
        Me.AX_Zakaznik2.ViewFormyUhrady = False
        Me.AX_Zakaznik2.ViewHledani = True
        Me.AX_Zakaznik2.ViewIcoDic = True
        Me.AX_Zakaznik2.ViewLokace = True
        Me.AX_Zakaznik2.ViewMena = False
        Me.AX_Zakaznik2.ViewMesto = True
        Me.AX_Zakaznik2.ViewNazev = True
        Me.AX_Zakaznik2.ViewPrijemce = False
        Me.AX_Zakaznik2.ViewProvozovny = True
        Me.AX_Zakaznik2.ViewStat = True
        Me.AX_Zakaznik2.ViewVystrahy = False
        Me.AX_Zakaznik2.ViewZkratka = True
        '
        'Fr_Odberatel
        '
        Me.Fr_Odberatel.Controls.Add(Me.AX_Zakaznik1)
        Me.Fr_Odberatel.Location = New System.Drawing.Point(8, 8)
        Me.Fr_Odberatel.Name = "Fr_Odberatel"
        Me.Fr_Odberatel.Size = New System.Drawing.Size(374, 212)
        Me.Fr_Odberatel.TabIndex = 282
        Me.Fr_Odberatel.TabStop = False
        Me.Fr_Odberatel.Tag = "<LS:2#>"
        Me.Fr_Odberatel.Text = "Odběratel"
        '
        'AX_Zakaznik1
        '
        Me.AX_Zakaznik1.BackColor = System.Drawing.Color.Transparent
        Me.AX_Zakaznik1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AX_Zakaznik1.HledanyText = ""
        Me.AX_Zakaznik1.HoldSearchHistory = False
        Me.AX_Zakaznik1.IDKontakt = -1
        Me.AX_Zakaznik1.Location = New System.Drawing.Point(3, 16)
        Me.AX_Zakaznik1.Name = "AX_Zakaznik1"
        Me.AX_Zakaznik1.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.AX_Zakaznik1.Popisek_NazevFirmy = "Název :"
        Me.AX_Zakaznik1.Size = New System.Drawing.Size(368, 193)
        Me.AX_Zakaznik1.TabIndex = 0
        Me.AX_Zakaznik1.ToolsVisible = True
        Me.AX_Zakaznik1.ViewAddButton = True
        Me.AX_Zakaznik1.ViewAdresa = True
        Me.AX_Zakaznik1.ViewBankUcty = True
        Me.AX_Zakaznik1.ViewClearButton = True
        Me.AX_Zakaznik1.ViewDopravy = False
        Me.AX_Zakaznik1.ViewFormyUhrady = False
        Me.AX_Zakaznik1.ViewHledani = True
        Me.AX_Zakaznik1.ViewIcoDic = True
        Me.AX_Zakaznik1.ViewLokace = True
        Me.AX_Zakaznik1.ViewMena = False
        Me.AX_Zakaznik1.ViewMesto = True
        Me.AX_Zakaznik1.ViewNazev = True
        Me.AX_Zakaznik1.ViewPrijemce = False
        Me.AX_Zakaznik1.ViewProvozovny = True
        Me.AX_Zakaznik1.ViewStat = True
        Me.AX_Zakaznik1.ViewVystrahy = False
        Me.AX_Zakaznik1.ViewZkratka = True
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance2
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(575, 222)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(88, 28)
        Me.BtnOK.TabIndex = 284
        Me.BtnOK.Tag = "<LS:5#>"
        Me.BtnOK.Text = "Uložit"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(671, 222)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(88, 28)
        Me.BtnStorno.TabIndex = 285
        Me.BtnStorno.Tag = "<LS:6#>"
        Me.BtnStorno.Text = "Storno"
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedSizable
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        '
        'AdminEdit_Fill_Panel
        '
        Me.AdminEdit_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.AdminEdit_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.AdminEdit_Fill_Panel.Controls.Add(Me.GroupBox2)
        Me.AdminEdit_Fill_Panel.Controls.Add(Me.Fr_Odberatel)
        Me.AdminEdit_Fill_Panel.Controls.Add(Me.Label21)
        Me.AdminEdit_Fill_Panel.Controls.Add(Me.TxtCislo)
        Me.AdminEdit_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.AdminEdit_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AdminEdit_Fill_Panel.Location = New System.Drawing.Point(4, 27)
        Me.AdminEdit_Fill_Panel.Name = "AdminEdit_Fill_Panel"
        Me.AdminEdit_Fill_Panel.Size = New System.Drawing.Size(771, 264)
        Me.AdminEdit_Fill_Panel.TabIndex = 0
        '
        '_AdminEdit_Toolbars_Dock_Area_Left
        '
        Me._AdminEdit_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._AdminEdit_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._AdminEdit_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._AdminEdit_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._AdminEdit_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._AdminEdit_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 27)
        Me._AdminEdit_Toolbars_Dock_Area_Left.Name = "_AdminEdit_Toolbars_Dock_Area_Left"
        Me._AdminEdit_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 264)
        Me._AdminEdit_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_AdminEdit_Toolbars_Dock_Area_Right
        '
        Me._AdminEdit_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._AdminEdit_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._AdminEdit_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._AdminEdit_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._AdminEdit_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._AdminEdit_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(775, 27)
        Me._AdminEdit_Toolbars_Dock_Area_Right.Name = "_AdminEdit_Toolbars_Dock_Area_Right"
        Me._AdminEdit_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 264)
        Me._AdminEdit_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_AdminEdit_Toolbars_Dock_Area_Top
        '
        Me._AdminEdit_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._AdminEdit_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._AdminEdit_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._AdminEdit_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._AdminEdit_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._AdminEdit_Toolbars_Dock_Area_Top.Name = "_AdminEdit_Toolbars_Dock_Area_Top"
        Me._AdminEdit_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(779, 27)
        Me._AdminEdit_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_AdminEdit_Toolbars_Dock_Area_Bottom
        '
        Me._AdminEdit_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._AdminEdit_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._AdminEdit_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._AdminEdit_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._AdminEdit_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._AdminEdit_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 291)
        Me._AdminEdit_Toolbars_Dock_Area_Bottom.Name = "_AdminEdit_Toolbars_Dock_Area_Bottom"
        Me._AdminEdit_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(779, 4)
        Me._AdminEdit_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'AdminEdit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(779, 295)
        Me.Controls.Add(Me.AdminEdit_Fill_Panel)
        Me.Controls.Add(Me._AdminEdit_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._AdminEdit_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._AdminEdit_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._AdminEdit_Toolbars_Dock_Area_Top)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "AdminEdit"
        Me.Tag = ""
        Me.Text = "Editace dokladu - Administrátorský přístup"
        CType(Me.TxtCislo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.Fr_Odberatel.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AdminEdit_Fill_Panel.ResumeLayout(False)
        Me.AdminEdit_Fill_Panel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label21 As Ixleza.Controls.ILabel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents AX_Zakaznik2 As Ixleza.Partneri.ctlPartner
    Friend WithEvents Fr_Odberatel As System.Windows.Forms.GroupBox
    Friend WithEvents AX_Zakaznik1 As Ixleza.Partneri.ctlPartner
    Friend WithEvents TxtCislo As Ixleza.Controls.ITextEditor
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents AdminEdit_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _AdminEdit_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _AdminEdit_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _AdminEdit_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _AdminEdit_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
End Class
