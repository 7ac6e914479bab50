<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Doklad_Storno_Hromadne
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
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.OptOdpojitVydejky = New Ixleza.Controls.IStandardOption()
        Me.OptStornovatVydejky = New Ixleza.Controls.IStandardOption()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.cb_duvodstorna = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblInfo = New Ixleza.Controls.ILabel()
        Me.PG1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        CType(Me.cb_duvodstorna, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'OptOdpojitVydejky
        '
        Me.OptOdpojitVydejky.AutoTranslate = True
        Me.OptOdpojitVydejky.Location = New System.Drawing.Point(315, 97)
        Me.OptOdpojitVydejky.Name = "OptOdpojitVydejky"
        Me.OptOdpojitVydejky.Size = New System.Drawing.Size(158, 24)
        Me.OptOdpojitVydejky.TabIndex = 10006
        Me.OptOdpojitVydejky.Tag = "<LS:445#>"
        Me.OptOdpojitVydejky.Text = "Odpojit skladové výdejky"
        Me.OptOdpojitVydejky.UseVisualStyleBackColor = True
        '
        'OptStornovatVydejky
        '
        Me.OptStornovatVydejky.AutoTranslate = True
        Me.OptStornovatVydejky.Checked = True
        Me.OptStornovatVydejky.Location = New System.Drawing.Point(139, 97)
        Me.OptStornovatVydejky.Name = "OptStornovatVydejky"
        Me.OptStornovatVydejky.Size = New System.Drawing.Size(170, 24)
        Me.OptStornovatVydejky.TabIndex = 10005
        Me.OptStornovatVydejky.TabStop = True
        Me.OptStornovatVydejky.Tag = "<LS:444#>"
        Me.OptStornovatVydejky.Text = "Stornovat skladové výdejky"
        Me.OptStornovatVydejky.UseVisualStyleBackColor = True
        '
        'UltraLabel1
        '
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance1
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Location = New System.Drawing.Point(20, 72)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(114, 19)
        Me.UltraLabel1.TabIndex = 10004
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "Důvod storna:"
        '
        'cb_duvodstorna
        '
        Me.cb_duvodstorna.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cb_duvodstorna.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.cb_duvodstorna.Location = New System.Drawing.Point(139, 72)
        Me.cb_duvodstorna.Name = "cb_duvodstorna"
        Me.cb_duvodstorna.Size = New System.Drawing.Size(334, 19)
        Me.cb_duvodstorna.TabIndex = 10003
        Me.cb_duvodstorna.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Stornovat doklady"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = My.Resources.Resources.Document_Delete1
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(516, 42)
        Me.ICaptionEditForm1.TabIndex = 10007
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.lblInfo)
        Me.Panel1.Controls.Add(Me.PG1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 179)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(516, 62)
        Me.Panel1.TabIndex = 10008
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.LightGray
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 178)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(516, 1)
        Me.Panel2.TabIndex = 10009
        '
        'lblInfo
        '
        Appearance2.ForeColor = System.Drawing.Color.DodgerBlue
        Appearance2.TextHAlignAsString = "Left"
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblInfo.Appearance = Appearance2
        Me.lblInfo.AutoTranslate = True
        Me.lblInfo.Location = New System.Drawing.Point(20, 10)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(476, 23)
        Me.lblInfo.TabIndex = 6
        Me.lblInfo.Text = "EDI FULL TRANSFER"
        '
        'PG1
        '
        Appearance3.BackColor = System.Drawing.Color.White
        Appearance3.BorderColor = System.Drawing.Color.DodgerBlue
        Me.PG1.Appearance = Appearance3
        Me.PG1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance4.BackColor = System.Drawing.Color.DodgerBlue
        Me.PG1.FillAppearance = Appearance4
        Me.PG1.Location = New System.Drawing.Point(20, 39)
        Me.PG1.Name = "PG1"
        Me.PG1.Size = New System.Drawing.Size(476, 6)
        Me.PG1.TabIndex = 5
        Me.PG1.Text = " "
        Me.PG1.UseAppStyling = False
        Me.PG1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.PG1.Value = 70
        '
        'Doklad_Storno_Hromadne
        '
        Me.AcceptButtonText = "Provést"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(516, 285)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.Controls.Add(Me.OptOdpojitVydejky)
        Me.Controls.Add(Me.OptStornovatVydejky)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.cb_duvodstorna)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Doklad_Storno_Hromadne"
        Me.Text = "Stornovat doklady"
        Me.Controls.SetChildIndex(Me.cb_duvodstorna, 0)
        Me.Controls.SetChildIndex(Me.UltraLabel1, 0)
        Me.Controls.SetChildIndex(Me.OptStornovatVydejky, 0)
        Me.Controls.SetChildIndex(Me.OptOdpojitVydejky, 0)
        Me.Controls.SetChildIndex(Me.ICaptionEditForm1, 0)
        Me.Controls.SetChildIndex(Me.Panel1, 0)
        Me.Controls.SetChildIndex(Me.Panel2, 0)
        CType(Me.cb_duvodstorna, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OptOdpojitVydejky As Ixleza.Controls.IStandardOption
    Friend WithEvents OptStornovatVydejky As Ixleza.Controls.IStandardOption
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents cb_duvodstorna As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblInfo As Ixleza.Controls.ILabel
    Friend WithEvents PG1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
End Class
