<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Add_Nahrada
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

    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Public WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents Add_Nahrada_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents lblPolozka As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance
        Appearance5 = New Infragistics.Win.Appearance
        Appearance3 = New Infragistics.Win.Appearance
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.Add_Nahrada_Fill_Panel = New System.Windows.Forms.Panel
        Me.txtPoznamka = New Ixleza.Controls.ITextEditor
        Me.lblPolozka = New Ixleza.Controls.ILabel
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.CtlProductGroup1 = New Core.ctlProductGroup
        Me.Add_Nahrada_Fill_Panel.SuspendLayout()
        CType(Me.txtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(472, 147)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 3
        Me.BtnStorno.Tag = "<LS:434#>"
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance4
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.BtnOK.Location = New System.Drawing.Point(394, 147)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 2
        Me.BtnOK.Tag = "<LS:433#>"
        Me.BtnOK.Text = "Uložit"
        '
        'Label2
        '
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.Label2.Appearance = Appearance1
        Me.Label2.Location = New System.Drawing.Point(6, 107)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 22)
        Me.Label2.TabIndex = 227
        Me.Label2.Tag = "<LS:432#>"
        Me.Label2.Text = "Poznámka :"
        '
        'Add_Nahrada_Fill_Panel
        '
        Me.Add_Nahrada_Fill_Panel.Controls.Add(Me.CtlProductGroup1)
        Me.Add_Nahrada_Fill_Panel.Controls.Add(Me.txtPoznamka)
        Me.Add_Nahrada_Fill_Panel.Controls.Add(Me.lblPolozka)
        Me.Add_Nahrada_Fill_Panel.Controls.Add(Me.UltraLabel1)
        Me.Add_Nahrada_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.Add_Nahrada_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.Add_Nahrada_Fill_Panel.Controls.Add(Me.Label2)
        Me.Add_Nahrada_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Add_Nahrada_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Add_Nahrada_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Add_Nahrada_Fill_Panel.Name = "Add_Nahrada_Fill_Panel"
        Me.Add_Nahrada_Fill_Panel.Size = New System.Drawing.Size(556, 184)
        Me.Add_Nahrada_Fill_Panel.TabIndex = 0
        '
        'txtPoznamka
        '
        Appearance2.BorderColor = System.Drawing.Color.Silver
        Me.txtPoznamka.Appearance = Appearance2
        Me.txtPoznamka.AutoSize = False
        Me.txtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtPoznamka.Location = New System.Drawing.Point(82, 107)
        Me.txtPoznamka.MaxLength = 150
        Me.txtPoznamka.Name = "txtPoznamka"
        Me.txtPoznamka.Size = New System.Drawing.Size(458, 22)
        Me.txtPoznamka.TabIndex = 1
        '
        'lblPolozka
        '
        Appearance5.TextHAlignAsString = "Left"
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblPolozka.Appearance = Appearance5
        Me.lblPolozka.Location = New System.Drawing.Point(82, 17)
        Me.lblPolozka.Name = "lblPolozka"
        Me.lblPolozka.Size = New System.Drawing.Size(475, 23)
        Me.lblPolozka.TabIndex = 234
        '
        'UltraLabel1
        '
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance3
        Me.UltraLabel1.Location = New System.Drawing.Point(6, 17)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(59, 23)
        Me.UltraLabel1.TabIndex = 233
        Me.UltraLabel1.Tag = "<LS:431#>"
        Me.UltraLabel1.Text = "Položka :"
        '
        'CtlProductGroup1
        '
        Me.CtlProductGroup1.BackColor = System.Drawing.Color.Transparent
        Me.CtlProductGroup1.GetPodprodukt = False
        Me.CtlProductGroup1.IDDodavatel = -1
        Me.CtlProductGroup1.IDPodprodukt = -1
        Me.CtlProductGroup1.IDSklad = -1
        Me.CtlProductGroup1.IDSkupina = -1
        Me.CtlProductGroup1.isReadOnly = False
        Me.CtlProductGroup1.Location = New System.Drawing.Point(17, 46)
        Me.CtlProductGroup1.MinimumSize = New System.Drawing.Size(0, 55)
        Me.CtlProductGroup1.Name = "CtlProductGroup1"
        Me.CtlProductGroup1.Size = New System.Drawing.Size(523, 55)
        Me.CtlProductGroup1.TabIndex = 0
        Me.CtlProductGroup1.ViewAddButton = True
        Me.CtlProductGroup1.ViewEditButton = True
        Me.CtlProductGroup1.ViewFindButton = True
        '
        'Add_Nahrada
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(556, 184)
        Me.Controls.Add(Me.Add_Nahrada_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Add_Nahrada"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:435#>"
        Me.Text = "Náhrada produktu"
        Me.Add_Nahrada_Fill_Panel.ResumeLayout(False)
        CType(Me.txtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents CtlProductGroup1 As Core.ctlProductGroup

End Class
