<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BOWA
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
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab(True)
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        UltraTab5 = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Appearance1 = New Infragistics.Win.Appearance
        Appearance11 = New Infragistics.Win.Appearance
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.txtVkladUcel = New Ixleza.Controls.ITextEditor
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.vkladPL8 = New Ixleza.Controls.INumericEditor
        Me.lblVkladPL8 = New Ixleza.Controls.ILabel
        Me.vkladPL7 = New Ixleza.Controls.INumericEditor
        Me.lblVkladPL7 = New Ixleza.Controls.ILabel
        Me.vkladPL6 = New Ixleza.Controls.INumericEditor
        Me.lblVkladPL6 = New Ixleza.Controls.ILabel
        Me.vkladPL5 = New Ixleza.Controls.INumericEditor
        Me.vkladPL4 = New Ixleza.Controls.INumericEditor
        Me.lblVkladPL5 = New Ixleza.Controls.ILabel
        Me.lblVkladPL4 = New Ixleza.Controls.ILabel
        Me.vkladPL3 = New Ixleza.Controls.INumericEditor
        Me.lblVkladPL3 = New Ixleza.Controls.ILabel
        Me.vkladPL2 = New Ixleza.Controls.INumericEditor
        Me.lblVkladPL2 = New Ixleza.Controls.ILabel
        Me.vkladPL1 = New Ixleza.Controls.INumericEditor
        Me.vkladPL16 = New Ixleza.Controls.INumericEditor
        Me.lblVkladPL1 = New Ixleza.Controls.ILabel
        Me.lblVkladPL16 = New Ixleza.Controls.ILabel
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.txtVyberUcel = New Ixleza.Controls.ITextEditor
        Me.UltraLabel5 = New Ixleza.Controls.ILabel
        Me.vyberPL8 = New Ixleza.Controls.INumericEditor
        Me.lblVyberPL8 = New Ixleza.Controls.ILabel
        Me.vyberPL7 = New Ixleza.Controls.INumericEditor
        Me.lblVyberPL7 = New Ixleza.Controls.ILabel
        Me.vyberPL6 = New Ixleza.Controls.INumericEditor
        Me.lblVyberPL6 = New Ixleza.Controls.ILabel
        Me.vyberPL5 = New Ixleza.Controls.INumericEditor
        Me.vyberPL4 = New Ixleza.Controls.INumericEditor
        Me.lblVyberPL5 = New Ixleza.Controls.ILabel
        Me.lblVyberPL4 = New Ixleza.Controls.ILabel
        Me.vyberPL3 = New Ixleza.Controls.INumericEditor
        Me.lblVyberPL3 = New Ixleza.Controls.ILabel
        Me.vyberPL2 = New Ixleza.Controls.INumericEditor
        Me.lblVyberPL2 = New Ixleza.Controls.ILabel
        Me.vyberPL1 = New Ixleza.Controls.INumericEditor
        Me.vyberPL16 = New Ixleza.Controls.INumericEditor
        Me.lblVyberPL1 = New Ixleza.Controls.ILabel
        Me.lblVyberPL16 = New Ixleza.Controls.ILabel
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.uhradaCastka = New Ixleza.Controls.INumericEditor
        Me.uhradaucel = New Ixleza.Controls.ITextEditor
        Me.UltraLabel10 = New Ixleza.Controls.ILabel
        Me.UltraLabel11 = New Ixleza.Controls.ILabel
        Me.UltraLabel12 = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.uhradaPohledavkyCastka = New Ixleza.Controls.INumericEditor
        Me.uhradapohledavkyucel = New Ixleza.Controls.ITextEditor
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.UltraLabel6 = New Ixleza.Controls.ILabel
        Me.UltraLabel8 = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.lblPopis = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.AxCaption1 = New Core.AXCaption
        Me.lblWarningBowa = New Ixleza.Controls.ILabel
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.cboTypOperace = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraTabControl1 = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.pnlKopieNotPosible = New Infragistics.Win.Misc.UltraPanel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblCaption = New Ixleza.Controls.ILabel
        Me.imgIcon = New System.Windows.Forms.PictureBox
        Me.UltraPanel2 = New Infragistics.Win.Misc.UltraPanel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.txtVkladUcel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vkladPL8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vkladPL7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vkladPL6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vkladPL5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vkladPL4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vkladPL3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vkladPL2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vkladPL1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vkladPL16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.txtVyberUcel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vyberPL8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vyberPL7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vyberPL6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vyberPL5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vyberPL4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vyberPL3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vyberPL2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vyberPL1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vyberPL16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.uhradaCastka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uhradaucel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.uhradaPohledavkyCastka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uhradapohledavkyucel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        Me.UltraTabPageControl6.SuspendLayout()
        CType(Me.cboTypOperace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        Me.pnlKopieNotPosible.ClientArea.SuspendLayout()
        Me.pnlKopieNotPosible.SuspendLayout()
        CType(Me.imgIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraPanel2.ClientArea.SuspendLayout()
        Me.UltraPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UltraTabPageControl1.Controls.Add(Me.txtVkladUcel)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel4)
        Me.UltraTabPageControl1.Controls.Add(Me.vkladPL8)
        Me.UltraTabPageControl1.Controls.Add(Me.lblVkladPL8)
        Me.UltraTabPageControl1.Controls.Add(Me.vkladPL7)
        Me.UltraTabPageControl1.Controls.Add(Me.lblVkladPL7)
        Me.UltraTabPageControl1.Controls.Add(Me.vkladPL6)
        Me.UltraTabPageControl1.Controls.Add(Me.lblVkladPL6)
        Me.UltraTabPageControl1.Controls.Add(Me.vkladPL5)
        Me.UltraTabPageControl1.Controls.Add(Me.vkladPL4)
        Me.UltraTabPageControl1.Controls.Add(Me.lblVkladPL5)
        Me.UltraTabPageControl1.Controls.Add(Me.lblVkladPL4)
        Me.UltraTabPageControl1.Controls.Add(Me.vkladPL3)
        Me.UltraTabPageControl1.Controls.Add(Me.lblVkladPL3)
        Me.UltraTabPageControl1.Controls.Add(Me.vkladPL2)
        Me.UltraTabPageControl1.Controls.Add(Me.lblVkladPL2)
        Me.UltraTabPageControl1.Controls.Add(Me.vkladPL1)
        Me.UltraTabPageControl1.Controls.Add(Me.vkladPL16)
        Me.UltraTabPageControl1.Controls.Add(Me.lblVkladPL1)
        Me.UltraTabPageControl1.Controls.Add(Me.lblVkladPL16)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(395, 352)
        '
        'txtVkladUcel
        '
        Me.txtVkladUcel.AutoTranslate = True
        Me.txtVkladUcel.Location = New System.Drawing.Point(131, 60)
        Me.txtVkladUcel.Name = "txtVkladUcel"
        Me.txtVkladUcel.Size = New System.Drawing.Size(215, 21)
        Me.txtVkladUcel.TabIndex = 31
        '
        'UltraLabel4
        '
        Me.UltraLabel4.AutoSize = True
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.Location = New System.Drawing.Point(14, 64)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(33, 14)
        Me.UltraLabel4.TabIndex = 30
        Me.UltraLabel4.Text = "Účel :"
        '
        'vkladPL8
        '
        Me.vkladPL8.FormatString = "## ### ##0.00"
        Me.vkladPL8.Location = New System.Drawing.Point(131, 301)
        Me.vkladPL8.MaskInput = "nnnnnnnn.nn"
        Me.vkladPL8.Name = "vkladPL8"
        Me.vkladPL8.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.vkladPL8.Size = New System.Drawing.Size(214, 21)
        Me.vkladPL8.TabIndex = 29
        '
        'lblVkladPL8
        '
        Me.lblVkladPL8.AutoSize = True
        Me.lblVkladPL8.AutoTranslate = True
        Me.lblVkladPL8.Location = New System.Drawing.Point(14, 305)
        Me.lblVkladPL8.Name = "lblVkladPL8"
        Me.lblVkladPL8.Size = New System.Drawing.Size(57, 14)
        Me.lblVkladPL8.TabIndex = 28
        Me.lblVkladPL8.Text = "Platidlo 8 :"
        '
        'vkladPL7
        '
        Me.vkladPL7.FormatString = "## ### ##0.00"
        Me.vkladPL7.Location = New System.Drawing.Point(131, 274)
        Me.vkladPL7.MaskInput = "nnnnnnnn.nn"
        Me.vkladPL7.Name = "vkladPL7"
        Me.vkladPL7.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.vkladPL7.Size = New System.Drawing.Size(214, 21)
        Me.vkladPL7.TabIndex = 27
        '
        'lblVkladPL7
        '
        Me.lblVkladPL7.AutoSize = True
        Me.lblVkladPL7.AutoTranslate = True
        Me.lblVkladPL7.Location = New System.Drawing.Point(14, 278)
        Me.lblVkladPL7.Name = "lblVkladPL7"
        Me.lblVkladPL7.Size = New System.Drawing.Size(57, 14)
        Me.lblVkladPL7.TabIndex = 26
        Me.lblVkladPL7.Text = "Platidlo 7 :"
        '
        'vkladPL6
        '
        Me.vkladPL6.FormatString = "## ### ##0.00"
        Me.vkladPL6.Location = New System.Drawing.Point(131, 247)
        Me.vkladPL6.MaskInput = "nnnnnnnn.nn"
        Me.vkladPL6.Name = "vkladPL6"
        Me.vkladPL6.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.vkladPL6.Size = New System.Drawing.Size(214, 21)
        Me.vkladPL6.TabIndex = 25
        '
        'lblVkladPL6
        '
        Me.lblVkladPL6.AutoSize = True
        Me.lblVkladPL6.AutoTranslate = True
        Me.lblVkladPL6.Location = New System.Drawing.Point(14, 251)
        Me.lblVkladPL6.Name = "lblVkladPL6"
        Me.lblVkladPL6.Size = New System.Drawing.Size(57, 14)
        Me.lblVkladPL6.TabIndex = 24
        Me.lblVkladPL6.Text = "Platidlo 6 :"
        '
        'vkladPL5
        '
        Me.vkladPL5.FormatString = "## ### ##0.00"
        Me.vkladPL5.Location = New System.Drawing.Point(131, 220)
        Me.vkladPL5.MaskInput = "nnnnnnnn.nn"
        Me.vkladPL5.Name = "vkladPL5"
        Me.vkladPL5.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.vkladPL5.Size = New System.Drawing.Size(214, 21)
        Me.vkladPL5.TabIndex = 23
        '
        'vkladPL4
        '
        Me.vkladPL4.FormatString = "## ### ##0.00"
        Me.vkladPL4.Location = New System.Drawing.Point(131, 195)
        Me.vkladPL4.MaskInput = "nnnnnnnn.nn"
        Me.vkladPL4.Name = "vkladPL4"
        Me.vkladPL4.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.vkladPL4.Size = New System.Drawing.Size(215, 21)
        Me.vkladPL4.TabIndex = 22
        '
        'lblVkladPL5
        '
        Me.lblVkladPL5.AutoSize = True
        Me.lblVkladPL5.AutoTranslate = True
        Me.lblVkladPL5.Location = New System.Drawing.Point(15, 224)
        Me.lblVkladPL5.Name = "lblVkladPL5"
        Me.lblVkladPL5.Size = New System.Drawing.Size(57, 14)
        Me.lblVkladPL5.TabIndex = 21
        Me.lblVkladPL5.Text = "Platidlo 5 :"
        '
        'lblVkladPL4
        '
        Me.lblVkladPL4.AutoSize = True
        Me.lblVkladPL4.AutoTranslate = True
        Me.lblVkladPL4.Location = New System.Drawing.Point(15, 195)
        Me.lblVkladPL4.Name = "lblVkladPL4"
        Me.lblVkladPL4.Size = New System.Drawing.Size(57, 14)
        Me.lblVkladPL4.TabIndex = 20
        Me.lblVkladPL4.Text = "Platidlo 4 :"
        '
        'vkladPL3
        '
        Me.vkladPL3.FormatString = "## ### ##0.00"
        Me.vkladPL3.Location = New System.Drawing.Point(131, 168)
        Me.vkladPL3.MaskInput = "nnnnnnnn.nn"
        Me.vkladPL3.Name = "vkladPL3"
        Me.vkladPL3.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.vkladPL3.Size = New System.Drawing.Size(214, 21)
        Me.vkladPL3.TabIndex = 19
        '
        'lblVkladPL3
        '
        Me.lblVkladPL3.AutoSize = True
        Me.lblVkladPL3.AutoTranslate = True
        Me.lblVkladPL3.Location = New System.Drawing.Point(14, 172)
        Me.lblVkladPL3.Name = "lblVkladPL3"
        Me.lblVkladPL3.Size = New System.Drawing.Size(57, 14)
        Me.lblVkladPL3.TabIndex = 18
        Me.lblVkladPL3.Text = "Platidlo 3 :"
        '
        'vkladPL2
        '
        Me.vkladPL2.FormatString = "## ### ##0.00"
        Me.vkladPL2.Location = New System.Drawing.Point(131, 141)
        Me.vkladPL2.MaskInput = "nnnnnnnn.nn"
        Me.vkladPL2.Name = "vkladPL2"
        Me.vkladPL2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.vkladPL2.Size = New System.Drawing.Size(214, 21)
        Me.vkladPL2.TabIndex = 17
        '
        'lblVkladPL2
        '
        Me.lblVkladPL2.AutoSize = True
        Me.lblVkladPL2.AutoTranslate = True
        Me.lblVkladPL2.Location = New System.Drawing.Point(14, 145)
        Me.lblVkladPL2.Name = "lblVkladPL2"
        Me.lblVkladPL2.Size = New System.Drawing.Size(57, 14)
        Me.lblVkladPL2.TabIndex = 16
        Me.lblVkladPL2.Text = "Platidlo 2 :"
        '
        'vkladPL1
        '
        Me.vkladPL1.FormatString = "## ### ##0.00"
        Me.vkladPL1.Location = New System.Drawing.Point(131, 114)
        Me.vkladPL1.MaskInput = "nnnnnnnn.nn"
        Me.vkladPL1.Name = "vkladPL1"
        Me.vkladPL1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.vkladPL1.Size = New System.Drawing.Size(214, 21)
        Me.vkladPL1.TabIndex = 15
        '
        'vkladPL16
        '
        Me.vkladPL16.FormatString = "## ### ##0.00"
        Me.vkladPL16.Location = New System.Drawing.Point(131, 89)
        Me.vkladPL16.MaskInput = "nnnnnnnn.nn"
        Me.vkladPL16.Name = "vkladPL16"
        Me.vkladPL16.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.vkladPL16.Size = New System.Drawing.Size(215, 21)
        Me.vkladPL16.TabIndex = 14
        '
        'lblVkladPL1
        '
        Me.lblVkladPL1.AutoSize = True
        Me.lblVkladPL1.AutoTranslate = True
        Me.lblVkladPL1.Location = New System.Drawing.Point(15, 118)
        Me.lblVkladPL1.Name = "lblVkladPL1"
        Me.lblVkladPL1.Size = New System.Drawing.Size(57, 14)
        Me.lblVkladPL1.TabIndex = 2
        Me.lblVkladPL1.Text = "Platidlo 1 :"
        '
        'lblVkladPL16
        '
        Me.lblVkladPL16.AutoSize = True
        Me.lblVkladPL16.AutoTranslate = True
        Me.lblVkladPL16.Location = New System.Drawing.Point(15, 89)
        Me.lblVkladPL16.Name = "lblVkladPL16"
        Me.lblVkladPL16.Size = New System.Drawing.Size(55, 14)
        Me.lblVkladPL16.TabIndex = 1
        Me.lblVkladPL16.Text = "Hotovost :"
        '
        'UltraLabel2
        '
        Me.UltraLabel2.AutoSize = True
        Me.UltraLabel2.AutoTranslate = True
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
        Me.UltraTabPageControl2.Controls.Add(Me.vyberPL8)
        Me.UltraTabPageControl2.Controls.Add(Me.lblVyberPL8)
        Me.UltraTabPageControl2.Controls.Add(Me.vyberPL7)
        Me.UltraTabPageControl2.Controls.Add(Me.lblVyberPL7)
        Me.UltraTabPageControl2.Controls.Add(Me.vyberPL6)
        Me.UltraTabPageControl2.Controls.Add(Me.lblVyberPL6)
        Me.UltraTabPageControl2.Controls.Add(Me.vyberPL5)
        Me.UltraTabPageControl2.Controls.Add(Me.vyberPL4)
        Me.UltraTabPageControl2.Controls.Add(Me.lblVyberPL5)
        Me.UltraTabPageControl2.Controls.Add(Me.lblVyberPL4)
        Me.UltraTabPageControl2.Controls.Add(Me.vyberPL3)
        Me.UltraTabPageControl2.Controls.Add(Me.lblVyberPL3)
        Me.UltraTabPageControl2.Controls.Add(Me.vyberPL2)
        Me.UltraTabPageControl2.Controls.Add(Me.lblVyberPL2)
        Me.UltraTabPageControl2.Controls.Add(Me.vyberPL1)
        Me.UltraTabPageControl2.Controls.Add(Me.vyberPL16)
        Me.UltraTabPageControl2.Controls.Add(Me.lblVyberPL1)
        Me.UltraTabPageControl2.Controls.Add(Me.lblVyberPL16)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel7)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(395, 352)
        '
        'txtVyberUcel
        '
        Me.txtVyberUcel.AutoTranslate = True
        Me.txtVyberUcel.Location = New System.Drawing.Point(131, 60)
        Me.txtVyberUcel.Name = "txtVyberUcel"
        Me.txtVyberUcel.Size = New System.Drawing.Size(215, 21)
        Me.txtVyberUcel.TabIndex = 45
        '
        'UltraLabel5
        '
        Me.UltraLabel5.AutoSize = True
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.Location = New System.Drawing.Point(14, 64)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(33, 14)
        Me.UltraLabel5.TabIndex = 44
        Me.UltraLabel5.Text = "Účel :"
        '
        'vyberPL8
        '
        Me.vyberPL8.FormatString = "## ### ##0.00"
        Me.vyberPL8.Location = New System.Drawing.Point(131, 301)
        Me.vyberPL8.MaskInput = "nnnnnnnn.nn"
        Me.vyberPL8.Name = "vyberPL8"
        Me.vyberPL8.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.vyberPL8.Size = New System.Drawing.Size(214, 21)
        Me.vyberPL8.TabIndex = 43
        '
        'lblVyberPL8
        '
        Me.lblVyberPL8.AutoSize = True
        Me.lblVyberPL8.AutoTranslate = True
        Me.lblVyberPL8.Location = New System.Drawing.Point(14, 305)
        Me.lblVyberPL8.Name = "lblVyberPL8"
        Me.lblVyberPL8.Size = New System.Drawing.Size(57, 14)
        Me.lblVyberPL8.TabIndex = 42
        Me.lblVyberPL8.Text = "Platidlo 8 :"
        '
        'vyberPL7
        '
        Me.vyberPL7.FormatString = "## ### ##0.00"
        Me.vyberPL7.Location = New System.Drawing.Point(131, 274)
        Me.vyberPL7.MaskInput = "nnnnnnnn.nn"
        Me.vyberPL7.Name = "vyberPL7"
        Me.vyberPL7.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.vyberPL7.Size = New System.Drawing.Size(214, 21)
        Me.vyberPL7.TabIndex = 41
        '
        'lblVyberPL7
        '
        Me.lblVyberPL7.AutoSize = True
        Me.lblVyberPL7.AutoTranslate = True
        Me.lblVyberPL7.Location = New System.Drawing.Point(14, 278)
        Me.lblVyberPL7.Name = "lblVyberPL7"
        Me.lblVyberPL7.Size = New System.Drawing.Size(57, 14)
        Me.lblVyberPL7.TabIndex = 40
        Me.lblVyberPL7.Text = "Platidlo 7 :"
        '
        'vyberPL6
        '
        Me.vyberPL6.FormatString = "## ### ##0.00"
        Me.vyberPL6.Location = New System.Drawing.Point(131, 247)
        Me.vyberPL6.MaskInput = "nnnnnnnn.nn"
        Me.vyberPL6.Name = "vyberPL6"
        Me.vyberPL6.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.vyberPL6.Size = New System.Drawing.Size(214, 21)
        Me.vyberPL6.TabIndex = 39
        '
        'lblVyberPL6
        '
        Me.lblVyberPL6.AutoSize = True
        Me.lblVyberPL6.AutoTranslate = True
        Me.lblVyberPL6.Location = New System.Drawing.Point(14, 251)
        Me.lblVyberPL6.Name = "lblVyberPL6"
        Me.lblVyberPL6.Size = New System.Drawing.Size(57, 14)
        Me.lblVyberPL6.TabIndex = 38
        Me.lblVyberPL6.Text = "Platidlo 6 :"
        '
        'vyberPL5
        '
        Me.vyberPL5.FormatString = "## ### ##0.00"
        Me.vyberPL5.Location = New System.Drawing.Point(131, 220)
        Me.vyberPL5.MaskInput = "nnnnnnnn.nn"
        Me.vyberPL5.Name = "vyberPL5"
        Me.vyberPL5.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.vyberPL5.Size = New System.Drawing.Size(214, 21)
        Me.vyberPL5.TabIndex = 37
        '
        'vyberPL4
        '
        Me.vyberPL4.FormatString = "## ### ##0.00"
        Me.vyberPL4.Location = New System.Drawing.Point(131, 195)
        Me.vyberPL4.MaskInput = "nnnnnnnn.nn"
        Me.vyberPL4.Name = "vyberPL4"
        Me.vyberPL4.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.vyberPL4.Size = New System.Drawing.Size(215, 21)
        Me.vyberPL4.TabIndex = 36
        '
        'lblVyberPL5
        '
        Me.lblVyberPL5.AutoSize = True
        Me.lblVyberPL5.AutoTranslate = True
        Me.lblVyberPL5.Location = New System.Drawing.Point(15, 224)
        Me.lblVyberPL5.Name = "lblVyberPL5"
        Me.lblVyberPL5.Size = New System.Drawing.Size(57, 14)
        Me.lblVyberPL5.TabIndex = 35
        Me.lblVyberPL5.Text = "Platidlo 5 :"
        '
        'lblVyberPL4
        '
        Me.lblVyberPL4.AutoSize = True
        Me.lblVyberPL4.AutoTranslate = True
        Me.lblVyberPL4.Location = New System.Drawing.Point(15, 195)
        Me.lblVyberPL4.Name = "lblVyberPL4"
        Me.lblVyberPL4.Size = New System.Drawing.Size(57, 14)
        Me.lblVyberPL4.TabIndex = 34
        Me.lblVyberPL4.Text = "Platidlo 4 :"
        '
        'vyberPL3
        '
        Me.vyberPL3.FormatString = "## ### ##0.00"
        Me.vyberPL3.Location = New System.Drawing.Point(131, 168)
        Me.vyberPL3.MaskInput = "nnnnnnnn.nn"
        Me.vyberPL3.Name = "vyberPL3"
        Me.vyberPL3.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.vyberPL3.Size = New System.Drawing.Size(214, 21)
        Me.vyberPL3.TabIndex = 33
        '
        'lblVyberPL3
        '
        Me.lblVyberPL3.AutoSize = True
        Me.lblVyberPL3.AutoTranslate = True
        Me.lblVyberPL3.Location = New System.Drawing.Point(14, 172)
        Me.lblVyberPL3.Name = "lblVyberPL3"
        Me.lblVyberPL3.Size = New System.Drawing.Size(57, 14)
        Me.lblVyberPL3.TabIndex = 32
        Me.lblVyberPL3.Text = "Platidlo 3 :"
        '
        'vyberPL2
        '
        Me.vyberPL2.FormatString = "## ### ##0.00"
        Me.vyberPL2.Location = New System.Drawing.Point(131, 141)
        Me.vyberPL2.MaskInput = "nnnnnnnn.nn"
        Me.vyberPL2.Name = "vyberPL2"
        Me.vyberPL2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.vyberPL2.Size = New System.Drawing.Size(214, 21)
        Me.vyberPL2.TabIndex = 31
        '
        'lblVyberPL2
        '
        Me.lblVyberPL2.AutoSize = True
        Me.lblVyberPL2.AutoTranslate = True
        Me.lblVyberPL2.Location = New System.Drawing.Point(14, 145)
        Me.lblVyberPL2.Name = "lblVyberPL2"
        Me.lblVyberPL2.Size = New System.Drawing.Size(57, 14)
        Me.lblVyberPL2.TabIndex = 30
        Me.lblVyberPL2.Text = "Platidlo 2 :"
        '
        'vyberPL1
        '
        Me.vyberPL1.FormatString = "## ### ##0.00"
        Me.vyberPL1.Location = New System.Drawing.Point(131, 114)
        Me.vyberPL1.MaskInput = "nnnnnnnn.nn "
        Me.vyberPL1.Name = "vyberPL1"
        Me.vyberPL1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.vyberPL1.Size = New System.Drawing.Size(214, 21)
        Me.vyberPL1.TabIndex = 13
        '
        'vyberPL16
        '
        Me.vyberPL16.FormatString = "## ### ##0.00"
        Me.vyberPL16.Location = New System.Drawing.Point(131, 89)
        Me.vyberPL16.MaskInput = "nnnnnnnn.nn "
        Me.vyberPL16.Name = "vyberPL16"
        Me.vyberPL16.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.vyberPL16.Size = New System.Drawing.Size(215, 21)
        Me.vyberPL16.TabIndex = 12
        '
        'lblVyberPL1
        '
        Me.lblVyberPL1.AutoSize = True
        Me.lblVyberPL1.AutoTranslate = True
        Me.lblVyberPL1.Location = New System.Drawing.Point(15, 118)
        Me.lblVyberPL1.Name = "lblVyberPL1"
        Me.lblVyberPL1.Size = New System.Drawing.Size(57, 14)
        Me.lblVyberPL1.TabIndex = 7
        Me.lblVyberPL1.Text = "Platidlo 1 :"
        '
        'lblVyberPL16
        '
        Me.lblVyberPL16.AutoSize = True
        Me.lblVyberPL16.AutoTranslate = True
        Me.lblVyberPL16.Location = New System.Drawing.Point(15, 89)
        Me.lblVyberPL16.Name = "lblVyberPL16"
        Me.lblVyberPL16.Size = New System.Drawing.Size(55, 14)
        Me.lblVyberPL16.TabIndex = 6
        Me.lblVyberPL16.Text = "Hotovost :"
        '
        'UltraLabel7
        '
        Me.UltraLabel7.AutoSize = True
        Me.UltraLabel7.AutoTranslate = True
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
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(395, 352)
        '
        'uhradaCastka
        '
        Me.uhradaCastka.FormatString = "## ### ##0.00"
        Me.uhradaCastka.Location = New System.Drawing.Point(100, 49)
        Me.uhradaCastka.MaskInput = "nnnnnnnn.nn"
        Me.uhradaCastka.Name = "uhradaCastka"
        Me.uhradaCastka.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.uhradaCastka.Size = New System.Drawing.Size(215, 21)
        Me.uhradaCastka.TabIndex = 21
        '
        'uhradaucel
        '
        Me.uhradaucel.AutoTranslate = True
        Me.uhradaucel.Location = New System.Drawing.Point(100, 75)
        Me.uhradaucel.Name = "uhradaucel"
        Me.uhradaucel.Size = New System.Drawing.Size(215, 21)
        Me.uhradaucel.TabIndex = 20
        '
        'UltraLabel10
        '
        Me.UltraLabel10.AutoSize = True
        Me.UltraLabel10.AutoTranslate = True
        Me.UltraLabel10.Location = New System.Drawing.Point(15, 78)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(39, 14)
        Me.UltraLabel10.TabIndex = 16
        Me.UltraLabel10.Text = "Popis :"
        '
        'UltraLabel11
        '
        Me.UltraLabel11.AutoSize = True
        Me.UltraLabel11.AutoTranslate = True
        Me.UltraLabel11.Location = New System.Drawing.Point(15, 49)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(39, 14)
        Me.UltraLabel11.TabIndex = 15
        Me.UltraLabel11.Text = "Částka"
        '
        'UltraLabel12
        '
        Me.UltraLabel12.AutoSize = True
        Me.UltraLabel12.AutoTranslate = True
        Me.UltraLabel12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel12.Location = New System.Drawing.Point(15, 18)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(84, 14)
        Me.UltraLabel12.TabIndex = 14
        Me.UltraLabel12.Text = "Úhrada faktury"
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.uhradaPohledavkyCastka)
        Me.UltraTabPageControl5.Controls.Add(Me.uhradapohledavkyucel)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel3)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel6)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel8)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(395, 352)
        '
        'uhradaPohledavkyCastka
        '
        Me.uhradaPohledavkyCastka.FormatString = "## ### ##0.00"
        Me.uhradaPohledavkyCastka.Location = New System.Drawing.Point(101, 50)
        Me.uhradaPohledavkyCastka.MaskInput = "nnnnnnnn.nn"
        Me.uhradaPohledavkyCastka.Name = "uhradaPohledavkyCastka"
        Me.uhradaPohledavkyCastka.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.uhradaPohledavkyCastka.Size = New System.Drawing.Size(215, 21)
        Me.uhradaPohledavkyCastka.TabIndex = 31
        '
        'uhradapohledavkyucel
        '
        Me.uhradapohledavkyucel.AutoTranslate = True
        Me.uhradapohledavkyucel.Location = New System.Drawing.Point(101, 76)
        Me.uhradapohledavkyucel.Name = "uhradapohledavkyucel"
        Me.uhradapohledavkyucel.Size = New System.Drawing.Size(215, 21)
        Me.uhradapohledavkyucel.TabIndex = 30
        '
        'UltraLabel3
        '
        Me.UltraLabel3.AutoSize = True
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.Location = New System.Drawing.Point(16, 79)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(39, 14)
        Me.UltraLabel3.TabIndex = 29
        Me.UltraLabel3.Text = "Popis :"
        '
        'UltraLabel6
        '
        Me.UltraLabel6.AutoSize = True
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.Location = New System.Drawing.Point(16, 50)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(39, 14)
        Me.UltraLabel6.TabIndex = 28
        Me.UltraLabel6.Text = "Částka"
        '
        'UltraLabel8
        '
        Me.UltraLabel8.AutoSize = True
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel8.Location = New System.Drawing.Point(16, 19)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(109, 14)
        Me.UltraLabel8.TabIndex = 27
        Me.UltraLabel8.Text = "Úhrada pohledávky"
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UltraTabPageControl4.Controls.Add(Me.lblPopis)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(395, 352)
        '
        'lblPopis
        '
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.FontData.Name = "Arial"
        Appearance9.TextHAlignAsString = "Center"
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblPopis.Appearance = Appearance9
        Me.lblPopis.AutoTranslate = True
        Me.lblPopis.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPopis.Location = New System.Drawing.Point(0, 0)
        Me.lblPopis.Name = "lblPopis"
        Me.lblPopis.Size = New System.Drawing.Size(393, 350)
        Me.lblPopis.TabIndex = 0
        Me.lblPopis.Text = "Fiskální modul BOWA Pegas"
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.AxCaption1)
        Me.UltraTabPageControl6.Controls.Add(Me.lblWarningBowa)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(395, 352)
        '
        'AxCaption1
        '
        Me.AxCaption1.BackColor = System.Drawing.Color.White
        Me.AxCaption1.Caption = "Upozornění"
        Me.AxCaption1.Description = ""
        Me.AxCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.AxCaption1.Image = My.Resources.Resources.Info_32
        Me.AxCaption1.Location = New System.Drawing.Point(0, 0)
        Me.AxCaption1.Name = "AxCaption1"
        Me.AxCaption1.Size = New System.Drawing.Size(395, 60)
        Me.AxCaption1.TabIndex = 4
        '
        'lblWarningBowa
        '
        Me.lblWarningBowa.AutoTranslate = True
        Me.lblWarningBowa.Location = New System.Drawing.Point(6, 66)
        Me.lblWarningBowa.Name = "lblWarningBowa"
        Me.lblWarningBowa.Size = New System.Drawing.Size(367, 61)
        Me.lblWarningBowa.TabIndex = 3
        Me.lblWarningBowa.Text = "Tisk kopie tohoto typu dokladu přes fiskální  modul BOWA PegasFM není možný. Použí" & _
            "jte funkci ""Tisk elektronického žurnálu"" v aplikaci Ixleza BOWA Server."
        '
        'UltraLabel1
        '
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.Location = New System.Drawing.Point(25, 21)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(120, 18)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Text = "Vyberte typ operace :"
        '
        'cboTypOperace
        '
        Me.cboTypOperace.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboTypOperace.Location = New System.Drawing.Point(142, 17)
        Me.cboTypOperace.Name = "cboTypOperace"
        Me.cboTypOperace.Size = New System.Drawing.Size(224, 21)
        Me.cboTypOperace.TabIndex = 1
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Appearance10.BorderColor = System.Drawing.Color.Black
        Me.UltraTabControl1.Appearance = Appearance10
        Me.UltraTabControl1.AutoTranslate = True
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl4)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl5)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl6)
        Me.UltraTabControl1.Location = New System.Drawing.Point(10, 57)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(395, 352)
        Me.UltraTabControl1.Style = CType(8, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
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
        UltraTab5.Key = "UhradaPohledavky"
        UltraTab5.TabPage = Me.UltraTabPageControl5
        UltraTab5.Text = "Úhrada pohledávky"
        UltraTab4.Key = "None"
        UltraTab4.TabPage = Me.UltraTabPageControl4
        UltraTab4.Text = ""
        UltraTab6.Key = "Warning"
        UltraTab6.TabPage = Me.UltraTabPageControl6
        UltraTab6.Text = "Upozornění"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab5, UltraTab4, UltraTab6})
        Me.UltraTabControl1.UseAppStyling = False
        Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(395, 352)
        '
        'pnlKopieNotPosible
        '
        Appearance11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(189, Byte), Integer))
        Appearance11.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(134, Byte), Integer))
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.pnlKopieNotPosible.Appearance = Appearance11
        '
        'pnlKopieNotPosible.ClientArea
        '
        Me.pnlKopieNotPosible.ClientArea.Controls.Add(Me.lblCaption)
        Me.pnlKopieNotPosible.ClientArea.Controls.Add(Me.imgIcon)
        Me.pnlKopieNotPosible.ClientArea.Controls.Add(Me.Panel1)
        Me.pnlKopieNotPosible.ClientArea.Controls.Add(Me.Panel2)
        Me.pnlKopieNotPosible.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlKopieNotPosible.Location = New System.Drawing.Point(0, 0)
        Me.pnlKopieNotPosible.Name = "pnlKopieNotPosible"
        Me.pnlKopieNotPosible.Size = New System.Drawing.Size(422, 43)
        Me.pnlKopieNotPosible.TabIndex = 3
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 42)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(422, 1)
        Me.Panel1.TabIndex = 3
        '
        'lblCaption
        '
        Me.lblCaption.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Appearance1.FontData.BoldAsString = "False"
        Appearance1.TextHAlignAsString = "Center"
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblCaption.Appearance = Appearance1
        Me.lblCaption.AutoTranslate = True
        Me.lblCaption.Location = New System.Drawing.Point(54, 4)
        Me.lblCaption.Name = "lblCaption"
        Me.lblCaption.Padding = New System.Drawing.Size(5, 0)
        Me.lblCaption.Size = New System.Drawing.Size(365, 35)
        Me.lblCaption.TabIndex = 2
        Me.lblCaption.Text = "Tisk kopie dokladu typu vklad/výběr je možný pouze přes tisk elektronického žurnálu" & _
            "  v aplikaci Ixleza BOWA Server."
        '
        'imgIcon
        '
        Me.imgIcon.BackColor = System.Drawing.Color.Transparent
        Me.imgIcon.Dock = System.Windows.Forms.DockStyle.Left
        Me.imgIcon.Image = My.Resources.Resources.Info_24
        Me.imgIcon.Location = New System.Drawing.Point(0, 1)
        Me.imgIcon.Name = "imgIcon"
        Me.imgIcon.Size = New System.Drawing.Size(48, 41)
        Me.imgIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.imgIcon.TabIndex = 1
        Me.imgIcon.TabStop = False
        '
        'UltraPanel2
        '
        '
        'UltraPanel2.ClientArea
        '
        Me.UltraPanel2.ClientArea.Controls.Add(Me.cboTypOperace)
        Me.UltraPanel2.ClientArea.Controls.Add(Me.UltraLabel1)
        Me.UltraPanel2.ClientArea.Controls.Add(Me.UltraTabControl1)
        Me.UltraPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraPanel2.Location = New System.Drawing.Point(0, 43)
        Me.UltraPanel2.Name = "UltraPanel2"
        Me.UltraPanel2.Size = New System.Drawing.Size(422, 432)
        Me.UltraPanel2.TabIndex = 4
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Silver
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(422, 1)
        Me.Panel2.TabIndex = 4
        '
        'BOWA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.UltraPanel2)
        Me.Controls.Add(Me.pnlKopieNotPosible)
        Me.MinimumSize = New System.Drawing.Size(377, 215)
        Me.Name = "BOWA"
        Me.Size = New System.Drawing.Size(422, 475)
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.txtVkladUcel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vkladPL8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vkladPL7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vkladPL6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vkladPL5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vkladPL4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vkladPL3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vkladPL2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vkladPL1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vkladPL16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        CType(Me.txtVyberUcel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vyberPL8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vyberPL7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vyberPL6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vyberPL5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vyberPL4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vyberPL3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vyberPL2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vyberPL1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vyberPL16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl3.PerformLayout()
        CType(Me.uhradaCastka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uhradaucel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.UltraTabPageControl5.PerformLayout()
        CType(Me.uhradaPohledavkyCastka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uhradapohledavkyucel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.UltraTabPageControl6.ResumeLayout(False)
        CType(Me.cboTypOperace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        Me.pnlKopieNotPosible.ClientArea.ResumeLayout(False)
        Me.pnlKopieNotPosible.ResumeLayout(False)
        CType(Me.imgIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraPanel2.ClientArea.ResumeLayout(False)
        Me.UltraPanel2.ClientArea.PerformLayout()
        Me.UltraPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents cboTypOperace As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraTabControl1 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents lblVkladPL1 As Ixleza.Controls.ILabel
    Friend WithEvents lblVkladPL16 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents lblVyberPL1 As Ixleza.Controls.ILabel
    Friend WithEvents lblVyberPL16 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents uhradaucel As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel10 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel11 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel12 As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents lblPopis As Ixleza.Controls.ILabel
    Friend WithEvents vkladPL1 As Ixleza.Controls.INumericEditor
    Friend WithEvents vkladPL16 As Ixleza.Controls.INumericEditor
    Friend WithEvents vyberPL1 As Ixleza.Controls.INumericEditor
    Friend WithEvents vyberPL16 As Ixleza.Controls.INumericEditor
    Friend WithEvents uhradaCastka As Ixleza.Controls.INumericEditor
    Friend WithEvents vkladPL8 As Ixleza.Controls.INumericEditor
    Friend WithEvents lblVkladPL8 As Ixleza.Controls.ILabel
    Friend WithEvents vkladPL7 As Ixleza.Controls.INumericEditor
    Friend WithEvents lblVkladPL7 As Ixleza.Controls.ILabel
    Friend WithEvents vkladPL6 As Ixleza.Controls.INumericEditor
    Friend WithEvents lblVkladPL6 As Ixleza.Controls.ILabel
    Friend WithEvents vkladPL5 As Ixleza.Controls.INumericEditor
    Friend WithEvents vkladPL4 As Ixleza.Controls.INumericEditor
    Friend WithEvents lblVkladPL5 As Ixleza.Controls.ILabel
    Friend WithEvents lblVkladPL4 As Ixleza.Controls.ILabel
    Friend WithEvents vkladPL3 As Ixleza.Controls.INumericEditor
    Friend WithEvents lblVkladPL3 As Ixleza.Controls.ILabel
    Friend WithEvents vkladPL2 As Ixleza.Controls.INumericEditor
    Friend WithEvents lblVkladPL2 As Ixleza.Controls.ILabel
    Friend WithEvents vyberPL8 As Ixleza.Controls.INumericEditor
    Friend WithEvents lblVyberPL8 As Ixleza.Controls.ILabel
    Friend WithEvents vyberPL7 As Ixleza.Controls.INumericEditor
    Friend WithEvents lblVyberPL7 As Ixleza.Controls.ILabel
    Friend WithEvents vyberPL6 As Ixleza.Controls.INumericEditor
    Friend WithEvents lblVyberPL6 As Ixleza.Controls.ILabel
    Friend WithEvents vyberPL5 As Ixleza.Controls.INumericEditor
    Friend WithEvents vyberPL4 As Ixleza.Controls.INumericEditor
    Friend WithEvents lblVyberPL5 As Ixleza.Controls.ILabel
    Friend WithEvents lblVyberPL4 As Ixleza.Controls.ILabel
    Friend WithEvents vyberPL3 As Ixleza.Controls.INumericEditor
    Friend WithEvents lblVyberPL3 As Ixleza.Controls.ILabel
    Friend WithEvents vyberPL2 As Ixleza.Controls.INumericEditor
    Friend WithEvents lblVyberPL2 As Ixleza.Controls.ILabel
    Friend WithEvents txtVkladUcel As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents txtVyberUcel As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents uhradaPohledavkyCastka As Ixleza.Controls.INumericEditor
    Friend WithEvents uhradapohledavkyucel As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents lblWarningBowa As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents AxCaption1 As Core.AXCaption
    Friend WithEvents pnlKopieNotPosible As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents UltraPanel2 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents imgIcon As System.Windows.Forms.PictureBox
    Friend WithEvents lblCaption As Ixleza.Controls.ILabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel

End Class
