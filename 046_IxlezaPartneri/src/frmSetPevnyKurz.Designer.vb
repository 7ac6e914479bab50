<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSetPevnyKurz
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
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("delete")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.chkPevnyKurz = New Ixleza.Controls.IStandardCheckBox()
        Me.nmPevnyKurz = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Panel1.SuspendLayout()
        CType(Me.chkPevnyKurz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmPevnyKurz, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.UltraLabel2)
        Me.Panel1.Controls.Add(Me.BtnStorno)
        Me.Panel1.Controls.Add(Me.BtnOK)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 110)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(327, 44)
        Me.Panel1.TabIndex = 2
        '
        'UltraLabel2
        '
        Appearance12.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance12.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Rounded
        Me.UltraLabel2.Appearance = Appearance12
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(327, 1)
        Me.UltraLabel2.TabIndex = 9
        Me.UltraLabel2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Automatic
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.ForeColor = System.Drawing.Color.Black
        Me.BtnStorno.Location = New System.Drawing.Point(245, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 1
        Me.BtnStorno.Tag = "<LS:593#>"
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance1
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Automatic
        Me.BtnOK.ForeColor = System.Drawing.Color.Black
        Me.BtnOK.Location = New System.Drawing.Point(167, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Tag = "<LS:592#>"
        Me.BtnOK.Text = "Uložit"
        '
        'chkPevnyKurz
        '
        Appearance10.TextHAlignAsString = "Right"
        Appearance10.TextVAlignAsString = "Middle"
        Me.chkPevnyKurz.Appearance = Appearance10
        Me.chkPevnyKurz.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPevnyKurz.Location = New System.Drawing.Point(24, 45)
        Me.chkPevnyKurz.Name = "chkPevnyKurz"
        Me.chkPevnyKurz.Size = New System.Drawing.Size(160, 19)
        Me.chkPevnyKurz.TabIndex = 0
        Me.chkPevnyKurz.Text = "Pevný kurz pro přepočet"
        '
        'nmPevnyKurz
        '
        Appearance15.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance15.ImageVAlign = Infragistics.Win.VAlign.Middle
        EditorButton2.Appearance = Appearance15
        EditorButton2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        EditorButton2.Key = "delete"
        EditorButton2.Visible = False
        Me.nmPevnyKurz.ButtonsRight.Add(EditorButton2)
        Me.nmPevnyKurz.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.FlatBorder
        Me.nmPevnyKurz.FormatString = "#0.00"
        Me.nmPevnyKurz.Location = New System.Drawing.Point(190, 43)
        Me.nmPevnyKurz.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        Me.nmPevnyKurz.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeBoth
        Me.nmPevnyKurz.MaskInput = "nnn.nn"
        Me.nmPevnyKurz.Name = "nmPevnyKurz"
        Me.nmPevnyKurz.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmPevnyKurz.Size = New System.Drawing.Size(85, 21)
        Me.nmPevnyKurz.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnRight
        Me.nmPevnyKurz.TabIndex = 1
        '
        'frmSetPevnyKurz
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(327, 154)
        Me.Controls.Add(Me.chkPevnyKurz)
        Me.Controls.Add(Me.nmPevnyKurz)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmSetPevnyKurz"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Nastavení pevného kurzu"
        Me.Panel1.ResumeLayout(False)
        CType(Me.chkPevnyKurz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmPevnyKurz, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Public WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents chkPevnyKurz As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents nmPevnyKurz As Infragistics.Win.UltraWinEditors.UltraNumericEditor
End Class
