<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMergeStockCard
    Inherits Ixleza.Controls.IForm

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
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMergeStockCard))
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.CtlProductGroup1 = New Core.ctlProductGroup
        Me.CtlProductGroup2 = New Core.ctlProductGroup
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.chkUcto = New Ixleza.Controls.IStandardCheckBox
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.btnOK = New Ixleza.Controls.IStandardButton
        Me.cboSklad = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        CType(Me.chkUcto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.cboSklad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CtlProductGroup1
        '
        Me.CtlProductGroup1.BackColor = System.Drawing.Color.Transparent
        Me.CtlProductGroup1.GetPodprodukt = True
        Me.CtlProductGroup1.IDDodavatel = -1
        Me.CtlProductGroup1.IDPodprodukt = -1
        Me.CtlProductGroup1.IDSklad = -1
        Me.CtlProductGroup1.IDSkupina = -1
        Me.CtlProductGroup1.isReadOnly = False
        Me.CtlProductGroup1.Location = New System.Drawing.Point(11, 82)
        Me.CtlProductGroup1.MinimumSize = New System.Drawing.Size(0, 55)
        Me.CtlProductGroup1.Name = "CtlProductGroup1"
        Me.CtlProductGroup1.Size = New System.Drawing.Size(532, 55)
        Me.CtlProductGroup1.TabIndex = 0
        Me.CtlProductGroup1.ViewAddButton = True
        Me.CtlProductGroup1.ViewEditButton = True
        Me.CtlProductGroup1.ViewFindButton = True
        '
        'CtlProductGroup2
        '
        Me.CtlProductGroup2.BackColor = System.Drawing.Color.Transparent
        Me.CtlProductGroup2.GetPodprodukt = True
        Me.CtlProductGroup2.IDDodavatel = -1
        Me.CtlProductGroup2.IDPodprodukt = -1
        Me.CtlProductGroup2.IDSklad = -1
        Me.CtlProductGroup2.IDSkupina = -1
        Me.CtlProductGroup2.isReadOnly = False
        Me.CtlProductGroup2.Location = New System.Drawing.Point(11, 171)
        Me.CtlProductGroup2.MinimumSize = New System.Drawing.Size(0, 55)
        Me.CtlProductGroup2.Name = "CtlProductGroup2"
        Me.CtlProductGroup2.Size = New System.Drawing.Size(532, 55)
        Me.CtlProductGroup2.TabIndex = 1
        Me.CtlProductGroup2.ViewAddButton = True
        Me.CtlProductGroup2.ViewEditButton = True
        Me.CtlProductGroup2.ViewFindButton = True
        '
        'UltraLabel2
        '
        Appearance3.BackColor = System.Drawing.Color.White
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Appearance3.Image = Global.IxleZa.Sklad.My.Resources.Resources.Warning_16
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.UltraLabel2.Appearance = Appearance3
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraLabel2.Location = New System.Drawing.Point(11, 262)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Padding = New System.Drawing.Size(3, 3)
        Me.UltraLabel2.Size = New System.Drawing.Size(532, 55)
        Me.UltraLabel2.TabIndex = 3
        Me.UltraLabel2.Tag = "<LS:663#>"
        Me.UltraLabel2.Text = "POZOR: Sloučením těchto karet dojde zároveň ke sloučení kompletní historie jejích" & _
            " pohybů. Tuto operaci by měla provádět pouze osoba znalá důsledků této operace. " & _
            "Tato operace není vratná!"
        '
        'UltraLabel4
        '
        Appearance8.BackColor = System.Drawing.Color.Transparent
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Appearance8.Image = resources.GetObject("Appearance4.Image")
        Appearance8.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.UltraLabel4.Appearance = Appearance8
        Me.UltraLabel4.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel4.Location = New System.Drawing.Point(11, 152)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Padding = New System.Drawing.Size(3, 3)
        Me.UltraLabel4.Size = New System.Drawing.Size(532, 22)
        Me.UltraLabel4.TabIndex = 6
        Me.UltraLabel4.Tag = ""
        Me.UltraLabel4.Text = "Tato karta bude odstraněna a její související záznamy sloučeny s kartou výše"
        '
        'UltraLabel3
        '
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Appearance7.BorderColor = System.Drawing.Color.Silver
        Appearance7.Image = resources.GetObject("Appearance7.Image")
        Appearance7.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.UltraLabel3.Appearance = Appearance7
        Me.UltraLabel3.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel3.Location = New System.Drawing.Point(11, 63)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Padding = New System.Drawing.Size(3, 3)
        Me.UltraLabel3.Size = New System.Drawing.Size(532, 22)
        Me.UltraLabel3.TabIndex = 5
        Me.UltraLabel3.Tag = ""
        Me.UltraLabel3.Text = "Tato karta bude zachována v systému"
        '
        'chkUcto
        '
        Me.chkUcto.Location = New System.Drawing.Point(11, 232)
        Me.chkUcto.Name = "chkUcto"
        Me.chkUcto.Size = New System.Drawing.Size(532, 24)
        Me.chkUcto.TabIndex = 2
        Me.chkUcto.Tag = "<LS:662#>"
        Me.chkUcto.Text = "Opravit účetní záznamy"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.btnOK)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 331)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(555, 44)
        Me.Panel6.TabIndex = 4
        '
        'UltraLabel7
        '
        Appearance2.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance2.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.UltraLabel7.Appearance = Appearance2
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(555, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.BackColorInternal = System.Drawing.SystemColors.Control
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(472, 11)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 1
        Me.BtnStorno.Tag = "btnCancel"
        Me.BtnStorno.Text = "Zavřít"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.BackColorInternal = System.Drawing.SystemColors.Control
        Me.btnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.btnOK.Location = New System.Drawing.Point(394, 11)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.ShowOutline = False
        Me.btnOK.Size = New System.Drawing.Size(72, 25)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Tag = ""
        Me.btnOK.Text = "Provést"
        '
        'cboSklad
        '
        Me.cboSklad.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboSklad.Location = New System.Drawing.Point(104, 23)
        Me.cboSklad.Name = "cboSklad"
        Me.cboSklad.Size = New System.Drawing.Size(439, 21)
        Me.cboSklad.TabIndex = 7
        '
        'UltraLabel1
        '
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance1
        Me.UltraLabel1.Location = New System.Drawing.Point(12, 23)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(86, 21)
        Me.UltraLabel1.TabIndex = 8
        Me.UltraLabel1.Text = "Sklad:"
        '
        'frmMergeStockCard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(555, 375)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.cboSklad)
        Me.Controls.Add(Me.UltraLabel2)
        Me.Controls.Add(Me.chkUcto)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.CtlProductGroup2)
        Me.Controls.Add(Me.CtlProductGroup1)
        Me.Controls.Add(Me.UltraLabel4)
        Me.Controls.Add(Me.UltraLabel3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmMergeStockCard"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sloučení skladových karet"
        CType(Me.chkUcto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        CType(Me.cboSklad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CtlProductGroup1 As Core.ctlProductGroup
    Friend WithEvents CtlProductGroup2 As Core.ctlProductGroup
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents chkUcto As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents btnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents cboSklad As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
End Class
