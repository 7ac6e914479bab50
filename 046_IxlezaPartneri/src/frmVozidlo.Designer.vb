<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVozidlo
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
    Me.components = New System.ComponentModel.Container
    Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Clear")
    Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Me.Label3 = New Ixleza.Controls.ILabel
    Me.txtSPZ = New Ixleza.Controls.ITextEditor
    Me.ILabel1 = New Ixleza.Controls.ILabel
    Me.txtVIN = New Ixleza.Controls.ITextEditor
    Me.ILabel4 = New Ixleza.Controls.ILabel
    Me.txtPoznamka = New Ixleza.Controls.ITextEditor
    Me.ILabel5 = New Ixleza.Controls.ILabel
    Me.txtVozidlo = New Ixleza.Controls.ITextEditor
    Me.NButton1 = New Ixleza.Controls.NButton(Me.components)
    Me.lblTecDocInfo = New Ixleza.Controls.ILabel
    Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar
    CType(Me.txtSPZ, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtVIN, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtVozidlo, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'Label3
    '
    Appearance13.TextHAlignAsString = "Right"
    Appearance13.TextVAlignAsString = "Middle"
    Me.Label3.Appearance = Appearance13
    Me.Label3.AutoTranslate = True
    Me.Label3.BackColorInternal = System.Drawing.Color.Transparent
    Me.Label3.Location = New System.Drawing.Point(38, 71)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(85, 18)
    Me.Label3.TabIndex = 10006
    Me.Label3.Tag = ""
    Me.Label3.Text = "SPZ:"
    '
    'txtSPZ
    '
    Appearance5.FontData.BoldAsString = "True"
    Appearance5.TextHAlignAsString = "Center"
    Me.txtSPZ.Appearance = Appearance5
    Me.txtSPZ.AutoTranslate = True
    Me.txtSPZ.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
    Me.txtSPZ.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
    Me.txtSPZ.Location = New System.Drawing.Point(129, 71)
    Me.txtSPZ.MaxLength = 10
    Me.txtSPZ.Name = "txtSPZ"
    Me.txtSPZ.Size = New System.Drawing.Size(108, 19)
    Me.txtSPZ.TabIndex = 0
    Me.txtSPZ.Text = "00000000000"
    '
    'ILabel1
    '
    Appearance26.TextHAlignAsString = "Right"
    Appearance26.TextVAlignAsString = "Middle"
    Me.ILabel1.Appearance = Appearance26
    Me.ILabel1.AutoTranslate = True
    Me.ILabel1.BackColorInternal = System.Drawing.Color.Transparent
    Me.ILabel1.Location = New System.Drawing.Point(243, 71)
    Me.ILabel1.Name = "ILabel1"
    Me.ILabel1.Size = New System.Drawing.Size(37, 18)
    Me.ILabel1.TabIndex = 10008
    Me.ILabel1.Tag = ""
    Me.ILabel1.Text = "VIN:"
    '
    'txtVIN
    '
    Me.txtVIN.AutoTranslate = True
    Me.txtVIN.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
    Me.txtVIN.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
    Me.txtVIN.Location = New System.Drawing.Point(286, 71)
    Me.txtVIN.MaxLength = 70
    Me.txtVIN.Name = "txtVIN"
    Me.txtVIN.Size = New System.Drawing.Size(259, 19)
    Me.txtVIN.TabIndex = 1
    '
    'ILabel4
    '
    Appearance7.TextHAlignAsString = "Right"
    Appearance7.TextVAlignAsString = "Middle"
    Me.ILabel4.Appearance = Appearance7
    Me.ILabel4.AutoTranslate = True
    Me.ILabel4.BackColorInternal = System.Drawing.Color.Transparent
    Me.ILabel4.Location = New System.Drawing.Point(9, 155)
    Me.ILabel4.Name = "ILabel4"
    Me.ILabel4.Size = New System.Drawing.Size(114, 18)
    Me.ILabel4.TabIndex = 10014
    Me.ILabel4.Tag = ""
    Me.ILabel4.Text = "Poznámka:"
    '
    'txtPoznamka
    '
    Me.txtPoznamka.AutoTranslate = True
    Me.txtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
    Me.txtPoznamka.Location = New System.Drawing.Point(129, 155)
    Me.txtPoznamka.MaxLength = 250
    Me.txtPoznamka.Multiline = True
    Me.txtPoznamka.Name = "txtPoznamka"
    Me.txtPoznamka.Size = New System.Drawing.Size(416, 50)
    Me.txtPoznamka.TabIndex = 3
    '
    'ILabel5
    '
    Appearance27.TextHAlignAsString = "Right"
    Appearance27.TextVAlignAsString = "Middle"
    Me.ILabel5.Appearance = Appearance27
    Me.ILabel5.AutoTranslate = True
    Me.ILabel5.BackColorInternal = System.Drawing.Color.Transparent
    Me.ILabel5.Location = New System.Drawing.Point(9, 93)
    Me.ILabel5.Name = "ILabel5"
    Me.ILabel5.Size = New System.Drawing.Size(114, 18)
    Me.ILabel5.TabIndex = 10016
    Me.ILabel5.Tag = ""
    Me.ILabel5.Text = "Vozidlo:"
    '
    'txtVozidlo
    '
    Me.txtVozidlo.AutoTranslate = True
    Me.txtVozidlo.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
    Appearance15.Image = My.Resources.Resources.clear_search
    Appearance15.ImageHAlign = Infragistics.Win.HAlign.Center
    Appearance15.ImageVAlign = Infragistics.Win.VAlign.Middle
    EditorButton1.Appearance = Appearance15
    EditorButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
    EditorButton1.Key = "Clear"
    EditorButton1.Width = 22
    Me.txtVozidlo.ButtonsRight.Add(EditorButton1)
    Me.txtVozidlo.Location = New System.Drawing.Point(129, 93)
    Me.txtVozidlo.MaxLength = 150
    Me.txtVozidlo.Name = "txtVozidlo"
    Me.txtVozidlo.Size = New System.Drawing.Size(416, 19)
    Me.txtVozidlo.TabIndex = 2
    '
    'NButton1
    '
    Appearance24.BackColor = System.Drawing.Color.LightGray
    Appearance24.BackColor2 = System.Drawing.Color.Gainsboro
    Appearance24.BackColorAlpha = Infragistics.Win.Alpha.Opaque
    Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Appearance24.BorderColor = System.Drawing.Color.DarkGray
    Appearance24.FontData.BoldAsString = "False"
    Appearance24.TextHAlignAsString = "Center"
    Appearance24.TextVAlignAsString = "Middle"
    Me.NButton1.Appearance = Appearance24
    Me.NButton1.AutoTranslate = True
    Me.NButton1.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
    Me.NButton1.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
    Appearance25.BackColor = System.Drawing.Color.CornflowerBlue
    Appearance25.BackColor2 = System.Drawing.Color.RoyalBlue
    Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
    Appearance25.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
    Appearance25.ForeColor = System.Drawing.Color.White
    Me.NButton1.HotTrackAppearance = Appearance25
    Me.NButton1.InnerBorderPadding = New System.Drawing.Size(2, 2)
    Me.NButton1.Location = New System.Drawing.Point(129, 118)
    Me.NButton1.Name = "NButton1"
    Me.NButton1.Size = New System.Drawing.Size(181, 29)
    Me.NButton1.TabIndex = 7
    Me.NButton1.Text = "Vozidlo pomocí TecDoc (F2)"
    Me.NButton1.UseAppStyling = False
    Me.NButton1.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
    Me.NButton1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
    '
    'lblTecDocInfo
    '
    Appearance12.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
    Appearance12.FontData.SizeInPoints = 9.0!
    Appearance12.ImageHAlign = Infragistics.Win.HAlign.Center
    Appearance12.ImageVAlign = Infragistics.Win.VAlign.Middle
    Appearance12.TextHAlignAsString = "Right"
    Appearance12.TextVAlignAsString = "Middle"
    Me.lblTecDocInfo.Appearance = Appearance12
    Me.lblTecDocInfo.AutoTranslate = True
    Me.lblTecDocInfo.BackColorInternal = System.Drawing.Color.Transparent
    Me.lblTecDocInfo.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Solid
    Me.lblTecDocInfo.Location = New System.Drawing.Point(316, 118)
    Me.lblTecDocInfo.Name = "lblTecDocInfo"
    Me.lblTecDocInfo.Size = New System.Drawing.Size(229, 29)
    Me.lblTecDocInfo.TabIndex = 10018
    Me.lblTecDocInfo.Tag = ""
    '
    'ICaptionEditForm1
    '
    Me.ICaptionEditForm1.AutoTranslate = True
    Me.ICaptionEditForm1.BackColor = System.Drawing.Color.WhiteSmoke
    Me.ICaptionEditForm1.Text = "Karta vozidla"
    Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
    Me.ICaptionEditForm1.Description = ""
    Me.ICaptionEditForm1.Image = My.Resources.Resources.Car_green_32
    Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
    Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
    Me.ICaptionEditForm1.Size = New System.Drawing.Size(570, 42)
    Me.ICaptionEditForm1.TabIndex = 10017
    '
    'frmVozidlo
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(570, 272)
    Me.Controls.Add(Me.lblTecDocInfo)
    Me.Controls.Add(Me.NButton1)
    Me.Controls.Add(Me.ICaptionEditForm1)
    Me.Controls.Add(Me.ILabel5)
    Me.Controls.Add(Me.txtVozidlo)
    Me.Controls.Add(Me.ILabel4)
    Me.Controls.Add(Me.txtPoznamka)
    Me.Controls.Add(Me.ILabel1)
    Me.Controls.Add(Me.txtVIN)
    Me.Controls.Add(Me.Label3)
    Me.Controls.Add(Me.txtSPZ)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
    Me.LastControl = Me.txtPoznamka
    Me.Name = "frmVozidlo"
    Me.Text = "Vozidlo"
    Me.Controls.SetChildIndex(Me.txtSPZ, 0)
    Me.Controls.SetChildIndex(Me.Label3, 0)
    Me.Controls.SetChildIndex(Me.txtVIN, 0)
    Me.Controls.SetChildIndex(Me.ILabel1, 0)
    Me.Controls.SetChildIndex(Me.txtPoznamka, 0)
    Me.Controls.SetChildIndex(Me.ILabel4, 0)
    Me.Controls.SetChildIndex(Me.txtVozidlo, 0)
    Me.Controls.SetChildIndex(Me.ILabel5, 0)
    Me.Controls.SetChildIndex(Me.ICaptionEditForm1, 0)
    Me.Controls.SetChildIndex(Me.NButton1, 0)
    Me.Controls.SetChildIndex(Me.lblTecDocInfo, 0)
    CType(Me.txtSPZ, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtVIN, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtVozidlo, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents Label3 As Ixleza.Controls.ILabel
  Friend WithEvents txtSPZ As Ixleza.Controls.ITextEditor
  Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
  Friend WithEvents txtVIN As Ixleza.Controls.ITextEditor
  Friend WithEvents ILabel4 As Ixleza.Controls.ILabel
  Friend WithEvents txtPoznamka As Ixleza.Controls.ITextEditor
  Friend WithEvents ILabel5 As Ixleza.Controls.ILabel
  Friend WithEvents txtVozidlo As Ixleza.Controls.ITextEditor
  Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
  Friend WithEvents NButton1 As Ixleza.Controls.NButton
  Friend WithEvents lblTecDocInfo As Ixleza.Controls.ILabel
End Class
