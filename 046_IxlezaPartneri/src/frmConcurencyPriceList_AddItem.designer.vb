<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConcurencyPriceList_AddItem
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
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.txtKodPolozky = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel11 = New Ixleza.Controls.ILabel()
        Me.cboDodavatel = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label13 = New Ixleza.Controls.ILabel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.UltraLabel6 = New Ixleza.Controls.ILabel()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.nmCena = New Ixleza.Controls.INumericEditor()
        Me.lblDatum = New Ixleza.Controls.ILabel()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.UltraLabel8 = New Ixleza.Controls.ILabel()
        Me.lblUzivatel = New Ixleza.Controls.ILabel()
        Me.lblMena = New Ixleza.Controls.ILabel()
        CType(Me.txtKodPolozky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDodavatel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        CType(Me.nmCena, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtKodPolozky
        '
        Appearance22.BorderColor = System.Drawing.Color.Silver
        Me.txtKodPolozky.Appearance = Appearance22
        Me.txtKodPolozky.AutoTranslate = True
        Me.txtKodPolozky.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtKodPolozky.Location = New System.Drawing.Point(219, 25)
        Me.txtKodPolozky.Name = "txtKodPolozky"
        Me.txtKodPolozky.Size = New System.Drawing.Size(190, 19)
        Me.txtKodPolozky.TabIndex = 0
        '
        'UltraLabel11
        '
        Appearance1.FontData.Name = "Tahoma"
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel11.Appearance = Appearance1
        Me.UltraLabel11.AutoTranslate = True
        Me.UltraLabel11.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel11.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel11.ForeColor = System.Drawing.Color.Black
        Me.UltraLabel11.Location = New System.Drawing.Point(12, 48)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel11.Size = New System.Drawing.Size(200, 18)
        Me.UltraLabel11.TabIndex = 416
        Me.UltraLabel11.Tag = "<LS:127#>"
        Me.UltraLabel11.Text = "Dodavatel /značka/jiné členění :"
        '
        'cboDodavatel
        '
        Appearance2.BorderColor = System.Drawing.Color.Silver
        Me.cboDodavatel.Appearance = Appearance2
        Me.cboDodavatel.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.SuggestAppend
        Me.cboDodavatel.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboDodavatel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.cboDodavatel.Location = New System.Drawing.Point(219, 46)
        Me.cboDodavatel.Name = "cboDodavatel"
        Me.cboDodavatel.Size = New System.Drawing.Size(190, 19)
        Me.cboDodavatel.TabIndex = 1
        '
        'Label13
        '
        Appearance6.FontData.Name = "Tahoma"
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.Label13.Appearance = Appearance6
        Me.Label13.AutoTranslate = True
        Me.Label13.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(12, 25)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(200, 18)
        Me.Label13.TabIndex = 412
        Me.Label13.Tag = ""
        Me.Label13.Text = "Číslo konkurence:"
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel8.Controls.Add(Me.UltraLabel6)
        Me.Panel8.Controls.Add(Me.BtnStorno)
        Me.Panel8.Controls.Add(Me.BtnOK)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel8.Location = New System.Drawing.Point(0, 166)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(449, 44)
        Me.Panel8.TabIndex = 5
        '
        'UltraLabel6
        '
        Appearance17.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance17.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel6.Appearance = Appearance17
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel6.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(449, 1)
        Me.UltraLabel6.TabIndex = 9
        Me.UltraLabel6.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel6.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(367, 9)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 1
        Me.BtnStorno.Tag = "<LS:134#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(289, 9)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Tag = "<LS:133#>"
        Me.BtnOK.Text = "Uložit"
        '
        'UltraLabel4
        '
        Appearance3.FontData.Name = "Tahoma"
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance3
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel4.Location = New System.Drawing.Point(13, 67)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel4.Size = New System.Drawing.Size(200, 20)
        Me.UltraLabel4.TabIndex = 427
        Me.UltraLabel4.Tag = "<LS:130#>"
        Me.UltraLabel4.Text = "Konkurenční MOC :"
        '
        'nmCena
        '
        Me.nmCena.AutoSize = False
        Me.nmCena.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nmCena.FormatString = "## ### ##0.00"
        Me.nmCena.Location = New System.Drawing.Point(219, 67)
        Me.nmCena.MaskInput = "nnnnnnnn.nn"
        Me.nmCena.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.nmCena.Name = "nmCena"
        Me.nmCena.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmCena.Size = New System.Drawing.Size(103, 20)
        Me.nmCena.TabIndex = 2
        '
        'lblDatum
        '
        Appearance4.FontData.BoldAsString = "True"
        Appearance4.FontData.Name = "Tahoma"
        Appearance4.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance4.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance4.TextHAlignAsString = "Left"
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblDatum.Appearance = Appearance4
        Me.lblDatum.AutoTranslate = True
        Me.lblDatum.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblDatum.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDatum.ForeColor = System.Drawing.Color.Black
        Me.lblDatum.Location = New System.Drawing.Point(219, 108)
        Me.lblDatum.Name = "lblDatum"
        Me.lblDatum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDatum.Size = New System.Drawing.Size(190, 20)
        Me.lblDatum.TabIndex = 3
        Me.lblDatum.Text = "---"
        '
        'UltraLabel1
        '
        Appearance13.FontData.Name = "Tahoma"
        Appearance13.TextHAlignAsString = "Right"
        Appearance13.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance13
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel1.Location = New System.Drawing.Point(12, 108)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel1.Size = New System.Drawing.Size(200, 20)
        Me.UltraLabel1.TabIndex = 430
        Me.UltraLabel1.Tag = "<LS:131#>"
        Me.UltraLabel1.Text = "Datum aktualizace :"
        '
        'UltraLabel8
        '
        Appearance8.FontData.Name = "Tahoma"
        Appearance8.TextHAlignAsString = "Right"
        Appearance8.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance8
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel8.Location = New System.Drawing.Point(12, 129)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel8.Size = New System.Drawing.Size(200, 20)
        Me.UltraLabel8.TabIndex = 432
        Me.UltraLabel8.Tag = "<LS:132#>"
        Me.UltraLabel8.Text = "Aktualizoval :"
        '
        'lblUzivatel
        '
        Appearance18.FontData.BoldAsString = "True"
        Appearance18.FontData.Name = "Tahoma"
        Appearance18.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance18.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance18.TextHAlignAsString = "Left"
        Appearance18.TextVAlignAsString = "Middle"
        Me.lblUzivatel.Appearance = Appearance18
        Me.lblUzivatel.AutoTranslate = True
        Me.lblUzivatel.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblUzivatel.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblUzivatel.ForeColor = System.Drawing.Color.Black
        Me.lblUzivatel.Location = New System.Drawing.Point(219, 129)
        Me.lblUzivatel.Name = "lblUzivatel"
        Me.lblUzivatel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblUzivatel.Size = New System.Drawing.Size(190, 20)
        Me.lblUzivatel.TabIndex = 4
        Me.lblUzivatel.Text = "---"
        '
        'lblMena
        '
        Appearance5.FontData.Name = "Tahoma"
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance5.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance5.TextHAlignAsString = "Left"
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblMena.Appearance = Appearance5
        Me.lblMena.AutoTranslate = True
        Me.lblMena.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena.ForeColor = System.Drawing.Color.Black
        Me.lblMena.Location = New System.Drawing.Point(328, 67)
        Me.lblMena.Name = "lblMena"
        Me.lblMena.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena.Size = New System.Drawing.Size(81, 20)
        Me.lblMena.TabIndex = 433
        Me.lblMena.Text = "---"
        '
        'frmConcurencyPriceList_AddItem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(449, 210)
        Me.Controls.Add(Me.lblMena)
        Me.Controls.Add(Me.UltraLabel8)
        Me.Controls.Add(Me.lblUzivatel)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.lblDatum)
        Me.Controls.Add(Me.UltraLabel4)
        Me.Controls.Add(Me.nmCena)
        Me.Controls.Add(Me.txtKodPolozky)
        Me.Controls.Add(Me.UltraLabel11)
        Me.Controls.Add(Me.cboDodavatel)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Panel8)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmConcurencyPriceList_AddItem"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Konkurenční ceník - položka"
        CType(Me.txtKodPolozky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDodavatel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        CType(Me.nmCena, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents txtKodPolozky As Ixleza.Controls.ITextEditor
    Public WithEvents UltraLabel11 As Ixleza.Controls.ILabel
    Friend WithEvents cboDodavatel As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents Label13 As Ixleza.Controls.ILabel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Public WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents nmCena As Ixleza.Controls.INumericEditor
    Public WithEvents lblDatum As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Public WithEvents lblUzivatel As Ixleza.Controls.ILabel
    Public WithEvents lblMena As Ixleza.Controls.ILabel

End Class
