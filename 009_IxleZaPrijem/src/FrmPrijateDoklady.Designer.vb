<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPrijateDoklady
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

    Friend WithEvents UltraTextEditor1 As Ixleza.Controls.ITextEditor
    Friend WithEvents LblCaption As Ixleza.Controls.ILabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Seznam_Doklady1 As IxleZa.Prijem.Seznam_Doklady

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Seznam_Doklady1 = New IxleZa.Prijem.Seznam_Doklady()
        Me.UltraTextEditor1 = New Ixleza.Controls.ITextEditor()
        Me.LblCaption = New Ixleza.Controls.ILabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Seznam_Doklady1
        '
        Me.Seznam_Doklady1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Seznam_Doklady1.Location = New System.Drawing.Point(0, 0)
        Me.Seznam_Doklady1.Name = "Seznam_Doklady1"
        Me.Seznam_Doklady1.Size = New System.Drawing.Size(852, 477)
        Me.Seznam_Doklady1.TabIndex = 0
        '
        'UltraTextEditor1
        '
        Me.UltraTextEditor1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraTextEditor1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraTextEditor1.Location = New System.Drawing.Point(0, 32)
        Me.UltraTextEditor1.Multiline = True
        Me.UltraTextEditor1.Name = "UltraTextEditor1"
        Me.UltraTextEditor1.Size = New System.Drawing.Size(852, 3)
        Me.UltraTextEditor1.TabIndex = 30
        Me.UltraTextEditor1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LblCaption
        '
        Appearance36.TextHAlignAsString = "Left"
        Me.LblCaption.Appearance = Appearance36
        Me.LblCaption.BackColorInternal = System.Drawing.Color.White
        Me.LblCaption.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblCaption.ForeColor = System.Drawing.Color.Gray
        Me.LblCaption.Location = New System.Drawing.Point(0, 0)
        Me.LblCaption.Name = "LblCaption"
        Me.LblCaption.Size = New System.Drawing.Size(852, 32)
        Me.LblCaption.TabIndex = 29
        Me.LblCaption.Text = "Seznam přijatých dokladů"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.Seznam_Doklady1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(852, 477)
        Me.Panel1.TabIndex = 311
        '
        'FrmPrijateDoklady
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(852, 477)
        Me.Controls.Add(Me.Panel1)
        Me.KeyPreview = True
        Me.Name = "FrmPrijateDoklady"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Tag = "<LS:7#>"
        Me.Text = "Přijaté doklady"
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
