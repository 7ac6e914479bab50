<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAktualizaceCen
    Inherits Ixleza.Controls.IForm

    'Useform overrides dispose to clean up the component list.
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
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.chkPrepocetProdejnichCen = New Ixleza.Controls.IStandardCheckBox
        Me.ChkPrepocetPultCen = New Ixleza.Controls.IStandardCheckBox
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.lblPocet = New Ixleza.Controls.ILabel
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.chkAktualizovatPevneCeny = New Ixleza.Controls.IStandardCheckBox
        Me.chkAktualizovatCenik = New Ixleza.Controls.IStandardCheckBox
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.lblDodavatel = New Ixleza.Controls.ILabel
        Me.cboRegionalniCenik = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.chkJenVybranyRegionalniCenik = New Ixleza.Controls.IStandardCheckBox
        Me.InfoLabel1 = New Core.InfoLabel
        Me.chkPrepocetMOCSkupina = New Ixleza.Controls.IStandardCheckBox
        Me.chkPrepocetRC1 = New Ixleza.Controls.IStandardCheckBox
        Me.chkPrepocetRC2 = New Ixleza.Controls.IStandardCheckBox
        CType(Me.chkPrepocetProdejnichCen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkPrepocetPultCen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.chkAktualizovatPevneCeny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAktualizovatCenik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboRegionalniCenik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkJenVybranyRegionalniCenik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrepocetMOCSkupina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrepocetRC1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrepocetRC2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkPrepocetProdejnichCen
        '
        Appearance12.ForeColor = System.Drawing.Color.Black
        Me.chkPrepocetProdejnichCen.Appearance = Appearance12
        Me.chkPrepocetProdejnichCen.AutoTranslate = True
        Me.chkPrepocetProdejnichCen.ForeColor = System.Drawing.Color.Crimson
        Me.chkPrepocetProdejnichCen.Location = New System.Drawing.Point(238, 164)
        Me.chkPrepocetProdejnichCen.Name = "chkPrepocetProdejnichCen"
        Me.chkPrepocetProdejnichCen.Size = New System.Drawing.Size(292, 20)
        Me.chkPrepocetProdejnichCen.TabIndex = 377
        Me.chkPrepocetProdejnichCen.Tag = "<LS:394#>"
        Me.chkPrepocetProdejnichCen.Text = "Přepočítat prodejní ceny (cenové hladiny)"
        '
        'ChkPrepocetPultCen
        '
        Appearance22.ForeColor = System.Drawing.Color.Black
        Me.ChkPrepocetPultCen.Appearance = Appearance22
        Me.ChkPrepocetPultCen.AutoTranslate = True
        Me.ChkPrepocetPultCen.ForeColor = System.Drawing.Color.Crimson
        Me.ChkPrepocetPultCen.Location = New System.Drawing.Point(215, 138)
        Me.ChkPrepocetPultCen.Name = "ChkPrepocetPultCen"
        Me.ChkPrepocetPultCen.Size = New System.Drawing.Size(292, 20)
        Me.ChkPrepocetPultCen.TabIndex = 376
        Me.ChkPrepocetPultCen.Tag = "<LS:393#>"
        Me.ChkPrepocetPultCen.Text = "Přepočítat pultovou cenu (MOC)"
        '
        'UltraLabel2
        '
        Appearance1.TextHAlignAsString = "Right"
        Me.UltraLabel2.Appearance = Appearance1
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel2.Location = New System.Drawing.Point(22, 62)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel2.Size = New System.Drawing.Size(187, 18)
        Me.UltraLabel2.TabIndex = 375
        Me.UltraLabel2.Tag = "<LS:390#>"
        Me.UltraLabel2.Text = "Počet položek k aktualizaci :"
        '
        'UltraLabel3
        '
        Appearance13.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance13.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance13.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Me.UltraLabel3.Appearance = Appearance13
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel3.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(553, 1)
        Me.UltraLabel3.TabIndex = 10
        Me.UltraLabel3.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance2
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2013Button
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.ForeColor = System.Drawing.Color.Black
        Me.BtnOK.Location = New System.Drawing.Point(393, 9)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 5
        Me.BtnOK.Tag = "<LS:396#>"
        Me.BtnOK.Text = "Uložit"
        '
        'lblPocet
        '
        Appearance4.FontData.BoldAsString = "True"
        Appearance4.FontData.Name = "Arial"
        Appearance4.TextHAlignAsString = "Left"
        Me.lblPocet.Appearance = Appearance4
        Me.lblPocet.AutoTranslate = True
        Me.lblPocet.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPocet.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPocet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPocet.Location = New System.Drawing.Point(215, 62)
        Me.lblPocet.Name = "lblPocet"
        Me.lblPocet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPocet.Size = New System.Drawing.Size(292, 18)
        Me.lblPocet.TabIndex = 373
        Me.lblPocet.Text = "Sortiment 0"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2013Button
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.ForeColor = System.Drawing.Color.Black
        Me.BtnStorno.Location = New System.Drawing.Point(471, 9)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 6
        Me.BtnStorno.Tag = "<LS:397#>"
        Me.BtnStorno.Text = "Storno"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.UltraLabel3)
        Me.Panel1.Controls.Add(Me.BtnStorno)
        Me.Panel1.Controls.Add(Me.BtnOK)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 336)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(553, 44)
        Me.Panel1.TabIndex = 369
        '
        'chkAktualizovatPevneCeny
        '
        Appearance25.ForeColor = System.Drawing.Color.Black
        Me.chkAktualizovatPevneCeny.Appearance = Appearance25
        Me.chkAktualizovatPevneCeny.AutoTranslate = True
        Me.chkAktualizovatPevneCeny.Checked = True
        Me.chkAktualizovatPevneCeny.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAktualizovatPevneCeny.ForeColor = System.Drawing.Color.Crimson
        Me.chkAktualizovatPevneCeny.Location = New System.Drawing.Point(215, 112)
        Me.chkAktualizovatPevneCeny.Name = "chkAktualizovatPevneCeny"
        Me.chkAktualizovatPevneCeny.Size = New System.Drawing.Size(292, 20)
        Me.chkAktualizovatPevneCeny.TabIndex = 378
        Me.chkAktualizovatPevneCeny.Tag = "<LS:392#>"
        Me.chkAktualizovatPevneCeny.Text = "Aktualizovat pevnou nákupní cenu v kartě produktu"
        '
        'chkAktualizovatCenik
        '
        Appearance32.ForeColor = System.Drawing.Color.Black
        Me.chkAktualizovatCenik.Appearance = Appearance32
        Me.chkAktualizovatCenik.AutoTranslate = True
        Me.chkAktualizovatCenik.Checked = True
        Me.chkAktualizovatCenik.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAktualizovatCenik.ForeColor = System.Drawing.Color.Crimson
        Me.chkAktualizovatCenik.Location = New System.Drawing.Point(215, 86)
        Me.chkAktualizovatCenik.Name = "chkAktualizovatCenik"
        Me.chkAktualizovatCenik.Size = New System.Drawing.Size(292, 20)
        Me.chkAktualizovatCenik.TabIndex = 379
        Me.chkAktualizovatCenik.Tag = "<LS:391#>"
        Me.chkAktualizovatCenik.Text = "Aktualizovat nákupní ceník dodavatele"
        '
        'UltraLabel1
        '
        Appearance5.TextHAlignAsString = "Right"
        Me.UltraLabel1.Appearance = Appearance5
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel1.Location = New System.Drawing.Point(22, 40)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel1.Size = New System.Drawing.Size(187, 18)
        Me.UltraLabel1.TabIndex = 381
        Me.UltraLabel1.Tag = "<LS:389#>"
        Me.UltraLabel1.Text = "Dodavatel :"
        '
        'lblDodavatel
        '
        Appearance8.FontData.BoldAsString = "True"
        Appearance8.FontData.Name = "Arial"
        Appearance8.TextHAlignAsString = "Left"
        Me.lblDodavatel.Appearance = Appearance8
        Me.lblDodavatel.AutoTranslate = True
        Me.lblDodavatel.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblDodavatel.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDodavatel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDodavatel.Location = New System.Drawing.Point(215, 40)
        Me.lblDodavatel.Name = "lblDodavatel"
        Me.lblDodavatel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDodavatel.Size = New System.Drawing.Size(292, 18)
        Me.lblDodavatel.TabIndex = 380
        Me.lblDodavatel.Text = "Sortiment 0"
        '
        'cboRegionalniCenik
        '
        Me.cboRegionalniCenik.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboRegionalniCenik.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2013Button
        Me.cboRegionalniCenik.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboRegionalniCenik.Enabled = False
        Me.cboRegionalniCenik.Location = New System.Drawing.Point(215, 286)
        Me.cboRegionalniCenik.Name = "cboRegionalniCenik"
        Me.cboRegionalniCenik.Size = New System.Drawing.Size(202, 19)
        Me.cboRegionalniCenik.TabIndex = 393
        Me.cboRegionalniCenik.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkJenVybranyRegionalniCenik
        '
        Appearance9.TextHAlignAsString = "Right"
        Me.chkJenVybranyRegionalniCenik.Appearance = Appearance9
        Me.chkJenVybranyRegionalniCenik.AutoTranslate = True
        Me.chkJenVybranyRegionalniCenik.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkJenVybranyRegionalniCenik.Checked = True
        Me.chkJenVybranyRegionalniCenik.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkJenVybranyRegionalniCenik.Location = New System.Drawing.Point(29, 286)
        Me.chkJenVybranyRegionalniCenik.Name = "chkJenVybranyRegionalniCenik"
        Me.chkJenVybranyRegionalniCenik.Size = New System.Drawing.Size(182, 19)
        Me.chkJenVybranyRegionalniCenik.TabIndex = 392
        Me.chkJenVybranyRegionalniCenik.Tag = "<LS:395#>"
        Me.chkJenVybranyRegionalniCenik.Text = "Jen vybraný regionální ceník"
        '
        'InfoLabel1
        '
        Me.InfoLabel1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.InfoLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoLabel1.InfoKey = ""
        Me.InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.Warning
        Me.InfoLabel1.Location = New System.Drawing.Point(0, 0)
        Me.InfoLabel1.Name = "InfoLabel1"
        Me.InfoLabel1.Size = New System.Drawing.Size(553, 22)
        Me.InfoLabel1.TabIndex = 394
        Me.InfoLabel1.UnlockButton = False
        Me.InfoLabel1.Visible = False
        '
        'chkPrepocetMOCSkupina
        '
        Appearance6.ForeColor = System.Drawing.Color.Black
        Me.chkPrepocetMOCSkupina.Appearance = Appearance6
        Me.chkPrepocetMOCSkupina.AutoTranslate = True
        Me.chkPrepocetMOCSkupina.ForeColor = System.Drawing.Color.Crimson
        Me.chkPrepocetMOCSkupina.Location = New System.Drawing.Point(215, 242)
        Me.chkPrepocetMOCSkupina.Name = "chkPrepocetMOCSkupina"
        Me.chkPrepocetMOCSkupina.Size = New System.Drawing.Size(292, 20)
        Me.chkPrepocetMOCSkupina.TabIndex = 396
        Me.chkPrepocetMOCSkupina.Tag = "<LS:394#>"
        Me.chkPrepocetMOCSkupina.Text = "Přepočítat pultovou cenu (MOC) na skupinu"
        '
        'chkPrepocetRC1
        '
        Appearance7.ForeColor = System.Drawing.Color.Black
        Me.chkPrepocetRC1.Appearance = Appearance7
        Me.chkPrepocetRC1.AutoTranslate = True
        Me.chkPrepocetRC1.ForeColor = System.Drawing.Color.Crimson
        Me.chkPrepocetRC1.Location = New System.Drawing.Point(215, 190)
        Me.chkPrepocetRC1.Name = "chkPrepocetRC1"
        Me.chkPrepocetRC1.Size = New System.Drawing.Size(292, 20)
        Me.chkPrepocetRC1.TabIndex = 395
        Me.chkPrepocetRC1.Tag = "<LS:393#>"
        Me.chkPrepocetRC1.Text = "Přepočítat referenční cenu 1 (RC1)"
        '
        'chkPrepocetRC2
        '
        Appearance24.ForeColor = System.Drawing.Color.Black
        Me.chkPrepocetRC2.Appearance = Appearance24
        Me.chkPrepocetRC2.AutoTranslate = True
        Me.chkPrepocetRC2.ForeColor = System.Drawing.Color.Crimson
        Me.chkPrepocetRC2.Location = New System.Drawing.Point(215, 216)
        Me.chkPrepocetRC2.Name = "chkPrepocetRC2"
        Me.chkPrepocetRC2.Size = New System.Drawing.Size(292, 20)
        Me.chkPrepocetRC2.TabIndex = 397
        Me.chkPrepocetRC2.Tag = "<LS:393#>"
        Me.chkPrepocetRC2.Text = "Přepočítat referenční cenu 2 (RC2)"
        '
        'frmAktualizaceCen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(553, 380)
        Me.Controls.Add(Me.chkPrepocetRC2)
        Me.Controls.Add(Me.chkPrepocetMOCSkupina)
        Me.Controls.Add(Me.chkPrepocetRC1)
        Me.Controls.Add(Me.InfoLabel1)
        Me.Controls.Add(Me.cboRegionalniCenik)
        Me.Controls.Add(Me.chkJenVybranyRegionalniCenik)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.lblDodavatel)
        Me.Controls.Add(Me.chkAktualizovatCenik)
        Me.Controls.Add(Me.chkAktualizovatPevneCeny)
        Me.Controls.Add(Me.chkPrepocetProdejnichCen)
        Me.Controls.Add(Me.ChkPrepocetPultCen)
        Me.Controls.Add(Me.UltraLabel2)
        Me.Controls.Add(Me.lblPocet)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmAktualizaceCen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:388#>"
        Me.Text = "Aktualizace nákupních cen produktů (z přijatého dokladu)"
        CType(Me.chkPrepocetProdejnichCen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkPrepocetPultCen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.chkAktualizovatPevneCeny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAktualizovatCenik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboRegionalniCenik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkJenVybranyRegionalniCenik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrepocetMOCSkupina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrepocetRC1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrepocetRC2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkPrepocetProdejnichCen As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents ChkPrepocetPultCen As Ixleza.Controls.IStandardCheckBox
    Public WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Public WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Public WithEvents lblPocet As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chkAktualizovatPevneCeny As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkAktualizovatCenik As Ixleza.Controls.IStandardCheckBox
    Public WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Public WithEvents lblDodavatel As Ixleza.Controls.ILabel
    Friend WithEvents cboRegionalniCenik As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkJenVybranyRegionalniCenik As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents InfoLabel1 As Core.InfoLabel
    Friend WithEvents chkPrepocetMOCSkupina As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkPrepocetRC1 As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkPrepocetRC2 As Ixleza.Controls.IStandardCheckBox
End Class
