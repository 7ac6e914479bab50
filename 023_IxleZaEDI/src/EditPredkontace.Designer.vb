<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditPredkontace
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
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.btnSelectPartner = New Ixleza.Controls.IStandardButton
        Me.txtNazevPartnera = New Ixleza.Controls.ITextEditor
        Me.UltraGroupBox3 = New Ixleza.Controls.IGroupBox
        Me.UltraLabel13 = New Ixleza.Controls.ILabel
        Me.UltraLabel14 = New Ixleza.Controls.ILabel
        Me.txtDPH_Typ = New Ixleza.Controls.ITextEditor
        Me.txtZakladDane_MD = New Ixleza.Controls.ITextEditor
        Me.txtZakladDane_DL = New Ixleza.Controls.ITextEditor
        Me.UltraLabel15 = New Ixleza.Controls.ILabel
        Me.UltraLabel16 = New Ixleza.Controls.ILabel
        Me.txtDPH_MD = New Ixleza.Controls.ITextEditor
        Me.txtDPH_DL = New Ixleza.Controls.ITextEditor
        Me.UltraLabel17 = New Ixleza.Controls.ILabel
        Me.Panel6.SuspendLayout()
        CType(Me.txtNazevPartnera, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.txtDPH_Typ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZakladDane_MD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZakladDane_DL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDPH_MD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDPH_DL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 220)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(543, 44)
        Me.Panel6.TabIndex = 432
        '
        'UltraLabel7
        '
        Appearance4.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance4.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel7.Appearance = Appearance4
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(543, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.TextRenderingMode = Infragistics.Win.TextRenderingMode.[Default]
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnStorno.Location = New System.Drawing.Point(461, 9)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 34
        Me.BtnStorno.Tag = ""
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnOK.Location = New System.Drawing.Point(383, 9)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 33
        Me.BtnOK.Tag = ""
        Me.BtnOK.Text = "Uložit"
        '
        'UltraLabel1
        '
        Me.UltraLabel1.AutoSize = True
        Me.UltraLabel1.Location = New System.Drawing.Point(14, 32)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(61, 14)
        Me.UltraLabel1.TabIndex = 458
        Me.UltraLabel1.Text = "Dodavatel :"
        '
        'btnSelectPartner
        '
        Me.btnSelectPartner.Location = New System.Drawing.Point(412, 28)
        Me.btnSelectPartner.Name = "btnSelectPartner"
        Me.btnSelectPartner.Size = New System.Drawing.Size(118, 23)
        Me.btnSelectPartner.TabIndex = 460
        Me.btnSelectPartner.Text = "Vybrat dodavatele"
        '
        'txtNazevPartnera
        '
        Appearance8.BackColor = System.Drawing.Color.White
        Appearance8.BackColor2 = System.Drawing.Color.White
        Me.txtNazevPartnera.Appearance = Appearance8
        Me.txtNazevPartnera.BackColor = System.Drawing.Color.White
        Me.txtNazevPartnera.Location = New System.Drawing.Point(94, 28)
        Me.txtNazevPartnera.MaxLength = 250
        Me.txtNazevPartnera.Name = "txtNazevPartnera"
        Me.txtNazevPartnera.ReadOnly = True
        Me.txtNazevPartnera.Size = New System.Drawing.Size(313, 21)
        Me.txtNazevPartnera.TabIndex = 459
        '
        'UltraGroupBox3
        '
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel13)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel14)
        Me.UltraGroupBox3.Controls.Add(Me.txtDPH_Typ)
        Me.UltraGroupBox3.Controls.Add(Me.txtZakladDane_MD)
        Me.UltraGroupBox3.Controls.Add(Me.txtZakladDane_DL)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel15)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel16)
        Me.UltraGroupBox3.Controls.Add(Me.txtDPH_MD)
        Me.UltraGroupBox3.Controls.Add(Me.txtDPH_DL)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel17)
        Me.UltraGroupBox3.Location = New System.Drawing.Point(14, 69)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(388, 121)
        Me.UltraGroupBox3.TabIndex = 479
        Me.UltraGroupBox3.Text = "Předkontace - Zahraniční"
        '
        'UltraLabel13
        '
        Me.UltraLabel13.AutoSize = True
        Me.UltraLabel13.Location = New System.Drawing.Point(236, 86)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(56, 14)
        Me.UltraLabel13.TabIndex = 477
        Me.UltraLabel13.Text = "Typ DPH :"
        '
        'UltraLabel14
        '
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.FontData.Name = "Arial"
        Me.UltraLabel14.Appearance = Appearance9
        Me.UltraLabel14.AutoSize = True
        Me.UltraLabel14.Location = New System.Drawing.Point(111, 30)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.Size = New System.Drawing.Size(43, 14)
        Me.UltraLabel14.TabIndex = 472
        Me.UltraLabel14.Text = "Má dáti"
        '
        'txtDPH_Typ
        '
        Me.txtDPH_Typ.Location = New System.Drawing.Point(298, 83)
        Me.txtDPH_Typ.MaxLength = 6
        Me.txtDPH_Typ.Name = "txtDPH_Typ"
        Me.txtDPH_Typ.Size = New System.Drawing.Size(52, 21)
        Me.txtDPH_Typ.TabIndex = 476
        '
        'txtZakladDane_MD
        '
        Me.txtZakladDane_MD.Location = New System.Drawing.Point(108, 57)
        Me.txtZakladDane_MD.MaxLength = 6
        Me.txtZakladDane_MD.Name = "txtZakladDane_MD"
        Me.txtZakladDane_MD.Size = New System.Drawing.Size(52, 21)
        Me.txtZakladDane_MD.TabIndex = 455
        Me.txtZakladDane_MD.Text = "132123"
        '
        'txtZakladDane_DL
        '
        Me.txtZakladDane_DL.Location = New System.Drawing.Point(178, 57)
        Me.txtZakladDane_DL.MaxLength = 6
        Me.txtZakladDane_DL.Name = "txtZakladDane_DL"
        Me.txtZakladDane_DL.Size = New System.Drawing.Size(52, 21)
        Me.txtZakladDane_DL.TabIndex = 465
        Me.txtZakladDane_DL.Text = "000000"
        '
        'UltraLabel15
        '
        Me.UltraLabel15.AutoSize = True
        Me.UltraLabel15.Location = New System.Drawing.Point(29, 64)
        Me.UltraLabel15.Name = "UltraLabel15"
        Me.UltraLabel15.Size = New System.Drawing.Size(73, 14)
        Me.UltraLabel15.TabIndex = 467
        Me.UltraLabel15.Text = "Základ daně :"
        '
        'UltraLabel16
        '
        Appearance10.FontData.BoldAsString = "True"
        Appearance10.FontData.Name = "Arial"
        Me.UltraLabel16.Appearance = Appearance10
        Me.UltraLabel16.AutoSize = True
        Me.UltraLabel16.Location = New System.Drawing.Point(191, 30)
        Me.UltraLabel16.Name = "UltraLabel16"
        Me.UltraLabel16.Size = New System.Drawing.Size(22, 14)
        Me.UltraLabel16.TabIndex = 473
        Me.UltraLabel16.Text = "Dal"
        '
        'txtDPH_MD
        '
        Me.txtDPH_MD.Location = New System.Drawing.Point(108, 83)
        Me.txtDPH_MD.MaxLength = 6
        Me.txtDPH_MD.Name = "txtDPH_MD"
        Me.txtDPH_MD.Size = New System.Drawing.Size(52, 21)
        Me.txtDPH_MD.TabIndex = 469
        Me.txtDPH_MD.Text = "132123"
        '
        'txtDPH_DL
        '
        Me.txtDPH_DL.Location = New System.Drawing.Point(178, 83)
        Me.txtDPH_DL.MaxLength = 6
        Me.txtDPH_DL.Name = "txtDPH_DL"
        Me.txtDPH_DL.Size = New System.Drawing.Size(52, 21)
        Me.txtDPH_DL.TabIndex = 470
        Me.txtDPH_DL.Text = "000000"
        '
        'UltraLabel17
        '
        Me.UltraLabel17.AutoSize = True
        Me.UltraLabel17.Location = New System.Drawing.Point(29, 86)
        Me.UltraLabel17.Name = "UltraLabel17"
        Me.UltraLabel17.Size = New System.Drawing.Size(34, 14)
        Me.UltraLabel17.TabIndex = 471
        Me.UltraLabel17.Text = "DPH :"
        '
        'EditPredkontace
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(543, 264)
        Me.Controls.Add(Me.UltraGroupBox3)
        Me.Controls.Add(Me.btnSelectPartner)
        Me.Controls.Add(Me.txtNazevPartnera)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.Panel6)
        Me.Name = "EditPredkontace"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Nastavení předkontace MKSOFT Přijaté doklady - dle dodavatele"
        Me.Panel6.ResumeLayout(False)
        CType(Me.txtNazevPartnera, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.UltraGroupBox3.PerformLayout()
        CType(Me.txtDPH_Typ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZakladDane_MD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZakladDane_DL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDPH_MD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDPH_DL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents btnSelectPartner As Ixleza.Controls.IStandardButton
    Friend WithEvents txtNazevPartnera As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraGroupBox3 As Ixleza.Controls.IGroupBox
    Friend WithEvents UltraLabel13 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel14 As Ixleza.Controls.ILabel
    Friend WithEvents txtDPH_Typ As Ixleza.Controls.ITextEditor
    Friend WithEvents txtZakladDane_MD As Ixleza.Controls.ITextEditor
    Friend WithEvents txtZakladDane_DL As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel15 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel16 As Ixleza.Controls.ILabel
    Friend WithEvents txtDPH_MD As Ixleza.Controls.ITextEditor
    Friend WithEvents txtDPH_DL As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel17 As Ixleza.Controls.ILabel
End Class
