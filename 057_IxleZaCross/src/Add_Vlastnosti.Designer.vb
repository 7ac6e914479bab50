<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Add_Vlastnosti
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

    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents TxtNazev As Ixleza.Controls.ITextEditor
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Public WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents CboMernaJednotka As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents BtnCis_MJ As Ixleza.Controls.IStandardButton
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Public WithEvents CboSortiment As Infragistics.Win.UltraWinEditors.UltraComboEditor
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Add_Vlastnosti))
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.CboMernaJednotka = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.TxtNazev = New Ixleza.Controls.ITextEditor()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.BtnCis_MJ = New Ixleza.Controls.IStandardButton()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.CboSortiment = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        CType(Me.CboMernaJednotka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtNazev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboSortiment, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 16)
        Me.Label2.TabIndex = 250
        Me.Label2.Text = "Měrná jednotka :"
        Me.Label2.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
        '
        'CboMernaJednotka
        '
        Me.CboMernaJednotka.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.CboMernaJednotka.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.CboMernaJednotka.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboMernaJednotka.Location = New System.Drawing.Point(106, 28)
        Me.CboMernaJednotka.MaxDropDownItems = 20
        Me.CboMernaJednotka.Name = "CboMernaJednotka"
        Me.CboMernaJednotka.Size = New System.Drawing.Size(272, 19)
        Me.CboMernaJednotka.TabIndex = 249
        '
        'TxtNazev
        '
        Me.TxtNazev.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.TxtNazev.Location = New System.Drawing.Point(106, 8)
        Me.TxtNazev.Name = "TxtNazev"
        Me.TxtNazev.Size = New System.Drawing.Size(296, 19)
        Me.TxtNazev.TabIndex = 248
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 20)
        Me.Label1.TabIndex = 247
        Me.Label1.Text = "Název vlastnosti :"
        Me.Label1.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.ForeColor = System.Drawing.Color.Black
        Me.BtnStorno.Location = New System.Drawing.Point(314, 74)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.Size = New System.Drawing.Size(88, 28)
        Me.BtnStorno.TabIndex = 246
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.ForeColor = System.Drawing.Color.Black
        Me.BtnOK.Appearance.Image = CType(resources.GetObject("BtnOK.Image"), System.Drawing.Image)
        Me.BtnOK.Appearance.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Location = New System.Drawing.Point(218, 74)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(88, 28)
        Me.BtnOK.TabIndex = 245
        Me.BtnOK.Text = "Uložit"
        '
        'BtnCis_MJ
        '
        Me.BtnCis_MJ.ForeColor = System.Drawing.Color.Black
        Me.BtnCis_MJ.Appearance.Image = CType(resources.GetObject("BtnCis_MJ.Image"), System.Drawing.Image)
        Me.BtnCis_MJ.Location = New System.Drawing.Point(380, 28)
        Me.BtnCis_MJ.Name = "BtnCis_MJ"
        Me.BtnCis_MJ.Size = New System.Drawing.Size(22, 19)
        Me.BtnCis_MJ.TabIndex = 260
        Me.BtnCis_MJ.TabStop = False
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 20)
        Me.Label3.TabIndex = 261
        Me.Label3.Text = "Sortiment :"
        Me.Label3.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
        '
        'CboSortiment
        '
        Me.CboSortiment.AutoSize = False
        Me.CboSortiment.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.CboSortiment.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.CboSortiment.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboSortiment.Location = New System.Drawing.Point(106, 48)
        Me.CboSortiment.MaxDropDownItems = 25
        Me.CboSortiment.Name = "CboSortiment"
        Me.CboSortiment.Size = New System.Drawing.Size(296, 20)
        Me.CboSortiment.TabIndex = 290
        '
        'Add_Vlastnosti
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(408, 108)
        Me.Controls.Add(Me.CboSortiment)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.BtnCis_MJ)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.CboMernaJednotka)
        Me.Controls.Add(Me.TxtNazev)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.BtnStorno)
        Me.Controls.Add(Me.BtnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Add_Vlastnosti"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Technická vlastnost"
        CType(Me.CboMernaJednotka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtNazev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboSortiment, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

End Sub
End Class
