<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Add_SerNum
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Add_SerNum))
        Me.TxtNazev = New Ixleza.Controls.ITextEditor()
        Me.Label9 = New Ixleza.Controls.ILabel()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.Add_SerNum_Fill_Panel = New System.Windows.Forms.Panel()
        CType(Me.TxtNazev, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Add_SerNum_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'TxtNazev
        '
        Me.TxtNazev.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.TxtNazev.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TxtNazev.Location = New System.Drawing.Point(112, 6)
        Me.TxtNazev.Name = "TxtNazev"
        Me.TxtNazev.Size = New System.Drawing.Size(276, 26)
        Me.TxtNazev.TabIndex = 273
        '
        'Label9
        '
        Appearance1.TextHAlignAsString = "Right"
        Me.Label9.Appearance = Appearance1
        Me.Label9.Location = New System.Drawing.Point(8, 6)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(98, 26)
        Me.Label9.TabIndex = 272
        Me.Label9.Tag = "<LS:34#>"
        Me.Label9.Text = "Sériové číslo :"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.ForeColor = System.Drawing.Color.Black
        Me.BtnStorno.Location = New System.Drawing.Point(311, 69)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(88, 28)
        Me.BtnStorno.TabIndex = 271
        Me.BtnStorno.Tag = "<LS:36#>"
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance2
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.ForeColor = System.Drawing.Color.Black
        Me.BtnOK.Location = New System.Drawing.Point(217, 69)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(88, 28)
        Me.BtnOK.TabIndex = 270
        Me.BtnOK.Tag = "<LS:35#>"
        Me.BtnOK.Text = "Uložit"
        '
        'Add_SerNum_Fill_Panel
        '
        Me.Add_SerNum_Fill_Panel.Controls.Add(Me.TxtNazev)
        Me.Add_SerNum_Fill_Panel.Controls.Add(Me.Label9)
        Me.Add_SerNum_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.Add_SerNum_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.Add_SerNum_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Add_SerNum_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Add_SerNum_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Add_SerNum_Fill_Panel.Name = "Add_SerNum_Fill_Panel"
        Me.Add_SerNum_Fill_Panel.Size = New System.Drawing.Size(407, 104)
        Me.Add_SerNum_Fill_Panel.TabIndex = 0
        '
        'Add_SerNum
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(407, 104)
        Me.Controls.Add(Me.Add_SerNum_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Add_SerNum"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = ""
        Me.Text = "Sériové číslo"
        CType(Me.TxtNazev, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Add_SerNum_Fill_Panel.ResumeLayout(False)
        Me.Add_SerNum_Fill_Panel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TxtNazev As Ixleza.Controls.ITextEditor
    Friend WithEvents Label9 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents Add_SerNum_Fill_Panel As System.Windows.Forms.Panel
    Public WithEvents BtnOK As Ixleza.Controls.IStandardButton
End Class
