Partial Public Class FrmArchivace
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents LblText As Ixleza.Controls.ILabel
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents LblUzivatel As Ixleza.Controls.ILabel
    Friend WithEvents LblDatum As Ixleza.Controls.ILabel
    Friend WithEvents BtnZamk As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOdemk As Ixleza.Controls.IStandardButton
    Friend WithEvents FrmArchivace_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.LblText = New Ixleza.Controls.ILabel
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnZamk = New Ixleza.Controls.IStandardButton
        Me.BtnOdemk = New Ixleza.Controls.IStandardButton
        Me.Label3 = New Ixleza.Controls.ILabel
        Me.Label4 = New Ixleza.Controls.ILabel
        Me.LblUzivatel = New Ixleza.Controls.ILabel
        Me.LblDatum = New Ixleza.Controls.ILabel
        Me.FrmArchivace_Fill_Panel = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.FrmArchivace_Fill_Panel.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblText
        '
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.FontData.Name = "Tahoma"
        Appearance9.FontData.SizeInPoints = 10.0!
        Appearance9.TextHAlignAsString = "Left"
        Me.LblText.Appearance = Appearance9
        Me.LblText.BackColorInternal = System.Drawing.Color.White
        Me.LblText.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblText.Location = New System.Drawing.Point(138, 94)
        Me.LblText.Name = "LblText"
        Me.LblText.Size = New System.Drawing.Size(326, 24)
        Me.LblText.TabIndex = 1
        Me.LblText.Tag = "<LS:61#>"
        Me.LblText.Text = "Karta je archivována"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(412, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 7
        Me.BtnStorno.Tag = "<LS:66#>"
        Me.BtnStorno.Text = "Zavřít"
        Me.BtnStorno.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnZamk
        '
        Me.BtnZamk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance4.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnZamk.Appearance = Appearance4
        Me.BtnZamk.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.BtnZamk.Location = New System.Drawing.Point(89, 9)
        Me.BtnZamk.Name = "BtnZamk"
        Me.BtnZamk.Size = New System.Drawing.Size(72, 25)
        Me.BtnZamk.TabIndex = 6
        Me.BtnZamk.Tag = "<LS:65#>"
        Me.BtnZamk.Text = "Archivace"
        Me.BtnZamk.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnOdemk
        '
        Me.BtnOdemk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOdemk.Appearance = Appearance7
        Me.BtnOdemk.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.BtnOdemk.Location = New System.Drawing.Point(9, 9)
        Me.BtnOdemk.Name = "BtnOdemk"
        Me.BtnOdemk.Size = New System.Drawing.Size(72, 25)
        Me.BtnOdemk.TabIndex = 8
        Me.BtnOdemk.Tag = "<LS:64#>"
        Me.BtnOdemk.Text = "Aktivovat"
        Me.BtnOdemk.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label3
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Appearance1.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance1
        Me.Label3.BackColorInternal = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(22, 124)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(114, 18)
        Me.Label3.TabIndex = 9
        Me.Label3.Tag = "<LS:62#>"
        Me.Label3.Text = "Archivaci provedl :"
        '
        'Label4
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Appearance2.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance2
        Me.Label4.BackColorInternal = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(16, 144)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 18)
        Me.Label4.TabIndex = 10
        Me.Label4.Tag = "<LS:63#>"
        Me.Label4.Text = "Datum archivace :"
        '
        'LblUzivatel
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Appearance3.TextHAlignAsString = "Left"
        Me.LblUzivatel.Appearance = Appearance3
        Me.LblUzivatel.BackColorInternal = System.Drawing.Color.White
        Me.LblUzivatel.Location = New System.Drawing.Point(138, 124)
        Me.LblUzivatel.Name = "LblUzivatel"
        Me.LblUzivatel.Size = New System.Drawing.Size(228, 18)
        Me.LblUzivatel.TabIndex = 11
        Me.LblUzivatel.Text = "---"
        '
        'LblDatum
        '
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Appearance6.TextHAlignAsString = "Left"
        Me.LblDatum.Appearance = Appearance6
        Me.LblDatum.BackColorInternal = System.Drawing.Color.White
        Me.LblDatum.Location = New System.Drawing.Point(138, 144)
        Me.LblDatum.Name = "LblDatum"
        Me.LblDatum.Size = New System.Drawing.Size(228, 18)
        Me.LblDatum.TabIndex = 12
        Me.LblDatum.Text = "---"
        '
        'FrmArchivace_Fill_Panel
        '
        Me.FrmArchivace_Fill_Panel.Controls.Add(Me.Panel1)
        Me.FrmArchivace_Fill_Panel.Controls.Add(Me.LblDatum)
        Me.FrmArchivace_Fill_Panel.Controls.Add(Me.LblUzivatel)
        Me.FrmArchivace_Fill_Panel.Controls.Add(Me.Label4)
        Me.FrmArchivace_Fill_Panel.Controls.Add(Me.Label3)
        Me.FrmArchivace_Fill_Panel.Controls.Add(Me.LblText)
        Me.FrmArchivace_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmArchivace_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmArchivace_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.FrmArchivace_Fill_Panel.Name = "FrmArchivace_Fill_Panel"
        Me.FrmArchivace_Fill_Panel.Size = New System.Drawing.Size(495, 253)
        Me.FrmArchivace_Fill_Panel.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.UltraLabel1)
        Me.Panel1.Controls.Add(Me.BtnStorno)
        Me.Panel1.Controls.Add(Me.BtnZamk)
        Me.Panel1.Controls.Add(Me.BtnOdemk)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 209)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(495, 44)
        Me.Panel1.TabIndex = 365
        '
        'UltraLabel1
        '
        Appearance5.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance5.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.UltraLabel1.Appearance = Appearance5
        Me.UltraLabel1.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(495, 1)
        Me.UltraLabel1.TabIndex = 8
        Me.UltraLabel1.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        Me.UltraLabel1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'FrmArchivace
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(495, 253)
        Me.Controls.Add(Me.FrmArchivace_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmArchivace"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:60#>"
        Me.Text = "Archivace balíku pohledávek"
        Me.FrmArchivace_Fill_Panel.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
