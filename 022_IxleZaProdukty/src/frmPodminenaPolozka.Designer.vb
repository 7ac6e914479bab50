<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPodminenaPolozka
    Inherits Ixleza.Controls.NForm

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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.chkPotvrditZakaznikem = New Ixleza.Controls.IStandardCheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CtlPPPolozky1 = New IxleZa.Produkty.ctlPPPolozky()
        Me.ILabel4 = New Ixleza.Controls.ILabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.CtlPPPodminky1 = New IxleZa.Produkty.ctlPPPodminky()
        Me.ILabel3 = New Ixleza.Controls.ILabel()
        Me.txtNazev = New Ixleza.Controls.ITextEditor()
        Me.txtPopis = New Ixleza.Controls.ITextEditor()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.cboConditionsLevel = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ILabel5 = New Ixleza.Controls.ILabel()
        Me.ILabel2 = New Ixleza.Controls.ILabel()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.MenuSplitterH1 = New Ixleza.Controls.MenuSplitterH()
        Me.MenuSplitterH2 = New Ixleza.Controls.MenuSplitterH()
        Me.chkHideOnEshop = New Ixleza.Controls.IStandardCheckBox()
        CType(Me.chkPotvrditZakaznikem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.txtNazev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPopis, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.cboConditionsLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkHideOnEshop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkPotvrditZakaznikem
        '
        Me.chkPotvrditZakaznikem.AutoTranslate = True
        Me.chkPotvrditZakaznikem.Location = New System.Drawing.Point(190, 85)
        Me.chkPotvrditZakaznikem.Name = "chkPotvrditZakaznikem"
        Me.chkPotvrditZakaznikem.Size = New System.Drawing.Size(376, 20)
        Me.chkPotvrditZakaznikem.TabIndex = 10003
        Me.chkPotvrditZakaznikem.Text = "Vyžaduje potvrzení zákazníkem"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.CtlPPPolozky1)
        Me.Panel1.Controls.Add(Me.ILabel4)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 360)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(783, 156)
        Me.Panel1.TabIndex = 10004
        '
        'CtlPPPolozky1
        '
        Me.CtlPPPolozky1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlPPPolozky1.Location = New System.Drawing.Point(0, 21)
        Me.CtlPPPolozky1.Name = "CtlPPPolozky1"
        Me.CtlPPPolozky1.Size = New System.Drawing.Size(783, 135)
        Me.CtlPPPolozky1.TabIndex = 0
        '
        'ILabel4
        '
        Appearance1.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance1.FontData.BoldAsString = "False"
        Appearance1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance1.TextHAlignAsString = "Left"
        Appearance1.TextVAlignAsString = "Middle"
        Me.ILabel4.Appearance = Appearance1
        Me.ILabel4.AutoTranslate = True
        Me.ILabel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.ILabel4.Location = New System.Drawing.Point(0, 0)
        Me.ILabel4.Name = "ILabel4"
        Me.ILabel4.Padding = New System.Drawing.Size(5, 0)
        Me.ILabel4.Size = New System.Drawing.Size(783, 21)
        Me.ILabel4.TabIndex = 10012
        Me.ILabel4.Text = "Položky - položky které zákazník získá při splnění podmínek"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.CtlPPPodminky1)
        Me.Panel2.Controls.Add(Me.ILabel3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 153)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(783, 205)
        Me.Panel2.TabIndex = 10005
        '
        'CtlPPPodminky1
        '
        Me.CtlPPPodminky1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlPPPodminky1.Location = New System.Drawing.Point(0, 21)
        Me.CtlPPPodminky1.Name = "CtlPPPodminky1"
        Me.CtlPPPodminky1.Size = New System.Drawing.Size(783, 184)
        Me.CtlPPPodminky1.TabIndex = 0
        '
        'ILabel3
        '
        Appearance2.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance2.FontData.BoldAsString = "False"
        Appearance2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance2.TextHAlignAsString = "Left"
        Appearance2.TextVAlignAsString = "Middle"
        Me.ILabel3.Appearance = Appearance2
        Me.ILabel3.AutoTranslate = True
        Me.ILabel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.ILabel3.Location = New System.Drawing.Point(0, 0)
        Me.ILabel3.Name = "ILabel3"
        Me.ILabel3.Padding = New System.Drawing.Size(5, 0)
        Me.ILabel3.Size = New System.Drawing.Size(783, 21)
        Me.ILabel3.TabIndex = 10011
        Me.ILabel3.Text = "Podmínky - položky které musí zákazník odebrat pro splnění podmínky akce"
        '
        'txtNazev
        '
        Me.txtNazev.AutoTranslate = True
        Me.txtNazev.Location = New System.Drawing.Point(190, 12)
        Me.txtNazev.Name = "txtNazev"
        Me.txtNazev.Size = New System.Drawing.Size(572, 21)
        Me.txtNazev.TabIndex = 10008
        '
        'txtPopis
        '
        Me.txtPopis.AutoTranslate = True
        Me.txtPopis.Location = New System.Drawing.Point(190, 35)
        Me.txtPopis.Name = "txtPopis"
        Me.txtPopis.Size = New System.Drawing.Size(572, 21)
        Me.txtPopis.TabIndex = 10009
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.chkHideOnEshop)
        Me.Panel3.Controls.Add(Me.cboConditionsLevel)
        Me.Panel3.Controls.Add(Me.ILabel5)
        Me.Panel3.Controls.Add(Me.ILabel2)
        Me.Panel3.Controls.Add(Me.ILabel1)
        Me.Panel3.Controls.Add(Me.txtNazev)
        Me.Panel3.Controls.Add(Me.txtPopis)
        Me.Panel3.Controls.Add(Me.chkPotvrditZakaznikem)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(783, 151)
        Me.Panel3.TabIndex = 10010
        '
        'cboConditionsLevel
        '
        Me.cboConditionsLevel.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboConditionsLevel.Location = New System.Drawing.Point(190, 58)
        Me.cboConditionsLevel.Name = "cboConditionsLevel"
        Me.cboConditionsLevel.Size = New System.Drawing.Size(376, 21)
        Me.cboConditionsLevel.TabIndex = 10014
        '
        'ILabel5
        '
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.ILabel5.Appearance = Appearance4
        Me.ILabel5.AutoTranslate = True
        Me.ILabel5.Location = New System.Drawing.Point(12, 58)
        Me.ILabel5.Name = "ILabel5"
        Me.ILabel5.Size = New System.Drawing.Size(172, 21)
        Me.ILabel5.TabIndex = 10013
        Me.ILabel5.Text = "Vyhodnocení podmínek:"
        '
        'ILabel2
        '
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance5
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.Location = New System.Drawing.Point(20, 35)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Size = New System.Drawing.Size(164, 21)
        Me.ILabel2.TabIndex = 10011
        Me.ILabel2.Text = "Popis položky:"
        '
        'ILabel1
        '
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance6
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Location = New System.Drawing.Point(20, 12)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(164, 21)
        Me.ILabel1.TabIndex = 10010
        Me.ILabel1.Text = "Název položky:"
        '
        'MenuSplitterH1
        '
        Me.MenuSplitterH1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuSplitterH1.Location = New System.Drawing.Point(0, 151)
        Me.MenuSplitterH1.Name = "MenuSplitterH1"
        Me.MenuSplitterH1.PaddingLeft = 0
        Me.MenuSplitterH1.PaddingRight = 0
        Me.MenuSplitterH1.PanelColor1 = System.Drawing.Color.White
        Me.MenuSplitterH1.PanelColor2 = System.Drawing.Color.DarkGray
        Me.MenuSplitterH1.Size = New System.Drawing.Size(783, 2)
        Me.MenuSplitterH1.TabIndex = 10011
        '
        'MenuSplitterH2
        '
        Me.MenuSplitterH2.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuSplitterH2.Location = New System.Drawing.Point(0, 358)
        Me.MenuSplitterH2.Name = "MenuSplitterH2"
        Me.MenuSplitterH2.PaddingLeft = 0
        Me.MenuSplitterH2.PaddingRight = 0
        Me.MenuSplitterH2.PanelColor1 = System.Drawing.Color.White
        Me.MenuSplitterH2.PanelColor2 = System.Drawing.Color.DarkGray
        Me.MenuSplitterH2.Size = New System.Drawing.Size(783, 2)
        Me.MenuSplitterH2.TabIndex = 10012
        '
        'chkHideOnEshop
        '
        Me.chkHideOnEshop.AutoTranslate = True
        Me.chkHideOnEshop.Location = New System.Drawing.Point(190, 111)
        Me.chkHideOnEshop.Name = "chkHideOnEshop"
        Me.chkHideOnEshop.Size = New System.Drawing.Size(376, 20)
        Me.chkHideOnEshop.TabIndex = 10015
        Me.chkHideOnEshop.Text = "Skrýt seznam podmínky pro získání (v eshopu)"
        '
        'frmPodminenaPolozka
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(783, 560)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.MenuSplitterH2)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.MenuSplitterH1)
        Me.Controls.Add(Me.Panel3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmPodminenaPolozka"
        Me.Text = "Podmíněná položka"
        Me.Controls.SetChildIndex(Me.Panel3, 0)
        Me.Controls.SetChildIndex(Me.MenuSplitterH1, 0)
        Me.Controls.SetChildIndex(Me.Panel2, 0)
        Me.Controls.SetChildIndex(Me.MenuSplitterH2, 0)
        Me.Controls.SetChildIndex(Me.Panel1, 0)
        CType(Me.chkPotvrditZakaznikem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.txtNazev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPopis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.cboConditionsLevel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkHideOnEshop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents chkPotvrditZakaznikem As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents CtlPPPolozky1 As IxleZa.Produkty.ctlPPPolozky
    Friend WithEvents CtlPPPodminky1 As IxleZa.Produkty.ctlPPPodminky
    Friend WithEvents txtNazev As Ixleza.Controls.ITextEditor
    Friend WithEvents txtPopis As Ixleza.Controls.ITextEditor
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents MenuSplitterH1 As Ixleza.Controls.MenuSplitterH
    Friend WithEvents MenuSplitterH2 As Ixleza.Controls.MenuSplitterH
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel4 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel3 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel5 As Ixleza.Controls.ILabel
    Friend WithEvents cboConditionsLevel As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkHideOnEshop As Ixleza.Controls.IStandardCheckBox
End Class
