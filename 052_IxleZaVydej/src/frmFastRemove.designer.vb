<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFastRemove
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
        Dim UltraLabel5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.nmPozadavek = New Ixleza.Controls.INumericEditor
        Me.lblNazev = New Ixleza.Controls.ILabel
        Me.lblPolozka = New Ixleza.Controls.ILabel
        Me.UltraLabel8 = New Ixleza.Controls.ILabel
        Me.lblMJ = New Ixleza.Controls.ILabel
        Me.Panel1.SuspendLayout()
        CType(Me.nmPozadavek, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.UltraLabel1)
        Me.Panel1.Controls.Add(Me.BtnStorno)
        Me.Panel1.Controls.Add(Me.BtnOK)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 151)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(497, 44)
        Me.Panel1.TabIndex = 1
        '
        'UltraLabel1
        '
        UltraLabel5.BackColor = System.Drawing.Color.DeepSkyBlue
        UltraLabel5.BackColor2 = System.Drawing.Color.SteelBlue
        UltraLabel5.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.UltraLabel1.Appearance = UltraLabel5
        Me.UltraLabel1.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(497, 1)
        Me.UltraLabel1.TabIndex = 8
        Me.UltraLabel1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.OfficeXPButton
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(414, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 1
        Me.BtnStorno.Tag = ""
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.OfficeXPButton
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(336, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Tag = ""
        Me.BtnOK.Text = "Provést"
        '
        'Label2
        '
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.Label2.Appearance = Appearance1
        Me.Label2.Location = New System.Drawing.Point(86, 76)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 26)
        Me.Label2.TabIndex = 368
        Me.Label2.Tag = ""
        Me.Label2.Text = "Množství:"
        '
        'nmPozadavek
        '
        Appearance7.BorderColor = System.Drawing.Color.Silver
        Appearance7.FontData.SizeInPoints = 12.0!
        Appearance7.ForeColorDisabled = System.Drawing.Color.Black
        Me.nmPozadavek.Appearance = Appearance7
        Me.nmPozadavek.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmPozadavek.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.nmPozadavek.FormatString = "#0.00"
        Me.nmPozadavek.Location = New System.Drawing.Point(168, 76)
        Me.nmPozadavek.MaskInput = "nnnnnn.nn"
        Me.nmPozadavek.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.nmPozadavek.Name = "nmPozadavek"
        Me.nmPozadavek.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmPozadavek.Size = New System.Drawing.Size(136, 27)
        Me.nmPozadavek.TabIndex = 0
        Me.nmPozadavek.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nmPozadavek.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblNazev
        '
        Appearance2.FontData.BoldAsString = "False"
        Appearance2.TextHAlignAsString = "Left"
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblNazev.Appearance = Appearance2
        Me.lblNazev.Location = New System.Drawing.Point(168, 45)
        Me.lblNazev.Name = "lblNazev"
        Me.lblNazev.Size = New System.Drawing.Size(347, 22)
        Me.lblNazev.TabIndex = 511
        Me.lblNazev.Tag = ""
        Me.lblNazev.Text = "---"
        '
        'lblPolozka
        '
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.TextHAlignAsString = "Left"
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblPolozka.Appearance = Appearance3
        Me.lblPolozka.Location = New System.Drawing.Point(168, 22)
        Me.lblPolozka.Name = "lblPolozka"
        Me.lblPolozka.Size = New System.Drawing.Size(347, 22)
        Me.lblPolozka.TabIndex = 510
        Me.lblPolozka.Tag = ""
        Me.lblPolozka.Text = "---"
        '
        'UltraLabel8
        '
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance6
        Me.UltraLabel8.Location = New System.Drawing.Point(86, 22)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(78, 22)
        Me.UltraLabel8.TabIndex = 509
        Me.UltraLabel8.Tag = ""
        Me.UltraLabel8.Text = "Položka:"
        '
        'lblMJ
        '
        Appearance8.FontData.BoldAsString = "False"
        Appearance8.TextHAlignAsString = "Left"
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblMJ.Appearance = Appearance8
        Me.lblMJ.Location = New System.Drawing.Point(310, 76)
        Me.lblMJ.Name = "lblMJ"
        Me.lblMJ.Size = New System.Drawing.Size(72, 28)
        Me.lblMJ.TabIndex = 529
        Me.lblMJ.Tag = ""
        Me.lblMJ.Text = "---"
        '
        'frmFastAdd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(497, 195)
        Me.Controls.Add(Me.lblMJ)
        Me.Controls.Add(Me.lblNazev)
        Me.Controls.Add(Me.lblPolozka)
        Me.Controls.Add(Me.UltraLabel8)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.nmPozadavek)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmFastAdd"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Rychlé vyskladnění (inventární)"
        Me.Panel1.ResumeLayout(False)
        CType(Me.nmPozadavek, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents nmPozadavek As Ixleza.Controls.INumericEditor
    Friend WithEvents lblNazev As Ixleza.Controls.ILabel
    Friend WithEvents lblPolozka As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents lblMJ As Ixleza.Controls.ILabel
End Class
