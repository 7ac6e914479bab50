<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddPolozkaZapocet
    Inherits Ixleza.Controls.NForm

    'Overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents AddPolozkaZapocet_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents chkVsichniOdberatele As Ixleza.Controls.IStandardCheckBox
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents nm_CastkaCizi As Ixleza.Controls.ITextEditor
    Friend WithEvents LblMena As Ixleza.Controls.ILabel
    Friend WithEvents AX_Doklad1 As Core.AX_Doklad
    Friend WithEvents Label14 As Ixleza.Controls.ILabel
    Friend WithEvents LblMenaNase As Ixleza.Controls.ILabel
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AddPolozkaZapocet))
        Me.Label14 = New Ixleza.Controls.ILabel()
        Me.LblMenaNase = New Ixleza.Controls.ILabel()
        Me.nm_CastkaCizi = New Ixleza.Controls.ITextEditor()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.LblMena = New Ixleza.Controls.ILabel()
        Me.AddPolozkaZapocet_Fill_Panel = New System.Windows.Forms.Panel()
        Me.chkVsichniOdberatele = New Ixleza.Controls.IStandardCheckBox()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.AX_Doklad1 = New Core.AX_Doklad()
        CType(Me.nm_CastkaCizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AddPolozkaZapocet_Fill_Panel.SuspendLayout()
        CType(Me.chkVsichniOdberatele, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label14
        '
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.Label14.Appearance = Appearance1
        Me.Label14.AutoTranslate = True
        Me.Label14.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(11, 63)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(151, 26)
        Me.Label14.TabIndex = 360
        Me.Label14.Tag = "<LS:86#>"
        Me.Label14.Text = "Doklad :"
        '
        'LblMenaNase
        '
        Appearance2.TextHAlignAsString = "Left"
        Appearance2.TextVAlignAsString = "Middle"
        Me.LblMenaNase.Appearance = Appearance2
        Me.LblMenaNase.AutoTranslate = True
        Me.LblMenaNase.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMenaNase.ForeColor = System.Drawing.Color.Black
        Me.LblMenaNase.Location = New System.Drawing.Point(282, 19)
        Me.LblMenaNase.Name = "LblMenaNase"
        Me.LblMenaNase.Size = New System.Drawing.Size(58, 19)
        Me.LblMenaNase.TabIndex = 353
        Me.LblMenaNase.Text = "---"
        '
        'nm_CastkaCizi
        '
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Me.nm_CastkaCizi.Appearance = Appearance3
        Me.nm_CastkaCizi.AutoTranslate = True
        Me.nm_CastkaCizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_CastkaCizi.Location = New System.Drawing.Point(164, 19)
        Me.nm_CastkaCizi.Name = "nm_CastkaCizi"
        Me.nm_CastkaCizi.Size = New System.Drawing.Size(112, 19)
        Me.nm_CastkaCizi.TabIndex = 0
        '
        'Label4
        '
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.Label4.Appearance = Appearance4
        Me.Label4.AutoTranslate = True
        Me.Label4.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(10, 19)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(152, 19)
        Me.Label4.TabIndex = 290
        Me.Label4.Tag = ""
        Me.Label4.Text = "Částka v měně platby:"
        '
        'TxtPoznamka
        '
        Appearance5.BorderColor = System.Drawing.Color.Silver
        Me.TxtPoznamka.Appearance = Appearance5
        Me.TxtPoznamka.AutoTranslate = True
        Me.TxtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPoznamka.Location = New System.Drawing.Point(164, 41)
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(361, 19)
        Me.TxtPoznamka.TabIndex = 1
        Me.TxtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel1
        '
        Me.UltraLabel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Crimson
        Me.UltraLabel1.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.UltraLabel1.Location = New System.Drawing.Point(56, 366)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(80, 4)
        Me.UltraLabel1.TabIndex = 350
        '
        'LblMena
        '
        Appearance6.TextHAlignAsString = "Left"
        Me.LblMena.Appearance = Appearance6
        Me.LblMena.AutoTranslate = True
        Me.LblMena.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena.ForeColor = System.Drawing.Color.Black
        Me.LblMena.Location = New System.Drawing.Point(96, 332)
        Me.LblMena.Name = "LblMena"
        Me.LblMena.Size = New System.Drawing.Size(42, 16)
        Me.LblMena.TabIndex = 355
        Me.LblMena.Text = "---"
        Me.LblMena.Visible = False
        '
        'AddPolozkaZapocet_Fill_Panel
        '
        Me.AddPolozkaZapocet_Fill_Panel.Controls.Add(Me.chkVsichniOdberatele)
        Me.AddPolozkaZapocet_Fill_Panel.Controls.Add(Me.UltraLabel2)
        Me.AddPolozkaZapocet_Fill_Panel.Controls.Add(Me.TxtPoznamka)
        Me.AddPolozkaZapocet_Fill_Panel.Controls.Add(Me.Label14)
        Me.AddPolozkaZapocet_Fill_Panel.Controls.Add(Me.UltraLabel1)
        Me.AddPolozkaZapocet_Fill_Panel.Controls.Add(Me.AX_Doklad1)
        Me.AddPolozkaZapocet_Fill_Panel.Controls.Add(Me.LblMenaNase)
        Me.AddPolozkaZapocet_Fill_Panel.Controls.Add(Me.LblMena)
        Me.AddPolozkaZapocet_Fill_Panel.Controls.Add(Me.nm_CastkaCizi)
        Me.AddPolozkaZapocet_Fill_Panel.Controls.Add(Me.Label4)
        Me.AddPolozkaZapocet_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.AddPolozkaZapocet_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AddPolozkaZapocet_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.AddPolozkaZapocet_Fill_Panel.Name = "AddPolozkaZapocet_Fill_Panel"
        Me.AddPolozkaZapocet_Fill_Panel.Size = New System.Drawing.Size(542, 133)
        Me.AddPolozkaZapocet_Fill_Panel.TabIndex = 0
        '
        'chkVsichniOdberatele
        '
        Me.chkVsichniOdberatele.AutoTranslate = True
        Me.chkVsichniOdberatele.Location = New System.Drawing.Point(165, 95)
        Me.chkVsichniOdberatele.Name = "chkVsichniOdberatele"
        Me.chkVsichniOdberatele.Size = New System.Drawing.Size(360, 22)
        Me.chkVsichniOdberatele.TabIndex = 3
        Me.chkVsichniOdberatele.Text = "Zobrazit všechny partnery (trojstranný zápočet)"
        '
        'UltraLabel2
        '
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance7
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.ForeColor = System.Drawing.Color.Black
        Me.UltraLabel2.Location = New System.Drawing.Point(11, 41)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(152, 19)
        Me.UltraLabel2.TabIndex = 365
        Me.UltraLabel2.Tag = "<LS:90#>"
        Me.UltraLabel2.Text = "Poznámka :"
        '
        'AX_Doklad1
        '
        Me.AX_Doklad1.BackColor = System.Drawing.Color.Transparent
        Me.AX_Doklad1.BackColor_Label = System.Drawing.Color.White
        Me.AX_Doklad1.ForeColor_Label = System.Drawing.SystemColors.ControlText
        Me.AX_Doklad1.Format = Core.AX_Doklad.AXFormat.FormatFromForm
        Me.AX_Doklad1.IDDoklad = -1
        Me.AX_Doklad1.IDKontakt = -1
        Me.AX_Doklad1.IsReadOnly = False
        Me.AX_Doklad1.Location = New System.Drawing.Point(164, 63)
        Me.AX_Doklad1.Name = "AX_Doklad1"
        Me.AX_Doklad1.Size = New System.Drawing.Size(362, 26)
        Me.AX_Doklad1.TabIndex = 2
        Me.AX_Doklad1.VeiwPrijateDoklady = True
        Me.AX_Doklad1.View_ClearButton = True
        Me.AX_Doklad1.View_EditButton = True
        Me.AX_Doklad1.View_GetButton = True
        Me.AX_Doklad1.View_StavUhrady = True
        Me.AX_Doklad1.ViewFactoring = False
        Me.AX_Doklad1.ViewInterniDoklady = True
        Me.AX_Doklad1.ViewPrijateDodaciListy = CType(-1, Core.GrmGetDoklady.ZobrazeniDodacichListu)
        Me.AX_Doklad1.ViewStavUhrady = CType(-1, Core.NETCore.Doklady.Vydane.Enums.StavUhrady)
        Me.AX_Doklad1.ViewVydaneDoklady = True
        Me.AX_Doklad1.ViewZapocty = True
        '
        'AddPolozkaZapocet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(542, 177)
        Me.Controls.Add(Me.AddPolozkaZapocet_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.LastControl = Me.TxtPoznamka
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AddPolozkaZapocet"
        Me.Tag = ""
        Me.Text = "Položka zápočtu"
        Me.Controls.SetChildIndex(Me.AddPolozkaZapocet_Fill_Panel, 0)
        CType(Me.nm_CastkaCizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AddPolozkaZapocet_Fill_Panel.ResumeLayout(False)
        Me.AddPolozkaZapocet_Fill_Panel.PerformLayout()
        CType(Me.chkVsichniOdberatele, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
