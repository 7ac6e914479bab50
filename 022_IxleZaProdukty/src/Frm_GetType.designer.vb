<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_GetType
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_GetType))
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.OptProdukt = New Ixleza.Controls.IStandardOption()
        Me.OptSluzba = New Ixleza.Controls.IStandardOption()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.UltraLabel5 = New Ixleza.Controls.ILabel()
        Me.Frm_GetType_Fill_Panel = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.InboxControlStyler1 = New Infragistics.Win.AppStyling.Runtime.InboxControlStyler(Me.components)
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.Frm_GetType_Fill_Panel.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(504, 9)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 6
        Me.BtnStorno.Tag = "<LS:686#>"
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance9.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance9
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(426, 9)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 5
        Me.BtnOK.Tag = "<LS:685#>"
        Me.BtnOK.Text = "Pokračovat"
        '
        'OptProdukt
        '
        Me.OptProdukt.AutoTranslate = True
        Me.OptProdukt.Checked = True
        Me.OptProdukt.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.OptProdukt.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.OptProdukt.Location = New System.Drawing.Point(30, 27)
        Me.OptProdukt.Name = "OptProdukt"
        Me.OptProdukt.Size = New System.Drawing.Size(224, 21)
        Me.InboxControlStyler1.SetStyleSettings(Me.OptProdukt, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.OptProdukt.TabIndex = 0
        Me.OptProdukt.TabStop = True
        Me.OptProdukt.Tag = "<LS:676#>"
        Me.OptProdukt.Text = "Nová karta skupiny produktů (zboží)"
        Me.OptProdukt.UseVisualStyleBackColor = False
        '
        'OptSluzba
        '
        Me.OptSluzba.AutoTranslate = True
        Me.OptSluzba.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.OptSluzba.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.OptSluzba.Location = New System.Drawing.Point(30, 106)
        Me.OptSluzba.Name = "OptSluzba"
        Me.OptSluzba.Size = New System.Drawing.Size(224, 21)
        Me.InboxControlStyler1.SetStyleSettings(Me.OptSluzba, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.OptSluzba.TabIndex = 2
        Me.OptSluzba.Tag = "<LS:679#>"
        Me.OptSluzba.Text = "Nová karta služby"
        Me.OptSluzba.UseVisualStyleBackColor = False
        '
        'UltraLabel3
        '
        Appearance10.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel3.Appearance = Appearance10
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(45, 133)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(316, 44)
        Me.UltraLabel3.TabIndex = 362
        Me.UltraLabel3.Tag = "<LS:680#>"
        Me.UltraLabel3.Text = "Karta služby je karta pro námi poskytované služby nebo služby nakupované od dodavat" & _
            "elů a dále prodávané."
        '
        'UltraLabel5
        '
        Appearance11.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel5.Appearance = Appearance11
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel5.Location = New System.Drawing.Point(45, 56)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(316, 44)
        Me.UltraLabel5.TabIndex = 363
        Me.UltraLabel5.Tag = "<LS:677#>"
        Me.UltraLabel5.Text = "Tato karta je standardní karta pro zboží, určené k prodeji."
        '
        'Frm_GetType_Fill_Panel
        '
        Me.Frm_GetType_Fill_Panel.Controls.Add(Me.UltraLabel5)
        Me.Frm_GetType_Fill_Panel.Controls.Add(Me.UltraLabel3)
        Me.Frm_GetType_Fill_Panel.Controls.Add(Me.OptSluzba)
        Me.Frm_GetType_Fill_Panel.Controls.Add(Me.OptProdukt)
        Me.Frm_GetType_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frm_GetType_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Frm_GetType_Fill_Panel.Location = New System.Drawing.Point(0, 42)
        Me.Frm_GetType_Fill_Panel.Name = "Frm_GetType_Fill_Panel"
        Me.Frm_GetType_Fill_Panel.Size = New System.Drawing.Size(586, 218)
        Me.InboxControlStyler1.SetStyleSettings(Me.Frm_GetType_Fill_Panel, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Frm_GetType_Fill_Panel.TabIndex = 0
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.SystemColors.Control
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 260)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(586, 44)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel6, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel6.TabIndex = 429
        '
        'UltraLabel7
        '
        Appearance8.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance8.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel7.Appearance = Appearance8
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(586, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Nová karta"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = My.Resources.Resources.File_32
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(586, 42)
        Me.ICaptionEditForm1.TabIndex = 431
        '
        'Frm_GetType
        '
        Me.AcceptButton = Me.BtnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(586, 304)
        Me.Controls.Add(Me.Frm_GetType_Fill_Panel)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_GetType"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.InboxControlStyler1.SetStyleSettings(Me, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Tag = "<LS:675#>"
        Me.Text = "Nová karta (výběr typu karty)"
        Me.Frm_GetType_Fill_Panel.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OptSluzba As Ixleza.Controls.IStandardOption
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents Frm_GetType_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents InboxControlStyler1 As Infragistics.Win.AppStyling.Runtime.InboxControlStyler
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents OptProdukt As Ixleza.Controls.IStandardOption
End Class
