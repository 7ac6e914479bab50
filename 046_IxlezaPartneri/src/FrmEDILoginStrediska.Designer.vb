<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEDILoginStrediska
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEDILoginStrediska))
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblAllStrediskaSetted = New Ixleza.Controls.ILabel()
        Me.UltraButton1 = New Ixleza.Controls.IStandardButton()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.txtWEB2Login = New Ixleza.Controls.ITextEditor()
        Me.txtWEB2Pass = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel5 = New Ixleza.Controls.ILabel()
        Me.UltraLabel14 = New Ixleza.Controls.ILabel()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.cboStředisko = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.chkFullEDI = New Ixleza.Controls.IStandardCheckBox()
        Me.Panel1.SuspendLayout()
        CType(Me.txtWEB2Login, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWEB2Pass, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboStředisko, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFullEDI, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.lblAllStrediskaSetted)
        Me.Panel1.Controls.Add(Me.UltraButton1)
        Me.Panel1.Controls.Add(Me.UltraLabel2)
        Me.Panel1.Controls.Add(Me.BtnStorno)
        Me.Panel1.Controls.Add(Me.BtnOK)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 196)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(464, 44)
        Me.Panel1.TabIndex = 359
        '
        'lblAllStrediskaSetted
        '
        Appearance6.Image = CType(resources.GetObject("Appearance6.Image"), Object)
        Appearance6.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.lblAllStrediskaSetted.Appearance = Appearance6
        Me.lblAllStrediskaSetted.AutoTranslate = True
        Me.lblAllStrediskaSetted.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblAllStrediskaSetted.Location = New System.Drawing.Point(4, 8)
        Me.lblAllStrediskaSetted.Name = "lblAllStrediskaSetted"
        Me.lblAllStrediskaSetted.Size = New System.Drawing.Size(294, 31)
        Me.lblAllStrediskaSetted.TabIndex = 0
        Me.lblAllStrediskaSetted.Tag = ""
        Me.lblAllStrediskaSetted.Text = "Máte nastaveny přihlašovací údaje pro všechna střediska"
        Me.lblAllStrediskaSetted.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton1
        '
        Me.UltraButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraButton1.AutoTranslate = True
        Me.UltraButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.UltraButton1.ForeColor = System.Drawing.Color.Black
        Me.UltraButton1.Location = New System.Drawing.Point(-601, 7)
        Me.UltraButton1.Name = "UltraButton1"
        Me.UltraButton1.Size = New System.Drawing.Size(72, 25)
        Me.UltraButton1.TabIndex = 236
        Me.UltraButton1.Tag = "<LS:443#>"
        Me.UltraButton1.Text = "Uložit"
        Me.UltraButton1.Visible = False
        '
        'UltraLabel2
        '
        Appearance14.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance14.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.UltraLabel2.Appearance = Appearance14
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(464, 1)
        Me.UltraLabel2.TabIndex = 9
        Me.UltraLabel2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.BtnStorno.ForeColor = System.Drawing.Color.Black
        Me.BtnStorno.Location = New System.Drawing.Point(381, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 2
        Me.BtnStorno.Tag = "<LS:444#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.BtnOK.ForeColor = System.Drawing.Color.Black
        Me.BtnOK.Location = New System.Drawing.Point(303, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 1
        Me.BtnOK.Tag = ""
        Me.BtnOK.Text = "Uložit"
        '
        'txtWEB2Login
        '
        Me.txtWEB2Login.AutoSize = False
        Me.txtWEB2Login.AutoTranslate = True
        Me.txtWEB2Login.Location = New System.Drawing.Point(127, 89)
        Me.txtWEB2Login.Name = "txtWEB2Login"
        Me.txtWEB2Login.Size = New System.Drawing.Size(315, 21)
        Me.txtWEB2Login.TabIndex = 1
        '
        'txtWEB2Pass
        '
        Me.txtWEB2Pass.AutoSize = False
        Me.txtWEB2Pass.AutoTranslate = True
        Me.txtWEB2Pass.Location = New System.Drawing.Point(127, 112)
        Me.txtWEB2Pass.Name = "txtWEB2Pass"
        Me.txtWEB2Pass.Size = New System.Drawing.Size(315, 21)
        Me.txtWEB2Pass.TabIndex = 2
        '
        'UltraLabel5
        '
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance3
        Me.UltraLabel5.AutoSize = True
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.Location = New System.Drawing.Point(15, 92)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(106, 14)
        Me.UltraLabel5.TabIndex = 406
        Me.UltraLabel5.Tag = ""
        Me.UltraLabel5.Text = "Přihlašovací jméno :"
        '
        'UltraLabel14
        '
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel14.Appearance = Appearance5
        Me.UltraLabel14.AutoSize = True
        Me.UltraLabel14.AutoTranslate = True
        Me.UltraLabel14.Location = New System.Drawing.Point(15, 115)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.Size = New System.Drawing.Size(102, 14)
        Me.UltraLabel14.TabIndex = 407
        Me.UltraLabel14.Tag = ""
        Me.UltraLabel14.Text = "Přihlašovací heslo :"
        '
        'UltraLabel1
        '
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance1
        Me.UltraLabel1.AutoSize = True
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.Location = New System.Drawing.Point(15, 70)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(58, 14)
        Me.UltraLabel1.TabIndex = 409
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "Středisko :"
        '
        'cboStředisko
        '
        Me.cboStředisko.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboStředisko.Location = New System.Drawing.Point(127, 66)
        Me.cboStředisko.Name = "cboStředisko"
        Me.cboStředisko.Size = New System.Drawing.Size(315, 21)
        Me.cboStředisko.TabIndex = 0
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Přihlašovací údaje EDI"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = My.Resources.Resources.Keys_32
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(464, 42)
        Me.ICaptionEditForm1.TabIndex = 411
        '
        'chkFullEDI
        '
        Me.chkFullEDI.AutoTranslate = True
        Me.chkFullEDI.Location = New System.Drawing.Point(127, 136)
        Me.chkFullEDI.Name = "chkFullEDI"
        Me.chkFullEDI.Size = New System.Drawing.Size(315, 24)
        Me.chkFullEDI.TabIndex = 3
        Me.chkFullEDI.Text = "K tomuto přihlášené je dostupné FULL-EDI"
        '
        'FrmEDILoginStrediska
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(464, 240)
        Me.Controls.Add(Me.chkFullEDI)
        Me.Controls.Add(Me.cboStředisko)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.txtWEB2Login)
        Me.Controls.Add(Me.txtWEB2Pass)
        Me.Controls.Add(Me.UltraLabel5)
        Me.Controls.Add(Me.UltraLabel14)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(480, 243)
        Me.Name = "FrmEDILoginStrediska"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Přihlašovací údaje EDI "
        Me.Panel1.ResumeLayout(False)
        CType(Me.txtWEB2Login, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWEB2Pass, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboStředisko, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFullEDI, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents UltraButton1 As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Public WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents txtWEB2Login As Ixleza.Controls.ITextEditor
    Friend WithEvents txtWEB2Pass As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel14 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents cboStředisko As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblAllStrediskaSetted As Ixleza.Controls.ILabel
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents chkFullEDI As Ixleza.Controls.IStandardCheckBox

End Class
