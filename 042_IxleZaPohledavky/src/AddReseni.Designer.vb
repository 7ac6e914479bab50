Partial Class AddReseni
    Inherits Ixleza.Controls.IForm

    Friend WithEvents InfoLabel1 As Core.InfoLabel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Private components As System.ComponentModel.IContainer
    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose() 
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label19 As Ixleza.Controls.ILabel
    Public WithEvents Label36 As Ixleza.Controls.ILabel
    Friend WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents Label7 As Ixleza.Controls.ILabel
    Friend WithEvents LblUzivatel As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents CboPostup As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents CboDohoda As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents DT_Vznik As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents DT_Termin As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents BtnCISReseni As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnCISDohoda As Ixleza.Controls.IStandardButton
    Friend WithEvents ChkDohoda As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents ChkRealizace As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents AddReseni_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents LblDatumZavedeni As Ixleza.Controls.ILabel

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PopupCalendar9 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PopupCalendar10 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.LblDatumZavedeni = New Ixleza.Controls.ILabel
        Me.BtnCISReseni = New Ixleza.Controls.IStandardButton
        Me.DT_Vznik = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.CboPostup = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label36 = New Ixleza.Controls.ILabel
        Me.Label5 = New Ixleza.Controls.ILabel
        Me.Label7 = New Ixleza.Controls.ILabel
        Me.LblUzivatel = New Ixleza.Controls.ILabel
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor
        Me.ChkDohoda = New Ixleza.Controls.IStandardCheckBox
        Me.CboDohoda = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.DT_Termin = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.Label19 = New Ixleza.Controls.ILabel
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.BtnCISDohoda = New Ixleza.Controls.IStandardButton
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.ChkRealizace = New Ixleza.Controls.IStandardCheckBox
        Me.AddReseni_Fill_Panel = New System.Windows.Forms.Panel
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.InfoLabel1 = New Core.InfoLabel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.UltraLabel5 = New Ixleza.Controls.ILabel
        CType(Me.DT_Vznik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboPostup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDohoda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Termin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AddReseni_Fill_Panel.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance2
        Me.Label2.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(23, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(168, 16)
        Me.Label2.TabIndex = 318
        Me.Label2.Tag = "<LS:186#>"
        Me.Label2.Text = "Datum zavedení :"
        '
        'LblDatumZavedeni
        '
        Me.LblDatumZavedeni.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblDatumZavedeni.Location = New System.Drawing.Point(193, 16)
        Me.LblDatumZavedeni.Name = "LblDatumZavedeni"
        Me.LblDatumZavedeni.Size = New System.Drawing.Size(122, 16)
        Me.LblDatumZavedeni.TabIndex = 317
        Me.LblDatumZavedeni.Text = "---"
        '
        'BtnCISReseni
        '
        Appearance4.Image = My.Resources.Resources.Ciselnik_16
        Appearance4.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance4.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.BtnCISReseni.Appearance = Appearance4
        Me.BtnCISReseni.Location = New System.Drawing.Point(545, 58)
        Me.BtnCISReseni.Name = "BtnCISReseni"
        Me.BtnCISReseni.ShowOutline = False
        Me.BtnCISReseni.Size = New System.Drawing.Size(22, 20)
        Me.BtnCISReseni.TabIndex = 316
        '
        'DT_Vznik
        '
        Me.DT_Vznik.BackColor = System.Drawing.SystemColors.Window
        Me.DT_Vznik.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.DT_Vznik.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.DT_Vznik.DateButtons.Add(PopupCalendar9)
        Me.DT_Vznik.Location = New System.Drawing.Point(193, 34)
        Me.DT_Vznik.Name = "DT_Vznik"
        Me.DT_Vznik.NonAutoSizeHeight = 23
        Me.DT_Vznik.Size = New System.Drawing.Size(92, 21)
        Me.DT_Vznik.TabIndex = 303
        Me.DT_Vznik.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'CboPostup
        '
        Me.CboPostup.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboPostup.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.CboPostup.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboPostup.Location = New System.Drawing.Point(193, 58)
        Me.CboPostup.Name = "CboPostup"
        Me.CboPostup.Size = New System.Drawing.Size(350, 19)
        Me.CboPostup.TabIndex = 313
        '
        'Label36
        '
        Appearance18.TextHAlignAsString = "Right"
        Me.Label36.Appearance = Appearance18
        Me.Label36.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label36.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label36.Location = New System.Drawing.Point(23, 58)
        Me.Label36.Name = "Label36"
        Me.Label36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label36.Size = New System.Drawing.Size(168, 18)
        Me.Label36.TabIndex = 312
        Me.Label36.Tag = "<LS:189#>"
        Me.Label36.Text = "Název řešení :"
        '
        'Label5
        '
        Appearance10.TextHAlignAsString = "Right"
        Me.Label5.Appearance = Appearance10
        Me.Label5.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(23, 34)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(168, 20)
        Me.Label5.TabIndex = 308
        Me.Label5.Tag = "<LS:188#>"
        Me.Label5.Text = "Datum realizace :"
        '
        'Label7
        '
        Appearance11.TextHAlignAsString = "Right"
        Me.Label7.Appearance = Appearance11
        Me.Label7.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(319, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 16)
        Me.Label7.TabIndex = 305
        Me.Label7.Tag = "<LS:187#>"
        Me.Label7.Text = "Zavedl :"
        '
        'LblUzivatel
        '
        Me.LblUzivatel.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblUzivatel.Location = New System.Drawing.Point(377, 16)
        Me.LblUzivatel.Name = "LblUzivatel"
        Me.LblUzivatel.Size = New System.Drawing.Size(190, 16)
        Me.LblUzivatel.TabIndex = 304
        Me.LblUzivatel.Text = "---"
        '
        'TxtPoznamka
        '
        Me.TxtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPoznamka.Location = New System.Drawing.Point(193, 171)
        Me.TxtPoznamka.Multiline = True
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(374, 73)
        Me.TxtPoznamka.TabIndex = 311
        Me.TxtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ChkDohoda
        '
        Me.ChkDohoda.BackColor = System.Drawing.Color.Transparent
        Me.ChkDohoda.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkDohoda.Location = New System.Drawing.Point(193, 95)
        Me.ChkDohoda.Name = "ChkDohoda"
        Me.ChkDohoda.Size = New System.Drawing.Size(358, 18)
        Me.ChkDohoda.TabIndex = 318
        Me.ChkDohoda.Tag = "<LS:190#>"
        Me.ChkDohoda.Text = "S dlužníkem byla učiněna dohoda"
        '
        'CboDohoda
        '
        Me.CboDohoda.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboDohoda.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.CboDohoda.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboDohoda.Location = New System.Drawing.Point(193, 115)
        Me.CboDohoda.Name = "CboDohoda"
        Me.CboDohoda.Size = New System.Drawing.Size(350, 19)
        Me.CboDohoda.TabIndex = 315
        '
        'DT_Termin
        '
        Me.DT_Termin.BackColor = System.Drawing.SystemColors.Window
        Me.DT_Termin.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.DT_Termin.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.DT_Termin.DateButtons.Add(PopupCalendar10)
        Me.DT_Termin.Location = New System.Drawing.Point(193, 137)
        Me.DT_Termin.Name = "DT_Termin"
        Me.DT_Termin.NonAutoSizeHeight = 23
        Me.DT_Termin.Size = New System.Drawing.Size(86, 21)
        Me.DT_Termin.TabIndex = 309
        Me.DT_Termin.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'Label19
        '
        Appearance17.TextHAlignAsString = "Right"
        Me.Label19.Appearance = Appearance17
        Me.Label19.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label19.Location = New System.Drawing.Point(7, 137)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(184, 20)
        Me.Label19.TabIndex = 310
        Me.Label19.Tag = "<LS:192#>"
        Me.Label19.Text = "Termín splnění dohody :"
        '
        'Label1
        '
        Appearance15.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance15
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(7, 115)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(184, 18)
        Me.Label1.TabIndex = 314
        Me.Label1.Tag = "<LS:191#>"
        Me.Label1.Text = "Dohoda s dlužníkem :"
        '
        'BtnCISDohoda
        '
        Appearance16.Image = My.Resources.Resources.Ciselnik_16
        Appearance16.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance16.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.BtnCISDohoda.Appearance = Appearance16
        Me.BtnCISDohoda.Location = New System.Drawing.Point(545, 114)
        Me.BtnCISDohoda.Name = "BtnCISDohoda"
        Me.BtnCISDohoda.ShowOutline = False
        Me.BtnCISDohoda.Size = New System.Drawing.Size(22, 20)
        Me.BtnCISDohoda.TabIndex = 317
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(517, 7)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 329
        Me.BtnStorno.Tag = "<LS:196#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance14.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance14
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(439, 7)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 328
        Me.BtnOK.Tag = "<LS:195#>"
        Me.BtnOK.Text = "Uložit"
        '
        'ChkRealizace
        '
        Me.ChkRealizace.BackColor = System.Drawing.Color.Transparent
        Me.ChkRealizace.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkRealizace.Location = New System.Drawing.Point(193, 250)
        Me.ChkRealizace.Name = "ChkRealizace"
        Me.ChkRealizace.Size = New System.Drawing.Size(374, 24)
        Me.ChkRealizace.TabIndex = 332
        Me.ChkRealizace.Tag = "<LS:194#>"
        Me.ChkRealizace.Text = "Tento krok byl realizován"
        '
        'AddReseni_Fill_Panel
        '
        Me.AddReseni_Fill_Panel.Controls.Add(Me.ChkRealizace)
        Me.AddReseni_Fill_Panel.Controls.Add(Me.TxtPoznamka)
        Me.AddReseni_Fill_Panel.Controls.Add(Me.UltraLabel1)
        Me.AddReseni_Fill_Panel.Controls.Add(Me.ChkDohoda)
        Me.AddReseni_Fill_Panel.Controls.Add(Me.CboDohoda)
        Me.AddReseni_Fill_Panel.Controls.Add(Me.Label2)
        Me.AddReseni_Fill_Panel.Controls.Add(Me.DT_Termin)
        Me.AddReseni_Fill_Panel.Controls.Add(Me.LblDatumZavedeni)
        Me.AddReseni_Fill_Panel.Controls.Add(Me.Label19)
        Me.AddReseni_Fill_Panel.Controls.Add(Me.Label1)
        Me.AddReseni_Fill_Panel.Controls.Add(Me.BtnCISReseni)
        Me.AddReseni_Fill_Panel.Controls.Add(Me.BtnCISDohoda)
        Me.AddReseni_Fill_Panel.Controls.Add(Me.DT_Vznik)
        Me.AddReseni_Fill_Panel.Controls.Add(Me.CboPostup)
        Me.AddReseni_Fill_Panel.Controls.Add(Me.LblUzivatel)
        Me.AddReseni_Fill_Panel.Controls.Add(Me.Label36)
        Me.AddReseni_Fill_Panel.Controls.Add(Me.Label7)
        Me.AddReseni_Fill_Panel.Controls.Add(Me.Label5)
        Me.AddReseni_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.AddReseni_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AddReseni_Fill_Panel.Location = New System.Drawing.Point(0, 22)
        Me.AddReseni_Fill_Panel.Name = "AddReseni_Fill_Panel"
        Me.AddReseni_Fill_Panel.Size = New System.Drawing.Size(598, 303)
        Me.AddReseni_Fill_Panel.TabIndex = 0
        '
        'UltraLabel1
        '
        Appearance6.TextHAlignAsString = "Right"
        Me.UltraLabel1.Appearance = Appearance6
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Location = New System.Drawing.Point(7, 173)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(184, 20)
        Me.UltraLabel1.TabIndex = 331
        Me.UltraLabel1.Tag = "<LS:193#>"
        Me.UltraLabel1.Text = "Poznámka :"
        '
        'InfoLabel1
        '
        Me.InfoLabel1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.InfoLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoLabel1.InfoKey = ""
        Me.InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.Modul
        Me.InfoLabel1.Location = New System.Drawing.Point(0, 0)
        Me.InfoLabel1.Name = "InfoLabel1"
        Me.InfoLabel1.Size = New System.Drawing.Size(598, 22)
        Me.InfoLabel1.TabIndex = 1
        Me.InfoLabel1.UnlockButton = False
        Me.InfoLabel1.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.UltraLabel5)
        Me.Panel1.Controls.Add(Me.BtnStorno)
        Me.Panel1.Controls.Add(Me.BtnOK)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 325)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(598, 40)
        Me.Panel1.TabIndex = 433
        '
        'UltraLabel5
        '
        Appearance1.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance1.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.UltraLabel5.Appearance = Appearance1
        Me.UltraLabel5.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel5.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(598, 1)
        Me.UltraLabel5.TabIndex = 275
        Me.UltraLabel5.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        Me.UltraLabel5.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel5.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'AddReseni
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(598, 365)
        Me.Controls.Add(Me.AddReseni_Fill_Panel)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.InfoLabel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AddReseni"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:185#>"
        Me.Text = "Řešení balíku pohledávek"
        CType(Me.DT_Vznik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboPostup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDohoda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Termin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AddReseni_Fill_Panel.ResumeLayout(False)
        Me.AddReseni_Fill_Panel.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
