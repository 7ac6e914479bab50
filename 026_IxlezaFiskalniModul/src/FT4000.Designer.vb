<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FT4000
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab(True)
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.txtVkladUcel = New Ixleza.Controls.ITextEditor
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.vkladPL10 = New Ixleza.Controls.INumericEditor
        Me.lblVkladPL10 = New Ixleza.Controls.ILabel
        Me.vkladPL9 = New Ixleza.Controls.INumericEditor
        Me.lblVkladPL9 = New Ixleza.Controls.ILabel
        Me.vkladPL8 = New Ixleza.Controls.INumericEditor
        Me.lblVkladPL8 = New Ixleza.Controls.ILabel
        Me.vkladPL7 = New Ixleza.Controls.INumericEditor
        Me.vkladPL6 = New Ixleza.Controls.INumericEditor
        Me.lblVkladPL7 = New Ixleza.Controls.ILabel
        Me.lblVkladPL6 = New Ixleza.Controls.ILabel
        Me.vkladSeky = New Ixleza.Controls.INumericEditor
        Me.lblVkladSeky = New Ixleza.Controls.ILabel
        Me.vkladStravenky = New Ixleza.Controls.INumericEditor
        Me.lblVkladStravenky = New Ixleza.Controls.ILabel
        Me.vkladPlatebniKarta = New Ixleza.Controls.INumericEditor
        Me.vkladHotovost = New Ixleza.Controls.INumericEditor
        Me.lblVkladPlatebniKarta = New Ixleza.Controls.ILabel
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.txtVyberUcel = New Ixleza.Controls.ITextEditor
        Me.UltraLabel5 = New Ixleza.Controls.ILabel
        Me.vyberPL10 = New Ixleza.Controls.INumericEditor
        Me.lblVyberPL10 = New Ixleza.Controls.ILabel
        Me.vyberPL9 = New Ixleza.Controls.INumericEditor
        Me.lblVyberPL9 = New Ixleza.Controls.ILabel
        Me.vyberPL8 = New Ixleza.Controls.INumericEditor
        Me.lblVyberPL8 = New Ixleza.Controls.ILabel
        Me.vyberPL7 = New Ixleza.Controls.INumericEditor
        Me.vyberPL6 = New Ixleza.Controls.INumericEditor
        Me.lblVyberPL7 = New Ixleza.Controls.ILabel
        Me.lblVyberPL6 = New Ixleza.Controls.ILabel
        Me.vyberSeky = New Ixleza.Controls.INumericEditor
        Me.lblVyberSeky = New Ixleza.Controls.ILabel
        Me.vyberStravenky = New Ixleza.Controls.INumericEditor
        Me.lblVyberStravenky = New Ixleza.Controls.ILabel
        Me.vyberPlatebniKarta = New Ixleza.Controls.INumericEditor
        Me.vyberHotovost = New Ixleza.Controls.INumericEditor
        Me.lblVyberPlatebniKarta = New Ixleza.Controls.ILabel
        Me.UltraLabel6 = New Ixleza.Controls.ILabel
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.uhradaCastka = New Ixleza.Controls.INumericEditor
        Me.uhradaucel = New Ixleza.Controls.ITextEditor
        Me.UltraLabel10 = New Ixleza.Controls.ILabel
        Me.UltraLabel11 = New Ixleza.Controls.ILabel
        Me.UltraLabel12 = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.lblPopis = New Ixleza.Controls.ILabel
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.cboTypOperace = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraTabControl1 = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.txtVkladUcel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vkladPL10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vkladPL9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vkladPL8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vkladPL7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vkladPL6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vkladSeky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vkladStravenky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vkladPlatebniKarta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vkladHotovost, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.txtVyberUcel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vyberPL10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vyberPL9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vyberPL8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vyberPL7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vyberPL6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vyberSeky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vyberStravenky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vyberPlatebniKarta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vyberHotovost, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.uhradaCastka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uhradaucel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.cboTypOperace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UltraTabPageControl1.Controls.Add(Me.txtVkladUcel)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel4)
        Me.UltraTabPageControl1.Controls.Add(Me.vkladPL10)
        Me.UltraTabPageControl1.Controls.Add(Me.lblVkladPL10)
        Me.UltraTabPageControl1.Controls.Add(Me.vkladPL9)
        Me.UltraTabPageControl1.Controls.Add(Me.lblVkladPL9)
        Me.UltraTabPageControl1.Controls.Add(Me.vkladPL8)
        Me.UltraTabPageControl1.Controls.Add(Me.lblVkladPL8)
        Me.UltraTabPageControl1.Controls.Add(Me.vkladPL7)
        Me.UltraTabPageControl1.Controls.Add(Me.vkladPL6)
        Me.UltraTabPageControl1.Controls.Add(Me.lblVkladPL7)
        Me.UltraTabPageControl1.Controls.Add(Me.lblVkladPL6)
        Me.UltraTabPageControl1.Controls.Add(Me.vkladSeky)
        Me.UltraTabPageControl1.Controls.Add(Me.lblVkladSeky)
        Me.UltraTabPageControl1.Controls.Add(Me.vkladStravenky)
        Me.UltraTabPageControl1.Controls.Add(Me.lblVkladStravenky)
        Me.UltraTabPageControl1.Controls.Add(Me.vkladPlatebniKarta)
        Me.UltraTabPageControl1.Controls.Add(Me.vkladHotovost)
        Me.UltraTabPageControl1.Controls.Add(Me.lblVkladPlatebniKarta)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel3)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(373, 360)
        '
        'txtVkladUcel
        '
        Me.txtVkladUcel.Location = New System.Drawing.Point(131, 60)
        Me.txtVkladUcel.Name = "txtVkladUcel"
        Me.txtVkladUcel.Size = New System.Drawing.Size(215, 21)
        Me.txtVkladUcel.TabIndex = 31
        '
        'UltraLabel4
        '
        Me.UltraLabel4.AutoSize = True
        Me.UltraLabel4.Location = New System.Drawing.Point(14, 64)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(33, 14)
        Me.UltraLabel4.TabIndex = 30
        Me.UltraLabel4.Text = "Účel :"
        '
        'vkladPL10
        '
        Me.vkladPL10.FormatString = "## ### ##0.00"
        Me.vkladPL10.Location = New System.Drawing.Point(131, 301)
        Me.vkladPL10.MaskInput = "nnnnnnnn.nn"
        Me.vkladPL10.Name = "vkladPL10"
        Me.vkladPL10.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.vkladPL10.Size = New System.Drawing.Size(214, 21)
        Me.vkladPL10.TabIndex = 29
        '
        'lblVkladPL10
        '
        Me.lblVkladPL10.AutoSize = True
        Me.lblVkladPL10.Location = New System.Drawing.Point(14, 305)
        Me.lblVkladPL10.Name = "lblVkladPL10"
        Me.lblVkladPL10.Size = New System.Drawing.Size(63, 14)
        Me.lblVkladPL10.TabIndex = 28
        Me.lblVkladPL10.Text = "Platidlo 10 :"
        '
        'vkladPL9
        '
        Me.vkladPL9.FormatString = "## ### ##0.00"
        Me.vkladPL9.Location = New System.Drawing.Point(131, 274)
        Me.vkladPL9.MaskInput = "nnnnnnnn.nn"
        Me.vkladPL9.Name = "vkladPL9"
        Me.vkladPL9.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.vkladPL9.Size = New System.Drawing.Size(214, 21)
        Me.vkladPL9.TabIndex = 27
        '
        'lblVkladPL9
        '
        Me.lblVkladPL9.AutoSize = True
        Me.lblVkladPL9.Location = New System.Drawing.Point(14, 278)
        Me.lblVkladPL9.Name = "lblVkladPL9"
        Me.lblVkladPL9.Size = New System.Drawing.Size(57, 14)
        Me.lblVkladPL9.TabIndex = 26
        Me.lblVkladPL9.Text = "Platidlo 9 :"
        '
        'vkladPL8
        '
        Me.vkladPL8.FormatString = "## ### ##0.00"
        Me.vkladPL8.Location = New System.Drawing.Point(131, 247)
        Me.vkladPL8.MaskInput = "nnnnnnnn.nn"
        Me.vkladPL8.Name = "vkladPL8"
        Me.vkladPL8.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.vkladPL8.Size = New System.Drawing.Size(214, 21)
        Me.vkladPL8.TabIndex = 25
        '
        'lblVkladPL8
        '
        Me.lblVkladPL8.AutoSize = True
        Me.lblVkladPL8.Location = New System.Drawing.Point(14, 251)
        Me.lblVkladPL8.Name = "lblVkladPL8"
        Me.lblVkladPL8.Size = New System.Drawing.Size(57, 14)
        Me.lblVkladPL8.TabIndex = 24
        Me.lblVkladPL8.Text = "Platidlo 8 :"
        '
        'vkladPL7
        '
        Me.vkladPL7.FormatString = "## ### ##0.00"
        Me.vkladPL7.Location = New System.Drawing.Point(131, 220)
        Me.vkladPL7.MaskInput = "nnnnnnnn.nn"
        Me.vkladPL7.Name = "vkladPL7"
        Me.vkladPL7.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.vkladPL7.Size = New System.Drawing.Size(214, 21)
        Me.vkladPL7.TabIndex = 23
        '
        'vkladPL6
        '
        Me.vkladPL6.FormatString = "## ### ##0.00"
        Me.vkladPL6.Location = New System.Drawing.Point(131, 195)
        Me.vkladPL6.MaskInput = "nnnnnnnn.nn"
        Me.vkladPL6.Name = "vkladPL6"
        Me.vkladPL6.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.vkladPL6.Size = New System.Drawing.Size(215, 21)
        Me.vkladPL6.TabIndex = 22
        '
        'lblVkladPL7
        '
        Me.lblVkladPL7.AutoSize = True
        Me.lblVkladPL7.Location = New System.Drawing.Point(15, 224)
        Me.lblVkladPL7.Name = "lblVkladPL7"
        Me.lblVkladPL7.Size = New System.Drawing.Size(57, 14)
        Me.lblVkladPL7.TabIndex = 21
        Me.lblVkladPL7.Text = "Platidlo 7 :"
        '
        'lblVkladPL6
        '
        Me.lblVkladPL6.AutoSize = True
        Me.lblVkladPL6.Location = New System.Drawing.Point(15, 195)
        Me.lblVkladPL6.Name = "lblVkladPL6"
        Me.lblVkladPL6.Size = New System.Drawing.Size(57, 14)
        Me.lblVkladPL6.TabIndex = 20
        Me.lblVkladPL6.Text = "Platidlo 6 :"
        '
        'vkladSeky
        '
        Me.vkladSeky.FormatString = "## ### ##0.00"
        Me.vkladSeky.Location = New System.Drawing.Point(131, 168)
        Me.vkladSeky.MaskInput = "nnnnnnnn.nn"
        Me.vkladSeky.Name = "vkladSeky"
        Me.vkladSeky.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.vkladSeky.Size = New System.Drawing.Size(214, 21)
        Me.vkladSeky.TabIndex = 19
        '
        'lblVkladSeky
        '
        Me.lblVkladSeky.AutoSize = True
        Me.lblVkladSeky.Location = New System.Drawing.Point(14, 172)
        Me.lblVkladSeky.Name = "lblVkladSeky"
        Me.lblVkladSeky.Size = New System.Drawing.Size(29, 14)
        Me.lblVkladSeky.TabIndex = 18
        Me.lblVkladSeky.Text = "Šeky"
        '
        'vkladStravenky
        '
        Me.vkladStravenky.FormatString = "## ### ##0.00"
        Me.vkladStravenky.Location = New System.Drawing.Point(131, 141)
        Me.vkladStravenky.MaskInput = "nnnnnnnn.nn"
        Me.vkladStravenky.Name = "vkladStravenky"
        Me.vkladStravenky.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.vkladStravenky.Size = New System.Drawing.Size(214, 21)
        Me.vkladStravenky.TabIndex = 17
        '
        'lblVkladStravenky
        '
        Me.lblVkladStravenky.AutoSize = True
        Me.lblVkladStravenky.Location = New System.Drawing.Point(14, 145)
        Me.lblVkladStravenky.Name = "lblVkladStravenky"
        Me.lblVkladStravenky.Size = New System.Drawing.Size(61, 14)
        Me.lblVkladStravenky.TabIndex = 16
        Me.lblVkladStravenky.Text = "Stravenky :"
        '
        'vkladPlatebniKarta
        '
        Me.vkladPlatebniKarta.FormatString = "## ### ##0.00"
        Me.vkladPlatebniKarta.Location = New System.Drawing.Point(131, 114)
        Me.vkladPlatebniKarta.MaskInput = "nnnnnnnn.nn"
        Me.vkladPlatebniKarta.Name = "vkladPlatebniKarta"
        Me.vkladPlatebniKarta.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.vkladPlatebniKarta.Size = New System.Drawing.Size(214, 21)
        Me.vkladPlatebniKarta.TabIndex = 15
        '
        'vkladHotovost
        '
        Me.vkladHotovost.FormatString = "## ### ##0.00"
        Me.vkladHotovost.Location = New System.Drawing.Point(131, 89)
        Me.vkladHotovost.MaskInput = "nnnnnnnn.nn"
        Me.vkladHotovost.Name = "vkladHotovost"
        Me.vkladHotovost.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.vkladHotovost.Size = New System.Drawing.Size(215, 21)
        Me.vkladHotovost.TabIndex = 14
        '
        'lblVkladPlatebniKarta
        '
        Me.lblVkladPlatebniKarta.AutoSize = True
        Me.lblVkladPlatebniKarta.Location = New System.Drawing.Point(15, 118)
        Me.lblVkladPlatebniKarta.Name = "lblVkladPlatebniKarta"
        Me.lblVkladPlatebniKarta.Size = New System.Drawing.Size(80, 14)
        Me.lblVkladPlatebniKarta.TabIndex = 2
        Me.lblVkladPlatebniKarta.Text = "Platební karta :"
        '
        'UltraLabel3
        '
        Me.UltraLabel3.AutoSize = True
        Me.UltraLabel3.Location = New System.Drawing.Point(15, 89)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(55, 14)
        Me.UltraLabel3.TabIndex = 1
        Me.UltraLabel3.Text = "Hotovost :"
        '
        'UltraLabel2
        '
        Me.UltraLabel2.AutoSize = True
        Me.UltraLabel2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(15, 18)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(104, 14)
        Me.UltraLabel2.TabIndex = 0
        Me.UltraLabel2.Text = "Vklad do pokladny"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UltraTabPageControl2.Controls.Add(Me.txtVyberUcel)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel5)
        Me.UltraTabPageControl2.Controls.Add(Me.vyberPL10)
        Me.UltraTabPageControl2.Controls.Add(Me.lblVyberPL10)
        Me.UltraTabPageControl2.Controls.Add(Me.vyberPL9)
        Me.UltraTabPageControl2.Controls.Add(Me.lblVyberPL9)
        Me.UltraTabPageControl2.Controls.Add(Me.vyberPL8)
        Me.UltraTabPageControl2.Controls.Add(Me.lblVyberPL8)
        Me.UltraTabPageControl2.Controls.Add(Me.vyberPL7)
        Me.UltraTabPageControl2.Controls.Add(Me.vyberPL6)
        Me.UltraTabPageControl2.Controls.Add(Me.lblVyberPL7)
        Me.UltraTabPageControl2.Controls.Add(Me.lblVyberPL6)
        Me.UltraTabPageControl2.Controls.Add(Me.vyberSeky)
        Me.UltraTabPageControl2.Controls.Add(Me.lblVyberSeky)
        Me.UltraTabPageControl2.Controls.Add(Me.vyberStravenky)
        Me.UltraTabPageControl2.Controls.Add(Me.lblVyberStravenky)
        Me.UltraTabPageControl2.Controls.Add(Me.vyberPlatebniKarta)
        Me.UltraTabPageControl2.Controls.Add(Me.vyberHotovost)
        Me.UltraTabPageControl2.Controls.Add(Me.lblVyberPlatebniKarta)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel6)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel7)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(373, 360)
        '
        'txtVyberUcel
        '
        Me.txtVyberUcel.Location = New System.Drawing.Point(131, 60)
        Me.txtVyberUcel.Name = "txtVyberUcel"
        Me.txtVyberUcel.Size = New System.Drawing.Size(215, 21)
        Me.txtVyberUcel.TabIndex = 45
        '
        'UltraLabel5
        '
        Me.UltraLabel5.AutoSize = True
        Me.UltraLabel5.Location = New System.Drawing.Point(14, 64)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(33, 14)
        Me.UltraLabel5.TabIndex = 44
        Me.UltraLabel5.Text = "Účel :"
        '
        'vyberPL10
        '
        Me.vyberPL10.FormatString = "## ### ##0.00"
        Me.vyberPL10.Location = New System.Drawing.Point(131, 301)
        Me.vyberPL10.MaskInput = "nnnnnnnn.nn"
        Me.vyberPL10.Name = "vyberPL10"
        Me.vyberPL10.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.vyberPL10.Size = New System.Drawing.Size(214, 21)
        Me.vyberPL10.TabIndex = 43
        '
        'lblVyberPL10
        '
        Me.lblVyberPL10.AutoSize = True
        Me.lblVyberPL10.Location = New System.Drawing.Point(14, 305)
        Me.lblVyberPL10.Name = "lblVyberPL10"
        Me.lblVyberPL10.Size = New System.Drawing.Size(63, 14)
        Me.lblVyberPL10.TabIndex = 42
        Me.lblVyberPL10.Text = "Platidlo 10 :"
        '
        'vyberPL9
        '
        Me.vyberPL9.FormatString = "## ### ##0.00"
        Me.vyberPL9.Location = New System.Drawing.Point(131, 274)
        Me.vyberPL9.MaskInput = "nnnnnnnn.nn"
        Me.vyberPL9.Name = "vyberPL9"
        Me.vyberPL9.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.vyberPL9.Size = New System.Drawing.Size(214, 21)
        Me.vyberPL9.TabIndex = 41
        '
        'lblVyberPL9
        '
        Me.lblVyberPL9.AutoSize = True
        Me.lblVyberPL9.Location = New System.Drawing.Point(14, 278)
        Me.lblVyberPL9.Name = "lblVyberPL9"
        Me.lblVyberPL9.Size = New System.Drawing.Size(57, 14)
        Me.lblVyberPL9.TabIndex = 40
        Me.lblVyberPL9.Text = "Platidlo 9 :"
        '
        'vyberPL8
        '
        Me.vyberPL8.FormatString = "## ### ##0.00"
        Me.vyberPL8.Location = New System.Drawing.Point(131, 247)
        Me.vyberPL8.MaskInput = "nnnnnnnn.nn"
        Me.vyberPL8.Name = "vyberPL8"
        Me.vyberPL8.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.vyberPL8.Size = New System.Drawing.Size(214, 21)
        Me.vyberPL8.TabIndex = 39
        '
        'lblVyberPL8
        '
        Me.lblVyberPL8.AutoSize = True
        Me.lblVyberPL8.Location = New System.Drawing.Point(14, 251)
        Me.lblVyberPL8.Name = "lblVyberPL8"
        Me.lblVyberPL8.Size = New System.Drawing.Size(57, 14)
        Me.lblVyberPL8.TabIndex = 38
        Me.lblVyberPL8.Text = "Platidlo 8 :"
        '
        'vyberPL7
        '
        Me.vyberPL7.FormatString = "## ### ##0.00"
        Me.vyberPL7.Location = New System.Drawing.Point(131, 220)
        Me.vyberPL7.MaskInput = "nnnnnnnn.nn"
        Me.vyberPL7.Name = "vyberPL7"
        Me.vyberPL7.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.vyberPL7.Size = New System.Drawing.Size(214, 21)
        Me.vyberPL7.TabIndex = 37
        '
        'vyberPL6
        '
        Me.vyberPL6.FormatString = "## ### ##0.00"
        Me.vyberPL6.Location = New System.Drawing.Point(131, 195)
        Me.vyberPL6.MaskInput = "nnnnnnnn.nn"
        Me.vyberPL6.Name = "vyberPL6"
        Me.vyberPL6.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.vyberPL6.Size = New System.Drawing.Size(215, 21)
        Me.vyberPL6.TabIndex = 36
        '
        'lblVyberPL7
        '
        Me.lblVyberPL7.AutoSize = True
        Me.lblVyberPL7.Location = New System.Drawing.Point(15, 224)
        Me.lblVyberPL7.Name = "lblVyberPL7"
        Me.lblVyberPL7.Size = New System.Drawing.Size(57, 14)
        Me.lblVyberPL7.TabIndex = 35
        Me.lblVyberPL7.Text = "Platidlo 7 :"
        '
        'lblVyberPL6
        '
        Me.lblVyberPL6.AutoSize = True
        Me.lblVyberPL6.Location = New System.Drawing.Point(15, 195)
        Me.lblVyberPL6.Name = "lblVyberPL6"
        Me.lblVyberPL6.Size = New System.Drawing.Size(57, 14)
        Me.lblVyberPL6.TabIndex = 34
        Me.lblVyberPL6.Text = "Platidlo 6 :"
        '
        'vyberSeky
        '
        Me.vyberSeky.FormatString = "## ### ##0.00"
        Me.vyberSeky.Location = New System.Drawing.Point(131, 168)
        Me.vyberSeky.MaskInput = "nnnnnnnn.nn"
        Me.vyberSeky.Name = "vyberSeky"
        Me.vyberSeky.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.vyberSeky.Size = New System.Drawing.Size(214, 21)
        Me.vyberSeky.TabIndex = 33
        '
        'lblVyberSeky
        '
        Me.lblVyberSeky.AutoSize = True
        Me.lblVyberSeky.Location = New System.Drawing.Point(14, 172)
        Me.lblVyberSeky.Name = "lblVyberSeky"
        Me.lblVyberSeky.Size = New System.Drawing.Size(29, 14)
        Me.lblVyberSeky.TabIndex = 32
        Me.lblVyberSeky.Text = "Šeky"
        '
        'vyberStravenky
        '
        Me.vyberStravenky.FormatString = "## ### ##0.00"
        Me.vyberStravenky.Location = New System.Drawing.Point(131, 141)
        Me.vyberStravenky.MaskInput = "nnnnnnnn.nn"
        Me.vyberStravenky.Name = "vyberStravenky"
        Me.vyberStravenky.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.vyberStravenky.Size = New System.Drawing.Size(214, 21)
        Me.vyberStravenky.TabIndex = 31
        '
        'lblVyberStravenky
        '
        Me.lblVyberStravenky.AutoSize = True
        Me.lblVyberStravenky.Location = New System.Drawing.Point(14, 145)
        Me.lblVyberStravenky.Name = "lblVyberStravenky"
        Me.lblVyberStravenky.Size = New System.Drawing.Size(61, 14)
        Me.lblVyberStravenky.TabIndex = 30
        Me.lblVyberStravenky.Text = "Stravenky :"
        '
        'vyberPlatebniKarta
        '
        Me.vyberPlatebniKarta.FormatString = "## ### ##0.00"
        Me.vyberPlatebniKarta.Location = New System.Drawing.Point(131, 114)
        Me.vyberPlatebniKarta.MaskInput = "nnnnnnnn.nn "
        Me.vyberPlatebniKarta.Name = "vyberPlatebniKarta"
        Me.vyberPlatebniKarta.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.vyberPlatebniKarta.Size = New System.Drawing.Size(214, 21)
        Me.vyberPlatebniKarta.TabIndex = 13
        '
        'vyberHotovost
        '
        Me.vyberHotovost.FormatString = "## ### ##0.00"
        Me.vyberHotovost.Location = New System.Drawing.Point(131, 89)
        Me.vyberHotovost.MaskInput = "nnnnnnnn.nn "
        Me.vyberHotovost.Name = "vyberHotovost"
        Me.vyberHotovost.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.vyberHotovost.Size = New System.Drawing.Size(215, 21)
        Me.vyberHotovost.TabIndex = 12
        '
        'lblVyberPlatebniKarta
        '
        Me.lblVyberPlatebniKarta.AutoSize = True
        Me.lblVyberPlatebniKarta.Location = New System.Drawing.Point(15, 118)
        Me.lblVyberPlatebniKarta.Name = "lblVyberPlatebniKarta"
        Me.lblVyberPlatebniKarta.Size = New System.Drawing.Size(80, 14)
        Me.lblVyberPlatebniKarta.TabIndex = 7
        Me.lblVyberPlatebniKarta.Text = "Platební karta :"
        '
        'UltraLabel6
        '
        Me.UltraLabel6.AutoSize = True
        Me.UltraLabel6.Location = New System.Drawing.Point(15, 89)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(55, 14)
        Me.UltraLabel6.TabIndex = 6
        Me.UltraLabel6.Text = "Hotovost :"
        '
        'UltraLabel7
        '
        Me.UltraLabel7.AutoSize = True
        Me.UltraLabel7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel7.Location = New System.Drawing.Point(15, 18)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(97, 14)
        Me.UltraLabel7.TabIndex = 5
        Me.UltraLabel7.Text = "Výběr z pokladny "
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UltraTabPageControl3.Controls.Add(Me.uhradaCastka)
        Me.UltraTabPageControl3.Controls.Add(Me.uhradaucel)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel10)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel11)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel12)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(373, 360)
        '
        'uhradaCastka
        '
        Me.uhradaCastka.FormatString = "## ### ##0.00"
        Me.uhradaCastka.Location = New System.Drawing.Point(100, 49)
        Me.uhradaCastka.MaskInput = "-nnnnnnnn.nn"
        Me.uhradaCastka.Name = "uhradaCastka"
        Me.uhradaCastka.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.uhradaCastka.Size = New System.Drawing.Size(215, 21)
        Me.uhradaCastka.TabIndex = 21
        '
        'uhradaucel
        '
        Me.uhradaucel.Location = New System.Drawing.Point(100, 75)
        Me.uhradaucel.Name = "uhradaucel"
        Me.uhradaucel.Size = New System.Drawing.Size(215, 21)
        Me.uhradaucel.TabIndex = 20
        '
        'UltraLabel10
        '
        Me.UltraLabel10.AutoSize = True
        Me.UltraLabel10.Location = New System.Drawing.Point(15, 78)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(39, 14)
        Me.UltraLabel10.TabIndex = 16
        Me.UltraLabel10.Text = "Popis :"
        '
        'UltraLabel11
        '
        Me.UltraLabel11.AutoSize = True
        Me.UltraLabel11.Location = New System.Drawing.Point(15, 49)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(39, 14)
        Me.UltraLabel11.TabIndex = 15
        Me.UltraLabel11.Text = "Částka"
        '
        'UltraLabel12
        '
        Me.UltraLabel12.AutoSize = True
        Me.UltraLabel12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel12.Location = New System.Drawing.Point(15, 18)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(84, 14)
        Me.UltraLabel12.TabIndex = 14
        Me.UltraLabel12.Text = "Úhrada faktury"
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UltraTabPageControl4.Controls.Add(Me.lblPopis)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(373, 360)
        '
        'lblPopis
        '
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.FontData.Name = "Arial"
        Appearance1.TextHAlignAsString = "Center"
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblPopis.Appearance = Appearance1
        Me.lblPopis.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPopis.Location = New System.Drawing.Point(0, 0)
        Me.lblPopis.Name = "lblPopis"
        Me.lblPopis.Size = New System.Drawing.Size(371, 358)
        Me.lblPopis.TabIndex = 0
        Me.lblPopis.Text = "Fiskální modul VAROS FT-4000"
        '
        'UltraLabel1
        '
        Me.UltraLabel1.Location = New System.Drawing.Point(14, 17)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(120, 18)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Text = "Vyberte typ operace :"
        '
        'cboTypOperace
        '
        Me.cboTypOperace.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboTypOperace.Location = New System.Drawing.Point(131, 13)
        Me.cboTypOperace.Name = "cboTypOperace"
        Me.cboTypOperace.Size = New System.Drawing.Size(224, 21)
        Me.cboTypOperace.TabIndex = 1
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Appearance2.BorderColor = System.Drawing.Color.Black
        Me.UltraTabControl1.Appearance = Appearance2
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl4)
        Me.UltraTabControl1.Location = New System.Drawing.Point(14, 54)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(373, 360)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.OutlookNavigationPage
        Me.UltraTabControl1.TabIndex = 2
        UltraTab1.Key = "Vklad"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Vklad do pokladny"
        UltraTab2.Key = "Vyber"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Výběr z pokladny"
        UltraTab3.Key = "Uhrada"
        UltraTab3.TabPage = Me.UltraTabPageControl3
        UltraTab3.Text = "Úhrada faktury"
        UltraTab4.Key = "None"
        UltraTab4.TabPage = Me.UltraTabPageControl4
        UltraTab4.Text = ""
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4})
        Me.UltraTabControl1.UseAppStyling = False
        Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(373, 360)
        '
        'FT4000
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.UltraTabControl1)
        Me.Controls.Add(Me.cboTypOperace)
        Me.Controls.Add(Me.UltraLabel1)
        Me.MinimumSize = New System.Drawing.Size(377, 215)
        Me.Name = "FT4000"
        Me.Size = New System.Drawing.Size(409, 452)
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.txtVkladUcel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vkladPL10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vkladPL9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vkladPL8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vkladPL7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vkladPL6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vkladSeky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vkladStravenky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vkladPlatebniKarta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vkladHotovost, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        CType(Me.txtVyberUcel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vyberPL10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vyberPL9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vyberPL8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vyberPL7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vyberPL6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vyberSeky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vyberStravenky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vyberPlatebniKarta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vyberHotovost, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl3.PerformLayout()
        CType(Me.uhradaCastka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uhradaucel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        CType(Me.cboTypOperace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents cboTypOperace As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraTabControl1 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents lblVkladPlatebniKarta As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents lblVyberPlatebniKarta As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents uhradaucel As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel10 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel11 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel12 As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents lblPopis As Ixleza.Controls.ILabel
    Friend WithEvents vkladPlatebniKarta As Ixleza.Controls.INumericEditor
    Friend WithEvents vkladHotovost As Ixleza.Controls.INumericEditor
    Friend WithEvents vyberPlatebniKarta As Ixleza.Controls.INumericEditor
    Friend WithEvents vyberHotovost As Ixleza.Controls.INumericEditor
    Friend WithEvents uhradaCastka As Ixleza.Controls.INumericEditor
    Friend WithEvents vkladPL10 As Ixleza.Controls.INumericEditor
    Friend WithEvents lblVkladPL10 As Ixleza.Controls.ILabel
    Friend WithEvents vkladPL9 As Ixleza.Controls.INumericEditor
    Friend WithEvents lblVkladPL9 As Ixleza.Controls.ILabel
    Friend WithEvents vkladPL8 As Ixleza.Controls.INumericEditor
    Friend WithEvents lblVkladPL8 As Ixleza.Controls.ILabel
    Friend WithEvents vkladPL7 As Ixleza.Controls.INumericEditor
    Friend WithEvents vkladPL6 As Ixleza.Controls.INumericEditor
    Friend WithEvents lblVkladPL7 As Ixleza.Controls.ILabel
    Friend WithEvents lblVkladPL6 As Ixleza.Controls.ILabel
    Friend WithEvents vkladSeky As Ixleza.Controls.INumericEditor
    Friend WithEvents lblVkladSeky As Ixleza.Controls.ILabel
    Friend WithEvents vkladStravenky As Ixleza.Controls.INumericEditor
    Friend WithEvents lblVkladStravenky As Ixleza.Controls.ILabel
    Friend WithEvents vyberPL10 As Ixleza.Controls.INumericEditor
    Friend WithEvents lblVyberPL10 As Ixleza.Controls.ILabel
    Friend WithEvents vyberPL9 As Ixleza.Controls.INumericEditor
    Friend WithEvents lblVyberPL9 As Ixleza.Controls.ILabel
    Friend WithEvents vyberPL8 As Ixleza.Controls.INumericEditor
    Friend WithEvents lblVyberPL8 As Ixleza.Controls.ILabel
    Friend WithEvents vyberPL7 As Ixleza.Controls.INumericEditor
    Friend WithEvents vyberPL6 As Ixleza.Controls.INumericEditor
    Friend WithEvents lblVyberPL7 As Ixleza.Controls.ILabel
    Friend WithEvents lblVyberPL6 As Ixleza.Controls.ILabel
    Friend WithEvents vyberSeky As Ixleza.Controls.INumericEditor
    Friend WithEvents lblVyberSeky As Ixleza.Controls.ILabel
    Friend WithEvents vyberStravenky As Ixleza.Controls.INumericEditor
    Friend WithEvents lblVyberStravenky As Ixleza.Controls.ILabel
    Friend WithEvents txtVkladUcel As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents txtVyberUcel As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel


End Class
