<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Add_ZalohaDPHDoklad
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
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim DateButton2 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Add_ZalohaDPHDoklad))
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.DDZaloha_Zaklad_Zakladni = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.DDZaloha_Celkem_Zakladni = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.DDZaloha_DPH_Zakladni = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label33 = New Ixleza.Controls.ILabel()
        Me.DDZaloha_Zaklad_Snizena = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label32 = New Ixleza.Controls.ILabel()
        Me.Label31 = New Ixleza.Controls.ILabel()
        Me.DDZaloha_Datum = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.DDZaloha_Zaklad_Osvobozena = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.DDZaloha_Celkem_Snizena = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.DDZaloha_Cislo = New Ixleza.Controls.ITextEditor()
        Me.Label29 = New Ixleza.Controls.ILabel()
        Me.Label18 = New Ixleza.Controls.ILabel()
        Me.Label21 = New Ixleza.Controls.ILabel()
        Me.Label25 = New Ixleza.Controls.ILabel()
        Me.DDZaloha_DPH_Snizena = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label19 = New Ixleza.Controls.ILabel()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me.Add_ZalohaDPHDoklad_Fill_Panel = New System.Windows.Forms.Panel()
        Me._Add_ZalohaDPHDoklad_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Add_ZalohaDPHDoklad_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Add_ZalohaDPHDoklad_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Add_ZalohaDPHDoklad_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        CType(Me.DDZaloha_Zaklad_Zakladni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DDZaloha_Celkem_Zakladni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DDZaloha_DPH_Zakladni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DDZaloha_Zaklad_Snizena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DDZaloha_Datum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DDZaloha_Zaklad_Osvobozena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DDZaloha_Celkem_Snizena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DDZaloha_Cislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DDZaloha_DPH_Snizena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Add_ZalohaDPHDoklad_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'DDZaloha_Zaklad_Zakladni
        '
        Me.DDZaloha_Zaklad_Zakladni.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.DDZaloha_Zaklad_Zakladni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DDZaloha_Zaklad_Zakladni.FormatString = "# ### ##0.00"
        Me.DDZaloha_Zaklad_Zakladni.Location = New System.Drawing.Point(159, 134)
        Me.DDZaloha_Zaklad_Zakladni.Name = "DDZaloha_Zaklad_Zakladni"
        Me.DDZaloha_Zaklad_Zakladni.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.DDZaloha_Zaklad_Zakladni.Size = New System.Drawing.Size(90, 19)
        Me.DDZaloha_Zaklad_Zakladni.TabIndex = 321
        Me.DDZaloha_Zaklad_Zakladni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'DDZaloha_Celkem_Zakladni
        '
        Me.DDZaloha_Celkem_Zakladni.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.DDZaloha_Celkem_Zakladni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DDZaloha_Celkem_Zakladni.FormatString = "# ### ##0.00"
        Me.DDZaloha_Celkem_Zakladni.Location = New System.Drawing.Point(343, 134)
        Me.DDZaloha_Celkem_Zakladni.Name = "DDZaloha_Celkem_Zakladni"
        Me.DDZaloha_Celkem_Zakladni.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.DDZaloha_Celkem_Zakladni.Size = New System.Drawing.Size(90, 19)
        Me.DDZaloha_Celkem_Zakladni.TabIndex = 323
        Me.DDZaloha_Celkem_Zakladni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'DDZaloha_DPH_Zakladni
        '
        Me.DDZaloha_DPH_Zakladni.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.DDZaloha_DPH_Zakladni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DDZaloha_DPH_Zakladni.FormatString = "# ### ##0.00"
        Me.DDZaloha_DPH_Zakladni.Location = New System.Drawing.Point(251, 134)
        Me.DDZaloha_DPH_Zakladni.Name = "DDZaloha_DPH_Zakladni"
        Me.DDZaloha_DPH_Zakladni.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.DDZaloha_DPH_Zakladni.Size = New System.Drawing.Size(90, 19)
        Me.DDZaloha_DPH_Zakladni.TabIndex = 322
        Me.DDZaloha_DPH_Zakladni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label33
        '
        Appearance7.TextHAlignAsString = "Right"
        Me.Label33.Appearance = Appearance7
        Me.Label33.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label33.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Location = New System.Drawing.Point(5, 134)
        Me.Label33.Name = "Label33"
        Me.Label33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label33.Size = New System.Drawing.Size(152, 20)
        Me.Label33.TabIndex = 320
        Me.Label33.Tag = "<LS:156#>"
        Me.Label33.Text = "Základní sazba DPH :"
        '
        'DDZaloha_Zaklad_Snizena
        '
        Me.DDZaloha_Zaklad_Snizena.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.DDZaloha_Zaklad_Snizena.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DDZaloha_Zaklad_Snizena.FormatString = "# ### ##0.00"
        Me.DDZaloha_Zaklad_Snizena.Location = New System.Drawing.Point(159, 112)
        Me.DDZaloha_Zaklad_Snizena.Name = "DDZaloha_Zaklad_Snizena"
        Me.DDZaloha_Zaklad_Snizena.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.DDZaloha_Zaklad_Snizena.Size = New System.Drawing.Size(90, 19)
        Me.DDZaloha_Zaklad_Snizena.TabIndex = 319
        Me.DDZaloha_Zaklad_Snizena.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label32
        '
        Appearance8.TextHAlignAsString = "Right"
        Me.Label32.Appearance = Appearance8
        Me.Label32.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label32.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Location = New System.Drawing.Point(5, 112)
        Me.Label32.Name = "Label32"
        Me.Label32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label32.Size = New System.Drawing.Size(152, 20)
        Me.Label32.TabIndex = 318
        Me.Label32.Tag = "<LS:155#>"
        Me.Label32.Text = "Snížená sazba DPH :"
        '
        'Label31
        '
        Appearance9.TextHAlignAsString = "Left"
        Me.Label31.Appearance = Appearance9
        Me.Label31.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label31.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(159, 72)
        Me.Label31.Name = "Label31"
        Me.Label31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label31.Size = New System.Drawing.Size(88, 16)
        Me.Label31.TabIndex = 317
        Me.Label31.Tag = "<LS:151#>"
        Me.Label31.Text = "Základ daně :"
        '
        'DDZaloha_Datum
        '
        Me.DDZaloha_Datum.BackColor = System.Drawing.SystemColors.Window
        Me.DDZaloha_Datum.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DDZaloha_Datum.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.DDZaloha_Datum.DateButtons.Add(DateButton1)
        Me.DDZaloha_Datum.DateButtons.Add(DateButton2)
        Me.DDZaloha_Datum.Location = New System.Drawing.Point(159, 8)
        Me.DDZaloha_Datum.Name = "DDZaloha_Datum"
        Me.DDZaloha_Datum.NonAutoSizeHeight = 23
        Me.DDZaloha_Datum.Size = New System.Drawing.Size(104, 21)
        Me.DDZaloha_Datum.TabIndex = 307
        Me.DDZaloha_Datum.Value = resources.GetObject("DDZaloha_Datum.Value")
        '
        'DDZaloha_Zaklad_Osvobozena
        '
        Me.DDZaloha_Zaklad_Osvobozena.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.DDZaloha_Zaklad_Osvobozena.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DDZaloha_Zaklad_Osvobozena.FormatString = "# ### ##0.00"
        Me.DDZaloha_Zaklad_Osvobozena.Location = New System.Drawing.Point(159, 90)
        Me.DDZaloha_Zaklad_Osvobozena.Name = "DDZaloha_Zaklad_Osvobozena"
        Me.DDZaloha_Zaklad_Osvobozena.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.DDZaloha_Zaklad_Osvobozena.Size = New System.Drawing.Size(90, 19)
        Me.DDZaloha_Zaklad_Osvobozena.TabIndex = 312
        Me.DDZaloha_Zaklad_Osvobozena.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'DDZaloha_Celkem_Snizena
        '
        Me.DDZaloha_Celkem_Snizena.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.DDZaloha_Celkem_Snizena.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DDZaloha_Celkem_Snizena.FormatString = "# ### ##0.00"
        Me.DDZaloha_Celkem_Snizena.Location = New System.Drawing.Point(343, 112)
        Me.DDZaloha_Celkem_Snizena.Name = "DDZaloha_Celkem_Snizena"
        Me.DDZaloha_Celkem_Snizena.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.DDZaloha_Celkem_Snizena.Size = New System.Drawing.Size(90, 19)
        Me.DDZaloha_Celkem_Snizena.TabIndex = 314
        Me.DDZaloha_Celkem_Snizena.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'DDZaloha_Cislo
        '
        Me.DDZaloha_Cislo.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.DDZaloha_Cislo.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DDZaloha_Cislo.Location = New System.Drawing.Point(159, 32)
        Me.DDZaloha_Cislo.Name = "DDZaloha_Cislo"
        Me.DDZaloha_Cislo.Size = New System.Drawing.Size(272, 19)
        Me.DDZaloha_Cislo.TabIndex = 316
        '
        'Label29
        '
        Appearance10.TextHAlignAsString = "Right"
        Me.Label29.Appearance = Appearance10
        Me.Label29.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label29.Location = New System.Drawing.Point(5, 32)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(152, 20)
        Me.Label29.TabIndex = 315
        Me.Label29.Tag = "<LS:150#>"
        Me.Label29.Text = "Číslo dokladu :"
        '
        'Label18
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.Label18.Appearance = Appearance2
        Me.Label18.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(5, 10)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(152, 20)
        Me.Label18.TabIndex = 306
        Me.Label18.Tag = "<LS:149#>"
        Me.Label18.Text = "Datum vystavení dokladu :"
        '
        'Label21
        '
        Appearance3.TextHAlignAsString = "Left"
        Me.Label21.Appearance = Appearance3
        Me.Label21.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(251, 72)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(90, 16)
        Me.Label21.TabIndex = 310
        Me.Label21.Tag = "<LS:152#>"
        Me.Label21.Text = "DPH :"
        '
        'Label25
        '
        Appearance1.TextHAlignAsString = "Left"
        Me.Label25.Appearance = Appearance1
        Me.Label25.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(345, 72)
        Me.Label25.Name = "Label25"
        Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label25.Size = New System.Drawing.Size(86, 16)
        Me.Label25.TabIndex = 311
        Me.Label25.Tag = "<LS:153#>"
        Me.Label25.Text = "Celkem s DPH :"
        '
        'DDZaloha_DPH_Snizena
        '
        Me.DDZaloha_DPH_Snizena.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.DDZaloha_DPH_Snizena.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DDZaloha_DPH_Snizena.FormatString = "# ### ##0.00"
        Me.DDZaloha_DPH_Snizena.Location = New System.Drawing.Point(251, 112)
        Me.DDZaloha_DPH_Snizena.Name = "DDZaloha_DPH_Snizena"
        Me.DDZaloha_DPH_Snizena.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.DDZaloha_DPH_Snizena.Size = New System.Drawing.Size(90, 19)
        Me.DDZaloha_DPH_Snizena.TabIndex = 313
        Me.DDZaloha_DPH_Snizena.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label19
        '
        appearance4.TextHAlignAsString = "Right"
        Me.Label19.Appearance = appearance4
        Me.Label19.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(5, 90)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(152, 20)
        Me.Label19.TabIndex = 309
        Me.Label19.Tag = "<LS:154#>"
        Me.Label19.Text = "Osvobozeno od DPH  :"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.BackColorInternal = System.Drawing.SystemColors.Control
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(347, 160)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(88, 28)
        Me.BtnStorno.TabIndex = 325
        Me.BtnStorno.Tag = "<LS:158#>"
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance5.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance5
        Me.BtnOK.BackColorInternal = System.Drawing.SystemColors.Control
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(251, 160)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(88, 28)
        Me.BtnOK.TabIndex = 324
        Me.BtnOK.Tag = "<LS:157#>"
        Me.BtnOK.Text = "Uložit"
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.Standard
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        '
        'Add_ZalohaDPHDoklad_Fill_Panel
        '
        Me.Add_ZalohaDPHDoklad_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.Add_ZalohaDPHDoklad_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.Add_ZalohaDPHDoklad_Fill_Panel.Controls.Add(Me.DDZaloha_Zaklad_Zakladni)
        Me.Add_ZalohaDPHDoklad_Fill_Panel.Controls.Add(Me.DDZaloha_Celkem_Zakladni)
        Me.Add_ZalohaDPHDoklad_Fill_Panel.Controls.Add(Me.DDZaloha_DPH_Zakladni)
        Me.Add_ZalohaDPHDoklad_Fill_Panel.Controls.Add(Me.Label33)
        Me.Add_ZalohaDPHDoklad_Fill_Panel.Controls.Add(Me.DDZaloha_Zaklad_Snizena)
        Me.Add_ZalohaDPHDoklad_Fill_Panel.Controls.Add(Me.Label32)
        Me.Add_ZalohaDPHDoklad_Fill_Panel.Controls.Add(Me.Label31)
        Me.Add_ZalohaDPHDoklad_Fill_Panel.Controls.Add(Me.DDZaloha_Datum)
        Me.Add_ZalohaDPHDoklad_Fill_Panel.Controls.Add(Me.DDZaloha_Zaklad_Osvobozena)
        Me.Add_ZalohaDPHDoklad_Fill_Panel.Controls.Add(Me.DDZaloha_Celkem_Snizena)
        Me.Add_ZalohaDPHDoklad_Fill_Panel.Controls.Add(Me.DDZaloha_Cislo)
        Me.Add_ZalohaDPHDoklad_Fill_Panel.Controls.Add(Me.Label29)
        Me.Add_ZalohaDPHDoklad_Fill_Panel.Controls.Add(Me.Label18)
        Me.Add_ZalohaDPHDoklad_Fill_Panel.Controls.Add(Me.Label21)
        Me.Add_ZalohaDPHDoklad_Fill_Panel.Controls.Add(Me.Label25)
        Me.Add_ZalohaDPHDoklad_Fill_Panel.Controls.Add(Me.DDZaloha_DPH_Snizena)
        Me.Add_ZalohaDPHDoklad_Fill_Panel.Controls.Add(Me.Label19)
        Me.Add_ZalohaDPHDoklad_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Add_ZalohaDPHDoklad_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Add_ZalohaDPHDoklad_Fill_Panel.Location = New System.Drawing.Point(4, 24)
        Me.Add_ZalohaDPHDoklad_Fill_Panel.Name = "Add_ZalohaDPHDoklad_Fill_Panel"
        Me.Add_ZalohaDPHDoklad_Fill_Panel.Size = New System.Drawing.Size(444, 196)
        Me.Add_ZalohaDPHDoklad_Fill_Panel.TabIndex = 0
        '
        '_Add_ZalohaDPHDoklad_Toolbars_Dock_Area_Left
        '
        Me._Add_ZalohaDPHDoklad_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Add_ZalohaDPHDoklad_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Add_ZalohaDPHDoklad_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Add_ZalohaDPHDoklad_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Add_ZalohaDPHDoklad_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._Add_ZalohaDPHDoklad_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._Add_ZalohaDPHDoklad_Toolbars_Dock_Area_Left.Name = "_Add_ZalohaDPHDoklad_Toolbars_Dock_Area_Left"
        Me._Add_ZalohaDPHDoklad_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 196)
        Me._Add_ZalohaDPHDoklad_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Add_ZalohaDPHDoklad_Toolbars_Dock_Area_Right
        '
        Me._Add_ZalohaDPHDoklad_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Add_ZalohaDPHDoklad_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Add_ZalohaDPHDoklad_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Add_ZalohaDPHDoklad_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Add_ZalohaDPHDoklad_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._Add_ZalohaDPHDoklad_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(448, 24)
        Me._Add_ZalohaDPHDoklad_Toolbars_Dock_Area_Right.Name = "_Add_ZalohaDPHDoklad_Toolbars_Dock_Area_Right"
        Me._Add_ZalohaDPHDoklad_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 196)
        Me._Add_ZalohaDPHDoklad_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Add_ZalohaDPHDoklad_Toolbars_Dock_Area_Top
        '
        Me._Add_ZalohaDPHDoklad_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Add_ZalohaDPHDoklad_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Add_ZalohaDPHDoklad_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Add_ZalohaDPHDoklad_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Add_ZalohaDPHDoklad_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Add_ZalohaDPHDoklad_Toolbars_Dock_Area_Top.Name = "_Add_ZalohaDPHDoklad_Toolbars_Dock_Area_Top"
        Me._Add_ZalohaDPHDoklad_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(452, 24)
        Me._Add_ZalohaDPHDoklad_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Add_ZalohaDPHDoklad_Toolbars_Dock_Area_Bottom
        '
        Me._Add_ZalohaDPHDoklad_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Add_ZalohaDPHDoklad_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Add_ZalohaDPHDoklad_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Add_ZalohaDPHDoklad_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Add_ZalohaDPHDoklad_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._Add_ZalohaDPHDoklad_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 220)
        Me._Add_ZalohaDPHDoklad_Toolbars_Dock_Area_Bottom.Name = "_Add_ZalohaDPHDoklad_Toolbars_Dock_Area_Bottom"
        Me._Add_ZalohaDPHDoklad_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(452, 4)
        Me._Add_ZalohaDPHDoklad_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'Add_ZalohaDPHDoklad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(452, 224)
        Me.Controls.Add(Me.Add_ZalohaDPHDoklad_Fill_Panel)
        Me.Controls.Add(Me._Add_ZalohaDPHDoklad_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Add_ZalohaDPHDoklad_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Add_ZalohaDPHDoklad_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._Add_ZalohaDPHDoklad_Toolbars_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Add_ZalohaDPHDoklad"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:148#>"
        Me.Text = "Daňový doklad na přijatou platbu"
        CType(Me.DDZaloha_Zaklad_Zakladni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DDZaloha_Celkem_Zakladni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DDZaloha_DPH_Zakladni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DDZaloha_Zaklad_Snizena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DDZaloha_Datum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DDZaloha_Zaklad_Osvobozena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DDZaloha_Celkem_Snizena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DDZaloha_Cislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DDZaloha_DPH_Snizena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Add_ZalohaDPHDoklad_Fill_Panel.ResumeLayout(False)
        Me.Add_ZalohaDPHDoklad_Fill_Panel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DDZaloha_Zaklad_Zakladni As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents DDZaloha_Celkem_Zakladni As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents DDZaloha_DPH_Zakladni As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Public WithEvents Label33 As Ixleza.Controls.ILabel
    Friend WithEvents DDZaloha_Zaklad_Snizena As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Public WithEvents Label32 As Ixleza.Controls.ILabel
    Public WithEvents Label31 As Ixleza.Controls.ILabel
    Public WithEvents DDZaloha_Datum As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents DDZaloha_Zaklad_Osvobozena As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents DDZaloha_Celkem_Snizena As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Public WithEvents DDZaloha_Cislo As Ixleza.Controls.ITextEditor
    Public WithEvents Label29 As Ixleza.Controls.ILabel
    Public WithEvents Label18 As Ixleza.Controls.ILabel
    Public WithEvents Label21 As Ixleza.Controls.ILabel
    Public WithEvents Label25 As Ixleza.Controls.ILabel
    Friend WithEvents DDZaloha_DPH_Snizena As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Public WithEvents Label19 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents Add_ZalohaDPHDoklad_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _Add_ZalohaDPHDoklad_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Add_ZalohaDPHDoklad_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Add_ZalohaDPHDoklad_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Add_ZalohaDPHDoklad_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
End Class
