<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmChangePositionQuantity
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
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.btnOK = New Ixleza.Controls.IStandardButton()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.nm_Mnozstvi = New Ixleza.Controls.INumericEditor()
        Me.Panel6.SuspendLayout()
        CType(Me.nm_Mnozstvi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.btnOK)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 92)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(280, 44)
        Me.Panel6.TabIndex = 1
        '
        'UltraLabel7
        '
        Appearance6.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance6.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottomTop
        Me.UltraLabel7.Appearance = Appearance6
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(280, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.BackColorInternal = System.Drawing.SystemColors.Control
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(197, 11)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 1
        Me.BtnStorno.Tag = "btnCancel"
        Me.BtnStorno.Text = "Zavřít"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.AutoTranslate = True
        Me.btnOK.BackColorInternal = System.Drawing.SystemColors.Control
        Me.btnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.btnOK.Location = New System.Drawing.Point(119, 11)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.ShowOutline = False
        Me.btnOK.Size = New System.Drawing.Size(72, 25)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Tag = ""
        Me.btnOK.Text = "Provést"
        '
        'Label4
        '
        Appearance1.FontData.ItalicAsString = "False"
        Appearance1.FontData.Name = "Calibri"
        Appearance1.ForeColor = System.Drawing.Color.Black
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance1.TextVAlignAsString = "Middle"
        Me.Label4.Appearance = Appearance1
        Me.Label4.AutoTranslate = True
        Me.Label4.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Gray
        Me.Label4.Location = New System.Drawing.Point(45, 36)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(78, 18)
        Me.Label4.TabIndex = 148
        Me.Label4.Tag = ""
        Me.Label4.Text = "Množství:"
        '
        'nm_Mnozstvi
        '
        Me.nm_Mnozstvi.AcceptNegative = False
        Appearance5.BorderColor = System.Drawing.Color.Silver
        Appearance5.FontData.Name = "Calibri"
        Me.nm_Mnozstvi.Appearance = Appearance5
        Me.nm_Mnozstvi.AutoRound = False
        Me.nm_Mnozstvi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Mnozstvi.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.nm_Mnozstvi.FormatString = "0.00"
        Me.nm_Mnozstvi.IsCurrencyEditor = False
        Me.nm_Mnozstvi.Location = New System.Drawing.Point(125, 34)
        Me.nm_Mnozstvi.MaskInput = "-nnnnn.nn"
        Me.nm_Mnozstvi.Name = "nm_Mnozstvi"
        Me.nm_Mnozstvi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Mnozstvi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Mnozstvi.Size = New System.Drawing.Size(78, 20)
        Me.nm_Mnozstvi.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nm_Mnozstvi.SpinIncrement = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nm_Mnozstvi.TabIndex = 0
        Me.nm_Mnozstvi.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nm_Mnozstvi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'frmChangePositionQuantity
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(280, 136)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.nm_Mnozstvi)
        Me.Controls.Add(Me.Panel6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmChangePositionQuantity"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Změnit množství na pozici"
        Me.Panel6.ResumeLayout(False)
        CType(Me.nm_Mnozstvi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents btnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Mnozstvi As Ixleza.Controls.INumericEditor
End Class
