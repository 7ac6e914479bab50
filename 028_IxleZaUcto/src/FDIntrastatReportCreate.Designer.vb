<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FDIntrastatReportCreate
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
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.cboMesic = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ILabel2 = New Ixleza.Controls.ILabel()
        Me.cboRok = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.ILabel3 = New Ixleza.Controls.ILabel()
        Me.cboTypHlaseni = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.chkAddCorrectionOutput = New Ixleza.Controls.IStandardCheckBox()
        Me.chkAddCorrectionInput = New Ixleza.Controls.IStandardCheckBox()
        CType(Me.cboMesic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboRok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTypHlaseni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAddCorrectionOutput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAddCorrectionInput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "INTRASTAT - vytvořit hlášení "
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = My.Resources.Resources.euro_currency_sign
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(498, 42)
        Me.ICaptionEditForm1.TabIndex = 10003
        '
        'cboMesic
        '
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Appearance1.FontData.SizeInPoints = 12.0!
        Appearance1.TextHAlignAsString = "Center"
        Me.cboMesic.Appearance = Appearance1
        Me.cboMesic.AutoSize = False
        Me.cboMesic.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance7.BackColor = System.Drawing.Color.Gainsboro
        Appearance7.ForeColor = System.Drawing.Color.Black
        Me.cboMesic.ButtonAppearance = Appearance7
        Me.cboMesic.ButtonStyle = CType(4, Infragistics.Win.UIElementButtonStyle)
        Me.cboMesic.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboMesic.Location = New System.Drawing.Point(395, 86)
        Me.cboMesic.MaxDropDownItems = 12
        Me.cboMesic.Name = "cboMesic"
        Me.cboMesic.Size = New System.Drawing.Size(62, 28)
        Me.cboMesic.TabIndex = 10005
        Me.cboMesic.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ILabel2
        '
        Appearance2.FontData.SizeInPoints = 10.0!
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance2
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.Location = New System.Drawing.Point(256, 86)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Padding = New System.Drawing.Size(5, 0)
        Me.ILabel2.Size = New System.Drawing.Size(133, 28)
        Me.ILabel2.TabIndex = 10006
        Me.ILabel2.Text = "Období (měsíc):"
        '
        'cboRok
        '
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Appearance3.FontData.SizeInPoints = 12.0!
        Appearance3.TextHAlignAsString = "Center"
        Me.cboRok.Appearance = Appearance3
        Me.cboRok.AutoSize = False
        Me.cboRok.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance8.BackColor = System.Drawing.Color.Gainsboro
        Appearance8.ForeColor = System.Drawing.Color.Black
        Me.cboRok.ButtonAppearance = Appearance8
        Me.cboRok.ButtonStyle = CType(4, Infragistics.Win.UIElementButtonStyle)
        Me.cboRok.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboRok.Location = New System.Drawing.Point(158, 86)
        Me.cboRok.MaxDropDownItems = 12
        Me.cboRok.Name = "cboRok"
        Me.cboRok.Size = New System.Drawing.Size(92, 28)
        Me.cboRok.TabIndex = 10004
        Me.cboRok.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ILabel1
        '
        Appearance9.FontData.SizeInPoints = 10.0!
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance9
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Location = New System.Drawing.Point(19, 86)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Padding = New System.Drawing.Size(5, 0)
        Me.ILabel1.Size = New System.Drawing.Size(133, 28)
        Me.ILabel1.TabIndex = 10008
        Me.ILabel1.Text = "Období (rok):"
        '
        'ILabel3
        '
        Appearance4.FontData.SizeInPoints = 10.0!
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.ILabel3.Appearance = Appearance4
        Me.ILabel3.AutoTranslate = True
        Me.ILabel3.Location = New System.Drawing.Point(19, 120)
        Me.ILabel3.Name = "ILabel3"
        Me.ILabel3.Padding = New System.Drawing.Size(5, 0)
        Me.ILabel3.Size = New System.Drawing.Size(133, 28)
        Me.ILabel3.TabIndex = 10010
        Me.ILabel3.Text = "Typ hlášení:"
        '
        'cboTypHlaseni
        '
        Appearance5.BorderColor = System.Drawing.Color.Silver
        Appearance5.FontData.SizeInPoints = 12.0!
        Appearance5.TextHAlignAsString = "Left"
        Me.cboTypHlaseni.Appearance = Appearance5
        Me.cboTypHlaseni.AutoSize = False
        Me.cboTypHlaseni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance6.BackColor = System.Drawing.Color.Gainsboro
        Appearance6.ForeColor = System.Drawing.Color.Black
        Me.cboTypHlaseni.ButtonAppearance = Appearance6
        Me.cboTypHlaseni.ButtonStyle = CType(4, Infragistics.Win.UIElementButtonStyle)
        Me.cboTypHlaseni.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboTypHlaseni.Location = New System.Drawing.Point(158, 120)
        Me.cboTypHlaseni.MaxDropDownItems = 12
        Me.cboTypHlaseni.Name = "cboTypHlaseni"
        Me.cboTypHlaseni.Size = New System.Drawing.Size(299, 28)
        Me.cboTypHlaseni.TabIndex = 10009
        Me.cboTypHlaseni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkAddCorrectionOutput
        '
        Me.chkAddCorrectionOutput.AutoTranslate = True
        Me.chkAddCorrectionOutput.Checked = True
        Me.chkAddCorrectionOutput.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAddCorrectionOutput.Location = New System.Drawing.Point(158, 162)
        Me.chkAddCorrectionOutput.Name = "chkAddCorrectionOutput"
        Me.chkAddCorrectionOutput.Size = New System.Drawing.Size(299, 20)
        Me.chkAddCorrectionOutput.TabIndex = 10011
        Me.chkAddCorrectionOutput.Text = "Zahrnout do hlášení vydané dobropisy"
        '
        'chkAddCorrectionInput
        '
        Me.chkAddCorrectionInput.AutoTranslate = True
        Me.chkAddCorrectionInput.Checked = True
        Me.chkAddCorrectionInput.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAddCorrectionInput.Location = New System.Drawing.Point(158, 188)
        Me.chkAddCorrectionInput.Name = "chkAddCorrectionInput"
        Me.chkAddCorrectionInput.Size = New System.Drawing.Size(299, 20)
        Me.chkAddCorrectionInput.TabIndex = 10012
        Me.chkAddCorrectionInput.Text = "Zahrnout do hlášení přijaté dobropisy"
        '
        'FDIntrastatReportCreate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(498, 292)
        Me.Controls.Add(Me.chkAddCorrectionInput)
        Me.Controls.Add(Me.chkAddCorrectionOutput)
        Me.Controls.Add(Me.ILabel3)
        Me.Controls.Add(Me.cboTypHlaseni)
        Me.Controls.Add(Me.ILabel1)
        Me.Controls.Add(Me.cboMesic)
        Me.Controls.Add(Me.ILabel2)
        Me.Controls.Add(Me.cboRok)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.Name = "FDIntrastatReportCreate"
        Me.Text = "INTRASTAT - vytvořit hlášení "
        Me.Controls.SetChildIndex(Me.ICaptionEditForm1, 0)
        Me.Controls.SetChildIndex(Me.cboRok, 0)
        Me.Controls.SetChildIndex(Me.ILabel2, 0)
        Me.Controls.SetChildIndex(Me.cboMesic, 0)
        Me.Controls.SetChildIndex(Me.ILabel1, 0)
        Me.Controls.SetChildIndex(Me.cboTypHlaseni, 0)
        Me.Controls.SetChildIndex(Me.ILabel3, 0)
        Me.Controls.SetChildIndex(Me.chkAddCorrectionOutput, 0)
        Me.Controls.SetChildIndex(Me.chkAddCorrectionInput, 0)
        CType(Me.cboMesic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboRok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTypHlaseni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAddCorrectionOutput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAddCorrectionInput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents cboMesic As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents cboRok As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel3 As Ixleza.Controls.ILabel
    Friend WithEvents cboTypHlaseni As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkAddCorrectionOutput As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkAddCorrectionInput As Ixleza.Controls.IStandardCheckBox
End Class
