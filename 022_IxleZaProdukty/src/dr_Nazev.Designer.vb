<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dr_Nazev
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
    Public WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents AX_DF_Nazvy1 As Core.AX_DF_Nazvy
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ChkDruhyNazev As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents dr_Nazev_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents TxtDruhyNazev As Ixleza.Controls.ITextEditor
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dr_Nazev))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.AX_DF_Nazvy1 = New Core.AX_DF_Nazvy
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ChkDruhyNazev = New Ixleza.Controls.IStandardCheckBox
        Me.TxtDruhyNazev = New Ixleza.Controls.ITextEditor
        Me.dr_Nazev_Fill_Panel = New System.Windows.Forms.Panel
        Me.GroupBox1.SuspendLayout()
        CType(Me.ChkDruhyNazev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDruhyNazev, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dr_Nazev_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.ForeColor = System.Drawing.Color.Black
        Me.BtnStorno.Location = New System.Drawing.Point(366, 339)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(88, 28)
        Me.BtnStorno.TabIndex = 278
        Me.BtnStorno.Tag = "<LS:642#>"
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance1
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.ForeColor = System.Drawing.Color.Black
        Me.BtnOK.Location = New System.Drawing.Point(272, 339)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(88, 28)
        Me.BtnOK.TabIndex = 277
        Me.BtnOK.Tag = "<LS:641#>"
        Me.BtnOK.Text = "Provést"
        '
        'AX_DF_Nazvy1
        '
        Me.AX_DF_Nazvy1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AX_DF_Nazvy1.Location = New System.Drawing.Point(3, 16)
        Me.AX_DF_Nazvy1.Name = "AX_DF_Nazvy1"
        Me.AX_DF_Nazvy1.p_DruhSeznamu = Core.CoreOld.enums_NazvosloviDruhSeznamu.Vyrobce_Produkty
        Me.AX_DF_Nazvy1.Size = New System.Drawing.Size(430, 249)
        Me.AX_DF_Nazvy1.TabIndex = 283
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.AX_DF_Nazvy1)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(436, 268)
        Me.GroupBox1.TabIndex = 284
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Tag = "<LS:639#>"
        Me.GroupBox1.Text = "Názvosloví"
        '
        'ChkDruhyNazev
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.ChkDruhyNazev.Appearance = Appearance2
        Me.ChkDruhyNazev.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkDruhyNazev.Location = New System.Drawing.Point(12, 282)
        Me.ChkDruhyNazev.Name = "ChkDruhyNazev"
        Me.ChkDruhyNazev.Size = New System.Drawing.Size(200, 18)
        Me.ChkDruhyNazev.TabIndex = 285
        Me.ChkDruhyNazev.Tag = "<LS:640#>"
        Me.ChkDruhyNazev.Text = "Nastavit název u čísel druhý název"
        '
        'TxtDruhyNazev
        '
        Me.TxtDruhyNazev.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.TxtDruhyNazev.Location = New System.Drawing.Point(216, 280)
        Me.TxtDruhyNazev.Name = "TxtDruhyNazev"
        Me.TxtDruhyNazev.Size = New System.Drawing.Size(228, 19)
        Me.TxtDruhyNazev.TabIndex = 286
        '
        'dr_Nazev_Fill_Panel
        '
        Me.dr_Nazev_Fill_Panel.Controls.Add(Me.TxtDruhyNazev)
        Me.dr_Nazev_Fill_Panel.Controls.Add(Me.ChkDruhyNazev)
        Me.dr_Nazev_Fill_Panel.Controls.Add(Me.GroupBox1)
        Me.dr_Nazev_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.dr_Nazev_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.dr_Nazev_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.dr_Nazev_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dr_Nazev_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.dr_Nazev_Fill_Panel.Name = "dr_Nazev_Fill_Panel"
        Me.dr_Nazev_Fill_Panel.Size = New System.Drawing.Size(462, 374)
        Me.dr_Nazev_Fill_Panel.TabIndex = 0
        '
        'dr_Nazev
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(462, 374)
        Me.Controls.Add(Me.dr_Nazev_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dr_Nazev"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:638#>"
        Me.Text = "Nastavení názvu"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.ChkDruhyNazev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDruhyNazev, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dr_Nazev_Fill_Panel.ResumeLayout(False)
        Me.dr_Nazev_Fill_Panel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
