Partial Class FrmPohyb
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents FrmPohyb_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _FrmPohyb_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmPohyb_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmPohyb_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmPohyb_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents AX_DokladLikvidace1 As AX_DokladLikvidace
    Friend WithEvents BtnCisSkupina As Ixleza.Controls.IStandardButton
    Friend WithEvents nm_Castka As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents Label13 As Ixleza.Controls.ILabel
    Friend WithEvents Label7 As Ixleza.Controls.ILabel
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents DT_Od As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents Label9 As Ixleza.Controls.ILabel
    Friend WithEvents AX_Doklad1 As Core.AX_Doklad
    Friend WithEvents Label6 As Ixleza.Controls.ILabel
    Public WithEvents CboDruh As Infragistics.Win.UltraWinEditors.UltraComboEditor
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPohyb))
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor()
        Me.Label13 = New Ixleza.Controls.ILabel()
        Me.CboDruh = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.DT_Od = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.Label7 = New Ixleza.Controls.ILabel()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.Label9 = New Ixleza.Controls.ILabel()
        Me.Label6 = New Ixleza.Controls.ILabel()
        Me.FrmPohyb_Fill_Panel = New System.Windows.Forms.Panel()
        Me.nm_Castka = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.BtnCisSkupina = New Ixleza.Controls.IStandardButton()
        Me.AX_DokladLikvidace1 = New AX_DokladLikvidace()
        Me.AX_Doklad1 = New Core.AX_Doklad()
        Me._FrmPohyb_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._FrmPohyb_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmPohyb_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmPohyb_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDruh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Od, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmPohyb_Fill_Panel.SuspendLayout()
        CType(Me.nm_Castka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.Location = New System.Drawing.Point(446, 203)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(82, 28)
        Me.BtnStorno.TabIndex = 272
        Me.BtnStorno.Tag = "<LS:55#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.Location = New System.Drawing.Point(364, 203)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(80, 28)
        Me.BtnOK.TabIndex = 271
        Me.BtnOK.Tag = "<LS:54#>"
        Me.BtnOK.Text = "Uložit"
        '
        'TxtPoznamka
        '
        Me.TxtPoznamka.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.TxtPoznamka.Location = New System.Drawing.Point(144, 118)
        Me.TxtPoznamka.Multiline = True
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(334, 64)
        Me.TxtPoznamka.TabIndex = 275
        '
        'Label13
        '
        Appearance1.TextHAlignAsString = "Right"
        Me.Label13.Appearance = Appearance1
        Me.Label13.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(28, 118)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(114, 20)
        Me.Label13.TabIndex = 280
        Me.Label13.Tag = "<LS:53#>"
        Me.Label13.Text = "Poznámka :"
        '
        'CboDruh
        '
        Me.CboDruh.AutoSize = False
        Me.CboDruh.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.CboDruh.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.CboDruh.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboDruh.Location = New System.Drawing.Point(126, 12)
        Me.CboDruh.Name = "CboDruh"
        Me.CboDruh.Size = New System.Drawing.Size(334, 20)
        Me.CboDruh.TabIndex = 273
        '
        'DT_Od
        '
        Me.DT_Od.BackColor = System.Drawing.SystemColors.Window
        Me.DT_Od.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.DT_Od.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.DT_Od.DateButtons.Add(DateButton1)
        Me.DT_Od.Location = New System.Drawing.Point(126, 36)
        Me.DT_Od.Name = "DT_Od"
        Me.DT_Od.NonAutoSizeHeight = 23
        Me.DT_Od.Size = New System.Drawing.Size(144, 21)
        Me.DT_Od.TabIndex = 277
        Me.DT_Od.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'Label7
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.Label7.Appearance = Appearance2
        Me.Label7.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(10, 12)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(114, 20)
        Me.Label7.TabIndex = 276
        Me.Label7.Tag = "<LS:49#>"
        Me.Label7.Text = "Druh pohybu :"
        '
        'Label4
        '
        Appearance4.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance4
        Me.Label4.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(10, 36)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(114, 20)
        Me.Label4.TabIndex = 274
        Me.Label4.Tag = "<LS:50#>"
        Me.Label4.Text = "Datum :"
        '
        'Label9
        '
        Appearance5.TextHAlignAsString = "Right"
        Me.Label9.Appearance = Appearance5
        Me.Label9.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(16, 64)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(132, 22)
        Me.Label9.TabIndex = 285
        Me.Label9.Tag = "<LS:51#>"
        Me.Label9.Text = "Na základě dokladu :"
        '
        'Label6
        '
        Appearance7.TextHAlignAsString = "Right"
        Me.Label6.Appearance = Appearance7
        Me.Label6.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(16, 90)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(132, 18)
        Me.Label6.TabIndex = 283
        Me.Label6.Tag = "<LS:52#>"
        Me.Label6.Text = "Částka :"
        '
        'FrmPohyb_Fill_Panel
        '
        Me.FrmPohyb_Fill_Panel.Controls.Add(Me.nm_Castka)
        Me.FrmPohyb_Fill_Panel.Controls.Add(Me.BtnCisSkupina)
        Me.FrmPohyb_Fill_Panel.Controls.Add(Me.AX_DokladLikvidace1)
        Me.FrmPohyb_Fill_Panel.Controls.Add(Me.Label9)
        Me.FrmPohyb_Fill_Panel.Controls.Add(Me.AX_Doklad1)
        Me.FrmPohyb_Fill_Panel.Controls.Add(Me.Label6)
        Me.FrmPohyb_Fill_Panel.Controls.Add(Me.TxtPoznamka)
        Me.FrmPohyb_Fill_Panel.Controls.Add(Me.Label13)
        Me.FrmPohyb_Fill_Panel.Controls.Add(Me.CboDruh)
        Me.FrmPohyb_Fill_Panel.Controls.Add(Me.DT_Od)
        Me.FrmPohyb_Fill_Panel.Controls.Add(Me.Label7)
        Me.FrmPohyb_Fill_Panel.Controls.Add(Me.Label4)
        Me.FrmPohyb_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.FrmPohyb_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.FrmPohyb_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmPohyb_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmPohyb_Fill_Panel.Location = New System.Drawing.Point(4, 24)
        Me.FrmPohyb_Fill_Panel.Name = "FrmPohyb_Fill_Panel"
        Me.FrmPohyb_Fill_Panel.Size = New System.Drawing.Size(534, 237)
        Me.FrmPohyb_Fill_Panel.TabIndex = 0
        '
        'nm_Castka
        '
        Me.nm_Castka.FormatString = "#0.00"
        Me.nm_Castka.Location = New System.Drawing.Point(150, 88)
        Me.nm_Castka.Name = "nm_Castka"
        Me.nm_Castka.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Castka.Size = New System.Drawing.Size(100, 21)
        Me.nm_Castka.TabIndex = 288
        '
        'BtnCisSkupina
        '
        Appearance31.Image = CType(resources.GetObject("Appearance31.Image"), Object)
        Me.BtnCisSkupina.Appearance = Appearance31
        Me.BtnCisSkupina.ForeColor = System.Drawing.Color.Black
        Me.BtnCisSkupina.Location = New System.Drawing.Point(466, 13)
        Me.BtnCisSkupina.Name = "BtnCisSkupina"
        Me.BtnCisSkupina.Size = New System.Drawing.Size(21, 19)
        Me.BtnCisSkupina.TabIndex = 107
        Me.BtnCisSkupina.TabStop = False
        '
        'AX_DokladLikvidace1
        '
        Me.AX_DokladLikvidace1.BackColor_Label = System.Drawing.Color.White
        Me.AX_DokladLikvidace1.ForeColor_Label = System.Drawing.SystemColors.ControlText
        Me.AX_DokladLikvidace1.IDDoklad = -1
        Me.AX_DokladLikvidace1.IDKontakt = -1
        Me.AX_DokladLikvidace1.IsReadOnly = False
        Me.AX_DokladLikvidace1.Location = New System.Drawing.Point(150, 64)
        Me.AX_DokladLikvidace1.Name = "AX_DokladLikvidace1"
        Me.AX_DokladLikvidace1.Size = New System.Drawing.Size(310, 22)
        Me.AX_DokladLikvidace1.TabIndex = 287
        Me.AX_DokladLikvidace1.VeiwPrijateDoklady = False
        Me.AX_DokladLikvidace1.View_ClearButton = False
        Me.AX_DokladLikvidace1.View_EditButton = True
        Me.AX_DokladLikvidace1.View_GetButton = False
        Me.AX_DokladLikvidace1.ViewFactoring = False
        Me.AX_DokladLikvidace1.ViewInterniDoklady = False
        Me.AX_DokladLikvidace1.ViewVydaneDoklady = False
        Me.AX_DokladLikvidace1.ViewZapocty = False
        '
        'AX_Doklad1
        '
        Me.AX_Doklad1.BackColor_Label = System.Drawing.Color.White
        Me.AX_Doklad1.ForeColor_Label = System.Drawing.SystemColors.ControlText
        Me.AX_Doklad1.Format = Core.AX_Doklad.AXFormat.u
        Me.AX_Doklad1.IDDoklad = -1
        Me.AX_Doklad1.IDKontakt = -1
        Me.AX_Doklad1.IsReadOnly = False
        Me.AX_Doklad1.Location = New System.Drawing.Point(150, 64)
        Me.AX_Doklad1.Name = "AX_Doklad1"
        Me.AX_Doklad1.Size = New System.Drawing.Size(310, 22)
        Me.AX_Doklad1.TabIndex = 284
        Me.AX_Doklad1.VeiwPrijateDoklady = True
        Me.AX_Doklad1.View_ClearButton = True
        Me.AX_Doklad1.View_EditButton = True
        Me.AX_Doklad1.View_GetButton = True
        Me.AX_Doklad1.ViewFactoring = True
        Me.AX_Doklad1.ViewInterniDoklady = True
        Me.AX_Doklad1.ViewStavUhrady = CType(-1, Core.NETCore.Doklady.Vydane.Enums.StavUhrady)
        Me.AX_Doklad1.ViewVydaneDoklady = True
        Me.AX_Doklad1.ViewZapocty = True
        '
        '_FrmPohyb_Toolbars_Dock_Area_Left
        '
        Me._FrmPohyb_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmPohyb_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmPohyb_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmPohyb_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmPohyb_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._FrmPohyb_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._FrmPohyb_Toolbars_Dock_Area_Left.Name = "_FrmPohyb_Toolbars_Dock_Area_Left"
        Me._FrmPohyb_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 237)
        Me._FrmPohyb_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = CType(2, Infragistics.Win.UltraWinToolbars.FormDisplayStyle)
        '
        '_FrmPohyb_Toolbars_Dock_Area_Right
        '
        Me._FrmPohyb_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmPohyb_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmPohyb_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmPohyb_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmPohyb_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._FrmPohyb_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(538, 24)
        Me._FrmPohyb_Toolbars_Dock_Area_Right.Name = "_FrmPohyb_Toolbars_Dock_Area_Right"
        Me._FrmPohyb_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 237)
        Me._FrmPohyb_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmPohyb_Toolbars_Dock_Area_Top
        '
        Me._FrmPohyb_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmPohyb_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmPohyb_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmPohyb_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmPohyb_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmPohyb_Toolbars_Dock_Area_Top.Name = "_FrmPohyb_Toolbars_Dock_Area_Top"
        Me._FrmPohyb_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(542, 24)
        Me._FrmPohyb_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmPohyb_Toolbars_Dock_Area_Bottom
        '
        Me._FrmPohyb_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmPohyb_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmPohyb_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmPohyb_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmPohyb_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._FrmPohyb_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 261)
        Me._FrmPohyb_Toolbars_Dock_Area_Bottom.Name = "_FrmPohyb_Toolbars_Dock_Area_Bottom"
        Me._FrmPohyb_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(542, 4)
        Me._FrmPohyb_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'FrmPohyb
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(542, 265)
        Me.Controls.Add(Me.FrmPohyb_Fill_Panel)
        Me.Controls.Add(Me._FrmPohyb_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmPohyb_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmPohyb_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._FrmPohyb_Toolbars_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmPohyb"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:48#>"
        Me.Text = "Pohyb na kartě majetku"
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDruh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Od, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmPohyb_Fill_Panel.ResumeLayout(False)
        Me.FrmPohyb_Fill_Panel.PerformLayout()
        CType(Me.nm_Castka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
