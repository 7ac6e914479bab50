<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FDClearPriceLevels
    Inherits Ixleza.Controls.IForm

    'Form reimplements Dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FDClearPriceLevels))
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.BtnCancel = New Ixleza.Controls.IStandardButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.btnStart = New Ixleza.Controls.NButton(Me.components)
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.ILabel1566 = New Ixleza.Controls.ILabel()
        Me.cboRegionalniCenik = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.chkSelectedREgion = New Ixleza.Controls.ISwitch()
        Me.chkPrepsatZamcene = New Ixleza.Controls.ISwitch()
        Me.lblOmezeni = New Ixleza.Controls.ILabel()
        Me.UltraLabel6 = New Ixleza.Controls.ILabel()
        Me.lblInfoPrespatZamcene = New Ixleza.Controls.ILabel()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.cboRegionalniCenik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSelectedREgion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrepsatZamcene, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel2.Controls.Add(Me.UltraLabel2)
        Me.Panel2.Controls.Add(Me.BtnCancel)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 418)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(512, 44)
        Me.Panel2.TabIndex = 384
        '
        'UltraLabel2
        '
        Appearance1.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance1.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel2.Appearance = Appearance1
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(512, 1)
        Me.UltraLabel2.TabIndex = 9
        Me.UltraLabel2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.AutoTranslate = True
        Me.BtnCancel.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(430, 10)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(72, 25)
        Me.BtnCancel.TabIndex = 6
        Me.BtnCancel.Tag = "<LS:331#>"
        Me.BtnCancel.Text = "Zavřít"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.ILabel1)
        Me.Panel1.Controls.Add(Me.btnStart)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.ILabel1566)
        Me.Panel1.Controls.Add(Me.cboRegionalniCenik)
        Me.Panel1.Controls.Add(Me.chkSelectedREgion)
        Me.Panel1.Controls.Add(Me.chkPrepsatZamcene)
        Me.Panel1.Controls.Add(Me.lblOmezeni)
        Me.Panel1.Controls.Add(Me.UltraLabel6)
        Me.Panel1.Controls.Add(Me.lblInfoPrespatZamcene)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 42)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(512, 420)
        Me.Panel1.TabIndex = 385
        '
        'ILabel1
        '
        Appearance2.FontData.SizeInPoints = 9.0!
        Appearance2.ForeColor = System.Drawing.Color.DimGray
        Me.ILabel1.Appearance = Appearance2
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ILabel1.Location = New System.Drawing.Point(126, 22)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(322, 65)
        Me.ILabel1.TabIndex = 400
        Me.ILabel1.Tag = ""
        Me.ILabel1.Text = "Tento nástroj odstraní slevy a ceny uložené v jednotlivých kartách produktů/skupin (katalogových kartách) a namísto těchto cen bude systém využívat okamžitého výpočtu."
        '
        'btnStart
        '
        Appearance3.BackColor = System.Drawing.Color.LightGray
        Appearance3.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance3.BackColorAlpha = CType(2, Infragistics.Win.Alpha)
        Appearance3.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance3.BorderColor = System.Drawing.Color.DarkGray
        Appearance3.FontData.BoldAsString = "False"
        Appearance3.TextHAlignAsString = "Center"
        Appearance3.TextVAlignAsString = "Middle"
        Me.btnStart.Appearance = Appearance3
        Me.btnStart.AutoTranslate = True
        Me.btnStart.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnStart.BorderStyleOuter = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.btnStart.Checked = False
        Appearance4.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance4.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance4.ForeColor = System.Drawing.Color.White
        Me.btnStart.HotTrackAppearance = Appearance4
        Me.btnStart.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnStart.Location = New System.Drawing.Point(330, 280)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(118, 41)
        Me.btnStart.TabIndex = 399
        Me.btnStart.Text = "Spustit"
        Me.btnStart.UseAppStyling = False
        Me.btnStart.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnStart.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.LightGray
        Me.Panel3.Location = New System.Drawing.Point(31, 127)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(454, 1)
        Me.Panel3.TabIndex = 398
        '
        'ILabel1566
        '
        Appearance5.FontData.SizeInPoints = 9.0!
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.ILabel1566.Appearance = Appearance5
        Me.ILabel1566.AutoTranslate = True
        Me.ILabel1566.Location = New System.Drawing.Point(20, 170)
        Me.ILabel1566.Name = "ILabel1566"
        Me.ILabel1566.Size = New System.Drawing.Size(100, 19)
        Me.ILabel1566.TabIndex = 397
        Me.ILabel1566.Tag = ""
        Me.ILabel1566.Text = "Region:"
        '
        'cboRegionalniCenik
        '
        Me.cboRegionalniCenik.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.cboRegionalniCenik.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboRegionalniCenik.Enabled = False
        Me.cboRegionalniCenik.Location = New System.Drawing.Point(126, 170)
        Me.cboRegionalniCenik.Name = "cboRegionalniCenik"
        Me.cboRegionalniCenik.Size = New System.Drawing.Size(322, 19)
        Me.cboRegionalniCenik.TabIndex = 391
        Me.cboRegionalniCenik.Tag = ""
        Me.cboRegionalniCenik.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkSelectedREgion
        '
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Appearance6.BorderColor = System.Drawing.Color.Transparent
        Appearance6.FontData.SizeInPoints = 9.0!
        Appearance6.Image = resources.GetObject("Appearance6.Image")
        Appearance6.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance6.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance6.TextHAlignAsString = "Left"
        Me.chkSelectedREgion.Appearance = Appearance6
        Me.chkSelectedREgion.BackColor = System.Drawing.Color.Transparent
        Me.chkSelectedREgion.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkSelectedREgion.ButtonStyle = CType(4, Infragistics.Win.UIElementButtonStyle)
        Me.chkSelectedREgion.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Appearance7.BorderColor = System.Drawing.Color.Transparent
        Appearance7.Image = resources.GetObject("Appearance7.Image")
        Appearance7.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.chkSelectedREgion.CheckedAppearance = Appearance7
        Me.chkSelectedREgion.Location = New System.Drawing.Point(126, 144)
        Me.chkSelectedREgion.Name = "chkSelectedREgion"
        Me.chkSelectedREgion.Size = New System.Drawing.Size(201, 19)
        Me.chkSelectedREgion.Style = CType(1, Infragistics.Win.EditCheckStyle)
        Me.chkSelectedREgion.TabIndex = 396
        Me.chkSelectedREgion.Text = "Jen vybraný region"
        Me.chkSelectedREgion.UseAppStyling = False
        Me.chkSelectedREgion.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkPrepsatZamcene
        '
        Appearance8.BackColor = System.Drawing.Color.Transparent
        Appearance8.BorderColor = System.Drawing.Color.Transparent
        Appearance8.FontData.SizeInPoints = 9.0!
        Appearance8.Image = resources.GetObject("Appearance8.Image")
        Appearance8.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.chkPrepsatZamcene.Appearance = Appearance8
        Me.chkPrepsatZamcene.BackColor = System.Drawing.Color.Transparent
        Me.chkPrepsatZamcene.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkPrepsatZamcene.ButtonStyle = CType(4, Infragistics.Win.UIElementButtonStyle)
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Appearance9.BorderColor = System.Drawing.Color.Transparent
        Appearance9.Image = resources.GetObject("Appearance9.Image")
        Appearance9.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.chkPrepsatZamcene.CheckedAppearance = Appearance9
        Me.chkPrepsatZamcene.Location = New System.Drawing.Point(126, 195)
        Me.chkPrepsatZamcene.Name = "chkPrepsatZamcene"
        Me.chkPrepsatZamcene.Size = New System.Drawing.Size(322, 20)
        Me.chkPrepsatZamcene.Style = CType(1, Infragistics.Win.EditCheckStyle)
        Me.chkPrepsatZamcene.TabIndex = 395
        Me.chkPrepsatZamcene.Text = "Vyčistit i uzamčené karty"
        Me.chkPrepsatZamcene.UseAppStyling = False
        Me.chkPrepsatZamcene.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblOmezeni
        '
        Appearance10.FontData.BoldAsString = "False"
        Appearance10.FontData.SizeInPoints = 9.0!
        Appearance10.TextHAlignAsString = "Left"
        Appearance10.TextVAlignAsString = "Middle"
        Me.lblOmezeni.Appearance = Appearance10
        Me.lblOmezeni.AutoTranslate = True
        Me.lblOmezeni.Location = New System.Drawing.Point(126, 93)
        Me.lblOmezeni.Name = "lblOmezeni"
        Me.lblOmezeni.Size = New System.Drawing.Size(359, 19)
        Me.lblOmezeni.TabIndex = 387
        Me.lblOmezeni.Tag = ""
        Me.lblOmezeni.Text = "---"
        '
        'UltraLabel6
        '
        Appearance11.FontData.SizeInPoints = 9.0!
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance11
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.Location = New System.Drawing.Point(20, 93)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(100, 19)
        Me.UltraLabel6.TabIndex = 386
        Me.UltraLabel6.Tag = ""
        Me.UltraLabel6.Text = "Omezení:"
        '
        'lblInfoPrespatZamcene
        '
        Appearance12.FontData.SizeInPoints = 9.0!
        Appearance12.ForeColor = System.Drawing.Color.DimGray
        Me.lblInfoPrespatZamcene.Appearance = Appearance12
        Me.lblInfoPrespatZamcene.AutoTranslate = True
        Me.lblInfoPrespatZamcene.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblInfoPrespatZamcene.Location = New System.Drawing.Point(188, 221)
        Me.lblInfoPrespatZamcene.Name = "lblInfoPrespatZamcene"
        Me.lblInfoPrespatZamcene.Size = New System.Drawing.Size(260, 53)
        Me.lblInfoPrespatZamcene.TabIndex = 382
        Me.lblInfoPrespatZamcene.Tag = ""
        Me.lblInfoPrespatZamcene.Text = "Budou odstraněny i pevně uložené prodejní ceny a slevy v uzamčených kartách."
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Vyčistic PC (prodejní ceník)"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = My.Resources.tools_32b
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(512, 42)
        Me.ICaptionEditForm1.TabIndex = 387
        '
        'FDClearPriceLevels
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(512, 462)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FDClearPriceLevels"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Vyčistic PC (prodejní ceník)"
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.cboRegionalniCenik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSelectedREgion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrepsatZamcene, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents BtnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cboRegionalniCenik As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblOmezeni As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents lblInfoPrespatZamcene As Ixleza.Controls.ILabel
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents chkSelectedREgion As Ixleza.Controls.ISwitch
    Friend WithEvents chkPrepsatZamcene As Ixleza.Controls.ISwitch
    Friend WithEvents ILabel1566 As Ixleza.Controls.ILabel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnStart As Ixleza.Controls.NButton
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel

End Class
