Partial Class Tisk_HlavniUcetniKniha
    Inherits Ixleza.Controls.IForm

    'Overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents OptSeskupit1 As Ixleza.Controls.IStandardOption
    Friend WithEvents OptSeskupit3 As Ixleza.Controls.IStandardOption
    Friend WithEvents OptSeskupit2 As Ixleza.Controls.IStandardOption
    Friend WithEvents Label6 As Ixleza.Controls.ILabel
    Public WithEvents CboRokMesic As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents OptRok As Ixleza.Controls.IStandardOption
    Friend WithEvents OptMesic As Ixleza.Controls.IStandardOption
    Friend WithEvents OptDatum As Ixleza.Controls.IStandardOption
    Friend WithEvents Label7 As Ixleza.Controls.ILabel
    Public WithEvents CboRok As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label8 As Ixleza.Controls.ILabel
    Public WithEvents CboMesic As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents DT_Od As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents Label9 As Ixleza.Controls.ILabel
    Friend WithEvents DT_Do As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents Label10 As Ixleza.Controls.ILabel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents AxCaption1 As Core.AXCaption
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Tisk_HlavniUcetniKniha_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents CboTiskarna As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboDokument As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents nm_Kopie As Ixleza.Controls.INumericEditor
    Friend WithEvents BtnTisk As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnNahled As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnSeting As Ixleza.Controls.IStandardButton

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance
        Dim DateButton3 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim DateButton4 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Appearance7 = New Infragistics.Win.Appearance()
        Appearance8 = New Infragistics.Win.Appearance()
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim DateButton2 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Appearance9 = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Tisk_HlavniUcetniKniha))
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.CboDokument = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.BtnSeting = New Ixleza.Controls.IStandardButton()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.nm_Kopie = New Ixleza.Controls.INumericEditor()
        Me.CboTiskarna = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label6 = New Ixleza.Controls.ILabel()
        Me.CboRokMesic = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.OptRok = New Ixleza.Controls.IStandardOption()
        Me.OptMesic = New Ixleza.Controls.IStandardOption()
        Me.OptDatum = New Ixleza.Controls.IStandardOption()
        Me.Label10 = New Ixleza.Controls.ILabel()
        Me.Label7 = New Ixleza.Controls.ILabel()
        Me.DT_Do = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.CboRok = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label9 = New Ixleza.Controls.ILabel()
        Me.Label8 = New Ixleza.Controls.ILabel()
        Me.DT_Od = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.CboMesic = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.OptSeskupit1 = New Ixleza.Controls.IStandardOption()
        Me.OptSeskupit3 = New Ixleza.Controls.IStandardOption()
        Me.OptSeskupit2 = New Ixleza.Controls.IStandardOption()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnTisk = New Ixleza.Controls.IStandardButton()
        Me.BtnNahled = New Ixleza.Controls.IStandardButton()
        Me.Tisk_HlavniUcetniKniha_Fill_Panel = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.AxCaption1 = New Core.AXCaption()
        CType(Me.CboDokument, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Kopie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboTiskarna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboRokMesic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Do, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboRok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Od, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboMesic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tisk_HlavniUcetniKniha_Fill_Panel.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Appearance1.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance1
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(32, 228)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 19)
        Me.Label1.TabIndex = 0
        Me.Label1.Tag = "<LS:288#>"
        Me.Label1.Text = "Tiskárna :"
        '
        'Label3
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance2
        Me.Label3.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(337, 230)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 20)
        Me.Label3.TabIndex = 2
        Me.Label3.Tag = "<LS:292#>"
        Me.Label3.Text = "Kopie :"
        '
        'CboDokument
        '
        Me.CboDokument.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboDokument.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.CboDokument.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboDokument.Location = New System.Drawing.Point(123, 208)
        Me.CboDokument.Name = "CboDokument"
        Me.CboDokument.Size = New System.Drawing.Size(258, 19)
        Me.CboDokument.TabIndex = 251
        Me.CboDokument.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnSeting
        '
        Me.BtnSeting.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.BtnSeting.Location = New System.Drawing.Point(383, 208)
        Me.BtnSeting.Name = "BtnSeting"
        Me.BtnSeting.ShowOutline = False
        Me.BtnSeting.Size = New System.Drawing.Size(64, 20)
        Me.BtnSeting.TabIndex = 335
        Me.BtnSeting.Tag = "<LS:291#>"
        Me.BtnSeting.Text = "nastav."
        Me.BtnSeting.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label2
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance3
        Me.Label2.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(30, 208)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(91, 19)
        Me.Label2.TabIndex = 1
        Me.Label2.Tag = "<LS:287#>"
        Me.Label2.Text = "Tiskopis :"
        '
        'nm_Kopie
        '
        Me.nm_Kopie.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Kopie.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.nm_Kopie.FormatString = "#0"
        Me.nm_Kopie.Location = New System.Drawing.Point(383, 230)
        Me.nm_Kopie.MaskInput = "nnnn"
        Me.nm_Kopie.MaxValue = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nm_Kopie.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nm_Kopie.Name = "nm_Kopie"
        Me.nm_Kopie.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Kopie.Size = New System.Drawing.Size(64, 19)
        Me.nm_Kopie.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nm_Kopie.TabIndex = 333
        Me.nm_Kopie.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'CboTiskarna
        '
        Me.CboTiskarna.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboTiskarna.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.CboTiskarna.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboTiskarna.Location = New System.Drawing.Point(123, 230)
        Me.CboTiskarna.Name = "CboTiskarna"
        Me.CboTiskarna.Size = New System.Drawing.Size(210, 19)
        Me.CboTiskarna.TabIndex = 250
        Me.CboTiskarna.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label6
        '
        Appearance4.TextHAlignAsString = "Right"
        Me.Label6.Appearance = Appearance4
        Me.Label6.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(143, 60)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(68, 20)
        Me.Label6.TabIndex = 293
        Me.Label6.Tag = "<LS:278#>"
        Me.Label6.Text = "Rok :"
        '
        'CboRokMesic
        '
        Me.CboRokMesic.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboRokMesic.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.CboRokMesic.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboRokMesic.Location = New System.Drawing.Point(213, 60)
        Me.CboRokMesic.Name = "CboRokMesic"
        Me.CboRokMesic.Size = New System.Drawing.Size(86, 19)
        Me.CboRokMesic.TabIndex = 292
        Me.CboRokMesic.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'OptRok
        '
        Me.OptRok.BackColor = System.Drawing.Color.Transparent
        Me.OptRok.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OptRok.Checked = True
        Me.OptRok.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.OptRok.Location = New System.Drawing.Point(28, 38)
        Me.OptRok.Name = "OptRok"
        Me.OptRok.Size = New System.Drawing.Size(109, 20)
        Me.OptRok.TabIndex = 283
        Me.OptRok.TabStop = True
        Me.OptRok.Tag = "<LS:274#>"
        Me.OptRok.Text = "Za účetní rok"
        Me.OptRok.UseVisualStyleBackColor = False
        '
        'OptMesic
        '
        Me.OptMesic.BackColor = System.Drawing.Color.Transparent
        Me.OptMesic.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OptMesic.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.OptMesic.Location = New System.Drawing.Point(28, 60)
        Me.OptMesic.Name = "OptMesic"
        Me.OptMesic.Size = New System.Drawing.Size(109, 20)
        Me.OptMesic.TabIndex = 284
        Me.OptMesic.Tag = "<LS:275#>"
        Me.OptMesic.Text = "Za účetní měsíc"
        Me.OptMesic.UseVisualStyleBackColor = False
        '
        'OptDatum
        '
        Me.OptDatum.BackColor = System.Drawing.Color.Transparent
        Me.OptDatum.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OptDatum.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.OptDatum.Location = New System.Drawing.Point(28, 82)
        Me.OptDatum.Name = "OptDatum"
        Me.OptDatum.Size = New System.Drawing.Size(109, 20)
        Me.OptDatum.TabIndex = 285
        Me.OptDatum.Tag = "<LS:276#>"
        Me.OptDatum.Text = "Za rozsah data"
        Me.OptDatum.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Appearance5.TextHAlignAsString = "Right"
        Me.Label10.Appearance = Appearance5
        Me.Label10.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(302, 84)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(47, 20)
        Me.Label10.TabIndex = 281
        Me.Label10.Tag = "<LS:281#>"
        Me.Label10.Text = "do :"
        '
        'Label7
        '
        Appearance6.TextHAlignAsString = "Right"
        Me.Label7.Appearance = Appearance6
        Me.Label7.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(143, 38)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(68, 20)
        Me.Label7.TabIndex = 289
        Me.Label7.Tag = "<LS:277#>"
        Me.Label7.Text = "Rok :"
        '
        'DT_Do
        '
        Me.DT_Do.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_Do.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.DT_Do.DateButtons.Add(DateButton3)
        Me.DT_Do.DateButtons.Add(DateButton4)
        Me.DT_Do.Location = New System.Drawing.Point(351, 82)
        Me.DT_Do.Name = "DT_Do"
        Me.DT_Do.NonAutoSizeHeight = 23
        Me.DT_Do.Size = New System.Drawing.Size(90, 21)
        Me.DT_Do.TabIndex = 282
        Me.DT_Do.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.DT_Do.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'CboRok
        '
        Me.CboRok.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboRok.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.CboRok.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboRok.Location = New System.Drawing.Point(213, 38)
        Me.CboRok.Name = "CboRok"
        Me.CboRok.Size = New System.Drawing.Size(86, 19)
        Me.CboRok.TabIndex = 288
        Me.CboRok.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label9
        '
        Appearance7.TextHAlignAsString = "Right"
        Me.Label9.Appearance = Appearance7
        Me.Label9.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(143, 82)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(68, 20)
        Me.Label9.TabIndex = 274
        Me.Label9.Tag = "<LS:279#>"
        Me.Label9.Text = "Datum od :"
        '
        'Label8
        '
        Appearance8.TextHAlignAsString = "Right"
        Me.Label8.Appearance = Appearance8
        Me.Label8.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(300, 60)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(49, 20)
        Me.Label8.TabIndex = 291
        Me.Label8.Tag = "<LS:280#>"
        Me.Label8.Text = "měsíc :"
        '
        'DT_Od
        '
        Me.DT_Od.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_Od.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.DT_Od.DateButtons.Add(DateButton1)
        Me.DT_Od.DateButtons.Add(DateButton2)
        Me.DT_Od.Location = New System.Drawing.Point(213, 82)
        Me.DT_Od.Name = "DT_Od"
        Me.DT_Od.NonAutoSizeHeight = 23
        Me.DT_Od.Size = New System.Drawing.Size(86, 21)
        Me.DT_Od.TabIndex = 277
        Me.DT_Od.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.DT_Od.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'CboMesic
        '
        Me.CboMesic.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboMesic.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.CboMesic.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboMesic.Location = New System.Drawing.Point(351, 60)
        Me.CboMesic.Name = "CboMesic"
        Me.CboMesic.Size = New System.Drawing.Size(90, 19)
        Me.CboMesic.TabIndex = 290
        Me.CboMesic.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'OptSeskupit1
        '
        Me.OptSeskupit1.BackColor = System.Drawing.Color.Transparent
        Me.OptSeskupit1.Checked = True
        Me.OptSeskupit1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.OptSeskupit1.Location = New System.Drawing.Point(3, 3)
        Me.OptSeskupit1.Name = "OptSeskupit1"
        Me.OptSeskupit1.Size = New System.Drawing.Size(369, 24)
        Me.OptSeskupit1.TabIndex = 336
        Me.OptSeskupit1.TabStop = True
        Me.OptSeskupit1.Tag = "<LS:283#>"
        Me.OptSeskupit1.Text = "Seskupit řádky podle prvního čísla syntetického účtu  (0xx)"
        Me.OptSeskupit1.UseVisualStyleBackColor = False
        '
        'OptSeskupit3
        '
        Me.OptSeskupit3.BackColor = System.Drawing.Color.Transparent
        Me.OptSeskupit3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.OptSeskupit3.Location = New System.Drawing.Point(3, 47)
        Me.OptSeskupit3.Name = "OptSeskupit3"
        Me.OptSeskupit3.Size = New System.Drawing.Size(372, 24)
        Me.OptSeskupit3.TabIndex = 338
        Me.OptSeskupit3.Tag = "<LS:285#>"
        Me.OptSeskupit3.Text = "Seskupit řádky podle celého syntetického účtu  (000)"
        Me.OptSeskupit3.UseVisualStyleBackColor = False
        '
        'OptSeskupit2
        '
        Me.OptSeskupit2.BackColor = System.Drawing.Color.Transparent
        Me.OptSeskupit2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.OptSeskupit2.Location = New System.Drawing.Point(3, 25)
        Me.OptSeskupit2.Name = "OptSeskupit2"
        Me.OptSeskupit2.Size = New System.Drawing.Size(365, 24)
        Me.OptSeskupit2.TabIndex = 337
        Me.OptSeskupit2.Tag = "<LS:284#>"
        Me.OptSeskupit2.Text = "Seskupit řádky podle prvních dvou čísel syntetického účtu  (00x)"
        Me.OptSeskupit2.UseVisualStyleBackColor = False
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.BackColorInternal = System.Drawing.SystemColors.Control
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(419, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowFocusRect = False
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 280
        Me.BtnStorno.Tag = "<LS:295#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnTisk
        '
        Me.BtnTisk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnTisk.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.BtnTisk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnTisk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BtnTisk.Location = New System.Drawing.Point(263, 10)
        Me.BtnTisk.Name = "BtnTisk"
        Me.BtnTisk.ShowOutline = False
        Me.BtnTisk.Size = New System.Drawing.Size(72, 25)
        Me.BtnTisk.TabIndex = 281
        Me.BtnTisk.Tag = "<LS:293#>"
        Me.BtnTisk.Text = "Tisk"
        '
        'BtnNahled
        '
        Me.BtnNahled.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnNahled.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.BtnNahled.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnNahled.Location = New System.Drawing.Point(341, 10)
        Me.BtnNahled.Name = "BtnNahled"
        Me.BtnNahled.ShowOutline = False
        Me.BtnNahled.Size = New System.Drawing.Size(72, 25)
        Me.BtnNahled.TabIndex = 279
        Me.BtnNahled.Tag = "<LS:294#>"
        Me.BtnNahled.Text = "Náhled"
        '
        'Tisk_HlavniUcetniKniha_Fill_Panel
        '
        Me.Tisk_HlavniUcetniKniha_Fill_Panel.Controls.Add(Me.Panel1)
        Me.Tisk_HlavniUcetniKniha_Fill_Panel.Controls.Add(Me.Label1)
        Me.Tisk_HlavniUcetniKniha_Fill_Panel.Controls.Add(Me.Label3)
        Me.Tisk_HlavniUcetniKniha_Fill_Panel.Controls.Add(Me.CboDokument)
        Me.Tisk_HlavniUcetniKniha_Fill_Panel.Controls.Add(Me.BtnSeting)
        Me.Tisk_HlavniUcetniKniha_Fill_Panel.Controls.Add(Me.Label6)
        Me.Tisk_HlavniUcetniKniha_Fill_Panel.Controls.Add(Me.Label2)
        Me.Tisk_HlavniUcetniKniha_Fill_Panel.Controls.Add(Me.nm_Kopie)
        Me.Tisk_HlavniUcetniKniha_Fill_Panel.Controls.Add(Me.CboRokMesic)
        Me.Tisk_HlavniUcetniKniha_Fill_Panel.Controls.Add(Me.CboTiskarna)
        Me.Tisk_HlavniUcetniKniha_Fill_Panel.Controls.Add(Me.OptRok)
        Me.Tisk_HlavniUcetniKniha_Fill_Panel.Controls.Add(Me.OptMesic)
        Me.Tisk_HlavniUcetniKniha_Fill_Panel.Controls.Add(Me.OptDatum)
        Me.Tisk_HlavniUcetniKniha_Fill_Panel.Controls.Add(Me.CboMesic)
        Me.Tisk_HlavniUcetniKniha_Fill_Panel.Controls.Add(Me.Label10)
        Me.Tisk_HlavniUcetniKniha_Fill_Panel.Controls.Add(Me.DT_Od)
        Me.Tisk_HlavniUcetniKniha_Fill_Panel.Controls.Add(Me.Label7)
        Me.Tisk_HlavniUcetniKniha_Fill_Panel.Controls.Add(Me.Label8)
        Me.Tisk_HlavniUcetniKniha_Fill_Panel.Controls.Add(Me.DT_Do)
        Me.Tisk_HlavniUcetniKniha_Fill_Panel.Controls.Add(Me.Label9)
        Me.Tisk_HlavniUcetniKniha_Fill_Panel.Controls.Add(Me.CboRok)
        Me.Tisk_HlavniUcetniKniha_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Tisk_HlavniUcetniKniha_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tisk_HlavniUcetniKniha_Fill_Panel.Location = New System.Drawing.Point(0, 60)
        Me.Tisk_HlavniUcetniKniha_Fill_Panel.Name = "Tisk_HlavniUcetniKniha_Fill_Panel"
        Me.Tisk_HlavniUcetniKniha_Fill_Panel.Size = New System.Drawing.Size(501, 300)
        Me.Tisk_HlavniUcetniKniha_Fill_Panel.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.OptSeskupit1)
        Me.Panel1.Controls.Add(Me.OptSeskupit2)
        Me.Panel1.Controls.Add(Me.OptSeskupit3)
        Me.Panel1.Location = New System.Drawing.Point(123, 110)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(366, 78)
        Me.Panel1.TabIndex = 339
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnTisk)
        Me.Panel6.Controls.Add(Me.BtnNahled)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 360)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(501, 44)
        Me.Panel6.TabIndex = 430
        '
        'UltraLabel7
        '
        Appearance9.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance9.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.UltraLabel7.Appearance = Appearance9
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(501, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'AxCaption1
        '
        Me.AxCaption1.BackColor = System.Drawing.Color.White
        Me.AxCaption1.Caption = "Tisk hlavní účetní knihy"
        Me.AxCaption1.Description = "Nástroj pro tisk hlavní účetní knihy. Tento nástroj umožňuje seskupit řádky hlavn" & _
    "í účetní knihy."
        Me.AxCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.AxCaption1.Image = My.Resources.Resources.Book_Dictionary1
        Me.AxCaption1.Location = New System.Drawing.Point(0, 0)
        Me.AxCaption1.Name = "AxCaption1"
        Me.AxCaption1.Size = New System.Drawing.Size(501, 60)
        Me.AxCaption1.TabIndex = 431
        '
        'Tisk_HlavniUcetniKniha
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(501, 404)
        Me.Controls.Add(Me.Tisk_HlavniUcetniKniha_Fill_Panel)
        Me.Controls.Add(Me.AxCaption1)
        Me.Controls.Add(Me.Panel6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Tisk_HlavniUcetniKniha"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:270#>"
        Me.Text = "Tisk"
        CType(Me.CboDokument, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Kopie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboTiskarna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboRokMesic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Do, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboRok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Od, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboMesic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tisk_HlavniUcetniKniha_Fill_Panel.ResumeLayout(False)
        Me.Tisk_HlavniUcetniKniha_Fill_Panel.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
