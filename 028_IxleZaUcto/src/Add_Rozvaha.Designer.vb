<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Add_Rozvaha
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents DT_Od As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents DT_Do As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents OptRok As Ixleza.Controls.IStandardOption
    Friend WithEvents OptMesic As Ixleza.Controls.IStandardOption
    Friend WithEvents OptDatum As Ixleza.Controls.IStandardOption
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents Label5 As Ixleza.Controls.ILabel
    Public WithEvents CboRok As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents CboMesic As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents CboStredisko As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ChkStredisko As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraTabControl5 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage5 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabControl1 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Public WithEvents CboRokMesic As Infragistics.Win.UltraWinEditors.UltraComboEditor
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton2 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.CboRokMesic = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.OptRok = New Ixleza.Controls.IStandardOption()
        Me.OptMesic = New Ixleza.Controls.IStandardOption()
        Me.OptDatum = New Ixleza.Controls.IStandardOption()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.CboRok = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label5 = New Ixleza.Controls.ILabel()
        Me.CboMesic = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.DT_Od = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.DT_Do = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.ChkStredisko = New Ixleza.Controls.IStandardCheckBox()
        Me.CboStredisko = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.UltraTabControl5 = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage5 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabControl1 = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me.Add_Rozvaha_Fill_Panel = New System.Windows.Forms.Panel()
        Me._Add_Rozvaha_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Add_Rozvaha_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Add_Rozvaha_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Add_Rozvaha_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraTabPageControl7.SuspendLayout()
        CType(Me.CboRokMesic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboRok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboMesic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Od, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Do, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkStredisko, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboStredisko, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl5.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Add_Rozvaha_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.Label2)
        Me.UltraTabPageControl7.Controls.Add(Me.CboRokMesic)
        Me.UltraTabPageControl7.Controls.Add(Me.OptRok)
        Me.UltraTabPageControl7.Controls.Add(Me.OptMesic)
        Me.UltraTabPageControl7.Controls.Add(Me.OptDatum)
        Me.UltraTabPageControl7.Controls.Add(Me.Label3)
        Me.UltraTabPageControl7.Controls.Add(Me.CboRok)
        Me.UltraTabPageControl7.Controls.Add(Me.Label5)
        Me.UltraTabPageControl7.Controls.Add(Me.CboMesic)
        Me.UltraTabPageControl7.Controls.Add(Me.DT_Od)
        Me.UltraTabPageControl7.Controls.Add(Me.Label4)
        Me.UltraTabPageControl7.Controls.Add(Me.DT_Do)
        Me.UltraTabPageControl7.Controls.Add(Me.Label1)
        Me.UltraTabPageControl7.Controls.Add(Me.ChkStredisko)
        Me.UltraTabPageControl7.Controls.Add(Me.CboStredisko)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(492, 101)
        '
        'Label2
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance3
        Me.Label2.AutoTranslate = True
        Me.Label2.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(168, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 20)
        Me.Label2.TabIndex = 293
        Me.Label2.Tag = "<LS:487#>"
        Me.Label2.Text = "Rok :"
        '
        'CboRokMesic
        '
        Me.CboRokMesic.AutoSize = False
        Me.CboRokMesic.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboRokMesic.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.CboRokMesic.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboRokMesic.Location = New System.Drawing.Point(238, 28)
        Me.CboRokMesic.Name = "CboRokMesic"
        Me.CboRokMesic.Size = New System.Drawing.Size(86, 20)
        Me.CboRokMesic.TabIndex = 292
        '
        'OptRok
        '
        Me.OptRok.AutoTranslate = True
        Me.OptRok.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OptRok.Location = New System.Drawing.Point(4, 6)
        Me.OptRok.Name = "OptRok"
        Me.OptRok.Size = New System.Drawing.Size(162, 20)
        Me.OptRok.TabIndex = 283
        Me.OptRok.Tag = "<LS:482#>"
        Me.OptRok.Text = "Za vybraný účetní rok"
        '
        'OptMesic
        '
        Me.OptMesic.AutoTranslate = True
        Me.OptMesic.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OptMesic.Location = New System.Drawing.Point(4, 28)
        Me.OptMesic.Name = "OptMesic"
        Me.OptMesic.Size = New System.Drawing.Size(162, 20)
        Me.OptMesic.TabIndex = 284
        Me.OptMesic.Tag = "<LS:483#>"
        Me.OptMesic.Text = "Za vybraný účetní měsíc"
        '
        'OptDatum
        '
        Me.OptDatum.AutoTranslate = True
        Me.OptDatum.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OptDatum.Location = New System.Drawing.Point(4, 50)
        Me.OptDatum.Name = "OptDatum"
        Me.OptDatum.Size = New System.Drawing.Size(162, 20)
        Me.OptDatum.TabIndex = 285
        Me.OptDatum.Tag = "<LS:484#>"
        Me.OptDatum.Text = "Za rozsah data"
        '
        'Label3
        '
        Appearance4.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance4
        Me.Label3.AutoTranslate = True
        Me.Label3.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(168, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(68, 20)
        Me.Label3.TabIndex = 289
        Me.Label3.Tag = "<LS:486#>"
        Me.Label3.Text = "Rok :"
        '
        'CboRok
        '
        Me.CboRok.AutoSize = False
        Me.CboRok.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboRok.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.CboRok.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboRok.Location = New System.Drawing.Point(238, 6)
        Me.CboRok.Name = "CboRok"
        Me.CboRok.Size = New System.Drawing.Size(86, 20)
        Me.CboRok.TabIndex = 288
        '
        'Label5
        '
        Appearance7.TextHAlignAsString = "Right"
        Me.Label5.Appearance = Appearance7
        Me.Label5.AutoTranslate = True
        Me.Label5.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(324, 28)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(70, 20)
        Me.Label5.TabIndex = 291
        Me.Label5.Tag = "<LS:489#>"
        Me.Label5.Text = "měsíc :"
        '
        'CboMesic
        '
        Me.CboMesic.AutoSize = False
        Me.CboMesic.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboMesic.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.CboMesic.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboMesic.Location = New System.Drawing.Point(396, 28)
        Me.CboMesic.Name = "CboMesic"
        Me.CboMesic.Size = New System.Drawing.Size(90, 20)
        Me.CboMesic.TabIndex = 290
        '
        'DT_Od
        '
        Me.DT_Od.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_Od.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.DT_Od.DateButtons.Add(DateButton1)
        Me.DT_Od.Location = New System.Drawing.Point(238, 50)
        Me.DT_Od.Name = "DT_Od"
        Me.DT_Od.NonAutoSizeHeight = 23
        Me.DT_Od.Size = New System.Drawing.Size(86, 21)
        Me.DT_Od.TabIndex = 277
        Me.DT_Od.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'Label4
        '
        Appearance5.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance5
        Me.Label4.AutoTranslate = True
        Me.Label4.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(168, 50)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(68, 20)
        Me.Label4.TabIndex = 274
        Me.Label4.Tag = "<LS:488#>"
        Me.Label4.Text = "Datum od :"
        '
        'DT_Do
        '
        Me.DT_Do.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_Do.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.DT_Do.DateButtons.Add(DateButton2)
        Me.DT_Do.Location = New System.Drawing.Point(396, 50)
        Me.DT_Do.Name = "DT_Do"
        Me.DT_Do.NonAutoSizeHeight = 23
        Me.DT_Do.Size = New System.Drawing.Size(90, 21)
        Me.DT_Do.TabIndex = 282
        Me.DT_Do.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'Label1
        '
        Appearance6.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance6
        Me.Label1.AutoTranslate = True
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(326, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 20)
        Me.Label1.TabIndex = 281
        Me.Label1.Tag = "<LS:490#>"
        Me.Label1.Text = "Datum do :"
        '
        'ChkStredisko
        '
        Appearance1.TextHAlignAsString = "Right"
        Me.ChkStredisko.Appearance = Appearance1
        Me.ChkStredisko.AutoTranslate = True
        Me.ChkStredisko.BackColor = System.Drawing.Color.Transparent
        Me.ChkStredisko.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkStredisko.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkStredisko.Location = New System.Drawing.Point(4, 72)
        Me.ChkStredisko.Name = "ChkStredisko"
        Me.ChkStredisko.Size = New System.Drawing.Size(162, 22)
        Me.ChkStredisko.TabIndex = 279
        Me.ChkStredisko.Tag = "<LS:485#>"
        Me.ChkStredisko.Text = "Jen vybrané středisko"
        '
        'CboStredisko
        '
        Me.CboStredisko.AutoSize = False
        Me.CboStredisko.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboStredisko.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.CboStredisko.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboStredisko.Location = New System.Drawing.Point(168, 72)
        Me.CboStredisko.Name = "CboStredisko"
        Me.CboStredisko.Size = New System.Drawing.Size(318, 20)
        Me.CboStredisko.TabIndex = 292
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.TxtPoznamka)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(492, 63)
        '
        'TxtPoznamka
        '
        Me.TxtPoznamka.AutoTranslate = True
        Me.TxtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Etched
        Me.TxtPoznamka.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPoznamka.Location = New System.Drawing.Point(0, 0)
        Me.TxtPoznamka.Multiline = True
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(492, 63)
        Me.TxtPoznamka.TabIndex = 275
        Me.TxtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(423, 229)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(82, 28)
        Me.BtnStorno.TabIndex = 272
        Me.BtnStorno.Tag = "<LS:494#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(341, 229)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(80, 28)
        Me.BtnOK.TabIndex = 271
        Me.BtnOK.Tag = "<LS:493#>"
        Me.BtnOK.Text = "Vytvořit"
        '
        'UltraTabControl5
        '
        Me.UltraTabControl5.AutoTranslate = True
        Me.UltraTabControl5.Controls.Add(Me.UltraTabSharedControlsPage5)
        Me.UltraTabControl5.Controls.Add(Me.UltraTabPageControl7)
        Me.UltraTabControl5.Location = New System.Drawing.Point(10, 8)
        Me.UltraTabControl5.Name = "UltraTabControl5"
        Me.UltraTabControl5.SharedControlsPage = Me.UltraTabSharedControlsPage5
        Me.UltraTabControl5.Size = New System.Drawing.Size(494, 122)
        Me.UltraTabControl5.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.FormCaptionAreaVDotNet
        Me.UltraTabControl5.TabIndex = 318
        UltraTab1.TabPage = Me.UltraTabPageControl7
        UltraTab1.Text = "Nastavení"
        Me.UltraTabControl5.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
        Me.UltraTabControl5.Tag = "<LS:491#>"
        Me.UltraTabControl5.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTabControl5.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Standard
        '
        'UltraTabSharedControlsPage5
        '
        Me.UltraTabSharedControlsPage5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage5.Name = "UltraTabSharedControlsPage5"
        Me.UltraTabSharedControlsPage5.Size = New System.Drawing.Size(492, 101)
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.AutoTranslate = True
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Location = New System.Drawing.Point(10, 136)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(494, 84)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.FormCaptionAreaVDotNet
        Me.UltraTabControl1.TabIndex = 319
        UltraTab2.TabPage = Me.UltraTabPageControl1
        UltraTab2.Text = "Poznámka"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab2})
        Me.UltraTabControl1.Tag = "<LS:492#>"
        Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTabControl1.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Standard
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(492, 63)
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedSquare
        '
        'Add_Rozvaha_Fill_Panel
        '
        Me.Add_Rozvaha_Fill_Panel.Controls.Add(Me.UltraTabControl1)
        Me.Add_Rozvaha_Fill_Panel.Controls.Add(Me.UltraTabControl5)
        Me.Add_Rozvaha_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.Add_Rozvaha_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.Add_Rozvaha_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Add_Rozvaha_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Add_Rozvaha_Fill_Panel.Location = New System.Drawing.Point(4, 27)
        Me.Add_Rozvaha_Fill_Panel.Name = "Add_Rozvaha_Fill_Panel"
        Me.Add_Rozvaha_Fill_Panel.Size = New System.Drawing.Size(511, 263)
        Me.Add_Rozvaha_Fill_Panel.TabIndex = 0
        '
        '_Add_Rozvaha_Toolbars_Dock_Area_Left
        '
        Me._Add_Rozvaha_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Add_Rozvaha_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Add_Rozvaha_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Add_Rozvaha_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Add_Rozvaha_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._Add_Rozvaha_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 27)
        Me._Add_Rozvaha_Toolbars_Dock_Area_Left.Name = "_Add_Rozvaha_Toolbars_Dock_Area_Left"
        Me._Add_Rozvaha_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 263)
        Me._Add_Rozvaha_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Add_Rozvaha_Toolbars_Dock_Area_Right
        '
        Me._Add_Rozvaha_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Add_Rozvaha_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Add_Rozvaha_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Add_Rozvaha_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Add_Rozvaha_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._Add_Rozvaha_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(515, 27)
        Me._Add_Rozvaha_Toolbars_Dock_Area_Right.Name = "_Add_Rozvaha_Toolbars_Dock_Area_Right"
        Me._Add_Rozvaha_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 263)
        Me._Add_Rozvaha_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Add_Rozvaha_Toolbars_Dock_Area_Top
        '
        Me._Add_Rozvaha_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Add_Rozvaha_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Add_Rozvaha_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Add_Rozvaha_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Add_Rozvaha_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Add_Rozvaha_Toolbars_Dock_Area_Top.Name = "_Add_Rozvaha_Toolbars_Dock_Area_Top"
        Me._Add_Rozvaha_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(519, 27)
        Me._Add_Rozvaha_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Add_Rozvaha_Toolbars_Dock_Area_Bottom
        '
        Me._Add_Rozvaha_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Add_Rozvaha_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Add_Rozvaha_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Add_Rozvaha_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Add_Rozvaha_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._Add_Rozvaha_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 290)
        Me._Add_Rozvaha_Toolbars_Dock_Area_Bottom.Name = "_Add_Rozvaha_Toolbars_Dock_Area_Bottom"
        Me._Add_Rozvaha_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(519, 4)
        Me._Add_Rozvaha_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'Add_Rozvaha
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(519, 294)
        Me.Controls.Add(Me.Add_Rozvaha_Fill_Panel)
        Me.Controls.Add(Me._Add_Rozvaha_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Add_Rozvaha_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Add_Rozvaha_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._Add_Rozvaha_Toolbars_Dock_Area_Top)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Add_Rozvaha"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:481#>"
        Me.Text = "Vytvořit výkaz - rozvaha"
        Me.UltraTabPageControl7.ResumeLayout(False)
        Me.UltraTabPageControl7.PerformLayout()
        CType(Me.CboRokMesic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboRok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboMesic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Od, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Do, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkStredisko, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboStredisko, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl5.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Add_Rozvaha_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents Add_Rozvaha_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _Add_Rozvaha_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Add_Rozvaha_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Add_Rozvaha_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Add_Rozvaha_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
End Class
