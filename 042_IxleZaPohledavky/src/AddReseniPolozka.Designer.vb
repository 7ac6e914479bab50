Partial Public Class AddReseniPolozka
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
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents Label8 As Ixleza.Controls.ILabel
    Friend WithEvents clr_Radek As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Friend WithEvents TxtNazev As Ixleza.Controls.ITextEditor
    Friend WithEvents AddReseniPolozka_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AddReseniPolozka))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.TxtNazev = New Ixleza.Controls.ITextEditor
        Me.Label8 = New Ixleza.Controls.ILabel
        Me.clr_Radek = New Infragistics.Win.UltraWinEditors.UltraColorPicker
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.AddReseniPolozka_Fill_Panel = New System.Windows.Forms.Panel
        CType(Me.TxtNazev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clr_Radek, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AddReseniPolozka_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(312, 90)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(88, 28)
        Me.BtnStorno.TabIndex = 331
        Me.BtnStorno.Tag = "<LS:149#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance1
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(220, 90)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(88, 28)
        Me.BtnOK.TabIndex = 330
        Me.BtnOK.Tag = "<LS:148#>"
        Me.BtnOK.Text = "Uložit"
        '
        'TxtNazev
        '
        Me.TxtNazev.Location = New System.Drawing.Point(156, 10)
        Me.TxtNazev.Name = "TxtNazev"
        Me.TxtNazev.Size = New System.Drawing.Size(236, 21)
        Me.TxtNazev.TabIndex = 333
        '
        'Label8
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.Label8.Appearance = Appearance2
        Me.Label8.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(8, 10)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(146, 20)
        Me.Label8.TabIndex = 332
        Me.Label8.Tag = "<LS:146#>"
        Me.Label8.Text = "Název :"
        '
        'clr_Radek
        '
        Me.clr_Radek.Location = New System.Drawing.Point(156, 34)
        Me.clr_Radek.Name = "clr_Radek"
        Me.clr_Radek.Size = New System.Drawing.Size(236, 21)
        Me.clr_Radek.TabIndex = 334
        Me.clr_Radek.Text = "Control"
        '
        'Label1
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance3
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(8, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(146, 20)
        Me.Label1.TabIndex = 335
        Me.Label1.Tag = "<LS:147#>"
        Me.Label1.Text = "Barva řádku v seznamu :"
        '
        'AddReseniPolozka_Fill_Panel
        '
        Me.AddReseniPolozka_Fill_Panel.Controls.Add(Me.Label1)
        Me.AddReseniPolozka_Fill_Panel.Controls.Add(Me.clr_Radek)
        Me.AddReseniPolozka_Fill_Panel.Controls.Add(Me.TxtNazev)
        Me.AddReseniPolozka_Fill_Panel.Controls.Add(Me.Label8)
        Me.AddReseniPolozka_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.AddReseniPolozka_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.AddReseniPolozka_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.AddReseniPolozka_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AddReseniPolozka_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.AddReseniPolozka_Fill_Panel.Name = "AddReseniPolozka_Fill_Panel"
        Me.AddReseniPolozka_Fill_Panel.Size = New System.Drawing.Size(406, 124)
        Me.AddReseniPolozka_Fill_Panel.TabIndex = 0
        '
        'AddReseniPolozka
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(406, 124)
        Me.Controls.Add(Me.AddReseniPolozka_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "AddReseniPolozka"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:145#>"
        Me.Text = "Možnost řešení balíku pohledávek"
        CType(Me.TxtNazev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clr_Radek, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AddReseniPolozka_Fill_Panel.ResumeLayout(False)
        Me.AddReseniPolozka_Fill_Panel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
