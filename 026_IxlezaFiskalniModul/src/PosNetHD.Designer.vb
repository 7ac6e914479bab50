<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PosNetHD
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
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.cboVkladPaymentType = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.txtVkladUcel = New Ixleza.Controls.ITextEditor
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.vkladCastka = New Ixleza.Controls.INumericEditor
        Me.lblVkladPL1 = New Ixleza.Controls.ILabel
        Me.lblVkladPL16 = New Ixleza.Controls.ILabel
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.cboVyberPaymentType = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.txtVyberUcel = New Ixleza.Controls.ITextEditor
        Me.UltraLabel5 = New Ixleza.Controls.ILabel
        Me.vyberCastka = New Ixleza.Controls.INumericEditor
        Me.lblVyberPL1 = New Ixleza.Controls.ILabel
        Me.lblVyberPL16 = New Ixleza.Controls.ILabel
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.lblPopis = New Ixleza.Controls.ILabel
        Me.UltraTabControl1 = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraPanel2 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.cboVkladPaymentType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVkladUcel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vkladCastka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.cboVyberPaymentType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVyberUcel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vyberCastka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        Me.UltraPanel2.ClientArea.SuspendLayout()
        Me.UltraPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UltraTabPageControl1.Controls.Add(Me.cboVkladPaymentType)
        Me.UltraTabPageControl1.Controls.Add(Me.txtVkladUcel)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel4)
        Me.UltraTabPageControl1.Controls.Add(Me.vkladCastka)
        Me.UltraTabPageControl1.Controls.Add(Me.lblVkladPL1)
        Me.UltraTabPageControl1.Controls.Add(Me.lblVkladPL16)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(395, 395)
        '
        'cboVkladPaymentType
        '
        Me.cboVkladPaymentType.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboVkladPaymentType.Location = New System.Drawing.Point(131, 102)
        Me.cboVkladPaymentType.Name = "cboVkladPaymentType"
        Me.cboVkladPaymentType.Size = New System.Drawing.Size(215, 21)
        Me.cboVkladPaymentType.TabIndex = 32
        '
        'txtVkladUcel
        '
        Me.txtVkladUcel.AutoTranslate = True
        Me.txtVkladUcel.Location = New System.Drawing.Point(131, 49)
        Me.txtVkladUcel.Name = "txtVkladUcel"
        Me.txtVkladUcel.Size = New System.Drawing.Size(215, 21)
        Me.txtVkladUcel.TabIndex = 31
        '
        'UltraLabel4
        '
        Me.UltraLabel4.AutoSize = True
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.Location = New System.Drawing.Point(14, 49)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(33, 14)
        Me.UltraLabel4.TabIndex = 30
        Me.UltraLabel4.Text = "Účel :"
        '
        'vkladCastka
        '
        Me.vkladCastka.AcceptNegative = False
        Me.vkladCastka.FormatString = "## ### ##0.00"
        Me.vkladCastka.IsCurrencyEditor = False
        Me.vkladCastka.Location = New System.Drawing.Point(131, 75)
        Me.vkladCastka.MaskInput = "nnnnnnnn.nn"
        Me.vkladCastka.Name = "vkladCastka"
        Me.vkladCastka.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.vkladCastka.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.vkladCastka.Size = New System.Drawing.Size(215, 21)
        Me.vkladCastka.TabIndex = 14
        '
        'lblVkladPL1
        '
        Me.lblVkladPL1.AutoSize = True
        Me.lblVkladPL1.AutoTranslate = True
        Me.lblVkladPL1.Location = New System.Drawing.Point(15, 102)
        Me.lblVkladPL1.Name = "lblVkladPL1"
        Me.lblVkladPL1.Size = New System.Drawing.Size(105, 14)
        Me.lblVkladPL1.TabIndex = 2
        Me.lblVkladPL1.Text = "Forma úhrady (FT) :"
        '
        'lblVkladPL16
        '
        Me.lblVkladPL16.AutoSize = True
        Me.lblVkladPL16.AutoTranslate = True
        Me.lblVkladPL16.Location = New System.Drawing.Point(15, 75)
        Me.lblVkladPL16.Name = "lblVkladPL16"
        Me.lblVkladPL16.Size = New System.Drawing.Size(46, 14)
        Me.lblVkladPL16.TabIndex = 1
        Me.lblVkladPL16.Text = "Částka :"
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
        Me.UltraTabPageControl2.Controls.Add(Me.cboVyberPaymentType)
        Me.UltraTabPageControl2.Controls.Add(Me.txtVyberUcel)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel5)
        Me.UltraTabPageControl2.Controls.Add(Me.vyberCastka)
        Me.UltraTabPageControl2.Controls.Add(Me.lblVyberPL1)
        Me.UltraTabPageControl2.Controls.Add(Me.lblVyberPL16)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel7)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(395, 395)
        '
        'cboVyberPaymentType
        '
        Me.cboVyberPaymentType.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboVyberPaymentType.Location = New System.Drawing.Point(131, 102)
        Me.cboVyberPaymentType.Name = "cboVyberPaymentType"
        Me.cboVyberPaymentType.Size = New System.Drawing.Size(215, 21)
        Me.cboVyberPaymentType.TabIndex = 46
        '
        'txtVyberUcel
        '
        Me.txtVyberUcel.AutoTranslate = True
        Me.txtVyberUcel.Location = New System.Drawing.Point(131, 49)
        Me.txtVyberUcel.Name = "txtVyberUcel"
        Me.txtVyberUcel.Size = New System.Drawing.Size(215, 21)
        Me.txtVyberUcel.TabIndex = 45
        '
        'UltraLabel5
        '
        Me.UltraLabel5.AutoSize = True
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.Location = New System.Drawing.Point(14, 49)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(33, 14)
        Me.UltraLabel5.TabIndex = 44
        Me.UltraLabel5.Text = "Účel :"
        '
        'vyberCastka
        '
        Me.vyberCastka.AcceptNegative = False
        Me.vyberCastka.FormatString = "## ### ##0.00"
        Me.vyberCastka.IsCurrencyEditor = False
        Me.vyberCastka.Location = New System.Drawing.Point(131, 75)
        Me.vyberCastka.MaskInput = "nnnnnnnn.nn "
        Me.vyberCastka.Name = "vyberCastka"
        Me.vyberCastka.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.vyberCastka.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.vyberCastka.Size = New System.Drawing.Size(215, 21)
        Me.vyberCastka.TabIndex = 12
        '
        'lblVyberPL1
        '
        Me.lblVyberPL1.AutoSize = True
        Me.lblVyberPL1.AutoTranslate = True
        Me.lblVyberPL1.Location = New System.Drawing.Point(15, 102)
        Me.lblVyberPL1.Name = "lblVyberPL1"
        Me.lblVyberPL1.Size = New System.Drawing.Size(105, 14)
        Me.lblVyberPL1.TabIndex = 7
        Me.lblVyberPL1.Text = "Forma úhrady (FT) :"
        '
        'lblVyberPL16
        '
        Me.lblVyberPL16.AutoSize = True
        Me.lblVyberPL16.AutoTranslate = True
        Me.lblVyberPL16.Location = New System.Drawing.Point(15, 75)
        Me.lblVyberPL16.Name = "lblVyberPL16"
        Me.lblVyberPL16.Size = New System.Drawing.Size(46, 14)
        Me.lblVyberPL16.TabIndex = 6
        Me.lblVyberPL16.Text = "Částka :"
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
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UltraTabPageControl4.Controls.Add(Me.lblPopis)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(395, 395)
        '
        'lblPopis
        '
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.FontData.Name = "Arial"
        Appearance1.TextHAlignAsString = "Center"
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblPopis.Appearance = Appearance1
        Me.lblPopis.AutoTranslate = True
        Me.lblPopis.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPopis.Location = New System.Drawing.Point(0, 0)
        Me.lblPopis.Name = "lblPopis"
        Me.lblPopis.Size = New System.Drawing.Size(393, 393)
        Me.lblPopis.TabIndex = 0
        Me.lblPopis.Text = "Fiskální modul PosNet Thermal HD"
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.BorderColor = System.Drawing.Color.Black
        Me.UltraTabControl1.Appearance = Appearance2
        Me.UltraTabControl1.AutoTranslate = True
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl4)
        Me.UltraTabControl1.Location = New System.Drawing.Point(10, 57)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(395, 395)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.NotePageFlat
        Me.UltraTabControl1.TabIndex = 2
        UltraTab1.Key = "Vklad"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Vklad do pokladny"
        UltraTab2.Key = "Vyber"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Výběr z pokladny"
        UltraTab3.Key = "None"
        UltraTab3.TabPage = Me.UltraTabPageControl4
        UltraTab3.Text = ""
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3})
        Me.UltraTabControl1.UseAppStyling = False
        Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(395, 395)
        '
        'UltraPanel2
        '
        '
        'UltraPanel2.ClientArea
        '
        Me.UltraPanel2.ClientArea.Controls.Add(Me.UltraTabControl1)
        Me.UltraPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraPanel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraPanel2.Name = "UltraPanel2"
        Me.UltraPanel2.Size = New System.Drawing.Size(422, 475)
        Me.UltraPanel2.TabIndex = 4
        '
        'PosNetHD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.UltraPanel2)
        Me.MinimumSize = New System.Drawing.Size(377, 215)
        Me.Name = "PosNetHD"
        Me.Size = New System.Drawing.Size(422, 475)
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.cboVkladPaymentType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVkladUcel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vkladCastka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        CType(Me.cboVyberPaymentType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVyberUcel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vyberCastka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        Me.UltraPanel2.ClientArea.ResumeLayout(False)
        Me.UltraPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraTabControl1 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents lblVkladPL1 As Ixleza.Controls.ILabel
    Friend WithEvents lblVkladPL16 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents lblVyberPL1 As Ixleza.Controls.ILabel
    Friend WithEvents lblVyberPL16 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents lblPopis As Ixleza.Controls.ILabel
    Friend WithEvents vkladCastka As Ixleza.Controls.INumericEditor
    Friend WithEvents vyberCastka As Ixleza.Controls.INumericEditor
    Friend WithEvents txtVkladUcel As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents txtVyberUcel As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents UltraPanel2 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents cboVkladPaymentType As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboVyberPaymentType As Infragistics.Win.UltraWinEditors.UltraComboEditor

End Class
