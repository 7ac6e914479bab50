<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSloucitVyrobce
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
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Appearance13 = New Infragistics.Win.Appearance
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.UltraLabel5 = New Ixleza.Controls.ILabel
        Me.txtVyrobceZachovat = New Ixleza.Controls.ITextEditor
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.txtVyrobceSloucit = New Ixleza.Controls.ITextEditor
        Me.lblPrubeh = New Ixleza.Controls.ILabel
        Me.pgPrubeh = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.chkOdstranitVyrobce = New Ixleza.Controls.IStandardCheckBox
        Me.Panel6.SuspendLayout()
        CType(Me.txtVyrobceZachovat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVyrobceSloucit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOdstranitVyrobce, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 180)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(474, 44)
        Me.Panel6.TabIndex = 427
        '
        'UltraLabel7
        '
        Appearance17.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance17.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraLabel7.Appearance = Appearance17
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(474, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnOK
        '
        Me.BtnOK.AccessibleDescription = "Editors"
        Me.BtnOK.AccessibleName = "Editors"
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.BtnOK.Location = New System.Drawing.Point(314, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 274
        Me.BtnOK.Text = "OK"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(392, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 273
        Me.BtnStorno.Text = "Storno"
        '
        'UltraLabel5
        '
        Appearance12.ForeColor = System.Drawing.Color.Black
        Appearance12.TextHAlignAsString = "Right"
        Appearance12.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance12
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel5.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel5.Location = New System.Drawing.Point(9, 26)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(115, 19)
        Me.UltraLabel5.TabIndex = 429
        Me.UltraLabel5.Text = "Správný výrobce"
        '
        'txtVyrobceZachovat
        '
        Me.txtVyrobceZachovat.AccessibleDescription = "Editors"
        Me.txtVyrobceZachovat.AccessibleName = "Editors"
        Me.txtVyrobceZachovat.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance10.BackColor = System.Drawing.Color.White
        Appearance10.BackColor2 = System.Drawing.Color.White
        Me.txtVyrobceZachovat.Appearance = Appearance10
        Me.txtVyrobceZachovat.BackColor = System.Drawing.Color.White
        Me.txtVyrobceZachovat.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtVyrobceZachovat.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtVyrobceZachovat.Location = New System.Drawing.Point(130, 27)
        Me.txtVyrobceZachovat.MaximumSize = New System.Drawing.Size(653, 19)
        Me.txtVyrobceZachovat.MaxLength = 250
        Me.txtVyrobceZachovat.Name = "txtVyrobceZachovat"
        Me.txtVyrobceZachovat.ReadOnly = True
        Me.txtVyrobceZachovat.Size = New System.Drawing.Size(301, 19)
        Me.txtVyrobceZachovat.TabIndex = 428
        Me.txtVyrobceZachovat.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel1
        '
        Appearance11.ForeColor = System.Drawing.Color.Black
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance11
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel1.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel1.Location = New System.Drawing.Point(9, 47)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(115, 19)
        Me.UltraLabel1.TabIndex = 431
        Me.UltraLabel1.Text = "Výrobce k odstranění"
        '
        'txtVyrobceSloucit
        '
        Me.txtVyrobceSloucit.AccessibleDescription = "Editors"
        Me.txtVyrobceSloucit.AccessibleName = "Editors"
        Me.txtVyrobceSloucit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance15.BackColor = System.Drawing.Color.White
        Appearance15.BackColor2 = System.Drawing.Color.White
        Me.txtVyrobceSloucit.Appearance = Appearance15
        Me.txtVyrobceSloucit.BackColor = System.Drawing.Color.White
        Me.txtVyrobceSloucit.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtVyrobceSloucit.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtVyrobceSloucit.Location = New System.Drawing.Point(130, 48)
        Me.txtVyrobceSloucit.MaximumSize = New System.Drawing.Size(653, 19)
        Me.txtVyrobceSloucit.MaxLength = 250
        Me.txtVyrobceSloucit.Name = "txtVyrobceSloucit"
        Me.txtVyrobceSloucit.ReadOnly = True
        Me.txtVyrobceSloucit.Size = New System.Drawing.Size(301, 19)
        Me.txtVyrobceSloucit.TabIndex = 430
        Me.txtVyrobceSloucit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblPrubeh
        '
        Appearance13.ForeColor = System.Drawing.Color.Black
        Appearance13.TextHAlignAsString = "Left"
        Appearance13.TextVAlignAsString = "Middle"
        Me.lblPrubeh.Appearance = Appearance13
        Me.lblPrubeh.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPrubeh.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPrubeh.ForeColor = System.Drawing.Color.Gray
        Me.lblPrubeh.Location = New System.Drawing.Point(130, 121)
        Me.lblPrubeh.Name = "lblPrubeh"
        Me.lblPrubeh.Size = New System.Drawing.Size(301, 16)
        Me.lblPrubeh.TabIndex = 432
        Me.lblPrubeh.Text = "---"
        '
        'pgPrubeh
        '
        Me.pgPrubeh.Location = New System.Drawing.Point(130, 139)
        Me.pgPrubeh.Name = "pgPrubeh"
        Me.pgPrubeh.Size = New System.Drawing.Size(301, 21)
        Me.pgPrubeh.TabIndex = 433
        Me.pgPrubeh.Text = "[Formatted]"
        '
        'chkOdstranitVyrobce
        '
        Me.chkOdstranitVyrobce.Checked = True
        Me.chkOdstranitVyrobce.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkOdstranitVyrobce.Location = New System.Drawing.Point(130, 73)
        Me.chkOdstranitVyrobce.Name = "chkOdstranitVyrobce"
        Me.chkOdstranitVyrobce.Size = New System.Drawing.Size(301, 22)
        Me.chkOdstranitVyrobce.TabIndex = 434
        Me.chkOdstranitVyrobce.Text = "Odstranit sloučeného výrobce ze seznamu výrobců"
        '
        'frmSloucitVyrobce
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(474, 224)
        Me.Controls.Add(Me.chkOdstranitVyrobce)
        Me.Controls.Add(Me.pgPrubeh)
        Me.Controls.Add(Me.lblPrubeh)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.txtVyrobceSloucit)
        Me.Controls.Add(Me.UltraLabel5)
        Me.Controls.Add(Me.txtVyrobceZachovat)
        Me.Controls.Add(Me.Panel6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmSloucitVyrobce"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sloučení výrobce"
        Me.Panel6.ResumeLayout(False)
        CType(Me.txtVyrobceZachovat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVyrobceSloucit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOdstranitVyrobce, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents txtVyrobceZachovat As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents txtVyrobceSloucit As Ixleza.Controls.ITextEditor
    Friend WithEvents lblPrubeh As Ixleza.Controls.ILabel
    Friend WithEvents pgPrubeh As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents chkOdstranitVyrobce As Ixleza.Controls.IStandardCheckBox
End Class
