<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddDohodaPolozka
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents Label8 As Ixleza.Controls.ILabel
    Friend WithEvents AddDohodaPolozka_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents TxtNazev As Ixleza.Controls.ITextEditor

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AddDohodaPolozka))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.TxtNazev = New Ixleza.Controls.ITextEditor()
        Me.Label8 = New Ixleza.Controls.ILabel()
        Me.AddDohodaPolozka_Fill_Panel = New System.Windows.Forms.Panel()
        CType(Me.TxtNazev, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AddDohodaPolozka_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(313, 67)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(88, 28)
        Me.BtnStorno.TabIndex = 331
        Me.BtnStorno.Tag = "<LS:136#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance1
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(221, 67)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(88, 28)
        Me.BtnOK.TabIndex = 330
        Me.BtnOK.Tag = "<LS:135#>"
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
        Me.Label8.Tag = "<LS:134#>"
        Me.Label8.Text = "Název :"
        '
        'AddDohodaPolozka_Fill_Panel
        '
        Me.AddDohodaPolozka_Fill_Panel.Controls.Add(Me.TxtNazev)
        Me.AddDohodaPolozka_Fill_Panel.Controls.Add(Me.Label8)
        Me.AddDohodaPolozka_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.AddDohodaPolozka_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.AddDohodaPolozka_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.AddDohodaPolozka_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AddDohodaPolozka_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.AddDohodaPolozka_Fill_Panel.Name = "AddDohodaPolozka_Fill_Panel"
        Me.AddDohodaPolozka_Fill_Panel.Size = New System.Drawing.Size(407, 101)
        Me.AddDohodaPolozka_Fill_Panel.TabIndex = 0
        '
        'AddDohodaPolozka
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(407, 101)
        Me.Controls.Add(Me.AddDohodaPolozka_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "AddDohodaPolozka"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:133#>"
        Me.Text = "Možnost řešení balíku pohledávek"
        CType(Me.TxtNazev, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AddDohodaPolozka_Fill_Panel.ResumeLayout(False)
        Me.AddDohodaPolozka_Fill_Panel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
