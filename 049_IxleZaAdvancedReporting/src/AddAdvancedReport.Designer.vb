<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddAdvancedReport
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
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraLabel1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraLabel4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraLabel22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraLabel23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.BtnReport = New Ixleza.Controls.IStandardButton()
        Me.TxtNazev = New Ixleza.Controls.ITextEditor()
        Me.BtnExport = New Ixleza.Controls.IStandardButton()
        Me.LblState = New Ixleza.Controls.ILabel()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.BtnReportClear = New Ixleza.Controls.IStandardButton()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.CboSkupina = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label8 = New Ixleza.Controls.ILabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnPrava = New Ixleza.Controls.IStandardButton()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.txtPopis = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        CType(Me.TxtNazev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboSkupina, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.txtPopis, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnReport
        '
        Me.BtnReport.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnReport.Location = New System.Drawing.Point(380, 106)
        Me.BtnReport.Name = "BtnReport"
        Me.BtnReport.Size = New System.Drawing.Size(64, 22)
        Me.BtnReport.TabIndex = 373
        Me.BtnReport.Text = "Připojit"
        '
        'TxtNazev
        '
        Me.TxtNazev.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.TxtNazev.Location = New System.Drawing.Point(135, 48)
        Me.TxtNazev.Name = "TxtNazev"
        Me.TxtNazev.Size = New System.Drawing.Size(435, 19)
        Me.TxtNazev.TabIndex = 366
        '
        'BtnExport
        '
        Me.BtnExport.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnExport.Location = New System.Drawing.Point(446, 106)
        Me.BtnExport.Name = "BtnExport"
        Me.BtnExport.Size = New System.Drawing.Size(60, 22)
        Me.BtnExport.TabIndex = 376
        Me.BtnExport.Text = "Export"
        '
        'LblState
        '
        Appearance1.TextHAlignAsString = "Center"
        Me.LblState.Appearance = Appearance1
        Me.LblState.Location = New System.Drawing.Point(248, 108)
        Me.LblState.Name = "LblState"
        Me.LblState.Size = New System.Drawing.Size(126, 20)
        Me.LblState.TabIndex = 371
        Me.LblState.Text = "NE"
        '
        'Label4
        '
        UltraLabel1.TextHAlignAsString = "Right"
        Me.Label4.Appearance = UltraLabel1
        Me.Label4.Location = New System.Drawing.Point(45, 50)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 18)
        Me.Label4.TabIndex = 365
        Me.Label4.Text = "Název :"
        '
        'BtnReportClear
        '
        Me.BtnReportClear.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnReportClear.Location = New System.Drawing.Point(508, 106)
        Me.BtnReportClear.Name = "BtnReportClear"
        Me.BtnReportClear.Size = New System.Drawing.Size(62, 22)
        Me.BtnReportClear.TabIndex = 374
        Me.BtnReportClear.Text = "Zrušit"
        '
        'Label2
        '
        UltraLabel4.TextHAlignAsString = "Right"
        Me.Label2.Appearance = UltraLabel4
        Me.Label2.Location = New System.Drawing.Point(45, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 18)
        Me.Label2.TabIndex = 360
        Me.Label2.Text = "Skupina :"
        '
        'CboSkupina
        '
        Me.CboSkupina.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.CboSkupina.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Toolbar
        Me.CboSkupina.Location = New System.Drawing.Point(135, 26)
        Me.CboSkupina.Name = "CboSkupina"
        Me.CboSkupina.Size = New System.Drawing.Size(435, 19)
        Me.CboSkupina.TabIndex = 363
        '
        'Label8
        '
        UltraLabel22.TextHAlignAsString = "Right"
        Me.Label8.Appearance = UltraLabel22
        Me.Label8.Location = New System.Drawing.Point(128, 108)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(116, 20)
        Me.Label8.TabIndex = 372
        Me.Label8.Text = "Advanced report :"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.btnPrava)
        Me.Panel1.Controls.Add(Me.UltraLabel2)
        Me.Panel1.Controls.Add(Me.BtnStorno)
        Me.Panel1.Controls.Add(Me.BtnOK)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 149)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(602, 44)
        Me.Panel1.TabIndex = 377
        '
        'btnPrava
        '
        Me.btnPrava.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrava.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.btnPrava.Enabled = False
        Me.btnPrava.Location = New System.Drawing.Point(13, 10)
        Me.btnPrava.Name = "btnPrava"
        Me.btnPrava.ShowFocusRect = False
        Me.btnPrava.ShowOutline = False
        Me.btnPrava.Size = New System.Drawing.Size(72, 25)
        Me.btnPrava.TabIndex = 11
        Me.btnPrava.TabStop = False
        Me.btnPrava.Text = "Oprávnění"
        '
        'UltraLabel2
        '
        Appearance3.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance3.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop30Percent
        Me.UltraLabel2.Appearance = Appearance3
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(602, 1)
        Me.UltraLabel2.TabIndex = 10
        Me.UltraLabel2.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        Me.UltraLabel2.UseAppStyling = True
        Me.UltraLabel2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(520, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowFocusRect = False
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 2
        Me.BtnStorno.TabStop = False
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnOK.Location = New System.Drawing.Point(442, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowFocusRect = False
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 1
        Me.BtnOK.TabStop = False
        Me.BtnOK.Text = "OK"
        '
        'txtPopis
        '
        Me.txtPopis.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.txtPopis.Location = New System.Drawing.Point(135, 70)
        Me.txtPopis.Name = "txtPopis"
        Me.txtPopis.Size = New System.Drawing.Size(435, 19)
        Me.txtPopis.TabIndex = 379
        '
        'UltraLabel1
        '
        UltraLabel23.TextHAlignAsString = "Right"
        Me.UltraLabel1.Appearance = UltraLabel23
        Me.UltraLabel1.Location = New System.Drawing.Point(45, 72)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(88, 18)
        Me.UltraLabel1.TabIndex = 378
        Me.UltraLabel1.Text = "Popis :"
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(322, 183)
        '
        'AddAdvancedReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(602, 193)
        Me.Controls.Add(Me.txtPopis)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.BtnReport)
        Me.Controls.Add(Me.TxtNazev)
        Me.Controls.Add(Me.BtnExport)
        Me.Controls.Add(Me.LblState)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.BtnReportClear)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.CboSkupina)
        Me.Controls.Add(Me.Label8)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AddAdvancedReport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Import (Advanced report)"
        CType(Me.TxtNazev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboSkupina, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.txtPopis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnReport As Ixleza.Controls.IStandardButton
    Friend WithEvents TxtNazev As Ixleza.Controls.ITextEditor
    Friend WithEvents BtnExport As Ixleza.Controls.IStandardButton
    Friend WithEvents LblState As Ixleza.Controls.ILabel
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents BtnReportClear As Ixleza.Controls.IStandardButton
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents CboSkupina As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label8 As Ixleza.Controls.ILabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents txtPopis As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents btnPrava As Ixleza.Controls.IStandardButton
End Class
