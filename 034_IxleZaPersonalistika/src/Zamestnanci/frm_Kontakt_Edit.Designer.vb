Namespace Zamestnanci
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_Kontakt_Edit
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Public WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents TxtKontakt As System.Windows.Forms.TextBox
    Friend WithEvents TxtPoznamka As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents ChkHlavni As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents Add_Kontakt_Fill_Panel As Windows.Forms.Panel
    Friend WithEvents cboTypKontaktu As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label4 As Ixleza.Controls.ILabel

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Kontakt_Edit))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.TxtKontakt = New System.Windows.Forms.TextBox
        Me.TxtPoznamka = New System.Windows.Forms.TextBox
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.Label3 = New Ixleza.Controls.ILabel
        Me.ChkHlavni = New Ixleza.Controls.IStandardCheckBox
        Me.Label4 = New Ixleza.Controls.ILabel
        Me.Add_Kontakt_Fill_Panel = New System.Windows.Forms.Panel
        Me.cboTypKontaktu = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        CType(Me.ChkHlavni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Add_Kontakt_Fill_Panel.SuspendLayout()
        CType(Me.cboTypKontaktu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.ForeColor = System.Drawing.Color.Black
        Me.BtnStorno.Location = New System.Drawing.Point(349, 255)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(88, 28)
        Me.BtnStorno.TabIndex = 4
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance1
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ForeColor = System.Drawing.Color.Black
        Me.BtnOK.Location = New System.Drawing.Point(257, 255)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(88, 28)
        Me.BtnOK.TabIndex = 3
        Me.BtnOK.Text = "Uložit"
        '
        'TxtKontakt
        '
        Me.TxtKontakt.Location = New System.Drawing.Point(96, 30)
        Me.TxtKontakt.Name = "TxtKontakt"
        Me.TxtKontakt.Size = New System.Drawing.Size(274, 20)
        Me.TxtKontakt.TabIndex = 1
        '
        'TxtPoznamka
        '
        Me.TxtPoznamka.Location = New System.Drawing.Point(96, 52)
        Me.TxtPoznamka.Multiline = True
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(274, 50)
        Me.TxtPoznamka.TabIndex = 2
        '
        'Label1
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance2
        Me.Label1.AutoTranslate = True
        Me.Label1.Location = New System.Drawing.Point(10, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 16)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "Typ kontaktu :"
        '
        'Label2
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance3
        Me.Label2.AutoTranslate = True
        Me.Label2.Location = New System.Drawing.Point(12, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 16)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Kontakt :"
        '
        'Label3
        '
        Appearance4.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance4
        Me.Label3.AutoTranslate = True
        Me.Label3.Location = New System.Drawing.Point(12, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(86, 16)
        Me.Label3.TabIndex = 20
        Me.Label3.Text = "Poznámka :"
        '
        'ChkHlavni
        '
        Me.ChkHlavni.AutoTranslate = True
        Me.ChkHlavni.Location = New System.Drawing.Point(96, 106)
        Me.ChkHlavni.Name = "ChkHlavni"
        Me.ChkHlavni.Size = New System.Drawing.Size(300, 18)
        Me.ChkHlavni.TabIndex = 21
        Me.ChkHlavni.Text = "Hlavní kontakt (použít při tisku atd.)"
        '
        'Label4
        '
        Me.Label4.AutoTranslate = True
        Me.Label4.Location = New System.Drawing.Point(96, 130)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(254, 44)
        Me.Label4.TabIndex = 205
        Me.Label4.Text = "Informace : Teleofnní čísla je potřeba uvádět bez mezer a včetně mezinárodního tel" & _
            "efonního předčíslí (prefixu)"
        '
        'Add_Kontakt_Fill_Panel
        '
        Me.Add_Kontakt_Fill_Panel.Controls.Add(Me.cboTypKontaktu)
        Me.Add_Kontakt_Fill_Panel.Controls.Add(Me.Label4)
        Me.Add_Kontakt_Fill_Panel.Controls.Add(Me.ChkHlavni)
        Me.Add_Kontakt_Fill_Panel.Controls.Add(Me.TxtPoznamka)
        Me.Add_Kontakt_Fill_Panel.Controls.Add(Me.Label3)
        Me.Add_Kontakt_Fill_Panel.Controls.Add(Me.Label2)
        Me.Add_Kontakt_Fill_Panel.Controls.Add(Me.Label1)
        Me.Add_Kontakt_Fill_Panel.Controls.Add(Me.TxtKontakt)
        Me.Add_Kontakt_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.Add_Kontakt_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.Add_Kontakt_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Add_Kontakt_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Add_Kontakt_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Add_Kontakt_Fill_Panel.Name = "Add_Kontakt_Fill_Panel"
        Me.Add_Kontakt_Fill_Panel.Size = New System.Drawing.Size(441, 286)
        Me.Add_Kontakt_Fill_Panel.TabIndex = 0
        '
        'cboTypKontaktu
        '
        Me.cboTypKontaktu.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.cboTypKontaktu.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboTypKontaktu.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboTypKontaktu.ButtonStyle = CType(4, Infragistics.Win.UIElementButtonStyle)
        Me.cboTypKontaktu.DisplayStyle = CType(7, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cboTypKontaktu.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboTypKontaktu.Location = New System.Drawing.Point(96, 8)
        Me.cboTypKontaktu.MaxDropDownItems = 15
        Me.cboTypKontaktu.Name = "cboTypKontaktu"
        Me.cboTypKontaktu.Size = New System.Drawing.Size(274, 19)
        Me.cboTypKontaktu.TabIndex = 206
        Me.cboTypKontaktu.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'frm_Kontakt_Edit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(441, 286)
        Me.Controls.Add(Me.Add_Kontakt_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Kontakt_Edit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Kontakt"
        CType(Me.ChkHlavni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Add_Kontakt_Fill_Panel.ResumeLayout(False)
        Me.Add_Kontakt_Fill_Panel.PerformLayout()
        CType(Me.cboTypKontaktu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
