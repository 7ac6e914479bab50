<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Add_PolozkaDPH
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
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.AX_Doklad1 = New Core.AX_Doklad()
        Me.Label25 = New Ixleza.Controls.ILabel()
        Me.DT_Operace = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.BtnCancel = New Ixleza.Controls.IStandardButton()
        Me.CboSazba = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.nmZaklad = New Ixleza.Controls.ITextEditor()
        Me.LBlMena = New Ixleza.Controls.ILabel()
        Me.cboCleneni = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.nmDan = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.AxCaption1 = New Core.AXCaption()
        Me.InboxControlStyler1 = New Infragistics.Win.AppStyling.Runtime.InboxControlStyler(Me.components)
        Me.Add_PolozkaDPH_Fill_Panel = New System.Windows.Forms.Panel()
        Me.cboRadek = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel5 = New Ixleza.Controls.ILabel()
        Me._Add_PolozkaDPH_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._Add_PolozkaDPH_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Add_PolozkaDPH_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Add_PolozkaDPH_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        CType(Me.DT_Operace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboSazba, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmZaklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCleneni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmDan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Add_PolozkaDPH_Fill_Panel.SuspendLayout()
        CType(Me.cboRadek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AX_Doklad1
        '
        Me.AX_Doklad1.BackColor = System.Drawing.Color.Transparent
        Me.AX_Doklad1.BackColor_Label = System.Drawing.Color.White
        Me.AX_Doklad1.ForeColor_Label = System.Drawing.SystemColors.ControlText
        Me.AX_Doklad1.Format = Core.AX_Doklad.AXFormat.Double
        Me.AX_Doklad1.IDDoklad = -1
        Me.AX_Doklad1.IDKontakt = -1
        Me.AX_Doklad1.IsReadOnly = False
        Me.AX_Doklad1.Location = New System.Drawing.Point(234, 244)
        Me.AX_Doklad1.Name = "AX_Doklad1"
        Me.AX_Doklad1.Size = New System.Drawing.Size(455, 26)
        Me.AX_Doklad1.TabIndex = 299
        Me.AX_Doklad1.VeiwPrijateDoklady = True
        Me.AX_Doklad1.View_ClearButton = True
        Me.AX_Doklad1.View_EditButton = True
        Me.AX_Doklad1.View_GetButton = True
        Me.AX_Doklad1.View_StavUhrady = True
        Me.AX_Doklad1.ViewFactoring = True
        Me.AX_Doklad1.ViewInterniDoklady = True
        Me.AX_Doklad1.ViewPrijateDodaciListy = CType(-1, Core.GrmGetDoklady.ZobrazeniDodacichListu)
        Me.AX_Doklad1.ViewStavUhrady = CType(-1, Core.NETCore.Doklady.Vydane.Enums.StavUhrady)
        Me.AX_Doklad1.ViewVydaneDoklady = True
        Me.AX_Doklad1.ViewZapocty = True
        '
        'Label25
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.Label25.Appearance = Appearance2
        Me.Label25.AutoTranslate = True
        Me.Label25.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(12, 91)
        Me.Label25.Name = "Label25"
        Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label25.Size = New System.Drawing.Size(221, 18)
        Me.Label25.TabIndex = 359
        Me.Label25.Tag = "<LS:74#>"
        Me.Label25.Text = "Datum účetní operace :"
        '
        'DT_Operace
        '
        Me.DT_Operace.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_Operace.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.DT_Operace.DateButtons.Add(DateButton1)
        Me.DT_Operace.Location = New System.Drawing.Point(234, 91)
        Me.DT_Operace.Name = "DT_Operace"
        Me.DT_Operace.NonAutoSizeHeight = 23
        Me.DT_Operace.Size = New System.Drawing.Size(90, 21)
        Me.DT_Operace.TabIndex = 360
        Me.DT_Operace.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.DT_Operace.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.AutoTranslate = True
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(642, 294)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.ShowOutline = False
        Me.BtnCancel.Size = New System.Drawing.Size(82, 28)
        Me.BtnCancel.TabIndex = 357
        Me.BtnCancel.Tag = "<LS:82#>"
        Me.BtnCancel.Text = "Zavřít"
        '
        'CboSazba
        '
        Me.CboSazba.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboSazba.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.CboSazba.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboSazba.Location = New System.Drawing.Point(234, 118)
        Me.CboSazba.Name = "CboSazba"
        Me.CboSazba.Size = New System.Drawing.Size(219, 19)
        Me.CboSazba.TabIndex = 358
        Me.CboSazba.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(556, 294)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(82, 28)
        Me.BtnOK.TabIndex = 355
        Me.BtnOK.Tag = "<LS:81#>"
        Me.BtnOK.Text = "Uložit"
        '
        'Label4
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance3
        Me.Label4.AutoTranslate = True
        Me.Label4.Location = New System.Drawing.Point(13, 117)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(219, 20)
        Me.Label4.TabIndex = 356
        Me.Label4.Tag = "<LS:75#>"
        Me.Label4.Text = "Sazba DPH :"
        '
        'Label3
        '
        Appearance4.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance4
        Me.Label3.AutoTranslate = True
        Me.Label3.Location = New System.Drawing.Point(87, 193)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(145, 20)
        Me.Label3.TabIndex = 352
        Me.Label3.Tag = "<LS:78#>"
        Me.Label3.Text = "Základ DPH :"
        '
        'nmZaklad
        '
        Appearance5.TextHAlignAsString = "Right"
        Me.nmZaklad.Appearance = Appearance5
        Me.nmZaklad.AutoTranslate = True
        Me.nmZaklad.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmZaklad.Location = New System.Drawing.Point(234, 193)
        Me.nmZaklad.Name = "nmZaklad"
        Me.nmZaklad.Size = New System.Drawing.Size(90, 19)
        Me.nmZaklad.TabIndex = 353
        Me.nmZaklad.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LBlMena
        '
        Appearance6.TextHAlignAsString = "Center"
        Me.LBlMena.Appearance = Appearance6
        Me.LBlMena.AutoTranslate = True
        Me.LBlMena.Location = New System.Drawing.Point(327, 193)
        Me.LBlMena.Name = "LBlMena"
        Me.LBlMena.Size = New System.Drawing.Size(38, 20)
        Me.LBlMena.TabIndex = 354
        Me.LBlMena.Text = "---"
        '
        'cboCleneni
        '
        Me.cboCleneni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboCleneni.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.cboCleneni.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboCleneni.Location = New System.Drawing.Point(234, 143)
        Me.cboCleneni.Name = "cboCleneni"
        Me.cboCleneni.Size = New System.Drawing.Size(455, 19)
        Me.cboCleneni.TabIndex = 368
        Me.cboCleneni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel1
        '
        Appearance7.TextHAlignAsString = "Right"
        Me.UltraLabel1.Appearance = Appearance7
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.Location = New System.Drawing.Point(13, 142)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(219, 20)
        Me.UltraLabel1.TabIndex = 367
        Me.UltraLabel1.Tag = "<LS:76#>"
        Me.UltraLabel1.Text = "Členění DPH :"
        '
        'UltraLabel2
        '
        Appearance8.TextHAlignAsString = "Right"
        Me.UltraLabel2.Appearance = Appearance8
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.Location = New System.Drawing.Point(87, 218)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(145, 20)
        Me.UltraLabel2.TabIndex = 369
        Me.UltraLabel2.Tag = "<LS:79#>"
        Me.UltraLabel2.Text = "DPH :"
        '
        'nmDan
        '
        Appearance11.TextHAlignAsString = "Right"
        Me.nmDan.Appearance = Appearance11
        Me.nmDan.AutoTranslate = True
        Me.nmDan.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmDan.Location = New System.Drawing.Point(234, 218)
        Me.nmDan.Name = "nmDan"
        Me.nmDan.Size = New System.Drawing.Size(90, 19)
        Me.nmDan.TabIndex = 370
        Me.nmDan.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel3
        '
        Appearance1.TextHAlignAsString = "Center"
        Me.UltraLabel3.Appearance = Appearance1
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.Location = New System.Drawing.Point(327, 218)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(38, 20)
        Me.UltraLabel3.TabIndex = 371
        Me.UltraLabel3.Text = "---"
        '
        'UltraLabel4
        '
        Appearance9.TextHAlignAsString = "Right"
        Me.UltraLabel4.Appearance = Appearance9
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.Location = New System.Drawing.Point(87, 246)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(145, 20)
        Me.UltraLabel4.TabIndex = 372
        Me.UltraLabel4.Tag = "<LS:80#>"
        Me.UltraLabel4.Text = "Vazba na doklad :"
        '
        'AxCaption1
        '
        Me.AxCaption1.BackColor = System.Drawing.Color.White
        Me.AxCaption1.Caption = "Záznam DPH"
        Me.AxCaption1.Description = "Záznam DPH"
        Me.AxCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.AxCaption1.Image = My.Resources.Resources.Tool_48
        Me.AxCaption1.Location = New System.Drawing.Point(0, 0)
        Me.AxCaption1.Name = "AxCaption1"
        Me.AxCaption1.Size = New System.Drawing.Size(731, 60)
        Me.AxCaption1.TabIndex = 373
        '
        'Add_PolozkaDPH_Fill_Panel
        '
        Me.Add_PolozkaDPH_Fill_Panel.Controls.Add(Me.cboRadek)
        Me.Add_PolozkaDPH_Fill_Panel.Controls.Add(Me.UltraLabel5)
        Me.Add_PolozkaDPH_Fill_Panel.Controls.Add(Me.AxCaption1)
        Me.Add_PolozkaDPH_Fill_Panel.Controls.Add(Me.UltraLabel4)
        Me.Add_PolozkaDPH_Fill_Panel.Controls.Add(Me.AX_Doklad1)
        Me.Add_PolozkaDPH_Fill_Panel.Controls.Add(Me.UltraLabel2)
        Me.Add_PolozkaDPH_Fill_Panel.Controls.Add(Me.nmDan)
        Me.Add_PolozkaDPH_Fill_Panel.Controls.Add(Me.UltraLabel3)
        Me.Add_PolozkaDPH_Fill_Panel.Controls.Add(Me.cboCleneni)
        Me.Add_PolozkaDPH_Fill_Panel.Controls.Add(Me.UltraLabel1)
        Me.Add_PolozkaDPH_Fill_Panel.Controls.Add(Me.Label25)
        Me.Add_PolozkaDPH_Fill_Panel.Controls.Add(Me.DT_Operace)
        Me.Add_PolozkaDPH_Fill_Panel.Controls.Add(Me.BtnCancel)
        Me.Add_PolozkaDPH_Fill_Panel.Controls.Add(Me.CboSazba)
        Me.Add_PolozkaDPH_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.Add_PolozkaDPH_Fill_Panel.Controls.Add(Me.Label4)
        Me.Add_PolozkaDPH_Fill_Panel.Controls.Add(Me.Label3)
        Me.Add_PolozkaDPH_Fill_Panel.Controls.Add(Me.nmZaklad)
        Me.Add_PolozkaDPH_Fill_Panel.Controls.Add(Me.LBlMena)
        Me.Add_PolozkaDPH_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Add_PolozkaDPH_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Add_PolozkaDPH_Fill_Panel.Location = New System.Drawing.Point(4, 27)
        Me.Add_PolozkaDPH_Fill_Panel.Name = "Add_PolozkaDPH_Fill_Panel"
        Me.Add_PolozkaDPH_Fill_Panel.Size = New System.Drawing.Size(731, 329)
        InboxControlStyler1.SetStyleSettings(Me.Add_PolozkaDPH_Fill_Panel, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Add_PolozkaDPH_Fill_Panel.TabIndex = 0
        '
        'cboRadek
        '
        Me.cboRadek.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboRadek.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.cboRadek.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboRadek.Location = New System.Drawing.Point(234, 168)
        Me.cboRadek.Name = "cboRadek"
        Me.cboRadek.Size = New System.Drawing.Size(90, 19)
        Me.cboRadek.TabIndex = 375
        Me.cboRadek.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel5
        '
        Appearance10.TextHAlignAsString = "Right"
        Me.UltraLabel5.Appearance = Appearance10
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.Location = New System.Drawing.Point(13, 167)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(219, 20)
        Me.UltraLabel5.TabIndex = 374
        Me.UltraLabel5.Tag = "<LS:77#>"
        Me.UltraLabel5.Text = "Řádek přiznání :"
        '
        '_Add_PolozkaDPH_Toolbars_Dock_Area_Left
        '
        Me._Add_PolozkaDPH_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Add_PolozkaDPH_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Add_PolozkaDPH_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Add_PolozkaDPH_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Add_PolozkaDPH_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._Add_PolozkaDPH_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 27)
        Me._Add_PolozkaDPH_Toolbars_Dock_Area_Left.Name = "_Add_PolozkaDPH_Toolbars_Dock_Area_Left"
        Me._Add_PolozkaDPH_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 329)
        Me._Add_PolozkaDPH_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedSizable
        '
        '_Add_PolozkaDPH_Toolbars_Dock_Area_Right
        '
        Me._Add_PolozkaDPH_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Add_PolozkaDPH_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Add_PolozkaDPH_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Add_PolozkaDPH_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Add_PolozkaDPH_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._Add_PolozkaDPH_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(735, 27)
        Me._Add_PolozkaDPH_Toolbars_Dock_Area_Right.Name = "_Add_PolozkaDPH_Toolbars_Dock_Area_Right"
        Me._Add_PolozkaDPH_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 329)
        Me._Add_PolozkaDPH_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Add_PolozkaDPH_Toolbars_Dock_Area_Top
        '
        Me._Add_PolozkaDPH_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Add_PolozkaDPH_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Add_PolozkaDPH_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Add_PolozkaDPH_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Add_PolozkaDPH_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Add_PolozkaDPH_Toolbars_Dock_Area_Top.Name = "_Add_PolozkaDPH_Toolbars_Dock_Area_Top"
        Me._Add_PolozkaDPH_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(739, 27)
        Me._Add_PolozkaDPH_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Add_PolozkaDPH_Toolbars_Dock_Area_Bottom
        '
        Me._Add_PolozkaDPH_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Add_PolozkaDPH_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Add_PolozkaDPH_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Add_PolozkaDPH_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Add_PolozkaDPH_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._Add_PolozkaDPH_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 356)
        Me._Add_PolozkaDPH_Toolbars_Dock_Area_Bottom.Name = "_Add_PolozkaDPH_Toolbars_Dock_Area_Bottom"
        Me._Add_PolozkaDPH_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(739, 4)
        Me._Add_PolozkaDPH_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'Add_PolozkaDPH
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(739, 360)
        Me.Controls.Add(Me.Add_PolozkaDPH_Fill_Panel)
        Me.Controls.Add(Me._Add_PolozkaDPH_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Add_PolozkaDPH_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Add_PolozkaDPH_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._Add_PolozkaDPH_Toolbars_Dock_Area_Top)
        Me.Name = "Add_PolozkaDPH"
        InboxControlStyler1.SetStyleSettings(Me, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Tag = "<LS:73#>"
        Me.Text = "Záznam DPH"
        CType(Me.DT_Operace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboSazba, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmZaklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCleneni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmDan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Add_PolozkaDPH_Fill_Panel.ResumeLayout(False)
        Me.Add_PolozkaDPH_Fill_Panel.PerformLayout()
        CType(Me.cboRadek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents AX_Doklad1 As Core.AX_Doklad
    Public WithEvents Label25 As Ixleza.Controls.ILabel
    Public WithEvents DT_Operace As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents BtnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents CboSazba As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents nmZaklad As Ixleza.Controls.ITextEditor
    Friend WithEvents LBlMena As Ixleza.Controls.ILabel
    Friend WithEvents cboCleneni As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents nmDan As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents AxCaption1 As Core.AXCaption
    Friend WithEvents InboxControlStyler1 As Infragistics.Win.AppStyling.Runtime.InboxControlStyler
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents Add_PolozkaDPH_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _Add_PolozkaDPH_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Add_PolozkaDPH_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Add_PolozkaDPH_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Add_PolozkaDPH_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents cboRadek As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
End Class
